' Prints one bank-remittance slip per 'EnTete' row, listing that remittance's transfers, which are
' the 'Detail' rows sharing its ID_REMISE. Header values are copied into string fields, and small
' BeforePrint handlers move them onto labels. The constructor loads the first header row.
' Detail_BeforePrint advances a cursor into drCurrentRows, and Details_BeforePrint reads the row
' at that cursor. DetailSautDePage_BeforePrint moves to the next header row, resets the cursor and
' reloads every header field. The detail band repeats by count rather than by binding, so the two
' index fields map printed bands to data rows, and handler order matters.
Imports TurboDLL

Public Class XR_VMO_Remisevirements
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Transfer rows of the remittance currently being printed; they are selected again each time
    ''' the header index moves.
    ''' </summary>
    Dim drCurrentRows() As DataRow
    Dim dtEnTete As DataTable = Nothing
    Dim dtDetail As DataTable = Nothing
    ''' <summary>
    ''' Index of the header row whose values are loaded. It starts at 0 and only
    ''' DetailSautDePage_BeforePrint increments it.
    ''' </summary>
    Dim intNumeroLigneEntete As Integer = 0
    ''' <summary>
    ''' Index into drCurrentRows of the row being printed. -1 means no row has been taken yet, so
    ''' the first increment in Detail_BeforePrint lands on 0.
    ''' </summary>
    Dim intNumeroLigneCurrentRow As Integer = -1

    ''' <summary>
    ''' Stays False in the shown code, so the simplified-layout test in Me_BeforePrint depends only
    ''' on strBordereauSimplifie on that side.
    ''' </summary>
    Dim blnSourceBoiteEnvoi As Boolean = False

    Dim strNom_Soc As String = ""
    Dim strAgence As String = ""
    Dim strRib As String = ""
    Dim strNo_emetteur As String = ""
    Dim strContact As String = ""
    Dim strTelContact As String = ""
    Dim strFaxContact As String = ""
    ''' <summary>
    ''' Holds a Boolean as text ("True"/"False"), which CBool turns back into a Boolean when
    ''' printing.
    ''' </summary>
    Dim strBordereauSimplifie As String = ""
    Dim strMontantTotal As String = ""
    Dim strNombreTotal As String = ""
    Dim strTypeRemise As String = ""
    Dim strReferenceRemise As String = ""
    Dim strMediaUtilise As String = ""
    Dim strDateRemise As String = ""

    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dsImpressionPP As DataSet)

        Try
            InitializeComponent()
            ' Stops right after InitializeComponent, so no data is loaded and every string field
            ' keeps its empty default.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If
            Me.Name = "XR_VMO_Remisevirements"

            dtEnTete = dsImpressionPP.Tables("EnTete")
            dtDetail = dsImpressionPP.Tables("Detail")

            ' Raises if EnTete has no rows; the Catch below rewraps that error.
            drCurrentRows = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString)

            blnSourceBoiteEnvoi = False
            strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete)("SOC_NOM").ToString
            strAgence = dtEnTete.Rows(intNumeroLigneEntete)("DOS_AGENCE").ToString
            strRib = dtEnTete.Rows(intNumeroLigneEntete)("DOS_RIB").ToString
            strBordereauSimplifie = gblnEditerBordereauSimplifie.ToString
            strMontantTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_MONTANT_TOTAL").ToString
            strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_NOMBRE_TOTAL").ToString
            strTypeRemise = dtEnTete.Rows(intNumeroLigneEntete)("TYPE_REMISE").ToString
            strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete)("REF_REMISE").ToString

            strMediaUtilise = gintMediaUtilise.ToString
            ' A null date becomes an empty string, which lblDateRemise_BeforePrint prints as "-".
            If dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE") Is DBNull.Value Then
                strDateRemise = ""
            Else
                strDateRemise = Format(dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE"), "dd/MM/yyyy")
            End If
            strNo_emetteur = dtEnTete.Rows(intNumeroLigneEntete)("CTC_NUM_EMETTEUR").ToString
            Dim dr As DataRow
            ' Contact data comes from the first matching transfer only, since Exit For stops after
            ' one. With no match, the three fields keep their prior values.
            For Each dr In dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString)
                strContact = dr("CONTACT").ToString
                strTelContact = dr("CTC_TEL").ToString
                strFaxContact = dr("CTC_FAX").ToString
                Exit For
            Next

            Me.Text26.Text = TurboDLL.General.gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rebuilds the message by dropping its last character and appending the text after the
            ' last "." of Me.ToString. For example, "A.B.XR_VMO_Remisevirements" gives
            ' "XR_VMO_Remisevirements".
            Throw New Exception((ex.Message.Remove(ex.Message.Length - 1)) & " dans la création de " & (Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Each contact band is hidden when its value is empty, so a remittance without contact
        ' data leaves no blank lines.
        If strContact = "" Then
            Me.GroupHeaderContact.Visible = False
        Else
            Me.GroupHeaderContact.Visible = True
        End If
        If strTelContact = "" Then
            Me.GroupHeaderTelContact.Visible = False
        Else
            Me.GroupHeaderTelContact.Visible = True
        End If
        If strFaxContact = "" Then
            Me.GroupHeaderFaxContact.Visible = False
        Else
            Me.GroupHeaderFaxContact.Visible = True
        End If


        ' Simplified layout applies when the slip is simplified, or in the transmission module
        ' without detailed edition. Transfer lines and totals are hidden, and the detail band
        ' repeats once per header row. Each repetition then only fires DetailSautDePage to load
        ' the next remittance; 3 EnTete rows give 3 repetitions.
        If (CBool(strBordereauSimplifie) And Not blnSourceBoiteEnvoi) OrElse (Not gblnEditionDetailleeTrans And gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule) Then
            Me.GroupHeaderEntetes.Visible = False
            Me.GroupFooter.Visible = False
            Me.DetailSautDePage.Visible = True
            Me.XrCrossBandBox1.Visible = False
            Me.XrCrossBandBox2.Visible = False
            Me.Details.Visible = False
            Me.Detail.RepeatCountOnEmptyDataSource = dtEnTete.Rows.Count
            Me.Detail.PrintOnEmptyDataSource = True
        Else
            ' Full layout repeats once per transfer across all remittances. Two remittances with 4
            ' and 3 transfers give 7 repetitions, which Detail_BeforePrint maps to rows through
            ' the index fields.
            Me.Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count
            Me.Detail.PrintOnEmptyDataSource = True
        End If
    End Sub

    Private Sub lblAgence_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDomiciliation.BeforePrint

        ' A blank value prints as "-". The emitter number, date and reference follow the same
        ' rule.
        If strAgence <> "" Then
            Me.lblDomiciliation.Text = strAgence
        Else
            Me.lblDomiciliation.Text = "-"
        End If

    End Sub

    Private Sub lblNo_emetteur_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNo_emetteur.BeforePrint

        If strNo_emetteur <> "" Then
            Me.lblNo_emetteur.Text = strNo_emetteur
        Else
            Me.lblNo_emetteur.Text = "-"
        End If

    End Sub
    Private Sub lblDateRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDateRemise.BeforePrint
        ' In VB, comparing a String with Nothing also matches "", so this first branch already
        ' catches the empty case.
        If strDateRemise = Nothing Then
            Me.lblDateRemise.Text = "-"
        ElseIf strDateRemise = "" Then
            Me.lblDateRemise.Text = "-"
        Else
            Me.lblDateRemise.Text = strDateRemise
        End If
    End Sub
    Private Sub lblReferenceRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblReferenceRemise.BeforePrint
        If strReferenceRemise <> "" Then
            Me.lblReferenceRemise.Text = strReferenceRemise
        Else
            Me.lblReferenceRemise.Text = "-"
        End If

    End Sub
    Private Sub lblNomSoc_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNomSoc.BeforePrint
        Me.lblNomSoc.Text = strNom_Soc
    End Sub

    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint
        ' A value of 1 selects the teletransmitted title; any other value, 0 included, selects the
        ' magnetic one.
        If strMediaUtilise = "1" Then
            Me.lblTitre.Text = Traduire("Bordereau de remise en banque de Virements multi-ordonnateurs (VMO) télétransmis")
        Else
            Me.lblTitre.Text = Traduire("Bordereau de remise en banque de Virements multi-ordonnateurs (VMO) magnétiques")
        End If
    End Sub

    Private Sub lblContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblContact.BeforePrint
        Me.lblContact.Text = Traduire("Contact :") & " " & strContact
    End Sub
    Private Sub lblTelContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTelContact.BeforePrint
        Me.lblTelContact.Text = Traduire("Tél. :") & " " & strTelContact
    End Sub
    Private Sub lblFaxContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblFaxContact.BeforePrint
        Me.lblFaxContact.Text = Traduire("Fax:") & " " & strFaxContact
    End Sub

    Private Sub lblRib_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRib.BeforePrint
        Me.lblRib.Text = strRib
    End Sub

    Private Sub lblTypeRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTypeRemise.BeforePrint
        Me.lblTypeRemise.Text = strTypeRemise
    End Sub

    Private Sub lblNombreTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNombreTotal.BeforePrint
        Me.lblNombreTotal.Text = strNombreTotal
    End Sub

    Private Sub lblMontantTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblMontantTotal.BeforePrint
        ' Converts the stored text with TransformeCDbl, then formats it with digit grouping and
        ' two decimals. Under comma grouping, 1234.5 shows as 1,234.50.
        Me.lblMontantTotal.Text = Format(TurboDLL.General.TransformeCDbl(strMontantTotal, 0), "###,###,###,###,###,##0.00")
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The index fields move only in full layout; in simplified layout Details is hidden and no
        ' transfer is read.
        If Not CBool(strBordereauSimplifie) Then
            ' This is the same transmission-module case that Me_BeforePrint treats as simplified,
            ' so the cursor must not move here.
            If Not gblnEditionDetailleeTrans And gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
                Exit Sub
            End If
            intCompteurLigne += 1

            intNumeroLigneCurrentRow += 1
            ' When the cursor reaches the last transfer and another header row remains, the
            ' page-break band and header bands are shown, so the next remittance starts fresh.
            ' With 3 transfers, cursors 0 and 1 hide them, and cursor 2 (>= 2) shows them.
            If intNumeroLigneCurrentRow >= drCurrentRows.Length - 1 AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count - 1 Then
                Me.DetailSautDePage.Visible = True
                afficheHeaders(True)
            Else
                Me.DetailSautDePage.Visible = False
                afficheHeaders(False)
            End If
        End If
    End Sub
    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        ' Expects Detail_BeforePrint to have already advanced the cursor for this repetition;
        ' every label below reads the same row.
        Me.lblVIR_RS_MEMBRE.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_RS_MEMBRE"), False, True)
        Me.lblVIR_RIB_MEMBRE.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_RIB_MEMBRE"), False, True)
        Me.lblVIR_RS_BENEF.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_RS_BENEF"), False, True)
        Me.lblVIR_RIB_BENEF.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_RIB_BENEF"), False, True)
        ' Formatted like the total amount, with " EUR " appended.
        Me.lblVIR_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(drCurrentRows(intNumeroLigneCurrentRow)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        Me.lblVIR_EXECUTION.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("DATE_EXECUTION"), False, True)
    End Sub

    Private Sub DetailSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint
        ' Resets to -1 so the next Detail_BeforePrint starts at the first transfer of the new
        ' remittance.
        intNumeroLigneCurrentRow = -1
        intNumeroLigneEntete += 1
        ' Past the last header row nothing is reloaded, so the fields keep the final remittance's
        ' values.
        If intNumeroLigneEntete < dtEnTete.Rows.Count Then
            drCurrentRows = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString)
            ' Variables en-têtes
            strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete)("SOC_NOM").ToString
            strAgence = dtEnTete.Rows(intNumeroLigneEntete)("DOS_AGENCE").ToString
            strRib = dtEnTete.Rows(intNumeroLigneEntete)("DOS_RIB").ToString
            ' This block mirrors the constructor's loading, so a new header column must be added
            ' in both places.
            strBordereauSimplifie = gblnEditerBordereauSimplifie.ToString
            strMontantTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_MONTANT_TOTAL").ToString
            strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_NOMBRE_TOTAL").ToString
            strTypeRemise = dtEnTete.Rows(intNumeroLigneEntete)("TYPE_REMISE").ToString
            strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete)("REF_REMISE").ToString
            strMediaUtilise = gintMediaUtilise.ToString
            If dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE") Is DBNull.Value Then
                strDateRemise = ""
            Else
                strDateRemise = Format(dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE"), "dd/MM/yyyy")
            End If
            strNo_emetteur = dtEnTete.Rows(intNumeroLigneEntete)("CTC_NUM_EMETTEUR").ToString
            Dim dr As DataRow
            ' As in the constructor, contact values come from the first matching row. With no
            ' match they stay those of the previous remittance.
            For Each dr In dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString)
                strContact = dr("CONTACT").ToString
                strTelContact = dr("CTC_TEL").ToString
                strFaxContact = dr("CTC_FAX").ToString
                Exit For
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the six remittance header bands together. The contact bands set here override
    ''' the empty-value hiding that Me_BeforePrint applies once.
    ''' </summary>
    Private Sub afficheHeaders(ByVal blnAffiche As Boolean)
        Me.GroupHeaderTitle.Visible = blnAffiche
        Me.GroupHeaderContact.Visible = blnAffiche
        Me.GroupHeaderDom.Visible = blnAffiche
        Me.GroupHeaderFaxContact.Visible = blnAffiche
        Me.GroupHeaderRemettant.Visible = blnAffiche
        Me.GroupHeaderTelContact.Visible = blnAffiche
    End Sub

End Class
