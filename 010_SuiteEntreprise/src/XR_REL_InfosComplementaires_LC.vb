' Builds a printed cheque report for one file. The report's BeforePrint selects the matching rows
' of the supplied table, sorted by statement and record code, and caches the header data. The
' shared cursor intLigneFichier then walks those rows as the bands print. The page header
' refreshes the header labels, and Detail1_BeforePrint acts on CODE_ENREGISTREMENT: 01 opens a
' statement and shows the previous one's recap, 04 fills a cheque line, and 07 and 09 show the
' recap. AfficherDetails, AfficherRecap and AfficherLastRecap switch the bands between line mode
' and recap mode, while a running net total and an operation counter feed the recap.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees

Public Class XR_REL_InfosComplementaires_LC
    ' Déclaration des variables entête
    Private entete_strNomFichier As String = Nothing
    ''' <summary>
    ''' Nothing is the default for a DateTime, so this holds DateTime.MinValue until
    ''' sub_entete_BackupInfos first runs.
    ''' </summary>
    Private entete_DateReception As DateTime = Nothing
    Private entete_strNumeroCommercant As String = Nothing
    Private entete_strDomiciliationBancaire As String = Nothing
    Private entete_strBanque As String = Nothing
    Private entete_strNumeroReleve As String = Nothing
    Private entete_strNomComtpeClient As String = Nothing

    ' Récapitulatif
    Private recapitulatif_strMontantTotalNet As String = Nothing
    Private recapitulatif_strMontantTotalDebit As String = Nothing
    Private recapitulatif_strMontantTotalCredit As String = Nothing
    Private recapitulatif_strCommissionDebit As String = Nothing
    Private recapitulatif_strCommissionCredit As String = Nothing
    ''' <summary>
    ''' Running net total of ECR_MONTANT over the current statement's detail rows; an 01 row resets
    ''' it to 0 after displaying it.
    ''' </summary>
    Private recapitulatif_dblMontantTotalNet As Double = 0

    'Déclaration des variables
    Private intIDReleve As Integer = -1
    ''' <summary>
    ''' Starts at 1, so during the first statement its value before the increment in
    ''' sub_detail_remplirdetails equals the number of detail rows handled, the current one
    ''' included.
    ''' </summary>
    Private intNbOpe As Integer = 1
    ''' <summary>
    ''' Cursor into drLignesFichierComplet shared by every BeforePrint handler; it is the only link
    ''' between bands, so the order in which handlers fire decides which row each one reads.
    ''' </summary>
    Private intLigneFichier As Integer = -1
    Private dtDataTableTraitement As DataTable = Nothing
    ''' <summary>
    ''' Rows of the table for this file only, ordered by NOM_FICHIER, ID_RELEVE,
    ''' CODE_ENREGISTREMENT.
    ''' </summary>
    Private drLignesFichierComplet() As DataRow = Nothing
    Private drLignesFichierLignesUniques() As DataRow = Nothing
    ''' <summary>
    ''' Index of the last row (row count minus one): -1 means no rows and 0 means only the header
    ''' row exists.
    ''' </summary>
    Private intNombreLignes As Integer = -1
    Private strNomTitulaire As String = ""
    ''' <summary>
    ''' Currency of the last detail row handled, used when an 01 row prints the previous statement's
    ''' total.
    ''' </summary>
    Private strDevise As String = ""

    ''' <summary>
    ''' Lets Detail2 print once at the last row and hides it on the next pass.
    ''' </summary>
    Private blnTerminerDocument As Boolean = False
    ''' <summary>
    ''' Set and cleared within the 01 case of Detail1_BeforePrint; sub_detail_remplirdetails fills
    ''' the line only while it is False.
    ''' </summary>
    Private blnNouveauReleve As Boolean = False
    Private blnNouveauReleveLigne1 As Boolean = False

    ''' <summary>
    ''' The table must hold every column read by the handlers below; only rows whose NOM_FICHIER
    ''' equals strNomFichierPP are printed.
    ''' </summary>
    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)

        Try
            InitializeComponent()

            entete_strNomFichier = strNomFichierPP
            dtDataTableTraitement = dtDataTableTraitementPP
            Text26.Text = gstrNomProduit
            ' Traduction du rapport
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name taken after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) + " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Single quotes in the file name are doubled to keep the filter expression valid; the
        ' string sort on CODE_ENREGISTREMENT puts 01 before 04, then 07 and 09, within each
        ' statement.
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")

        intNombreLignes = drLignesFichierComplet.Length - 1
        ' The detail band repeats once per row after the first, e.g. 5 selected rows give
        ' intNombreLignes 4 and four repetitions.
        Detail.RepeatCountOnEmptyDataSource = intNombreLignes

        intLigneFichier = 0
        AfficherDetails()

        ' Header data is cached from row 0 whenever at least one row exists.
        If intNombreLignes >= 0 Then sub_entete_BackupInfos()

        ' Permet de faire fonctionner le cas avec uniquement l'entête
        If intNombreLignes > 0 Then
            ' The cursor moves to row 1, and that row's STATUT picks the column headings once for
            ' the whole report.
            intLigneFichier = intLigneFichier + 1
            Dim code As String = CStr(drLignesFichierComplet(intLigneFichier).Item("STATUT"))

            ' LOHN has no motif date, so both headings are blanked and the creation heading is
            ' hidden.
            If code = "LOHN" Then
                Me.LB_DATE_MOTIF.Text = ""
                Me.LB_DATE_CREATION.Text = ""
                Me.LB_DATE_CREATION.Visible = False
            Else
                ' GetDateMotif returns Nothing for codes it does not list, leaving the heading
                ' empty.
                Me.LB_DATE_MOTIF.Text = GetDateMotif(code)
            End If
            ' LOHM overrides both headings after the branch above has run.
            If code = "LOHM" Then
                Me.LB_DATE_CREATION.Text = "Date de prise en compte"
                Me.LB_DATE_CREATION.Visible = True
                Me.LB_DATE_MOTIF.Text = "Date émission du chèque"
            End If
        End If
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint

        ' The print date shows the current time on every page header.
        lblDate.Text = Date.Now.ToString

        If Not IsNothing(drLignesFichierComplet) AndAlso drLignesFichierComplet.Length > 0 Then

            ' On the first page the cursor already sits on row 1, so a detail row there just needs
            ' line mode and the cached header.
            If drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "04" AndAlso intLigneFichier = 1 Then
                ' Réinitialisation des données pour un nouveau relevé
                AfficherDetails()
                sub_entete_RemplirInfos()

            ElseIf drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "01" AndAlso intLigneFichier < intNombreLignes Then
                ' A page starting on an 01 row shows the header cached for it; the last row is
                ' excluded.
                sub_entete_RemplirInfos()
            ElseIf Detail2.Visible AndAlso intLigneFichier < intNombreLignes Then
                ' Réinitialisation des données pour un nouveau relevé
                AfficherDetails()
                ' Detail2 visible means a recap was just printed, so this page starts the next
                ' statement: switch to line mode and recache the header from the current row.
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()
            Else
                ' Remplissage de l'entête
                sub_entete_RemplirInfos()
            End If

            ' Mémorisation de l'ID_RELEVE actuel
            intIDReleve = CInt(drLignesFichierComplet(intLigneFichier).Item("ID_RELEVE"))

            ' Lets Detail1 print even though the report has no data source.
            Detail1.PrintOnEmptyDataSource = True

            ' Only reached when the file has a single row: the cursor moves past it, so the bounds
            ' check in Detail1_BeforePrint skips the detail and only the header prints.
            If intLigneFichier = 0 Then
                ' Incrémentation
                intLigneFichier = intLigneFichier + 1
                Detail1.Visible = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Caches the header values from the current row so later pages can redisplay them through
    ''' sub_entete_RemplirInfos.
    ''' </summary>
    Private Sub sub_entete_BackupInfos()
        entete_DateReception = TransformeCDateTime(drLignesFichierComplet(intLigneFichier).Item("DATE_RECEPTION"))
        ' Bank, branch, account and key columns joined with single spaces; an empty column still
        ' leaves its separator.
        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier).Item("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CLERIB").ToString
        entete_strBanque = GetBanqueFromCodeBanque(CStr(drLignesFichierComplet(intLigneFichier).Item("DOS_CB")), Nothing)
        entete_strNomFichier = CStr(drLignesFichierComplet(intLigneFichier).Item("NOM_FICHIER"))
        entete_strNomComtpeClient = CStr(drLignesFichierComplet(intLigneFichier).Item("COMPTE_CLIENT"))
        ' NOM_TITULAIRE is stored here and shown in PH_NOM_CLIENT.
        entete_strNumeroCommercant = CStr(drLignesFichierComplet(intLigneFichier).Item("NOM_TITULAIRE"))
    End Sub

    ''' <summary>
    ''' Only copies cached values to the page header; it reads no row, so sub_entete_BackupInfos
    ''' must have run for the statement first.
    ''' </summary>
    Private Sub sub_entete_RemplirInfos()

        PH_NOM_FICHIER.Text = entete_strNomFichier
        PH_DATE_RECEPTION.Text = Format(entete_DateReception, "dd/MM/yyyy")
        PH_NOM_CLIENT.Text = entete_strNumeroCommercant
        PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire
        PH_BANQUE.Text = entete_strBanque

    End Sub

    Private Sub sub_detail_remplirdetails()

        ' Every line label is cleared first so no value from the previous row survives a branch
        ' that skips it.
        Me.DT_DATE_CREATION.Text = String.Empty
        Me.DT_DATE_MOTIF.Text = String.Empty
        Me.DT_ADRESSE.Text = String.Empty
        Me.DT_BENEFICIAIRE.Text = String.Empty
        Me.DT_NUMERO_CHEQUE.Text = String.Empty
        Me.DT_CODE_ENTITE.Text = String.Empty
        Me.DT_NUMERO_CHEQUE.Text = String.Empty
        Me.DT_MONTANT_TRANSACTION.Text = String.Empty
        Me.DT_CODE_STATUT.Text = String.Empty

        If Not blnNouveauReleve Then
            ' A detail row never ends on a page break.
            XrPageBreak1.Visible = False

            Dim code As String = CStr(drLignesFichierComplet(intLigneFichier).Item("STATUT"))
            Me.DT_DATE_MOTIF.Visible = True

            ' For every status but LOHM the creation date is shown without time and the status
            ' code is translated.
            If code <> "LOHM" Then
                Me.DT_DATE_CREATION.Text = If(IsEmpty(drLignesFichierComplet(intLigneFichier).Item("CHEQUE_CREATION"), True), "", Format(drLignesFichierComplet(intLigneFichier).Item("CHEQUE_CREATION"), "dd/MM/yyyy"))

                If code <> "LOHN" Then
                    Me.DT_DATE_MOTIF.Text = If(IsEmpty(drLignesFichierComplet(intLigneFichier).Item("DATE_ASSOCIE"), True), "", Format(drLignesFichierComplet(intLigneFichier).Item("DATE_ASSOCIE"), "dd/MM/yyyy"))
                    ' With both dates present they stack at y=5 and y=20 in the same cell.
                    Me.DT_DATE_CREATION.Location = New System.Drawing.Point(5, 5)
                    Me.DT_DATE_MOTIF.Location = New System.Drawing.Point(5, 20)
                Else
                    Me.DT_DATE_MOTIF.Visible = False
                    ' LOHN shows only the creation date, moved to y=10.
                    Me.DT_DATE_CREATION.Location = New System.Drawing.Point(5, 10)
                End If

                Me.DT_ADRESSE.Text = drLignesFichierComplet(intLigneFichier).Item("ADRESSE").ToString
                Me.DT_BENEFICIAIRE.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE1").ToString
                Me.DT_NUMERO_CHEQUE.Text = drLignesFichierComplet(intLigneFichier).Item("NUMERO_CHEQUE").ToString
                Me.DT_CODE_ENTITE.Text = drLignesFichierComplet(intLigneFichier).Item("CODE_ENTITE").ToString

                ' An empty provider number prints as "-".
                If drLignesFichierComplet(intLigneFichier).Item("MATRICULE_PRESTATAIRE").ToString <> "" Then
                    Me.DT_MATRICULE_PRESTA.Text = drLignesFichierComplet(intLigneFichier).Item("MATRICULE_PRESTATAIRE").ToString
                Else
                    Me.DT_MATRICULE_PRESTA.Text = "-"
                End If

                ' Amount formatted with 2 decimals; EUR gets the € sign, any other currency its
                ' code as text.
                Dim strMontant As String = FormaterMontant(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT").ToString(), 2)

                If drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString = "EUR" Then
                    Me.DT_MONTANT_TRANSACTION.Text = strMontant + " €"
                Else
                    Me.DT_MONTANT_TRANSACTION.Text = strMontant + " " + drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString
                End If

                Me.DT_CODE_STATUT.Text = GetStatut(drLignesFichierComplet(intLigneFichier).Item("CODE_STATUT").ToString)
            Else
                ' LOHM rows show the creation date with hours and minutes, and CODE_STATUT raw
                ' rather than through GetStatut.
                Me.DT_DATE_CREATION.Text = If(IsEmpty(drLignesFichierComplet(intLigneFichier).Item("CHEQUE_CREATION"), True), "", Format(drLignesFichierComplet(intLigneFichier).Item("CHEQUE_CREATION"), "dd/MM/yyyy HH:mm"))
                Me.DT_DATE_MOTIF.Text = If(IsEmpty(drLignesFichierComplet(intLigneFichier).Item("DATE_ASSOCIE"), True), "", Format(drLignesFichierComplet(intLigneFichier).Item("DATE_ASSOCIE"), "dd/MM/yyyy"))
                Me.DT_ADRESSE.Text = drLignesFichierComplet(intLigneFichier).Item("ADRESSE").ToString
                Me.DT_BENEFICIAIRE.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE1").ToString
                Me.DT_NUMERO_CHEQUE.Text = drLignesFichierComplet(intLigneFichier).Item("NUMERO_CHEQUE").ToString
                Me.DT_CODE_ENTITE.Text = drLignesFichierComplet(intLigneFichier).Item("CODE_ENTITE").ToString

                If drLignesFichierComplet(intLigneFichier).Item("MATRICULE_PRESTATAIRE").ToString <> "" Then
                    Me.DT_MATRICULE_PRESTA.Text = drLignesFichierComplet(intLigneFichier).Item("MATRICULE_PRESTATAIRE").ToString
                Else
                    Me.DT_MATRICULE_PRESTA.Text = "-"
                End If

                Dim strMontant As String = FormaterMontant(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT").ToString(), 2)

                If drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString = "EUR" Then
                    Me.DT_MONTANT_TRANSACTION.Text = strMontant + " €"
                Else
                    Me.DT_MONTANT_TRANSACTION.Text = strMontant + " " + drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString
                End If

                Me.DT_CODE_STATUT.Text = drLignesFichierComplet(intLigneFichier).Item("CODE_STATUT").ToString
            End If

            Dim dblMontant As Double = 0
            ' A value that does not parse leaves dblMontant at 0, so it adds nothing to the net
            ' total.
            Double.TryParse(CStr(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT")), dblMontant)
            recapitulatif_dblMontantTotalNet += dblMontant
            AfficherDetails()
        End If

        ' At the last row the final statement's total and count are shown. E.g. if rows 1 to 3 are
        ' its only detail rows and each passes here once, intNbOpe reads 1, 2, 3 on entry, so
        ' NB_OPE shows 3.
        If intLigneFichier = intNombreLignes Then
            If drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString = "EUR" Then
                Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " €"
            Else
                Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " " + drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString
            End If
            Me.NB_OPE.Text = CStr(intNbOpe)
            intNbOpe = 0
            AfficherLastRecap()
        End If

        ' Kept for the 01 case, which prints the closing total after the cursor has left the
        ' statement's rows.
        strDevise = drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString

        ' Alternating shading by row index: even rows WhiteSmoke, odd rows transparent.
        If intLigneFichier Mod 2 = 0 Then
            Cadre_Detail.BackColor = Color.WhiteSmoke
        Else
            Cadre_Detail.BackColor = Color.Transparent
        End If

        intNbOpe = intNbOpe + 1
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        ' Guards the case where the page header moved the cursor past the only row.
        If intLigneFichier < drLignesFichierComplet.Length Then

            Select Case drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString

                ' Recaches and shows the new statement's header before the previous statement's
                ' recap is printed.
                Case "01"   ' Première ligne du relevé
                    ' Réinitialisation des données pour un nouveau relevé
                    sub_entete_BackupInfos()
                    sub_entete_RemplirInfos()
                    blnNouveauReleve = True

                    Me.DT_DATE_CREATION.Text = String.Empty
                    Me.DT_DATE_MOTIF.Text = String.Empty
                    Me.DT_ADRESSE.Text = String.Empty
                    Me.DT_BENEFICIAIRE.Text = String.Empty
                    Me.DT_NUMERO_CHEQUE.Text = String.Empty
                    Me.DT_CODE_ENTITE.Text = String.Empty
                    Me.DT_NUMERO_CHEQUE.Text = String.Empty
                    Me.DT_MONTANT_TRANSACTION.Text = String.Empty
                    Me.DT_CODE_STATUT.Text = String.Empty

                    ' The flag was just set, so this block runs for every 01 row and closes the
                    ' previous statement with strDevise from its last detail row.
                    If blnNouveauReleve Then
                        If strDevise = "EUR" Then
                            Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " €"
                        Else
                            Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " " + strDevise
                        End If
                        Me.NB_OPE.Text = CStr(intNbOpe - 2)
                        ' Counter and total are reset so the new statement starts from zero.
                        intNbOpe = 0
                        AfficherRecap()
                        recapitulatif_dblMontantTotalNet = 0
                        blnNouveauReleve = False
                    End If

                Case "04"   ' Détail du relevé
                    AfficherDetails()
                    ' AfficherDetails comes first so the line band is visible while it is filled.
                    sub_detail_remplirdetails()

                Case "07" ' Forfait
                    ' A flat-fee row switches to recap mode and shows the running total in this
                    ' row's currency.
                    AfficherRecap()
                    If drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString = "EUR" Then
                        Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " €"
                    Else
                        Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " " + drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString
                    End If

                Case "09" ' Remises
                    ' Same as 07: recap mode with the running total.
                    AfficherRecap()
                    If drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString = "EUR" Then
                        Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " €"
                    Else
                        Me.RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(recapitulatif_dblMontantTotalNet.ToString(), 2) + " " + drLignesFichierComplet(intLigneFichier).Item("DEVISE").ToString
                    End If

            End Select

            ' Incrémentation
            If intLigneFichier < intNombreLignes Then
                ' The cursor stops at the last row rather than passing it, so the equality checks
                ' in Detail2, Detail3 and sub_detail_remplirdetails stay true at the end.
                intLigneFichier = intLigneFichier + 1
            End If

        End If
    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        ' Cacher le détail des lignes et afficher que le récap

        If intNombreLignes = intLigneFichier Then
            ' At the last row the first pass only sets the flag; the next pass hides Detail2, so
            ' the final recap prints once.
            If Not blnTerminerDocument Then
                blnTerminerDocument = True
            Else
                Detail2.Visible = False
            End If
        End If
    End Sub

    Private Sub Detail3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail3.BeforePrint
        ' Cacher le pagebreak
        If intLigneFichier = intNombreLignes Then
            ' No page break follows the final recap.
            XrPageBreak1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Recap mode: hides the cheque lines and shows the recap band, the page break, Detail3 and the
    ''' footer.
    ''' </summary>
    Public Sub AfficherRecap()
        Detail1.Visible = False
        Detail2.Visible = True
        XrPageBreak1.Visible = True
        Detail3.Visible = True
        PageFooter.Visible = True
        XrLine2.Visible = False
    End Sub

    ''' <summary>
    ''' Line mode: the inverse of AfficherRecap, except that PageFooter is left as it is.
    ''' </summary>
    Public Sub AfficherDetails()
        Detail2.Visible = False
        XrPageBreak1.Visible = False
        Detail3.Visible = False
        Detail1.Visible = True
        XrLine2.Visible = True
    End Sub

    ''' <summary>
    ''' End-of-report mode: lines and recap both visible with no page break, so the last statement's
    ''' total follows its lines directly.
    ''' </summary>
    Public Sub AfficherLastRecap()
        XrPageBreak1.Visible = False
        Detail3.Visible = False
        Detail1.Visible = True
        Detail2.Visible = True
        XrLine2.Visible = False
    End Sub

    ''
    ' Fonction qui renvoie le nom d'agence d'un banque donnée
    ''
    Public Function GetNomBanque(ByVal CodeBanque As String, ByVal CodeGuichet As String) As String
        Dim strValeurRetour As String
        ' Bank and branch codes are encrypted before comparison and the stored label is decrypted,
        ' so the table holds encrypted values; quotes are doubled after encryption.
        strValeurRetour = CStr(RecupererDonneeChamp(ListeBDD.BPBQUEAG, "AGENCE", "libelle2_agence", "code_banque = '" & Replace(Crypter(CodeBanque), "'", "''") & "' AND code_agence = '" & Replace(Crypter(CodeGuichet), "'", "''") & "'", "", Nothing))
        If Not strValeurRetour Is Nothing Then
            ' A missing row, returned as Nothing, yields "" instead.
            Return DeCrypter(strValeurRetour)
        Else
            Return ""
        End If
    End Function

    Public Function GetStatut(ByVal CodeStatut As String) As String
        ' Maps a one-character cheque status to its label; codes not listed return Nothing.
        Select Case CodeStatut

            Case "1"
                Return "RECU DU CLIENT - NON ENCORE FABRIQUE"
            Case "5"
                Return "RECU DU PRESTATAIRE - FABRIQUE"
            Case "6"
                Return "EN RETARD DE FABRICATION PAR LE PRESTATAIRE"
            Case "7"
                Return "PRESENTE A L'ENCAISSEMENT SANS FALSIFICATION"
            Case "A"
                Return "EXTRACTION POUR CONTROLE DU BENEFICIAIRE"
            Case "B"
                Return "FALSIFIE SUR LE BENEFICIAIRE"
            Case "L"
                Return "EXTRACTION POUR DIFFERENCE SUR MONTANT : A CONTROLER"
            Case "M"
                Return "FALSIFIE SUR MONTANT"
            Case "8"
                Return "PRESENTE A L'ENCAISSEMENT SANS FALSIF, CHEQUE CONTROLE OK"
            Case "E"
                Return "CHEQUE EGARE"
            Case "O"
                Return "CHEQUE OPPOSE"
            Case "X"
                Return "CHEQUE ANNULE"
            Case "P"
                Return "CHEQUE PERIME (PLUS D'UN AN ET 8 JOURS)"
            Case "C"
                Return "CHEQUE PERIME REMBOURSE \ Y : CHEQUE ANNULE REMBOURSE"
            Case "R"
                Return "CHEQUE RETOURNE 'NPAI' (N'HABITE PAS A L'ADRESSE INDIQUEE)"
            Case "D"
                Return "CHEQUE A REMBOURSER"
            Case "Y"
                Return "CHEQUE ANNULE"
            Case "Q"
                Return "CHEQUE A REMBOURSER OPPOSE"
        End Select
    End Function

    Public Function GetDateMotif(ByVal typeFormat As String) As String
        ' Gives the motif-date heading for a STATUT code; LOHN and LOHM are handled by the caller,
        ' and other codes return Nothing.
        Select Case typeFormat
            Case "LOHE"
                Return "Date de présentation"
            Case "LOHO"
                Return "Date d’opposition"
            Case "LOHA"
                Return "Date d’annulation"
            Case "LOHP"
                Return "Date de péremption"
        End Select
    End Function
End Class
