' Prints a per-file report of expense-note entries from a DataTable given at construction, with
' one detail line per row and a recap of debit and credit totals. The report-level BeforePrint
' selects and sorts the rows for the chosen file, resets the shared row cursor and running totals,
' and fills the header labels. Details_BeforePrint then reads one row per call through that cursor
' and adds its amounts to the totals. GroupFooterRecap_BeforePrint writes those totals out, so the
' footer holds full sums only after every detail line has printed.
Imports System
Imports System.Data
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms
Imports System.Drawing.Printing

Imports DevExpress.XtraReports.UI
Imports TurboDLL

Public Class XR_REL_InfosComplementaires_NoteDeFrais
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Index of the next row to print from drLignesFichierComplet; it is set to 0 in the report
    ''' BeforePrint and advanced once per detail print.
    ''' </summary>
    Dim intLigneFichier As Integer = -1
    Dim dtDataTableTraitement As DataTable = Nothing
    Dim drLignesFichierComplet() As DataRow = Nothing
    Dim strNomfichier As String = Nothing

    ''' <summary>
    ''' Running sums that Details_BeforePrint fills and the recap footer reads; they are reset at
    ''' the start of each print pass.
    ''' </summary>
    Dim decCommissionDebit As Decimal
    Dim decCommissionCredit As Decimal

    Dim decMontantTotalNet As Decimal
    Dim decMontantTotalDebit As Decimal
    Dim decMontantTotalCredit As Decimal


    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)

        Try
            InitializeComponent()

            strNomfichier = strNomFichierPP
            dtDataTableTraitement = dtDataTableTraitementPP

            Text26.Text = TurboDLL.General.gstrNomProduit

            ' faire la traduction de tous les objets contenus dans l'etat
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class's
            ' short name, which is the text after the last dot of the full type name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_REL_InfosComplementaires_NoteDeFrais_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = DateTime.Now.ToString

        ' Single quotes in the file name are doubled so the name stays one literal inside the
        ' filter expression; rows come back sorted by file, statement and record code.
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(strNomfichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")
        ' With no bound data source, the Detail band repeats once per selected row, so zero rows
        ' gives no detail lines.
        Detail.RepeatCountOnEmptyDataSource = drLignesFichierComplet.Length
        Details.Visible = True
        ' Resetting the cursor and totals here lets a new print pass start again at the first row
        ' instead of adding to earlier sums.
        intLigneFichier = 0
        decCommissionDebit = 0
        decCommissionCredit = 0
        decMontantTotalDebit = 0
        decMontantTotalCredit = 0


        ' The header date and file name come from the first row only, and stay unchanged when no
        ' row matched.
        If drLignesFichierComplet.Length > 0 Then
            lblDateReception_Value.Text = Format(drLignesFichierComplet(0).Item("DATE_RECEPTION"), "dd/MM/yyyy")
            lblNomFichier_Value.Text = CType(drLignesFichierComplet(0).Item("NOM_FICHIER"), String)
        End If

        lblNbEcriture_Value.Text = drLignesFichierComplet.Length

    End Sub

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint

        ' Past the last row, every detail label is blanked instead of reading beyond the array.
        If intLigneFichier < drLignesFichierComplet.Length Then
            lblDateVente_Value.Text = Format(drLignesFichierComplet(intLigneFichier).Item("DATE_REGLEMENT"), "dd/MM/yyyy")

            DT_NUMERO_CARTE.Text = drLignesFichierComplet(intLigneFichier).Item("EMETEUR").ToString

            ' Only the exact value "D" counts as a debit; any other value, including an empty one,
            ' is treated as a credit.
            If drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE2").ToString = "D" Then
                DT_SENS_TRANSACTION.Text = "Débit"

                decMontantTotalDebit = decMontantTotalDebit + CDec(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT"))
                decCommissionDebit = decCommissionDebit + CDec(drLignesFichierComplet(intLigneFichier).Item("MONTANT_COMM_DEBITS"))
            Else
                DT_SENS_TRANSACTION.Text = "Crédit"

                decMontantTotalCredit = decMontantTotalCredit + CDec(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT"))
                decCommissionCredit = decCommissionCredit + CDec(drLignesFichierComplet(intLigneFichier).Item("MONTANT_COMM_DEBITS"))
            End If

            DT_MONTANT_TRANSACTION.Text = CDec(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT")) & " " & drLignesFichierComplet(intLigneFichier).Item("ECR_MONNAIE").ToString
            DT_MONTANT_COMMISSION.Text = CDec(drLignesFichierComplet(intLigneFichier).Item("MONTANT_COMM_DEBITS")) & " " & drLignesFichierComplet(intLigneFichier).Item("ECR_MONNAIE").ToString

            lblMontantRegle_Value.Text = CDec(drLignesFichierComplet(intLigneFichier).Item("MONTANT_TOTAL")) & " " & drLignesFichierComplet(intLigneFichier).Item("ECR_MOTIF_REJET").ToString

            lblCommercant_Value.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE1").ToString

            lblCodeCollabo.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE3").ToString
        Else
            lblDateVente_Value.Text = ""
            DT_NUMERO_CARTE.Text = ""
            DT_SENS_TRANSACTION.Text = ""
            DT_MONTANT_TRANSACTION.Text = ""
            DT_MONTANT_COMMISSION.Text = ""
            lblMontantRegle_Value.Text = ""
            lblCommercant_Value.Text = ""
            lblCodeCollabo.Text = ""
        End If
        ' The cursor advances in both branches, so each call uses up one position.
        intLigneFichier = intLigneFichier + 1

    End Sub

    Private Sub GroupFooterRecap_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterRecap.BeforePrint
        RECAP_COMMISSION_CDT.Text = decCommissionCredit
        RECAP_COMMISSION_DEBIT.Text = decCommissionDebit
        RECAP_MONTANT_TOTAL_CREDIT.Text = decMontantTotalCredit
        RECAP_MONTANT_TOTAL_DEBIT.Text = decMontantTotalDebit
        ' Net is credits minus debits; for example, credits of 150 and debits of 40 give 110.
        RECAP_MONTANT_TOTAL_NET.Text = decMontantTotalCredit - decMontantTotalDebit
    End Sub

End Class
