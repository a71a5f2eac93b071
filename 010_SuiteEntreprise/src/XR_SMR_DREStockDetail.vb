' Fills a DevExpress report with the payee, bank, amount and execution details of one record. The
' constructor keeps the table, company name and display flag, sets the title label and runs
' GeneralRechercherControlATraduireEtat on the report. BeforePrint then reads row 0 of the stored
' view and writes each label. Every field read uses Item(0), so the table needs at least one row
' by the time the report prints.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Public Class XR_SMR_DREStockDetail

    ''' <summary>
    ''' Wraps the table given to the constructor; only its first row is ever read.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private strSocieteSelectionne As String = ""
    ''' <summary>
    ''' Holds a flag as text; the equivalent-amount line shows only when it equals exactly "True".
    ''' </summary>
    Private strgblnAfficherEquivalent As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strSocieteSelectionnePP As String, ByVal strgblnAfficherEquivalentPP As String)
        MyBase.New()

        Try
            InitializeComponent()
            ' In language-administration mode the constructor stops here, so the data, company
            ' name, flag and title are never stored or set.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strSocieteSelectionne = strSocieteSelectionnePP
            strgblnAfficherEquivalent = strgblnAfficherEquivalentPP

            XrLabel1.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception

            ' Drops the last character of the message and adds the class name after its last dot,
            ' e.g. "Erreur." becomes "Erreur dans la création de XR_SMR_DREStockDetail".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        ' The printed date is the time of printing, not the time the report was built.
        lblDate.Text = Format$(Now, "dd/MM/yyyy HH:mm")

        lblSoc.Text = Traduire("Société :") & " " & strSocieteSelectionne

        Dim strIBAN As String

        lblBenefCode.Text = TransformeCStr(viewDataView.Item(0)("DEST_CODE"), False, True)
        lblCtRs.Text = TransformeCStr(viewDataView.Item(0)("DRE_RS"), False, True)
        lblCtDestRef.Text = TransformeCStr(viewDataView.Item(0)("DRE_DEST_REF"), False, True)
        lblCtAd1.Text = TransformeCStr(viewDataView.Item(0)("DRE_AD1"), False, True)
        lblCtAd2.Text = TransformeCStr(viewDataView.Item(0)("DRE_AD2"), False, True)
        lblCtPaysBenef.Text = TransformeCStr(viewDataView.Item(0)("DRE_PAYS_DEST"), False, True)
        lblCtAgence.Text = TransformeCStr(viewDataView.Item(0)("DRE_AGENCE"), False, True)
        lblCtBqeNom.Text = TransformeCStr(viewDataView.Item(0)("DRE_BQE_NOM"), False, True)
        lblCtPaysBanque.Text = Traduire("Code Pays Banque :") & " " & TransformeCStr(viewDataView.Item(0)("DRE_PAYS_BANQUE"), False, True)
        lblCtBqeBic.Text = Traduire("Code BIC :") & " " & TransformeCStr(viewDataView.Item(0)("DRE_BQE_BIC"), False, True)
        ' Starts with the first four characters; values of four characters or fewer skip the block
        ' below and show just those.
        strIBAN = Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 1, 4)
        ' Longer values are built as space-separated groups of four from positions 1, 5, 9, 13, 17
        ' and 21; a value of 24 or more characters is instead replaced in full by
        ' GeneralFormaterIbanBban with argument 1.
        If viewDataView.Item(0)("DRE_IBAN").ToString.Length > 4 Then
            If TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length >= 8 Then strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 5, 4) Else strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 5, TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length - 4)
            If TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length >= 12 Then strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 9, 4) Else strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 9, TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length - 4)
            If TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length >= 16 Then strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 13, 4) Else strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 13, TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length - 4)
            If TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length >= 20 Then strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 17, 4) Else strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 17, TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length - 4)
            If TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length >= 24 Then strIBAN = GeneralFormaterIbanBban(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 1) Else strIBAN = strIBAN & " " & Mid(TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True), 21, TransformeCStr(viewDataView.Item(0)("DRE_IBAN"), False, True).Length - 4)
        End If

        ' A DRE_QXBAN value of three or more characters takes priority over the grouped DRE_IBAN
        ' text.
        If IsEmpty(viewDataView.Item(0)("DRE_QXBAN"), True) = True OrElse viewDataView.Item(0)("DRE_QXBAN").ToString.Length < 3 Then
            lblIban_QXBAN.Text = strIBAN
        Else
            lblIban_QXBAN.Text = CStr(viewDataView.Item(0)("DRE_QXBAN"))
        End If

        ' A missing amount shows as 0.00, followed by the DRE_DEVISE code.
        lblCtMontantCtDevise.Text = Format$(TransformeCDbl(viewDataView.Item(0)("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(viewDataView.Item(0)("DRE_DEVISE"), False, True)
        ' The amount is multiplied by 6.55957 and labelled FRF, e.g. 100 gives 655.96 FRF.
        If strgblnAfficherEquivalent = "True" Then lblEquivalent.Text = Traduire("Equivalent à") & " " & Format$(TransformeCDbl(TransformeCDbl(viewDataView.Item(0)("DRE_MONTANT"), 0) * 6.55957, 0), "###,###,###,###,###,##0.00") & " FRF" Else lblEquivalent.Text = ""
        ' An empty DRE_EXECUTION leaves the label blank; otherwise the value goes through CDate
        ' and is shown as day/month/year.
        If TransformeCStr(viewDataView.Item(0)("DRE_EXECUTION"), False, True) = "" Then lblCtExecution.Text = "" Else lblCtExecution.Text = Format$(CDate(viewDataView.Item(0)("DRE_EXECUTION")), "dd/MM/yyyy")
        lblCtRefId.Text = TransformeCStr(viewDataView.Item(0)("DRE_REF_ID"), False, True)
        lblCtRi.Text = TransformeCStr(viewDataView.Item(0)("DRE_RI"), False, True)

    End Sub

End Class
