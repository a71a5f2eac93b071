' Prints a remittance (transfer batch) report from two tables: one header row per remittance and
' one detail row per transfer. The report's BeforePrint loads the first header. Detail_BeforePrint
' then walks the detail rows by index and loads the next header whenever ID_REMISE changes.
' fillHeader also adds to file-wide totals that ReportFooter_BeforePrint prints. The two indexes
' advance only on those events, so header rows must follow the order in which remittances appear
' in the detail rows.
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Public Class XR_VC

    Sub New(ByVal dsImpressionPP As DataSet)

        MyBase.New()

        Try
            'Cet appel est requis pour le Concepteur d'états.
            InitializeComponent()

            ' While languages are being administered, the report is built only for translation, so
            ' the tables stay unassigned.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            dtEnTete = dsImpressionPP.Tables("EnTete")
            dtDetail = dsImpressionPP.Tables("Detail")

            Text2.Text = gstrNomProduit

            ' ... traduction des controles ...
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the message's last character and appends the class name (the text after the
            ' last dot of ToString), so the error says which report failed.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private dtEnTete As DataTable
    Private dtDetail As DataTable

    ''' <summary>
    ''' Both indexes start at -1 because each handler increments before reading, so the first row
    ''' read is row 0.
    ''' </summary>
    Private intIndiceEnteteEnTraitement As Integer = -1
    Private intIndiceOperationEnTraitement As Integer = -1

    ''' <summary>
    ''' Running totals across every header loaded by fillHeader, shown in the report footer.
    ''' </summary>
    Private MontantFichier As Decimal = 0.0
    Private NBVirementsFichier As Integer = 0


    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        ' date et heure d'édition
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")


        ' Loads header row 0 before any detail band prints; later headers come from
        ' Detail_BeforePrint.
        fillHeader()
        afficheHeader(True)

        ' dans le cas de la télétransmission et de la non édition détaillée
        If Not gblnEditionDetailleeTrans AndAlso _
            gstrModuleSelectionne = ListeModule.ModuleTransmission.ValeurModule() Then

            GroupHeaderEntetes.Visible = False
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False
            GroupFooter.Visible = False
            DetailSautDePage.Visible = False
            DetailListe.Visible = False

            ' In summary transmission mode the Detail band repeats once per header row, giving one
            ' block per remittance instead of one per transfer.
            Detail.RepeatCountOnEmptyDataSource = dtEnTete.Rows.Count
            Detail.PrintOnEmptyDataSource = True
        Else
            Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count
            Detail.PrintOnEmptyDataSource = True
        End If


    End Sub


    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        intIndiceOperationEnTraitement = intIndiceOperationEnTraitement + 1

        ' dans le cas de la télétransmission et de la non édition détaillée on n'execute pas le code en dessous
        If Not gblnEditionDetailleeTrans AndAlso _
            gstrModuleSelectionne = ListeModule.ModuleTransmission.ValeurModule() Then
            ' Row 0 was already loaded by Me_BeforePrint, so only later repetitions move to the
            ' next header.
            If intIndiceOperationEnTraitement > 0 Then fillHeader()
            Exit Sub
        End If


        If intIndiceOperationEnTraitement < dtDetail.Rows.Count - 1 Then

            ' Compares the current row with the next one. For ID_REMISE values A, A, B: row 0
            ' hides the header; row 1 sees B, shows the page break and loads header 1; row 2 is
            ' last and hides it.
            If dtDetail.Rows(intIndiceOperationEnTraitement).Item("ID_REMISE").ToString <> dtDetail.Rows(intIndiceOperationEnTraitement + 1).Item("ID_REMISE").ToString Then

                ' DetailSautDePage
                DetailSautDePage.Visible = True
                fillHeader()
                afficheHeader(True)
            Else
                DetailSautDePage.Visible = False
                afficheHeader(False)
            End If

        Else
            DetailSautDePage.Visible = False
            afficheHeader(False)
        End If

        lblLibelleFournisseur_Value.Text = dtDetail.Rows(intIndiceOperationEnTraitement).Item("DOS_LIBELLE").ToString
        lblSIREN_Value.Text = dtDetail.Rows(intIndiceOperationEnTraitement).Item("DOS_SIREN").ToString
        lblRIBFournisseur_Value.Text = GeneralFormaterRIB(dtDetail.Rows(intIndiceOperationEnTraitement).Item("DOS_RIB").ToString)
        If dtDetail.Rows(intIndiceOperationEnTraitement).Item("DATE_ECHEANCE") IsNot DBNull.Value Then
            lblEcheance_Value.Text = Format(dtDetail.Rows(intIndiceOperationEnTraitement).Item("DATE_ECHEANCE"), "dd/MM/yyyy")
        Else
            lblEcheance_Value.Text = ""
        End If
        lblReference_Value.Text = dtDetail.Rows(intIndiceOperationEnTraitement).Item("REF_OPERATION").ToString
        ' Uses the row's own decimal count (0 if it can't be converted) and appends the currency
        ' code.
        lblMontant_Value.Text = FormaterMontant(dtDetail.Rows(intIndiceOperationEnTraitement).Item("VIR_MONTANT"), TransformeCInt(dtDetail.Rows(intIndiceOperationEnTraitement).Item("VIR_NBDECIMALES").ToString, 0)) & " " & dtDetail.Rows(intIndiceOperationEnTraitement).Item("VIR_DEVISE").ToString

    End Sub

    Private Sub fillHeader()

        Dim str As String

        intIndiceEnteteEnTraitement = intIndiceEnteteEnTraitement + 1

        lblNomSoc_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("RAISON_SOCIALE")

        lblDomiciliation_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_AGENCE").ToString

        str = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_RIB").ToString
        ' Only values of up to 23 characters go through RIB formatting. Longer ones print
        ' unchanged, and a value of "0" prints as blank.
        If str.Length <= 23 Then str = GeneralFormaterRIB(str)
        If str = "0" Then
            str = String.Empty
        End If
        lblRib_Value.Text = str

        lblDevise_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("VIR_DEVISE").ToString
        lblTypeRemise_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("TYPE_REMISE").ToString
        lblReferenceRemise_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REF_REMISE").ToString
        lblNombreTotal_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("VIR_NOMBRE_TOTAL").ToString
        lblMontantTotal_Value.Text = FormaterMontant(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("VIR_MONTANT_TOTAL"), TransformeCInt(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("VIR_NBDECIMALES").ToString, 0)) & " " & dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("VIR_DEVISE").ToString

        ' Each call adds one header's total, so the footer sums are correct only if every header
        ' row is loaded exactly once.
        MontantFichier += TransformeCDec(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("VIR_MONTANT_TOTAL"), 0)
        NBVirementsFichier += TransformeCInt(lblNombreTotal_Value.Text, 0)
    End Sub

    Private Sub afficheHeader(ByVal blnAffiche As Boolean)
        GroupHeaderInfo.Visible = blnAffiche
    End Sub

    Private Sub ReportFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles ReportFooter.BeforePrint
        ' The file total is always shown with 2 decimals, whatever VIR_NBDECIMALES each remittance
        ' had.
        RECAP_MONTANT_TOTAL_FICHIER.Text = FormaterMontant(MontantFichier.ToString, 2)
        RECAP_TOTAL_VIREMENTS.Text = NBVirementsFichier.ToString
    End Sub


End Class
