' Sets per-row print formatting for a cash table report and tracks how much vertical space the
' current page has used, so that page breaks can be decided. Each band's BeforePrint handler adds
' its own height to intPositionDansLaFenetre. gestionSautDePage compares that running total with
' the printable height minus the space still needed, shows one of two page-break bands and resets
' the total. Detail bands share blnAlternanceCouleur to stripe rows grey and white, and
' GroupHeaderConsoTotal resets it. Date labels read the row at intCompteurLigne - 1 and turn
' italic when that row's matching _COMPL column is "1".
#Region "DLL"

Imports TurboDLL.General
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
#End Region

#Region "Imports Spécifique au projet"

#End Region

Partial Class XR_REL_TableauTresoSimple
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub lblDATE3_IMP_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDATE3_IMP.BeforePrint
        ' The index is intCompteurLigne - 1, so the counter must already be 1 or more when these
        ' labels print. An empty date gets the upright style back.
        If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE3_IMP"), False, True) <> "" Then
            ' Only the exact text "1" gives italics; any other value keeps lblIntitule1's style.
            ' Every branch builds the font from lblIntitule1, so family and size always follow
            ' that label and only the style changes.
            If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE3_COMPL"), False, True) = "1" Then
                lblDATE3_IMP.Font = New Font(lblIntitule1.Font, FontStyle.Italic)
            Else
                lblDATE3_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
            End If
        Else
            lblDATE3_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
        End If
    End Sub
    ''' <summary>
    ''' Same rule as lblDATE3_IMP, applied in turn to DATE4 through DATE7, each reading its own _IMP
    ''' and _COMPL columns from the same row.
    ''' </summary>
    Private Sub lblDATE4_IMP_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDATE4_IMP.BeforePrint
        If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE4_IMP"), False, True) <> "" Then
            If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE4_COMPL"), False, True) = "1" Then
                lblDATE4_IMP.Font = New Font(lblIntitule1.Font, FontStyle.Italic)
            Else
                lblDATE4_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
            End If
        Else
            lblDATE4_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
        End If
    End Sub
    Private Sub lblDATE5_IMP_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDATE5_IMP.BeforePrint
        If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE5_IMP"), False, True) <> "" Then
            If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE5_COMPL"), False, True) = "1" Then
                lblDATE5_IMP.Font = New Font(lblIntitule1.Font, FontStyle.Italic)
            Else
                lblDATE5_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
            End If
        Else
            lblDATE5_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
        End If
    End Sub
    Private Sub lblDATE6_IMP_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDATE6_IMP.BeforePrint
        If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE6_IMP"), False, True) <> "" Then
            If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE6_COMPL"), False, True) = "1" Then
                lblDATE6_IMP.Font = New Font(lblIntitule1.Font, FontStyle.Italic)
            Else
                lblDATE6_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
            End If
        Else
            lblDATE6_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
        End If
    End Sub
    Private Sub lblDATE7_IMP_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDATE7_IMP.BeforePrint
        If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE7_IMP"), False, True) <> "" Then
            If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DATE7_COMPL"), False, True) = "1" Then
                lblDATE7_IMP.Font = New Font(lblIntitule1.Font, FontStyle.Italic)
            Else
                lblDATE7_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
            End If
        Else
            lblDATE7_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
        End If
    End Sub

    Private Sub GroupHeaderFinDetails_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFinDetails.BeforePrint
        ' The consolidated footer shows only when the view holds more rows than strnbEnreg. For
        ' example, 15 rows against "12" leaves 3, so it is visible; 12 against "12" leaves 0, so
        ' it is hidden.
        GroupFooterConsoTotal.Visible = (viewDataView.Count - TransformeCInt(strnbEnreg, 0D)) <> 0
        ' Each band adds its height as it prints, so intPositionDansLaFenetre holds the space used
        ' since gestionSautDePage last reset it to 0.
        intPositionDansLaFenetre += Me.GroupHeaderFinDetails.Height
    End Sub
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        intPositionDansLaFenetre += Me.PageHeader.Height
    End Sub
    Private Sub GroupHeaderTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderTitre.BeforePrint
        intPositionDansLaFenetre += Me.GroupHeaderTitre.Height
    End Sub
    Private Sub GroupHeaderDebutDetails_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderDebutDetails.BeforePrint
        intPositionDansLaFenetre += Me.GroupHeaderDebutDetails.Height
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint
        intPositionDansLaFenetre += Me.Detail1.Height
        ' The colour comes from the flag before it is flipped. Whichever of Detail1, Detail2,
        ' Detail3 or the interval band prints next therefore takes the opposite stripe: False
        ' gives White, then True gives LightGray.
        Me.XrTableRow3.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)
        blnAlternanceCouleur = Not (blnAlternanceCouleur)

    End Sub
    Private Sub Detail2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        intPositionDansLaFenetre += Me.Detail2.Height
        Me.XrTableRow1.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)
        blnAlternanceCouleur = Not (blnAlternanceCouleur)
    End Sub
    Private Sub Detail3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail3.BeforePrint
        intPositionDansLaFenetre += Me.Detail3.Height
        Me.XrTableRow2.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)
        blnAlternanceCouleur = Not (blnAlternanceCouleur)
    End Sub

    Private Sub DetailIntervalEntreDeuxGroupes_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailIntervalEntreDeuxGroupes.BeforePrint
        intPositionDansLaFenetre += Me.DetailIntervalEntreDeuxGroupes.Height
        ' The spacer between groups also takes a stripe and flips the flag, which shifts the
        ' stripe sequence of the next group.
        Me.XrControl10.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)
        blnAlternanceCouleur = Not (blnAlternanceCouleur)
    End Sub

    Private Sub gestionSautDePage()
        Dim lngSautDePage As Integer
        Dim lngEspaceRestant As Integer
        Dim intHauteurPageDisponible As Integer
        ' Printable height is the page height minus the top and bottom margins, in the report's
        ' own units.
        intHauteurPageDisponible = PageHeight - Me.Margins.Bottom - Me.Margins.Top
        ' The "/" operator yields a Double that is rounded into the Integer. For example, 50/3
        ' gives 17, and 50/4 = 12.5 rounds to even, giving 12. intNBDetailDansUnGroupe must be
        ' nonzero, because 50/0 is Infinity and its conversion throws OverflowException.
        lngSautDePage = 50 / intNBDetailDansUnGroupe
        lngEspaceRestant = 0
        'Pour chaque groupe :
        If intCompteurLigne >= TransformeCInt(strnbEnreg, 0D) - 1 Then
            'Pour le dernier groupe :
            If (viewDataView.Count - TransformeCInt(strnbEnreg, 0D)) <> 0 Then
                ' On doit mettre (conso+DetailIntervalleDeuxGroupes) pour chaque mois entre la fin des 3 Détails jusqu'à strNbEnreg
                lngEspaceRestant += Me.GroupHeaderFinDetails.Height + Me.GroupHeaderConsoTotal.Height
                ' One DetailB height is reserved for each row past strnbEnreg. For example, 15
                ' rows and strnbEnreg "12" reserve 3 × DetailB.Height.
                lngEspaceRestant += Me.DetailB.Height * (viewDataView.Count - TransformeCInt(strnbEnreg, 0D))
                lngEspaceRestant += Me.GroupFooterConsoTotal.Height + Me.ReportFooter.Height + Me.PageFooter.Height
            Else
                ' With no extra rows, only the end-of-details header and the two footers need
                ' room.
                lngEspaceRestant += Me.GroupHeaderFinDetails.Height + Me.ReportFooter.Height + Me.PageFooter.Height
            End If
        Else
            'Pour tous les autres groupes :
            lngEspaceRestant += (Me.Detail1.Height + Me.Detail2.Height + Me.Detail3.Height) * intNBDetailDansUnGroupe + Me.ReportFooter.Height + Me.PageFooter.Height
        End If

        ' A break is due once the used space passes the available height minus the reserved space
        ' and the margin. For example, 1000 available, 300 reserved and a margin of 17 trigger a
        ' break once the position exceeds 683.
        If intPositionDansLaFenetre > intHauteurPageDisponible - lngEspaceRestant - lngSautDePage Then
            ' The outer test above accepts intCompteurLigne >= strnbEnreg - 1, but only a counter
            ' exactly equal to strnbEnreg, with extra rows present, takes the group-header
            ' variant. Every other break uses the detail band.
            If intCompteurLigne = TransformeCInt(strnbEnreg, 0D) AndAlso (viewDataView.Count - TransformeCInt(strnbEnreg, 0D)) <> 0 Then
                ' S'il s'agit du Dernier groupe et s'il y a des détails suplémentaires  on pagine pour mettre les détail dans un groupe
                Me.GroupHeaderSautDePage.Visible = True
                Me.DetailSautDePage.Visible = False
            Else
                Me.DetailSautDePage.Visible = True
                Me.GroupHeaderSautDePage.Visible = False
            End If
            ' The count restarts for the new page, and the following BeforePrint handlers build it
            ' up again.
            intPositionDansLaFenetre = 0
        Else
            ' While room remains, both break bands stay hidden, so neither adds space.
            Me.DetailSautDePage.Visible = False
            Me.GroupHeaderSautDePage.Visible = False
        End If
    End Sub

    Private Sub GroupHeaderConsoTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderConsoTotal.BeforePrint
        ' Restarting at False makes the first striped band after the consolidation header print
        ' white.
        blnAlternanceCouleur = False
    End Sub

    ''' <summary>
    ''' Computes the start of period number intNumEnCours, counting from _dtDateDebut, using the
    ''' period type's name in French, English or German. An unmatched type leaves the date at
    ''' _dtDateDebut. Both labels receive the same text, and only their Text property changes.
    ''' </summary>
    Private Sub RetournerLabelDate(ByVal intNumEnCours As Integer, ByRef lbl1 As XRLabel, ByRef lbl2 As XRLabel)
        Dim dtDateTmp As DateTime

        dtDateTmp = _dtDateDebut
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                dtDateTmp = _dtDateDebut.AddDays(intNumEnCours * 1)
            Case "Semaine", "Week", "Woche"
                dtDateTmp = _dtDateDebut.AddDays(intNumEnCours * 7)
            Case "2 semaines", "2 Weeks", "2 Wochen"
                dtDateTmp = _dtDateDebut.AddDays(intNumEnCours * 14)
            Case "Mois", "Month", "Monat"
                ' AddMonths clamps to the last valid day, so 31 January plus one month gives the
                ' end of February.
                dtDateTmp = _dtDateDebut.AddMonths(intNumEnCours * 1)
            Case "Trimestre", "Quarter", "Vierteljahr"
                dtDateTmp = _dtDateDebut.AddMonths(intNumEnCours * 3)
        End Select

        ' In this pattern "/" is the current culture's date separator, so the printed separator
        ' depends on the culture in effect when the report is generated.
        lbl1.Text = GeneralGetNomJour(dtDateTmp, 3) & " " & Format(dtDateTmp, "dd/MM/yyyy")
        lbl2.Text = GeneralGetNomJour(dtDateTmp, 3) & " " & Format(dtDateTmp, "dd/MM/yyyy")
    End Sub

End Class
