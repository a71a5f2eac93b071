''' <summary>
''' Prints a report of received direct debits for one file by walking a shared row cursor
''' (intLigneFichier) over that file's rows, with each band's BeforePrint handler reading the
''' current row and moving the cursor on. The rows are selected and sorted once when printing
''' starts, and the detail band repeats once per row after the first. Code "31" rows supply the
''' statement header, "34" rows fill the detail band, and "39" rows switch to the summary bands.
''' Header values are saved into the entete_ fields by one method and copied into labels by another,
''' so page headers can repeat them. AfficherDetails and AfficherRecap toggle band visibility, so
''' what prints depends on the order in which these handlers run.
''' </summary>
Public Class XR_REL_InfosComplementaires_PrelevementRecu
    ''' <summary>
    ''' The fixed euro-to-franc rate, multiplier for the FRF equivalent in the summary.
    ''' </summary>
    Dim TAUX_FRANC As Double = 6.55957
    'Entete
    Dim entete_strNomFichier As String = Nothing
    Dim entete_DateReception As Date = Nothing
    Dim entete_strDomiciliationBancaire As String = Nothing
    Dim entete_strDateRejetPrelevement As String = Nothing
    Dim entete_strEmetteur As String = Nothing
    'Recapitulatif
    Dim recapitulatif_intNBPrelevementRejete As Integer = 0
    Dim recapitulatif_intMontantTotal As Integer = 0

    'Gestion des compteurs
    Dim intLigneFichier As Integer = -1
    Dim dtDataTableTraitement As DataTable = Nothing
    Dim drLignesFichierComplet() As DataRow = Nothing
    ''' <summary>
    ''' Last valid index of drLignesFichierComplet (row count minus one). It serves as the detail
    ''' repeat count and as the point where the cursor stops.
    ''' </summary>
    Dim intNombreLignes As Integer = -1
    ''' <summary>
    ''' Counts "34" rows since the last "39" row. Detail1 writes the count into the summary and then
    ''' resets it, so each statement counts from zero.
    ''' </summary>
    Dim intNombreInformation As Integer = 0

    ''' <summary>
    ''' Lets Detail4 print once at the last row. Any later call at that row hides it.
    ''' </summary>
    Dim blnTerminerDocument As Boolean = False
    ''' <summary>
    ''' Set when a page header lands on a "31" row, so sub_detail_remplirdetails steps past that
    ''' header row before filling labels.
    ''' </summary>
    Dim blnNouveauReleve As Boolean = False
    Dim blnRecapAffiche As Boolean = False
    Dim blnNoDetails As Boolean = False

    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)
        MyBase.New()
        Try
            Me.InitializeComponent()
            entete_strNomFichier = strNomFichierPP
            dtDataTableTraitement = dtDataTableTraitementPP
            Me.Text26.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the inner message and appends the class's short name,
            ' taken after the last dot of ToString. For example, "Erreur." becomes "Erreur dans la
            ' création de XR_REL_InfosComplementaires_PrelevementRecu".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Quotes in the file name are doubled so the filter expression stays valid. Sorting by
        ' CODE_ENREGISTREMENT within each ID_RELEVE puts a statement's "31" row before its "34"
        ' rows and its "39" row, which is the order the handlers rely on.
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")
        intNombreLignes = drLignesFichierComplet.Length - 1
        ' With rows 31, 34, 34, 39, intNombreLignes is 3, and the band repeats three times, once
        ' for each row after row 0.
        Me.Detail.RepeatCountOnEmptyDataSource = intNombreLignes

        intLigneFichier = 0
        Detail1.Visible = True

        AfficherDetails()

        ' Row 0 must exist here. Its header values are saved before the cursor moves to 1, the
        ' first row Detail1 reads.
        sub_entete_BackupInfos()

        intLigneFichier = 1


    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        blnNoDetails = True
        Me.lblDate.Text = Date.Now.ToString

        If IsNothing(drLignesFichierComplet) = False AndAlso drLignesFichierComplet.Length > 0 Then

            'Traitement sur la premiere page uniquement
            If drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "31" AndAlso intLigneFichier = 1 Then

                AfficherDetails()
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()

            ElseIf drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "31" AndAlso intLigneFichier <> 1 Then
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()
                blnNouveauReleve = True
                sub_detail_remplirdetails()

            Else
                ' Any other row continues the current statement, so the header repeats the values
                ' saved earlier.
                sub_entete_RemplirInfos()
            End If

            Detail1.PrintOnEmptyDataSource = True
            ' Keeps the header from reading row 0 again if it runs before the cursor has left it.
            If intLigneFichier = 0 Then
                intLigneFichier = intLigneFichier + 1
                Detail1.Visible = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Reads header columns from the row at the cursor. DATE_RECEPTION must convert to a date, and
    ''' entete_strNomFichier is replaced by the row's NOM_FICHIER.
    ''' </summary>
    Private Sub sub_entete_BackupInfos()
        entete_DateReception = CDate(drLignesFichierComplet(intLigneFichier).Item("DATE_RECEPTION")).Date
        entete_strDateRejetPrelevement = "Prélèvements reçus du " & Format(drLignesFichierComplet(intLigneFichier).Item("DATE_RELEVE"), "dd/MM/yyyy")
        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier).Item("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CLERIB").ToString
        entete_strEmetteur = drLignesFichierComplet(intLigneFichier).Item("EMETEUR")

        entete_strNomFichier = drLignesFichierComplet(intLigneFichier).Item("NOM_FICHIER")
    End Sub
    ''' <summary>
    ''' Only copies the saved fields to labels, so it shows whatever the last sub_entete_BackupInfos
    ''' call stored.
    ''' </summary>
    Private Sub sub_entete_RemplirInfos()
        Me.PH_NOM_FICHIER.Text = entete_strNomFichier
        Me.PH_DATE_RECEPTION.Text = entete_DateReception
        Me.lblDomBancaireDestinataire_Value.Text = entete_strDomiciliationBancaire
        Me.PH_DATE_REJET_PRELEVEMENT.Text = entete_strDateRejetPrelevement
        Me.lblDestinataire_Value.Text = entete_strEmetteur
    End Sub
    Private Sub sub_detail_remplirdetails()

        If blnNouveauReleve = True Then
            ' Moving the shared cursor here means the labels below, and the next Detail1 call,
            ' read the row after the header.
            intLigneFichier = intLigneFichier + 1
            blnNouveauReleve = False
        End If

        Me.lblEmetteur_Value.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_DESTINATAIRE").ToString
        Me.DT_LIBELLE_2.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE2").ToString
        Me.lblDomBancaireEmetteur_Value.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE1").ToString

        Me.DT_MONTANT_TRANSACTION.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier).Item("ECR_MONNAIE").ToString
        Me.DT_LIBELLE_ABREVIATIF.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE3").ToString
        Me.DT_LIBELLE_1.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_MOTIF_REJET").ToString


        AfficherDetails()
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint
        ' Rows with other codes only advance the cursor.
        Select Case drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString
            Case "31"
                sub_entete_BackupInfos()
            Case "34"
                sub_detail_remplirdetails()
                intNombreInformation = intNombreInformation + 1
                blnRecapAffiche = False
                blnNoDetails = False

            Case "39"
                AfficherRecap()
                Me.RECAP_NB_PRELEVEMENT_REJETE.Text = intNombreInformation
                intNombreInformation = 0
                Me.RECAP_MONTANT_TOTAL.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier).Item("MONTANT_TOTAL").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier).Item("ECR_MONNAIE").ToString
                ' The equivalent is the total times TAUX_FRANC, so a total of 100.00 shows 655.96
                ' FRF. CDbl needs a non-null MONTANT_TOTAL here.
                If General.gblnAfficherEquivalent = True Then Me.RECAP_MONTANT_TOTAL.Text = Me.RECAP_MONTANT_TOTAL.Text & " Equivalent à " & TurboDLL.General.FormaterMontant(CStr(CDbl(drLignesFichierComplet(intLigneFichier).Item("MONTANT_TOTAL")) * TAUX_FRANC), 2) & " FRF"
        End Select
        ' The cursor stops at the last index, so Detail2 and Detail4 see intLigneFichier equal to
        ' intNombreLignes for the final row.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier = intLigneFichier + 1

        End If
    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint

        ' No page break follows the summary once the cursor is on the final row.
        If intLigneFichier = intNombreLignes Then
            XrPageBreak1.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Shows Detail2 and Detail4 and hides Detail1 and XrLine2. AfficherDetails reverses exactly
    ''' this set.
    ''' </summary>
    Public Sub AfficherRecap()
        Detail1.Visible = False
        Detail2.Visible = True
        Detail4.Visible = True
        XrLine2.Visible = False
    End Sub
    Public Sub AfficherDetails()
        Detail4.Visible = False
        Detail2.Visible = False
        Detail1.Visible = True
        XrLine2.Visible = True
    End Sub


    Private Sub Detail4_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail4.BeforePrint
        If intNombreLignes = intLigneFichier Then
            If blnTerminerDocument = False Then
                blnTerminerDocument = True


            Else
                Me.Detail4.Visible = False
            End If
        End If
    End Sub

End Class
