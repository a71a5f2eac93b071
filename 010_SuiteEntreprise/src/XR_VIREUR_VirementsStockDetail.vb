' Prints the detail of the transfers selected by a global identifier, one Detail band per row read
' from the VIREMENT table. The report's BeforePrint loads the rows into objDataTable and sets how
' many times the Detail band repeats. Each Detail print then copies the row at intParcourir into
' the labels and advances that shared cursor. The report-level handler must therefore run before
' any Detail print.
Imports TurboDLL

Public Class XR_VIREUR_VirementsStockDetail

    ''' <summary>
    ''' Zero-based index of the next row to print, shared by both print handlers and reset to 0 each
    ''' time the report prints.
    ''' </summary>
    Private intParcourir As Integer = 0
    ''' <summary>
    ''' Rows loaded by the report's BeforePrint; stays Nothing or empty when the query fails, which
    ''' makes every Detail print cancel itself.
    ''' </summary>
    Private objDataTable As DataTable = Nothing

#Region " Fonctions Constructor "
    Public Sub New()

        MyBase.New()
        Try
            InitializeComponent()

            'Traduire les libellés du rapport, grâce à la table de traduction, à partir de la langue voulue
            Text2.Text = TurboDLL.General.gstrNomProduit

            Dim controlEnCours As DevExpress.XtraReports.UI.XRControl = Me

            TurboDLL.General.GeneralRechercherControlATraduireEtat(controlEnCours)

        Catch ex As Exception

            ' Rethrows with the original message minus its last character, followed by the class
            ' name (the text after the last dot of Me.ToString).
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
#End Region 'Contructeur

#Region " Fonctions SUITE ENTREPRISE "

    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Resetting the cursor makes a second rendering of the report start again from the first
        ' row.
        intParcourir = 0
        ' The band is first set to one empty pass so that, if the query returns nothing, the
        ' Detail handler runs once and cancels itself.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True
        ' Only transfers whose VIR_NUM equals the globally selected identifier are fetched.
        Dim strRequete As String = "SELECT * FROM VIREMENT WHERE VIR_NUM = " & CStr(General.gintIdElementSelectionne) & ";"
        objDataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' On no rows, the alert gets the query text, and the date and company labels are left
        ' unset.
        If objDataTable Is Nothing OrElse objDataTable.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8108, strRequete, "", "")
            Exit Sub
        End If
        ' With no bound data source, the band repeats once per fetched row, e.g. 3 rows give 3
        ' Detail passes.
        Me.Detail.RepeatCountOnEmptyDataSource = objDataTable.Rows.Count

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblSociete.Text = TurboDLL.General.Traduire("Société :") & " " & TurboDLL.General.gstrSocieteSelectionne
    End Sub

    ''' <summary>
    ''' Fills the labels from the current row, or cancels the pass once the cursor has reached the
    ''' row count.
    ''' </summary>
    Private Sub Detail_BeforePrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        If objDataTable Is Nothing OrElse intParcourir >= objDataTable.Rows.Count Then
            e.Cancel = True
            Exit Sub
        End If
        lblCodeBeneficiaire.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("BENEF_CODE"), False, True)
        lblRaisonSociale.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_RS"), False, True)
        lblIdNational.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IDNAT"), False, True)
        lblCodePays.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BENEF_CODEPAYS"), False, True)
        ' An empty second address line is left out, so the label gets two lines instead of three.
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD2"), False, True) = "" Then
            lblAdresse.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD1"), False, True) & Chr(13) & Chr(10) & _
                              TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD3"), False, True)
        Else
            lblAdresse.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD1"), False, True) & Chr(13) & Chr(10) & _
                              TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD2"), False, True) & Chr(13) & Chr(10) & _
                              TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD3"), False, True)
            lblAdresse.Lines(0) = "A"
        End If

        lblLibelle.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AGENCE"), False, True)
        lblBanque.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BQE_NOM"), False, True)
        lblCodePaysBanque.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BQE_CODEPAYS"), False, True)
        lblCodeBic.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BQE_BIC"), False, True)

        Dim strIban As String = ""
        ' The IBAN is cut into 4-character groups joined by spaces: for example, 27 characters
        ' "FR7612345678901234567890123" give "FR76 1234 5678 9012 3456 7890 123". A shorter value
        ' gets its remainder at the first short group, and each later group adds a space before an
        ' empty string.
        strIban = Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), 1, 4)
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True).Length >= 8 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), 5, 4)
        Else
            strIban = strIban & " " & _
                Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), _
                    5)
        End If

        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True).Length >= 12 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), 9, 4)
        Else
            strIban = strIban & " " & _
                Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), _
                    9)
        End If

        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True).Length >= 16 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), 13, 4)
        Else
            strIban = strIban & " " & _
                Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), _
                    13)
        End If


        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True).Length >= 20 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), 17, 4)
        Else
            strIban = strIban & " " & _
                Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), _
                    17)
        End If
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True).Length >= 24 Then
            ' From 24 characters on, positions 21–24 form a group and everything from position 25
            ' to the end follows, because Mid stops at the end of the string.
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), 21, 4) & " " & Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), 25, TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True).Length - 4)
        Else
            strIban = strIban & " " & _
                Mid(TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN"), False, True), _
                    21)
        End If

        lblIBAN.Text = strIban
        ' The amount defaults to 0 when the conversion gives nothing, e.g. 1234.5 prints as
        ' "1,234.50 EUR" with the current culture's separators.
        lblMontant.Text = Format(TurboDLL.General.TransformeCDbl(objDataTable.Rows(intParcourir)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
        If General.gblnAfficherEquivalent = True Then
            ' The amount is multiplied by 6.55957 and suffixed FRF, e.g. 100 EUR shows 655.96.
            lblEquivalent.Text = TurboDLL.General.Traduire("Equivalent à") & " " & Format(TurboDLL.General.TransformeCDbl(objDataTable.Rows(intParcourir)("VIR_MONTANT"), 0) * 6.55957, "###,###,###,###,###,##0.00") & " FRF"
        Else
            lblEquivalent.Text = ""
        End If
        ' An empty execution date leaves the label blank; otherwise the raw field is formatted as
        ' day/month/year.
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_EXECUTION"), False, True) = "" Then
            lblDateExecution.Text = ""
        Else
            lblDateExecution.Text = Format(objDataTable.Rows(intParcourir)("VIR_EXECUTION"), "dd/MM/yyyy")
        End If
        lblReferenceRemise.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_REF_OPE"), False, True)

        ' Moves the cursor on so the next Detail pass reads the next row.
        intParcourir = intParcourir + 1
    End Sub
#End Region 'Fonctions SUITE ENTREPRISE 

End Class
