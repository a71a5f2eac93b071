' Event handlers and helpers for the reporting form. They switch which series the evolution chart
' shows, show the details of a term deposit clicked in the deposit chart, and select the grid
' operations whose date is nearest the pointer on the evolution chart. They also keep the group
' chosen on the two tabs in step. intGroupCourant is the shared current group, where -1 means all
' groups: the two group lookups write it, and the tab click and the grid filter read it. Form load
' runs LoadGroupe before LoadGraphic and clears blnEncoursLoad, so the encours tab is loaded
' lazily when it is first clicked.
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports TurboDLL



Partial Public Class FormReporting
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The series are read as three consecutive blocks of intNbSeriesEvolutionSicav (n) series
    ''' each: [0,n), [n,2n) and [2n,Count). Index -1 or 1 shows only the middle block in euros, 0
    ''' shows only the last block with no unit, and 2 shows only the first block in euros. For
    ''' example, with n=3 and 9 series, index 1 shows series 3 to 5. The code assumes the chart
    ''' holds at least 2n series.
    ''' </summary>
    Public Sub LoadEvolutionEncoursFondPlacement()
        ' When blnNoSicav is set, the series and axis are left exactly as they were.
        If blnNoSicav Then
            Exit Sub
        End If
        Select Case Me.ComboBoxEditLineComparerPar.SelectedIndex
            Case -1, 1
                CType(ChartControlEvolutionSicav.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY.Label.EndText = " €"
                For intcount As Integer = 0 To intNbSeriesEvolutionSicav - 1
                    ChartControlEvolutionSicav.Series(intcount).Visible = False
                Next intcount
                For intCount As Integer = intNbSeriesEvolutionSicav To intNbSeriesEvolutionSicav * 2 - 1
                    ChartControlEvolutionSicav.Series(intCount).Visible = True
                Next intCount
                For intCount As Integer = intNbSeriesEvolutionSicav * 2 To ChartControlEvolutionSicav.Series.Count - 1
                    ChartControlEvolutionSicav.Series(intCount).Visible = False
                Next intCount
            Case 0
                CType(ChartControlEvolutionSicav.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY.Label.EndText = ""
                For intCount As Integer = 0 To intNbSeriesEvolutionSicav * 2 - 1
                    ChartControlEvolutionSicav.Series(intCount).Visible = False
                Next intCount
                For intCount As Integer = intNbSeriesEvolutionSicav * 2 To ChartControlEvolutionSicav.Series.Count - 1
                    ChartControlEvolutionSicav.Series(intCount).Visible = True
                Next intCount
            Case 2
                CType(ChartControlEvolutionSicav.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY.Label.EndText = " €"
                For intcount As Integer = 0 To intNbSeriesEvolutionSicav - 1
                    ChartControlEvolutionSicav.Series(intcount).Visible = True
                Next intcount
                For intCount As Integer = intNbSeriesEvolutionSicav To ChartControlEvolutionSicav.Series.Count - 1
                    ChartControlEvolutionSicav.Series(intCount).Visible = False
                Next intCount
        End Select
        ' The newly visible blocks can use a different scale (amounts versus unitless values), so
        ' the Y range is set back to automatic to refit them.
        CType(ChartControlEvolutionSicav.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY.Range.Auto = True

    End Sub
    ''' <summary>
    ''' Runs only when the click lands inside the diagram. The text of the clicked qualitative
    ''' argument before its first "-" is parsed as an integer, which is used as an index into
    ''' lstIdDAT to get a deposit ID. That ID is then looked up in dvDatSorted. For example, the
    ''' argument "2 - ..." uses lstIdDAT(2).
    ''' </summary>
    Private Sub LoadDetailsDAT(ByVal ptMouse As Point)
        Dim htGraph As DevExpress.XtraCharts.ChartHitInfo = ChartControlDAT.CalcHitInfo(ptMouse)
        If htGraph.InDiagram Then
            Me.lcFrame3TresorerieHistoriquePlacementDAT.Visible = True
            Me.lblPasDeSelection.Visible = False
            Dim diagram As DevExpress.XtraCharts.XYDiagram = htGraph.Diagram
            Dim xyDiagramCoordinates As DevExpress.XtraCharts.DiagramCoordinates = _
                diagram.PointToDiagram(ptMouse)
            If Not IsEmpty(xyDiagramCoordinates.QualitativeArgument, True) Then

                ' FindRows searches on the view's sort key, so the view must be sorted by ID. The
                ' sort is only assigned when it differs, which avoids rebuilding the view's index
                ' on every click.
                If Not dvDatSorted.Sort = "ID ASC" Then
                    dvDatSorted.Sort = "ID ASC"
                End If

                Dim drView() As DataRowView = _
                   dvDatSorted.FindRows(CInt(lstIdDAT(CInt(xyDiagramCoordinates.QualitativeArgument.Substring(0, xyDiagramCoordinates.QualitativeArgument.IndexOf("-")).Trim))))
                If drView.Length > 0 Then
                    ' The row is kept so that SimpleButtonCloreDepot_Click can pass it to
                    ' FormClotureDepot.
                    drvDatCourant = drView(0)
                    Me.lblDAT.Text = PlacementExcedent.TypeDepotATermeToNom(TransformeCStr(drView(0)("TYPE_DEPOT"), False, True)) + " (" + TransformeCStr(drView(0)("TYPE_DEPOT"), False, True) + ")"
                    Me.lblDATCapital.Text = FormaterMontant(drView(0)("CAPITAL"), 2) + " EUR"
                    Me.lblDATDateCloture.Text = TransformeCDateTime(drView(0)("DATE_CLOTURE")).ToShortDateString
                    Me.lblDATDateOuverture.Text = TransformeCDateTime(drView(0)("DATE_OUVERTURE")).ToShortDateString
                    Dim strDuree As String
                    Dim datDiff As TimeSpan = CType(CDate(drView(0)("DATE_CLOTURE")), Date) - CType(CDate(drView(0)("DATE_OUVERTURE")), Date)
                    strDuree = Nothing
                    ' Terms shorter than 60 days are shown in days with a plural suffix. Longer
                    ' terms are shown in months, using DateDiff "m", which counts month boundaries
                    ' crossed and ignores the day of the month. For example, 31 Jan to 1 Apr is 61
                    ' days and is shown as 3 mois.
                    If datDiff.TotalDays < 60 Then
                        Dim intTempo As Integer = DateDiff("d", CType(drView(0)("DATE_OUVERTURE"), Date), CType(drView(0)("DATE_CLOTURE"), Date))
                        strDuree = intTempo & " jour" & Pluriel(intTempo, False)
                    Else
                        Dim intTempo As Integer = DateDiff("m", CType(drView(0)("DATE_OUVERTURE"), Date), CType(drView(0)("DATE_CLOTURE"), Date))
                        strDuree = intTempo & " mois"
                    End If
                    Me.lblDATDuree.Text = strDuree
                    ' Interest runs up to DATE_CLOS when the deposit has been closed, and
                    ' otherwise up to the planned DATE_CLOTURE.
                    Me.lblDATInteret.Text = FormaterMontant(PlacementExcedent.CalculInteretDat(TransformeCDec(drView(0)("TAUX")), TransformeCDec(drView(0)("CAPITAL")), CDate(drView(0)("DATE_OUVERTURE")), CDate(If(drView(0)("DATE_CLOS") Is DBNull.Value, drView(0)("DATE_CLOTURE"), drView(0)("DATE_CLOS"))), True, True), 2) + " EUR"
                    Me.lblDATTaux.Text = FormaterMontant(drView(0)("TAUX"), 4) + " %"
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' This is also called directly after a deposit is closed, to rebuild the groups and the
    ''' charts.
    ''' </summary>
    Private Sub FormReporting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadGroupe()
        LoadGraphic()
        blnEncoursLoad = False
        Me.ChartControlEncourFondPlacement.BackColor = Color.AliceBlue
    End Sub

    Private Sub CheckEditShowDAT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditShowDAT.CheckedChanged
        ' At least one of the two kinds must stay shown, so unchecking the last one rechecks the
        ' other. That assignment fires the other handler, so LoadGraphic can run twice.
        If Not CheckEditShowDAT.Checked AndAlso Not CheckEditShowFondPlacement.Checked Then
            CheckEditShowFondPlacement.Checked = True
        End If
        LoadGraphic()
    End Sub

    Private Sub CheckEditShowFondPlacement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditShowFondPlacement.CheckedChanged
        If Not CheckEditShowDAT.Checked AndAlso Not CheckEditShowFondPlacement.Checked Then
            CheckEditShowDAT.Checked = True
        End If
        LoadGraphic()
    End Sub

    Private Sub CheckEditUniquementDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadGraphic()
    End Sub


    ''' <summary>
    ''' Finds the operation date nearest the pointer's date, then selects every grid row with that
    ''' date in the current group and focuses the first one. Nothing happens when the grid has no
    ''' data.
    ''' </summary>
    Private Sub ChartControlEvolution_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChartControlEvolution.MouseMove


        If GridControlOperations.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim htGraph As DevExpress.XtraCharts.ChartHitInfo = ChartControlEvolution.CalcHitInfo(e.Location)
        If htGraph.InDiagram Then
            Dim diagram As DevExpress.XtraCharts.XYDiagram = htGraph.Diagram
            Dim xyDiagramCoordinates As DevExpress.XtraCharts.DiagramCoordinates = _
                diagram.PointToDiagram(e.Location)
            ' Selection changes are batched. EndSelection sits outside the Try, so it is reached
            ' even when an exception is swallowed.
            Me.GridViewOperations.BeginSelection()
            Try


                Dim blnRowSelected As Boolean = False
                Dim blnRowFocused As Boolean = False
                ' The filter is cleared first so that a group of -1 leaves all rows visible.
                GridViewOperations.ActiveFilterString = ""
                If intGroupCourant <> -1 Then
                    GridViewOperations.ActiveFilterString = " GROUPE_ID = " & intGroupCourant
                End If

                ' Starting from Date.MaxValue makes the first qualifying row always closer.
                ' Because the comparison is strict, a tie keeps the earlier row. For example, with
                ' the pointer on 10 Mar and rows dated 1 Mar and 12 Mar, 12 Mar wins (2 days
                ' against 9).
                Dim datFindMax As DateTime = Date.MaxValue

                For intRowCount As Integer = 0 To GridViewOperations.RowCount

                    If Math.Abs((TransformeCDateTime(Me.GridViewOperations.GetRowCellValue(intRowCount, "DATE_PLACEMENT")).Date - xyDiagramCoordinates.DateTimeArgument.Date).TotalDays) < _
                        Math.Abs((datFindMax.Date - xyDiagramCoordinates.DateTimeArgument.Date).TotalDays) Then
                        If intGroupCourant = -1 OrElse TransformeCStr(Me.GridViewOperations.GetRowCellValue(intRowCount, "GROUPE_ID"), False, True) = intGroupCourant Then
                            datFindMax = TransformeCDateTime(Me.GridViewOperations.GetRowCellValue(intRowCount, "DATE_PLACEMENT")).Date
                        End If
                    End If
                Next intRowCount

                ' Dates are compared as short date strings, so the time of day is ignored. The
                ' selection is cleared only once, before the first match, and each later match is
                ' added to it.
                For intRowCount As Integer = 0 To GridViewOperations.RowCount
                    If TransformeCDateTime(Me.GridViewOperations.GetRowCellValue(intRowCount, "DATE_PLACEMENT")).ToShortDateString = datFindMax.ToShortDateString Then
                        If intGroupCourant = -1 OrElse TransformeCStr(Me.GridViewOperations.GetRowCellValue(intRowCount, "GROUPE_ID"), False, True) = intGroupCourant Then
                            If Not blnRowSelected Then
                                Me.GridViewOperations.ClearSelection()
                                blnRowSelected = True
                            End If
                            Me.GridViewOperations.SelectRow(intRowCount)
                            If Not blnRowFocused Then
                                Me.GridViewOperations.FocusedRowHandle = intRowCount
                                blnRowFocused = True
                            End If
                        End If
                    End If
                Next intRowCount
            Catch ex As Exception

            End Try
            Me.GridViewOperations.EndSelection()

        End If

    End Sub

    ''' <summary>
    ''' Encours is loaded only if it has not been loaded yet and its lookup already shows the
    ''' current group. If the lookup differs, setting its EditValue fires
    ''' LookUpEditGroupeEncours_EditValueChanged, which does the loading instead. The evolution tab
    ''' is realigned the same way.
    ''' </summary>
    Private Sub XtraTabControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraTabControl.Click
        If Me.XtraTabControl.SelectedTabPage Is Me.XtraTabPageEnCours AndAlso Not blnEncoursLoad AndAlso _
        TransformeCInt(LookUpEditGroupeEncours.EditValue) = intGroupCourant Then
            LoadEncours()
            ' The deposit details belong to the previous selection, so the panel is hidden and the
            ' "no selection" label is shown.
            Me.lblDAT.Text = ""
            Me.lcFrame3TresorerieHistoriquePlacementDAT.Visible = False
            Me.lblPasDeSelection.Visible = True
        ElseIf Me.XtraTabControl.SelectedTabPage Is Me.XtraTabPageEnCours AndAlso TransformeCInt(LookUpEditGroupeEncours.EditValue) <> intGroupCourant Then
            LookUpEditGroupeEncours.EditValue = intGroupCourant
        ElseIf Me.XtraTabControl.SelectedTabPage Is Me.XtraTabPageEvolution AndAlso TransformeCInt(LookUpEditGroupeEvolution.EditValue) <> intGroupCourant Then
            LookUpEditGroupeEvolution.EditValue = intGroupCourant
        End If
    End Sub

    Private Sub ComboBoxEditComparerPar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEditPieComparerPar.SelectedIndexChanged
        LoadEncoursFondPlacement()
    End Sub

    Private Sub ComboBoxEditLineComparerPar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEditLineComparerPar.SelectedIndexChanged
        LoadEvolutionEncoursFondPlacement()
    End Sub

    Private Sub ChartControlDAT_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChartControlDAT.MouseClick
        LoadDetailsDAT(e.Location)
    End Sub

    ''' <summary>
    ''' Chooses a divisor so that Y grid lines are at least 117 pixels apart across the chart width.
    ''' The divisor is decremented before it is tested, so it tries 13 down to 1. For example, with
    ''' a width of 800, 800/7 is about 114, which is too small, and 800/6 is about 133, so the
    ''' spacing is decDatMax/6. Nothing is changed while decDatMax is 0 or less.
    ''' </summary>
    Private Sub FormReporting_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If decDatMax > 0 Then
            Dim intDiv As Integer = 14
            Dim intLargeurMin As Integer = 117

            Do
                intDiv = intDiv - 1
            Loop While intDiv > 1 AndAlso CDec(ChartControlDAT.Width) / intDiv < intLargeurMin
            CType(Me.ChartControlDAT.Diagram, DevExpress.XtraCharts.XYDiagram).AxisY.GridSpacing = decDatMax / intDiv

        End If

    End Sub

    ''' <summary>
    ''' After a confirmed closing, the treasury history is reloaded first, then encours, then the
    ''' form data. The reloads come in that order because the later ones read the refreshed history.
    ''' </summary>
    Private Sub SimpleButtonCloreDepot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCloreDepot.Click
        Using objForm As New FormClotureDepot(drvDatCourant)
            objForm.ShowDialog()
            If objForm.DialogResult = DialogResult.OK Then
                Trésorerie.LoadHistoriquePlacementExcedent()
                LoadEncours()
                FormReporting_Load(Nothing, Nothing)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Updating the shared group here also affects the grid filter used by the evolution chart's
    ''' mouse tracking.
    ''' </summary>
    Private Sub LookUpEditGroupeEvolution_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditGroupeEvolution.EditValueChanged
        intGroupCourant = CInt(LookUpEditGroupeEvolution.EditValue)
        LoadGraphic()

    End Sub

    ''' <summary>
    ''' A group change on the encours tab reloads the data and resets the deposit detail panel,
    ''' because the previous selection no longer applies.
    ''' </summary>
    Private Sub LookUpEditGroupeEncours_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditGroupeEncours.EditValueChanged
        intGroupCourant = CInt(LookUpEditGroupeEncours.EditValue)
        LoadEncours()
        Me.lblDAT.Text = ""
        Me.lcFrame3TresorerieHistoriquePlacementDAT.Visible = False
        Me.lblPasDeSelection.Visible = True

    End Sub


    ''' <summary>
    ''' Escape closes the form with a Cancel result, and any exception raised while closing is
    ''' ignored.
    ''' </summary>
    Private Sub AppuiSurEchap(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Me.Close()
            End Select
        Catch exp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The selected node is set before AideMajParametres, which receives it along with the
    ''' "#Reporting" anchor. The request is then passed on to the main form's help handler.
    ''' </summary>
    Private Sub Help(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles _
        Me.HelpRequested
        General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        Aide.AideMajParametres("-1", "#Reporting", General.gstrNoeudSelectionne)
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub


End Class
