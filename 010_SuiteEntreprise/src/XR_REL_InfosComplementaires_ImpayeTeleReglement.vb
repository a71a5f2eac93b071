' Builds a report of rejected tele-payment debits for one file by walking the file's rows of a
' DataTable with a single cursor, intLigneFichier. The report's BeforePrint selects and sorts the
' rows. Each later band event then reads the row under the cursor: code 31 rows load the statement
' header, 34 rows fill a detail line and are counted, and 39 rows show the recap with that count
' and the total. Detail1 advances the cursor after each row, and the page header, detail and recap
' handlers depend on that order. AfficherDetails and AfficherRecap switch which bands are visible.
Imports System.Math
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Public Class XR_REL_InfosComplementaires_ImpayeTeleReglement

    ''' <summary>
    ''' Multiplier applied to the recap total to print its FRF equivalent.
    ''' </summary>
    Dim TAUX_FRANC As Double = 6.55957

    Dim entete_strNomFichier As String = Nothing
    Dim entete_DateReception As Date = Nothing
    Dim entete_strDomiciliationBancaire As String = Nothing
    Dim entete_strDateRejetPrelevement As String = Nothing
    Dim entete_strEmetteur As String = Nothing

    Dim recapitulatif_intNBPrelevementRejete As Integer = 0
    Dim recapitulatif_intMontantTotal As Integer = 0

    ''' <summary>
    ''' Index into drLignesFichierComplet of the row the next band event reads; all handlers share
    ''' it.
    ''' </summary>
    Dim intLigneFichier As Integer = -1
    Dim dtDataTableTraitement As DataTable = Nothing
    Dim drLignesFichierComplet As DataRow() = Nothing
    ''' <summary>
    ''' Index of the last selected row, not a count, so an empty selection gives -1.
    ''' </summary>
    Dim intNombreLignes As Integer = -1
    ''' <summary>
    ''' Number of code 34 rows seen since the last code 39 recap row.
    ''' </summary>
    Dim intNombreInformation As Integer = 0
    ''' <summary>
    ''' Lets Detail4 print only once when the cursor sits on the last row.
    ''' </summary>
    Dim blnTerminerDocument As Boolean = False
    ''' <summary>
    ''' Tells sub_detail_remplirdetails to step over the code 31 row the page header has just read.
    ''' </summary>
    Dim blnNouveauReleve As Boolean = False
    Dim blnRecapAffiche As Boolean = False
    Dim blnNoDetails As Boolean = False
    ''' <summary>
    ''' Stores the table and file name only; rows are selected later, in the report's BeforePrint.
    ''' </summary>
    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)
        Me.InitializeComponent()
        entete_strNomFichier = strNomFichierPP
        dtDataTableTraitement = dtDataTableTraitementPP

        Text26.Text = TurboDLL.General.gstrNomProduit
        TurboDLL.General.GeneralRechercherControlATraduireEtat(CType(Me, DevExpress.XtraReports.UI.XtraReport))

    End Sub
    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Try

            ' Single quotes are doubled so the filter stays valid, e.g. l'avis becomes 'l''avis'.
            ' Sorting by ID_RELEVE then CODE_ENREGISTREMENT puts each statement's 31 row before
            ' its 34 rows and its 39 row.
            drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")
            intNombreLignes = drLignesFichierComplet.Length - 1
            ' Detail repeats once per row index after the first, because the rows are read by
            ' cursor, not bound.
            Me.Detail.RepeatCountOnEmptyDataSource = intNombreLignes
            intLigneFichier = 0
            Detail1.Visible = True
            AfficherDetails()
            ' Guarded because sub_entete_BackupInfos reads the row at index 0.
            If drLignesFichierComplet.Length > 0 Then
                sub_entete_BackupInfos()
            End If
            ' Row 0 has been used for the header, so band events start at row 1.
            intLigneFichier = 1

        Catch ex As System.Exception
            ' Drops the last character of the message and appends the text after the last dot of
            ' Me.ToString.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " &
            Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        blnNoDetails = True
        lblDate.Text = Date.Now.ToString

        If Not IsNothing(drLignesFichierComplet) AndAlso drLignesFichierComplet.Length > 0 Then

            ' A code 31 row at the top of a page starts a new statement, so its header values are
            ' saved before being shown.
            If drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" AndAlso intLigneFichier = 1 Then
                AfficherDetails()
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()

            ElseIf drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" AndAlso intLigneFichier <> 1 Then
                ' For a later statement, the detail controls are also filled from the row after
                ' the header row.
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()
                blnNouveauReleve = True
                sub_detail_remplirdetails()

            Else
                ' Continuation pages repeat the saved header of the current statement.
                sub_entete_RemplirInfos()

            End If

            Detail1.PrintOnEmptyDataSource = True

            If intLigneFichier = 0 Then

                intLigneFichier += 1
                Detail1.Visible = True
                Exit Sub

            End If

        End If

    End Sub
    Private Sub sub_entete_BackupInfos()

        ' Taking the date part drops the time of day.
        entete_DateReception = CDate(drLignesFichierComplet(intLigneFichier)("DATE_RECEPTION")).Date
        ' Builds the header title from the statement date in day/month/year form.
        entete_strDateRejetPrelevement = "Impayés de Télérèglements du " & Format(drLignesFichierComplet(intLigneFichier)("DATE_RELEVE"), "dd/MM/yyyy")

        ' The bank domiciliation is the four DOS_ columns joined by single spaces.
        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier)("DOS_CB").ToString & " " &
                                                                   drLignesFichierComplet(intLigneFichier)("DOS_CG").ToString & " " &
                                                                   drLignesFichierComplet(intLigneFichier)("DOS_COMPTE").ToString & " " &
                                                                   drLignesFichierComplet(intLigneFichier)("DOS_CLERIB").ToString

        entete_strEmetteur = drLignesFichierComplet(intLigneFichier)("EMETEUR")
        entete_strNomFichier = drLignesFichierComplet(intLigneFichier)("NOM_FICHIER")

    End Sub
    Private Sub sub_entete_RemplirInfos()

        PH_NOM_FICHIER.Text = entete_strNomFichier
        ' The date goes through an implicit conversion to text, so its format follows the current
        ' culture.
        PH_DATE_RECEPTION.Text = entete_DateReception
        PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire
        PH_DATE_REJET_PRELEVEMENT.Text = entete_strDateRejetPrelevement
        PH_EMETTEUR.Text = entete_strEmetteur

    End Sub

    Private Sub sub_detail_remplirdetails()

        ' After a new statement header, the cursor moves from the 31 row to its first detail row.
        If blnNouveauReleve = True Then
            intLigneFichier += 1
            blnNouveauReleve = False
        End If

        DT_DESTINATAIRE.Text = drLignesFichierComplet(intLigneFichier)("ECR_DESTINATAIRE").ToString

        ' A missing due date shows as "-".
        If drLignesFichierComplet(intLigneFichier)("ECR_DATE1") Is DBNull.Value Then
            DT_DATE_ECHEANCE.Text = "-"
        Else
            DT_DATE_ECHEANCE.Text = Format(drLignesFichierComplet(intLigneFichier)("ECR_DATE1"), "dd/MM/yyyy")
        End If
        If drLignesFichierComplet(intLigneFichier)("ECR_DATE2") Is DBNull.Value Then
            DT_DATE_VALIDATION.Text = "-"
        Else
            ' The validation date shows only day and month.
            DT_DATE_VALIDATION.Text = Format(drLignesFichierComplet(intLigneFichier)("ECR_DATE2"), "dd/MM")
        End If

        DT_REFERENCE.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE2").ToString
        ' The amount is formatted to two decimals and followed by its currency code.
        DT_MONTANT_TRANSACTION.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("ECR_MONTANT").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString
        DT_MOTIF_NOM_PAIEMENT.Text = drLignesFichierComplet(intLigneFichier)("ECR_MOTIF_REJET").ToString

        DT_LIBELLE.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE1").ToString

        AfficherDetails()

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        ' The record code of the cursor row decides whether it updates the header, fills a detail
        ' line or prints the recap.
        Select Case drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString
            Case "31"
                sub_entete_BackupInfos()
            Case "34"
                sub_detail_remplirdetails()
                intNombreInformation += 1
                blnRecapAffiche = False
                blnNoDetails = False
            Case "39"
                AfficherRecap()

                ' The count is reset so the next statement counts its own rejected debits from
                ' zero.
                RECAP_NB_PRELEVEMENT_REJETE.Text = intNombreInformation
                intNombreInformation = 0
                RECAP_MONTANT_TOTAL.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("MONTANT_TOTAL").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString
                If gblnAfficherEquivalent Then
                    ' MONTANT_TOTAL is parsed as a decimal, so cents are kept. For example, 100
                    ' × 6.55957 gives 655.96 FRF.
                    RECAP_MONTANT_TOTAL.Text &= " Equivalent à " & TurboDLL.General.FormaterMontant(CStr(Decimal.Parse(drLignesFichierComplet(intLigneFichier)("MONTANT_TOTAL").ToString) * TAUX_FRANC), 2) & " FRF"

                End If
        End Select
        ' The cursor stops at the last index so later reads stay in range, and Detail2 and Detail4
        ' compare against it.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier += 1
        End If
    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        ' On the last row the page break and cross-band lines are hidden, so no break follows the
        ' final recap.
        If intLigneFichier = intNombreLignes Then
            XrPageBreak1.Visible = False
            XrCrossBandLine1.Visible = False
            XrCrossBandLine2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the recap bands and hides the detail band and its line.
    ''' </summary>
    Sub AfficherRecap()
        Detail1.Visible = False
        Detail2.Visible = True
        Detail4.Visible = True
        XrLine2.Visible = False

    End Sub
    ''' <summary>
    ''' Undoes AfficherRecap so the next rows print as detail lines.
    ''' </summary>
    Sub AfficherDetails()
        Detail4.Visible = False
        Detail2.Visible = False
        Detail1.Visible = True
        XrLine2.Visible = True

    End Sub

    Private Sub Detail4_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail4.BeforePrint
        ' At the last row Detail4 prints the first time only and is hidden afterwards.
        If intNombreLignes = intLigneFichier Then
            If Not blnTerminerDocument Then
                blnTerminerDocument = True
            Else
                Me.Detail4.Visible = False
            End If
        End If
    End Sub
End Class
