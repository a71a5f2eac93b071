' Builds the chart form's hover tooltips, its start/end date filtering and its hover legend,
' choosing the behaviour by the name of the loaded chart file held in strCheminFichier. Hover
' events on the chart read the DataRowView kept in each point's Tag, or the point's serialized
' argument and values, and show the text through ToolTipController1. Both date editors funnel into
' ModifierDateEtPeriodeGraphique, which rewrites the X axis visible range, the scrolling range,
' the grid spacing and the title. The shared flag blnActiverEvent is cleared while that work runs
' and set again afterwards, so control changes made meanwhile do not call it again.
Imports DevExpress.XtraCharts
Imports TurboDLL.General
Imports System.Math
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraPrinting

Partial Public Class FormGraphique
    Inherits DevExpress.XtraEditors.XtraForm

    'Contient le montant total du graphique affiché
    'Contient le nom du fichier associé

    Private Enum enumImages As Integer
        ''' <summary>
        ''' Consecutive integer values from 0 to 11, one per toolbar action.
        ''' </summary>
        toolbar_refresh = 0
        toolbar_imprimer = 1
        toolbar_enregistrer = 2
        toolbar_aide = 3
        toolbar_detail = 4
        toolbar_quitter = 5
        toolbar_camembert = 6
        toolbar_3D = 7
        toolbar_zoommoins = 8
        toolbar_zoomplus = 9
        toolbar_histogramme = 10
        toolbar_graphique = 11
    End Enum

    '************************************** Méthodes Privées **********************************************

    Private Function CorrectDrawOptions(ByVal drawOptions As BarDrawOptions, ByVal val As Double) As String
        ' With no draw options it returns at once and changes nothing; every path returns an empty
        ' string, so callers get nothing from the result.
        If drawOptions Is Nothing Then Return ""
        ' The fill mode is switched to gradient first, so that the fill style's Options can hold
        ' rectangle gradient options; if they are of another type, the method stops after changing
        ' only the fill mode.
        CType(drawOptions.FillStyle, FillStyle2D).FillMode = FillMode.Gradient

        Dim gradientOptions As RectangleGradientFillOptions = TryCast(CType(drawOptions.FillStyle, FillStyleBase).Options, RectangleGradientFillOptions)
        If gradientOptions Is Nothing Then Return ""

        ' In each branch the base colour is the border colour plus 50 per channel, capped at 255.
        ' For example, 16,141,76 gives 66,191,126, and 212,21,18 gives 255,71,68. Any value other
        ' than 1, 2 or 3 falls to the grey case.
        If (val = 1) Then
            gradientOptions.Color2 = Color.FromArgb(16, 141, 76)
            drawOptions.Color = Color.FromArgb(66, 191, 126)
            drawOptions.Border.Color = Color.FromArgb(16, 141, 76)
        ElseIf val = 2 Then
            gradientOptions.Color2 = Color.FromArgb(179, 66, 41)
            drawOptions.Color = Color.FromArgb(229, 116, 91)
            drawOptions.Border.Color = Color.FromArgb(179, 66, 41)
        ElseIf val = 3 Then
            gradientOptions.Color2 = Color.FromArgb(212, 21, 18)
            drawOptions.Color = Color.FromArgb(255, 71, 68)
            drawOptions.Border.Color = Color.FromArgb(212, 21, 18)
        Else
            gradientOptions.Color2 = Color.FromArgb(192, 192, 192)
            drawOptions.Color = Color.FromArgb(242, 242, 242)
            drawOptions.Border.Color = Color.FromArgb(192, 192, 192)
        End If
        Return ""
    End Function

    Private Sub ChartControl1_ObjectHotTracked(ByVal sender As Object, ByVal e As HotTrackEventArgs)
        ' Only hovering a series point gives a tooltip; anything else, or nothing, leaves hitPoint
        ' as Nothing and hides the hint.
        Dim hitPoint As SeriesPoint = TryCast(e.AdditionalObject, SeriesPoint)
        Dim chartTooltip As String = Nothing

        If Not (hitPoint Is Nothing) Then
            'Info-bulle des Evaluations et internes bancaires
            If IO.Path.GetFileName(strCheminFichier) = "15.xcxyd.xml" Then
                Dim drv As DataRowView = CType(hitPoint.Tag, DataRowView)
                ' The percentage divides the row's MONTANT by the form-wide dblMontantTotal, so
                ' 2500 out of 10000 shows as 25. Each row column is read by name, so the bound
                ' rows must carry EFF_RS, MONTANT, NB_EFFETS, COULEUR and RISQUE.
                chartTooltip = "Client : " + drv.Item("EFF_RS").ToString() + ControlChars.NewLine + "Montant : " + _
                                       FormaterMontant(drv.Item("MONTANT").ToString(), 2).ToString() + " EUR" + ControlChars.NewLine + _
                                       "Pourcentage de l'encours : " + FormaterMontant(CDbl(drv.Item("MONTANT")) * 100 / (dblMontantTotal), 2).ToString() + " %" + ControlChars.NewLine + _
                                       "Nombre d'effet(s) : " + drv.Item("NB_EFFETS").ToString() + ControlChars.NewLine
                ' COULEUR values 0 to 3 each add one score line; any other value adds no score
                ' line at all.
                If CInt(drv.Item("COULEUR")) = 0 Then
                    chartTooltip += "Score absent"
                ElseIf CInt(drv.Item("COULEUR")) = 1 Then
                    chartTooltip += "Score : " + drv.Item("RISQUE").ToString() + "/10 (Risque faible)"
                ElseIf CInt(drv.Item("COULEUR")) = 2 Then
                    chartTooltip += "Score : " + drv.Item("RISQUE").ToString() + "/10 (Risque moyen)"
                ElseIf CInt(drv.Item("COULEUR")) = 3 Then
                    chartTooltip += "Score : " + drv.Item("RISQUE").ToString() + "/10 (Risque fort)"
                End If

                ToolTipController1.ShowHint(chartTooltip)
                'Info-bulle du Risque interne Client
            ElseIf IO.Path.GetFileName(strCheminFichier) = "131.xcxyd.xml" Then
                Dim drv As DataRowView = CType(hitPoint.Tag, DataRowView)
                ' Builds the same amount, share and count lines as the previous branch, but
                ' without the client name or the score line.
                chartTooltip = "Montant : " + _
                                       FormaterMontant(drv.Item("MONTANT").ToString(), 2).ToString() + " EUR" + ControlChars.NewLine + _
                                       "Pourcentage de l'encours : " + FormaterMontant(CDbl(drv.Item("MONTANT")) * 100 / (dblMontantTotal), 2).ToString() + " %" + ControlChars.NewLine + _
                                       "Nombre d'effet(s) : " + drv.Item("NB_EFFETS").ToString() + ControlChars.NewLine
                ToolTipController1.ShowHint(chartTooltip)
                'Info-bulle de l'Evolution des soldes sur la période
            ElseIf IO.Path.GetFileName(strCheminFichier) = "54.xcxyd.xml" Then
                ' The point argument is split on a space and its first token on "/", read as
                ' month, day, year in that order, so an argument text laid out differently makes
                ' CInt or DateSerial fail.
                Dim variable1() As String = Split(hitPoint.ArgumentSerializable, " ")
                Dim variable2() As String = Split(variable1(0), "/")
                Dim varDate As Date = DateSerial(CInt(variable2(2)), CInt(variable2(0)), CInt(variable2(1)))
                ' The series name becomes the label before the amount, so each balance curve shows
                ' its own name.
                Dim libelleSerie As String = CType(e.Object, Series).Name

                chartTooltip = "Date : " + General.FormaterDateJourMoisAnnee(varDate) + ControlChars.NewLine + _
                                        libelleSerie + " : " + FormaterMontant(hitPoint.ValuesSerializable.ToString(), 2) + " EUR"

                ToolTipController1.ShowHint(chartTooltip)
                'Info-bulle de la Vision Gestion
            ElseIf IO.Path.GetFileName(strCheminFichier) = "14.xcxyd.xml" OrElse IO.Path.GetFileName(strCheminFichier) = "141.xcxyd.xml" Then
                If IO.Path.GetFileName(strCheminFichier) = "14.xcxyd.xml" Then
                    Dim drv As DataRowView = CType(hitPoint.Tag, DataRowView)
                    ' With more than one remittance, the line uses the plural wording and appends
                    ' the count; otherwise it uses the singular wording.
                    If CInt(drv.Item("NB_REMISES")) > 1 Then
                        chartTooltip = chartTooltip + "Remises du " + General.FormaterDateJourMoisAnnee(CDate(drv.Item("DATE_REMISE").ToString())) + " (" + (CInt(drv.Item("NB_REMISES")).ToString()) + " remises)" + ControlChars.NewLine
                    Else
                        chartTooltip = chartTooltip + "Remise du " + General.FormaterDateJourMoisAnnee(CDate(drv.Item("DATE_REMISE"))) + ControlChars.NewLine
                    End If
                    ' The weighted index line appears only when the global flag is 1 and RISQUE is
                    ' numeric and positive. AndAlso stops the checks at the first false test, so
                    ' the DirectCast to Double is reached only after IsNumeric has passed.
                    If General.gintIndicePondereCoface = 1 AndAlso IsNumeric(drv.Item("RISQUE")) AndAlso DirectCast(drv.Item("RISQUE"), Double) > 0 Then
                        chartTooltip += "Indice pondéré : " + drv.Item("RISQUE").ToString + "/10" + ControlChars.NewLine
                    End If
                    ' The total is the rated amount plus the unrated one, so 8000 rated and 2000
                    ' unrated show as 10000 total and 8000 evaluated.
                    chartTooltip = chartTooltip + "Nombre d'effets : " + CStr(CInt(drv.Item("NB_EFFETS"))) + ControlChars.NewLine + _
                                                  ControlChars.NewLine + _
                                                    "Montant total : " + FormaterMontant((DirectCast(drv.Item("MONTANT_TOTAL_NOTE"), Double) + DirectCast(drv.Item("MONTANT_NON_NOTE"), Double)), 2) + " EUR" + ControlChars.NewLine + _
                                                    "Dont évalués : " + FormaterMontant(CDbl((DirectCast(drv.Item("MONTANT_TOTAL_NOTE"), Double))), 2) + " EUR"
                    ' Each breakdown line appears only for a strictly positive amount, so zero
                    ' risk bands are left out.
                    If DirectCast(drv.Item("MONTANT_RISQUE_FORT"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "- risque fort : " + FormaterMontant(drv.Item("MONTANT_RISQUE_FORT"), 2) + " EUR"
                    End If
                    If DirectCast(drv.Item("MONTANT_RISQUE_MOYEN"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "- risque moyen : " + FormaterMontant(drv.Item("MONTANT_RISQUE_MOYEN"), 2) + " EUR"
                    End If
                    If DirectCast(drv.Item("MONTANT_RISQUE_FAIBLE"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "- risque faible : " + FormaterMontant(drv.Item("MONTANT_RISQUE_FAIBLE"), 2) + " EUR"
                    End If
                    If DirectCast(drv.Item("MONTANT_NON_NOTE"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "Score absent : " + FormaterMontant(drv.Item("MONTANT_NON_NOTE"), 2) + " EUR"
                    End If
                    ToolTipController1.ShowHint(chartTooltip)
                    'Info-bulle de la Vision Gestion
                Else
                    ' Builds the same text, line for line, as the other file in this pair.
                    Dim drv As DataRowView = CType(hitPoint.Tag, DataRowView)
                    If CInt(drv.Item("NB_REMISES")) > 1 Then
                        chartTooltip = chartTooltip + "Remises du " + General.FormaterDateJourMoisAnnee(CDate(drv.Item("DATE_REMISE").ToString())) + " (" + (CInt(drv.Item("NB_REMISES")).ToString()) + " remises)" + ControlChars.NewLine
                    Else
                        chartTooltip = chartTooltip + "Remise du " + General.FormaterDateJourMoisAnnee(CDate(drv.Item("DATE_REMISE"))) + ControlChars.NewLine
                    End If
                    If General.gintIndicePondereCoface = 1 AndAlso IsNumeric(drv.Item("RISQUE")) AndAlso DirectCast(drv.Item("RISQUE"), Double) > 0 Then
                        chartTooltip += "Indice pondéré : " + drv.Item("RISQUE").ToString + "/10" + ControlChars.NewLine
                    End If
                    chartTooltip = chartTooltip + "Nombre d'effets : " + CStr(CInt(drv.Item("NB_EFFETS"))) + ControlChars.NewLine + _
                                                  ControlChars.NewLine + _
                                                    "Montant total : " + FormaterMontant((DirectCast(drv.Item("MONTANT_TOTAL_NOTE"), Double) + DirectCast(drv.Item("MONTANT_NON_NOTE"), Double)), 2) + " EUR" + ControlChars.NewLine + _
                                                    "Dont évalués : " + FormaterMontant(CDbl((DirectCast(drv.Item("MONTANT_TOTAL_NOTE"), Double))), 2) + " EUR"
                    If DirectCast(drv.Item("MONTANT_RISQUE_FORT"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "- risque fort : " + FormaterMontant(drv.Item("MONTANT_RISQUE_FORT"), 2) + " EUR"
                    End If
                    If DirectCast(drv.Item("MONTANT_RISQUE_MOYEN"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "- risque moyen : " + FormaterMontant(drv.Item("MONTANT_RISQUE_MOYEN"), 2) + " EUR"
                    End If
                    If DirectCast(drv.Item("MONTANT_RISQUE_FAIBLE"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "- risque faible : " + FormaterMontant(drv.Item("MONTANT_RISQUE_FAIBLE"), 2) + " EUR"
                    End If
                    If DirectCast(drv.Item("MONTANT_NON_NOTE"), Double) > 0 Then
                        chartTooltip = chartTooltip + ControlChars.NewLine + "Score absent : " + FormaterMontant(drv.Item("MONTANT_NON_NOTE"), 2) + " EUR"
                    End If
                    ToolTipController1.ShowHint(chartTooltip)
                End If
            End If
        Else
            ' Reached only when no point is under the cursor. A point on a chart whose file name
            ' matches no branch neither shows nor hides the hint.
            ToolTipController1.HideHint()
        End If
    End Sub

    Private Sub ModifierDateEtPeriodeGraphique()
        Dim De As Date
        Dim A As Date
        Dim dateDebut As Date
        Dim dateFin As Date
        Dim valeurGraduation As Double
        Dim diffDate As Integer
        Dim ValeurARetrancher As Integer

        ' A start later than the end leaves the chart untouched.
        If dtpDebut.DateTime > dtpFin.DateTime Then
            Exit Sub
        Else
            ' The flag is cleared for the whole update, so value changes made while the axis is
            ' rebuilt do not re-enter this method. Every exit path below sets it back to True.
            If blnActiverEvent Then
                ChartControl1.SuspendLayout()
                blnActiverEvent = False

                De = dtpDebut.DateTime
                A = dtpFin.DateTime
                If De > A Then
                    blnActiverEvent = True

                    Exit Sub
                End If

                'Gestion de la zone de scroll du graphique
                If IO.Path.GetFileName(strCheminFichier) = "54.xcxyd.xml" OrElse IO.Path.GetFileName(strCheminFichier) = "14.xcxyd.xml" Then
                    Dim xyDiagram As XYDiagram = TryCast(Me.ChartControl1.Diagram, XYDiagram)
                    xyDiagram.EnableScrolling = True
                    ' When the end is not after the start, it is pushed one day later, so the axis
                    ' range is never empty.
                    A = If(A <= De, A.AddDays(1), A)
                    ' The order of the two assignments depends on the current maximum. If it is at
                    ' or before the new start, setting the minimum first would put it above the
                    ' maximum, so the maximum is widened first. Otherwise the minimum goes first.
                    If CDate(xyDiagram.AxisX.Range.MaxValue) <= De Then
                        xyDiagram.AxisX.Range.MaxValue = A
                        xyDiagram.AxisX.Range.MinValue = De
                    Else
                        xyDiagram.AxisX.Range.MinValue = De
                        xyDiagram.AxisX.Range.MaxValue = A
                    End If
                    ' Whole days between the two initial dates; DateSerial drops the time parts
                    ' before the difference is taken.
                    diffDate = CInt(DateDiff(DateInterval.Day, DateSerial(datesInitiales(0).Year, datesInitiales(0).Month, datesInitiales(0).Day), DateSerial(datesInitiales(1).Year, datesInitiales(1).Month, datesInitiales(1).Day)))
                    ' The margin shrinks as the track bar rises. For 30 initial days at value 40:
                    ' 30/2*60/100 = 9 days. At value 100 it is 0, and at value 0 it is half the
                    ' initial span.
                    ValeurARetrancher = CInt(Ceiling(diffDate / 2 * (100 - TrackBar1.Value) / 100))

                    ' Automatic scrolling range is turned off so the manual bounds set next are
                    ' kept.
                    xyDiagram.AxisX.Range.ScrollingRange.Auto = False
                    ' The scrolling range extends the visible range by the margin on each side.
                    ' DateSerial rolls a day below 1 back into the previous month, and one past
                    ' the month's end forward into the next.
                    xyDiagram.AxisX.Range.ScrollingRange.MinValue = DateSerial(De.Year, De.Month, De.Day - ValeurARetrancher)
                    xyDiagram.AxisX.Range.ScrollingRange.MaxValue = DateSerial(A.Year, A.Month, A.Day + ValeurARetrancher)
                    ChartControl1.Refresh()
                End If

                'Cette propriété est utilisée pour ajuster dynamiquement les intervalles numériques
                'entre les marques de graduation en fonction de la valeur disponible de l'intervalle pour cet axe.
                If strCheminFichier = System.IO.Path.Combine(General.gstrCheminFichiersXML, "54.xcxyd.xml") Then

                    Dim xyDiag As XYDiagram = TryCast(Me.ChartControl1.Diagram, XYDiagram)
                    xyDiag.AxisX.GridSpacingAuto = True
                    ' Reads back the range just written above, after the possible one-day
                    ' extension of the end.
                    dateDebut = CDate(xyDiag.AxisX.Range.MinValue)
                    dateFin = CDate(xyDiag.AxisX.Range.MaxValue)
                    diffDate = CInt(DateDiff(DateInterval.Day, DateSerial(dateDebut.Year, dateDebut.Month, dateDebut.Day), DateSerial(dateFin.Year, dateFin.Month, dateFin.Day)))

                    ' Targets about ten gridlines: a 50-day range gives a spacing of 5.
                    valeurGraduation = diffDate / 10
                    xyDiag.AxisX.GridSpacing = valeurGraduation

                    ' Title for Evolution des soldes
                    ChartControl1.Titles(0).Text = "Evolution des soldes pour la période du " + dtpDebut.DateTime.ToShortDateString() + " au " + dtpFin.DateTime.ToShortDateString()
                End If

                ChartControl1.ResumeLayout()
                blnActiverEvent = True
            End If
        End If
    End Sub

    '************************************** Evènements **********************************************

    Private Sub dtpDebut_EditValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles dtpDebut.EditValueChanged
        ' Skipped while ModifierDateEtPeriodeGraphique is already running, because the flag is
        ' cleared then.
        If blnActiverEvent Then
            ModifierDateEtPeriodeGraphique()
        End If
    End Sub

    Private Sub dtpFin_EditValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles dtpFin.EditValueChanged
        If blnActiverEvent Then
            ModifierDateEtPeriodeGraphique()
        End If
    End Sub

    Private Sub dtpDebut_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpDebut.Validating
        ' Cancelling keeps focus in the editor while the start is after the end. In that case the
        ' chart is also left unchanged.
        If dtpDebut.DateTime > dtpFin.DateTime Then
            e.Cancel = True
        End If

        If dtpDebut.DateTime > dtpFin.DateTime Then
            Exit Sub
        End If

        ' A valid range re-runs the same update as a value change, so the chart matches the value
        ' the user confirmed.
        dtpDebut_EditValueChanged(sender, e)
    End Sub

    Private Sub dtpFin_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpFin.Validating
        ' Same rule as for the start editor: an inverted range cancels validation and is not
        ' applied.
        If dtpDebut.DateTime > dtpFin.DateTime Then
            e.Cancel = True
        End If

        If dtpDebut.DateTime > dtpFin.DateTime Then
            Exit Sub
        End If

        dtpFin_EditValueChanged(sender, e)
    End Sub

    Private Sub dtpDebut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDebut.KeyDown
        ' Enter is turned into Tab, so focus moves on and the editor's Validating handler runs.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub dtpFin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFin.KeyDown
        ' Same Enter-to-Tab behaviour as the start date editor.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ChartControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChartControl1.MouseMove
        If IO.Path.GetFileName(strCheminFichier) = "54.xcxyd.xml" Then
            Dim xyDiagram As XYDiagram = CType(Me.ChartControl1.Diagram, XYDiagram)
            Dim dgCoord As DiagramCoordinates = Nothing
            ' Converts the mouse position to chart coordinates, so the date under the cursor can
            ' be used to look up the balances.
            dgCoord = xyDiagram.PointToDiagram(e.Location)
            Dim lignes() As DataRow

            ' Filters the final table on the accounting date under the cursor, formatted by
            ' FormaterDate. Only the first matching row is shown. When no row matches, the panel
            ' keeps whatever it showed before.
            lignes = objTableFinale.Select("DATE_COMPTABLE = " + FormaterDate(dgCoord.DateTimeArgument, False) + "")
            If lignes.Length > 0 Then
                pnlLegende.Visible = True
                ' The pattern adds group separators and two decimals, so 1234567.5 shows as
                ' 1,234,567.50, with the separators of the current culture.
                lblLegendeSoldeComptable.Text = "Solde Comptable : " & Format(CDbl(lignes(0).Item("SOLDE_COMPTABLE")), "###,###,###,###,###,##0.00") + " EUR"
                lblLegendeSoldeComptablePrev.Text = "Solde Comptable Prév. : " & Format(CDbl(lignes(0).Item("SOLDE_COMPTABLE_PREV")), "###,###,###,###,###,##0.00") + " EUR"
                lblLegendeSoldeValeur.Text = "Solde Valeur : " & Format(CDbl(lignes(0).Item("SOLDE_VALEUR")), "###,###,###,###,###,##0.00") + " EUR"
                lblLegendeSoldeValeurPrev.Text = "Solde Valeur Prév. : " & Format(CDbl(lignes(0).Item("SOLDE_VALEUR_PREV")), "###,###,###,###,###,##0.00") + " EUR"
                lblDate.Text = "Date : " + Format(CDate(dgCoord.DateTimeArgument), "dd/MM/yyyy")
            End If
        End If
    End Sub

    Private Sub pnlLegendeSoldeValeur_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlLegendeSoldeValeur.VisibleChanged, pnlLegendeSoldeValeurPrev.VisibleChanged, pnlLegendeSoldeComptable.VisibleChanged, pnlLegendeSoldeComptablePrev.VisibleChanged
        If pnlLegende.Visible = True Then
            ' The legend height is the date panel plus each visible balance panel. With a date
            ' panel of 20 and two visible 18-pixel panels, it is 56. Nothing is resized while the
            ' legend itself is hidden.
            pnlLegende.Height = pnlDate.Height + CInt(IIf(pnlLegendeSoldeValeur.Visible, pnlLegendeSoldeValeur.Height, 0)) + CInt(IIf(pnlLegendeSoldeValeurPrev.Visible, pnlLegendeSoldeValeurPrev.Height, 0)) + CInt(IIf(pnlLegendeSoldeComptable.Visible, pnlLegendeSoldeComptable.Height, 0)) + CInt(IIf(pnlLegendeSoldeComptablePrev.Visible, pnlLegendeSoldeComptablePrev.Height, 0))
        End If
    End Sub

End Class
