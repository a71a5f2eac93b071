' Prints a report of requests from a DataView: a file group header with the request count, the
' selected company and the total requested amount, then one detail line per row. The outer Detail
' band sets how many times the nested DetailIntegre band repeats and resets a shared row counter.
' Each DetailIntegre print fills its labels from the row at that counter and then advances it. The
' view must be passed to the constructor before printing.
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports TurboDLL

Public Class XR_SMR_SuiviFlux
    ''' <summary>
    ''' Row source shared by every band handler, read by position rather than through data binding.
    ''' </summary>
    Dim dv As DataView = Nothing
    ''' <summary>
    ''' Index of the next row to print; Detail resets it and DetailIntegre advances it.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    Dim strNomFichierEnCours As String = ""

    Public Sub New(ByVal dvPP As System.Data.DataView)
        Me.InitializeComponent()

        ' In language administration mode only the designer layout is built, so dv, the report
        ' name, the product text and the translation scan are all skipped.
        If gblnAdministrationDesLanguesEnCours Then Exit Sub

        Me.DetailSautDePage.Visible = False

        dv = dvPP

        Me.Name = System.Reflection.MethodInfo.GetCurrentMethod().DeclaringType.Name

        Me.Text1.Text = gstrNomProduit

        'Lance la recherche des controles à traduire
        GeneralRechercherControlATraduireEtat(Me)
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        'MAJ de la date
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

    End Sub

#Region "Triggers"

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' With an empty view the repeat count keeps its designer value, and the counter check in
        ' DetailIntegre then cancels every repetition.
        If dv.Count > 0 Then DetailIntegre.RepeatCountOnEmptyDataSource = dv.Count
        ' Reset so each print of Detail starts again from the first row.
        intCompteurLigne = 0

    End Sub

    Private Sub DetailIntegre_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailIntegre.BeforePrint

        ' With 3 rows the band prints for counter values 0, 1 and 2 and is cancelled at 3.
        If intCompteurLigne >= dv.Count Then
            e.Cancel = True
            Exit Sub
        End If

        'Compte benef
        txtSMRDetailIntegre_CompteDestinataire.Text = TransformeCStr(dv(intCompteurLigne)("DOD_QXBAN"), False, True)

        'Date execution
        txtSMRDetailIntegre_DateDemande.Text = CutString(TransformeCStr(dv(intCompteurLigne)("DRE_EXECUTION"), False, True), 10)

        'Etat de la demande
        txtSMRDetailIntegre_Etat.Text = TransformeCStr(dv(intCompteurLigne)("ETAT_DRE_TXT"), False, True)

        'Montant accepté
        Dim strMontantAccepte As String = TransformeCStr(dv(intCompteurLigne)("MONTANT_ACCEPTE"), False, True)
        ' An empty accepted amount prints "-" instead of a formatted amount with " EUR".
        If Not IsEmpty(strMontantAccepte, True) Then
            txtSMRDetailIntegre_MontantAccepte.Text = FormaterMontant(TransformeCStr(dv(intCompteurLigne)("MONTANT_ACCEPTE"), False, True), 2) & " EUR"
        Else
            txtSMRDetailIntegre_MontantAccepte.Text = "-"
        End If

        'Date accepté
        Dim strDate As String = TransformeCStr(dv(intCompteurLigne)("DATE_ACCEPTE"), False, True)
        If Not IsEmpty(strDate, True) Then
            txtSMRDetailIntegre_DateAccepte.Text = CutString(strDate, 10)
        Else
            txtSMRDetailIntegre_DateAccepte.Text = "-"
        End If

        'Montant demandé
        txtSMRDetailIntegre_MontantDemande.Text = FormaterMontant(TransformeCStr(dv(intCompteurLigne)("DRE_MONTANT"), False, True), 2) & " EUR"

        'Motif : DRE_RI
        txtSMRDetailIntegre_Motif.Text = TransformeCStr(dv(intCompteurLigne)("DRE_RI"), False, True)

        'Nom dest
        txtSMRDetailIntegre_NomDestinataire.Text = TransformeCStr(dv(intCompteurLigne)("DEST_CODE"), False, True)

        'Payé
        txtSMRDetailIntegre_Paye.Text = TransformeCStr(dv(intCompteurLigne)("PAYE_TXT"), False, True)

        'Référence : DRE_REF_ID
        txtSMRDetailIntegre_Reference.Text = TransformeCStr(dv(intCompteurLigne)("DRE_REF_ID"), False, True)


        ' Advance so the next repetition reads the next row.
        intCompteurLigne += 1
    End Sub

#End Region

    Private Sub GroupHeaderFichier_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFichier.BeforePrint
        ' The integer count is assigned to Text through implicit conversion.
        txtSMRGroupHeader_NbDemandes.Text = dv.Count
        txtSMRGroupHeader_Societe.Text = gstrSocieteSelectionne

        Dim decMontantTotal As Decimal = 0
        ' Rows with amounts 100.5 and 20 give a total of 120.5 before formatting; 0D is passed to
        ' TransformeCDec as the fallback value.
        For i As Integer = 0 To dv.Count - 1
            decMontantTotal += TransformeCDec(dv(i)("DRE_MONTANT"), 0D)
        Next
        txtSMRGroupHeader_MontantDemandes.Text = FormaterMontant(decMontantTotal.ToString(), 2) & " EUR"
    End Sub
End Class
