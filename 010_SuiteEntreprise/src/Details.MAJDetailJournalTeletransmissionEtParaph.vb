' Fills the read-only detail panel for the selected teletransmission journal entry, signature-book
' history entry or company domiciliation. It reads the row keyed by the globals
' gintIdElementSelectionne or gintSocieteSelectionne and copies its columns into labels, showing
' DBNull as empty text. The teletransmission variant can also rewrite the logged file details when
' profile management and company restriction are both on. It splits that text into a header and
' numbered remittance blocks, keeps the blocks whose account field holds the RIB or IBAN of an
' account the current profile may see, and replaces the others with a notice. The pending-files
' variant only reloads the detail grid.
Option Explicit On
Imports TurboDLL
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Partial Module Details

#Region "SOC_DOMICILIATION"
#End Region
#Region "TRANS_JOURNAL_TELETRANSMISSION"

#End Region
#Region "PARAPH_HISTORIQUE"

#End Region


    ''' <summary>
    ''' Procedure de MAJ des labels et AutorisationSocietes pour TRANS_JOURNAL_TELETRANSMISSION
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MAJDetailTRANS_JOURNAL_TELETRANSMISSION()

        ' Reads the LOG row whose ID_ACTION is gintIdElementSelectionne and fills the
        ' teletransmission labels, then may mask remittances the profile's company/account
        ' restrictions hide; when the query yields Nothing no label is touched.
        Dim odr As DataRow
        Dim strRequete As String
        Dim drSelectedRow As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView)
        Dim strModuleImpacte As String

        strRequete = "SELECT * FROM LOG WHERE ID_ACTION=" & gintIdElementSelectionne & ";"
        odr = BaseDeDonnees.RecupererDonneesDataRow(strRequete, BaseDeDonnees.ListeBDD.LOG, Nothing, True, -1, Nothing, Nothing)

        If odr IsNot Nothing Then

            ' The action code is turned into its display label by GestionLogs; a null code gives
            ' an empty type.
            lblFrame3TransmissionJournalTeletransmissionType.Text = If(odr("CODE_ACTION") IsNot DBNull.Value, GestionLogs.GetLibelleAction(CInt(odr("CODE_ACTION")), True), "").ToString
            strModuleImpacte = TransformeCStr(odr("MODULE_ACTION"), False, True)

            ' The module is kept as text; only the value 6 is replaced by a readable name, any
            ' other value is shown as stored.
            Select Case strModuleImpacte
                Case 6
                    strModuleImpacte = "Télétransmission"
            End Select
            lblFrame3TransmissionJournalTeletransmissionModuleImpacte.Text = strModuleImpacte
            lblFrame3TransmissionJournalTeletransmissionPosteUtilise.Text = TransformeCStr(odr("NOM_MACHINE"), False, True)
            lblFrame3TransmissionJournalTeletransmissionDateHeure.Text = IIf(odr("DATE_ACTION") IsNot DBNull.Value, odr("DATE_ACTION"), "")
            lblFrame3TransmissionJournalTeletransmissionProfils.Text = TransformeCStr(odr("PROFIL"), False, True)
            ' The raw logged file text lands here first; the restriction block below reads it back
            ' from this control and may overwrite it.
            meFrame3TransmissionJournalTeletransmissionDetails.Text = TransformeCStr(odr("FICHIER_ACTION"), False, True)

            'RESTRICTION SUR LES REMISES SUIVANT LES COMPTES
            Dim strRequeteBase As String = "DOMICILIATION_SOCIETE"
            Dim odsListe As DataSet = New DataSet("DOM")
            Dim intIndex As Integer

            ' -1 means the active profile is absent from the XML configuration, in which case no
            ' filtering happens and the full details stay visible.
            intIndex = GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)
            'Lors d'une DB Move, on peut tomber en erreur car le profil n'est plus présent
            If intIndex <> -1 Then
                ' Filtering only happens when the decrypted profile-management setting is "oui"
                ' and the company restriction flag is set.
                If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso gblnRestreindreSociete Then
                    Dim obProfil As GestionFichierXML.PROFILS = GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(intIndex)
                    Dim strSOC_CODELocal As String = obProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Item(0).SOC_CODE.ToString
                    Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder
                    Dim f As Integer = 1
                    Dim strRequeteCUMULE As String = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB FROM DOMICILIATION_SOCIETE WHERE "
                    Dim strSOC_CODEDUP As String
                    Dim intDOS_CODEDUP As Integer
                    'Edition SEPA,Blocage IK_LOG
                    Dim strResultatBrut As String
                    Dim temporaire As String
                    Dim indSepaAccount As Integer
                    Dim strNumCompteEbics As String
                    Dim indSepaRemiseOrdre As Integer
                    Dim indexAgence As Integer
                    Dim nbRemise As Integer
                    Dim indexSepaPart3 As Integer
                    Dim RemiseOrdreNombre As String
                    Dim strIkLOGPart3 As String

                    Dim strIKLOG As String
                    Dim boolVisibiliteDetailRemise As Boolean
                    Dim strCurrentRibRemise As String
                    ' Builds a DataView filter listing every company/account pair allowed for the
                    ' profile; f marks the first pair so OR only goes between terms. Example:
                    ' pairs (1,3) and (2,5) give " (SOC_CODE = 1 AND DOS_CODE = 3)  OR (SOC_CODE =
                    ' 2 AND DOS_CODE = 5) ".
                    For i As Integer = 0 To obProfil.objLISTE_SOCIETES_COMPTES.Count - 1
                        strSOC_CODEDUP = obProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Item(i).SOC_CODE.ToString
                        intDOS_CODEDUP = CInt(obProfil.objLISTE_SOCIETES_COMPTES.Item(i).DOS_CODE.ToString)
                        If f = 1 Then
                            strRequeteCUMULE &= " (SOC_CODE = " & strSOC_CODEDUP & " AND DOS_CODE = " & intDOS_CODEDUP & ") "
                            sb.Append(" (SOC_CODE = " & strSOC_CODEDUP & " AND DOS_CODE = " & intDOS_CODEDUP & ") ")
                            f = 0
                        Else
                            strRequeteCUMULE &= " OR (SOC_CODE = " & strSOC_CODEDUP & " AND DOS_CODE = " & intDOS_CODEDUP & ") "
                            sb.Append(" OR (SOC_CODE = " & strSOC_CODEDUP & " AND DOS_CODE = " & intDOS_CODEDUP & ") ")
                        End If
                    Next

                    Dim objTableDOS_CODE As DataTable
                    'Edition SEPA,Blocage IK_LOG
                    strResultatBrut = meFrame3TransmissionJournalTeletransmissionDetails.Text

                    'On recherche le compte_LOG
                    strNumCompteEbics = "Numéro de compte :"

                    'On recherche la remise d'ordre
                    RemiseOrdreNombre = "Nombre de remises total :"
                    ' indSepaAccount is where the next account search starts and ends at the close
                    ' of the current account field, indexAgence is the start of that field,
                    ' indexSepaPart3 and indSepaRemiseOrdre bound the current remittance block,
                    ' and strIKLOG accumulates the rebuilt text.
                    indSepaAccount = 0
                    indexAgence = 0
                    strIkLOGPart3 = "Remise n°"
                    indexSepaPart3 = 0
                    indSepaRemiseOrdre = 0
                    boolVisibiliteDetailRemise = False
                    strIKLOG = ""
                    nbRemise = 0
                    Dim arrayAffichageDetailRemise As String()
                    ' Without an account label the details are left as logged.
                    If strResultatBrut.Contains(strNumCompteEbics) Then
                        ' All domiciliations are loaded and then narrowed in memory by the pair
                        ' filter, so dv holds only the accounts the profile may see.
                        objTableDOS_CODE = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB, DOS_IBAN, SOC_CODE, DOS_CODE FROM DOMICILIATION_SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                        Dim dv As DataView = New DataView(objTableDOS_CODE)
                        dv.RowFilter = sb.ToString
                        ' Splitting on the remittance header gives one piece more than the number
                        ' of headers: "head Remise n°1 a Remise n°2 b" splits into three pieces,
                        ' so nbRemise is 2. With no header nbRemise is 0, both loops are skipped
                        ' and the raw text stays displayed.
                        nbRemise = Regex.Split(strResultatBrut, strIkLOGPart3).Length - 1
                        ' The array has nbRemise + 1 slots; slot 0 stays unused so block n sits at
                        ' index n.
                        ReDim arrayAffichageDetailRemise(nbRemise)
                        For n As Integer = 1 To nbRemise
                            ' The search resumes from the end of the previous account field, so
                            ' the n-th account label found is matched to remittance n; indexAgence
                            ' points just after the label's colon.
                            indexAgence = strResultatBrut.IndexOf(strNumCompteEbics, indSepaAccount) + strNumCompteEbics.Length
                            Dim indDevise As Integer = strResultatBrut.IndexOf("Devise", indexAgence)
                            Dim indRemiseSuivante As Integer = strResultatBrut.IndexOf(strIkLOGPart3, indexAgence)
                            If indDevise <> -1 AndAlso (indRemiseSuivante = -1 OrElse indDevise < indRemiseSuivante) Then
                                ' "Devise" is tested within the current remittance only. If it has
                                ' it, its account field is cut at "Devise".
                                indSepaAccount = strResultatBrut.IndexOf("Devise", indexAgence) - 1
                            Else
                                ' Without a "Devise" in this remittance, the account field runs up
                                ' to the "Référence" that follows it.
                                indSepaAccount = strResultatBrut.IndexOf("Référence", indexAgence) - 1
                            End If
                            ' Locates this remittance's own header, e.g. "Remise n°2" for n = 2.
                            indexSepaPart3 = strResultatBrut.IndexOf(strIkLOGPart3 & n.ToString())
                            ' Starting 10 characters past the header skips the current "Remise n°"
                            ' (9 characters), so the next header, the end of this block, is found;
                            ' -1 means this is the last block.
                            indSepaRemiseOrdre = strResultatBrut.IndexOf(strIkLOGPart3, indexSepaPart3 + 10)
                            ' temporaire is this remittance's account text, from after the label
                            ' up to just before the character preceding "Devise" or "Référence".
                            temporaire = strResultatBrut.Substring(indexAgence, indSepaAccount - indexAgence)
                            ' On the first pass the text before "Remise n°1" becomes the start of
                            ' the rebuilt text, so the summary part is kept ahead of the blocks.
                            If strIKLOG = "" Then
                                strIKLOG = strResultatBrut.Substring(0, indexSepaPart3)
                            End If
                            ' The first allowed account whose RIB (bank, branch, account and key
                            ' concatenated by the query) or else IBAN appears in the account field
                            ' makes the block visible; empty RIB or IBAN values are skipped
                            ' because Contains("") would match every field.
                            For Each drCurrentRowView As DataRowView In dv
                                Dim strCurrentIbanRemise As String
                                strCurrentRibRemise = TransformeCStr(drCurrentRowView("RIB"), False, True)
                                strCurrentIbanRemise = TransformeCStr(drCurrentRowView("DOS_IBAN"), False, True)
                                boolVisibiliteDetailRemise = False

                                'Si en SEPA et iban remplii, on regarde sur l'iban sinon on regarde sur le RIB
                                If Not String.IsNullOrEmpty(strCurrentRibRemise) AndAlso temporaire.Contains(strCurrentRibRemise) Then
                                    boolVisibiliteDetailRemise = True
                                ElseIf Not String.IsNullOrEmpty(strCurrentIbanRemise) AndAlso temporaire.Contains(strCurrentIbanRemise) Then
                                    boolVisibiliteDetailRemise = True
                                End If

                                If boolVisibiliteDetailRemise Then
                                    If indSepaRemiseOrdre = -1 Then
                                        ' The last block runs to the end of the text.
                                        indSepaRemiseOrdre = strResultatBrut.Length
                                    End If
                                    arrayAffichageDetailRemise(n) = strResultatBrut.Substring(indexSepaPart3, indSepaRemiseOrdre - indexSepaPart3)
                                    Exit For
                                End If
                            Next
                            ' No allowed account matched, so the block is replaced by a notice
                            ' naming its number, keeping one entry per remittance.
                            If Not boolVisibiliteDetailRemise Then
                                arrayAffichageDetailRemise(n) = Environment.NewLine & _
                                 "Vos restrictions de comptes vous empêchent de visualiser le détail de la remise n° " & n.ToString() & Environment.NewLine & Environment.NewLine
                            End If
                            boolVisibiliteDetailRemise = False
                        Next
                        ' Appends the blocks in order after the header; the control ends up
                        ' holding the header plus, for each remittance, either its block or its
                        ' notice.
                        For j As Integer = 1 To nbRemise
                            strIKLOG += arrayAffichageDetailRemise(j)
                            meFrame3TransmissionJournalTeletransmissionDetails.Text = strIKLOG
                        Next
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Procedure de MAJ des labels et AutorisationSocietes pour PARAPH_FICHIERS_EN_ATTENTE
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MAJDetailPARAPH_FICHIERS_EN_ATTENTE()

        ' Pending signature-book files have no labels to fill; the detail grid is just reloaded.
        DetailRemplirRafraichirDatagrid()

    End Sub

    ''' <summary>
    ''' Procedure de MAJ des labels et AutorisationSocietes pour PARAPH_HISTORIQUE
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MAJDetailPARAPH_HISTORIQUE()

        ' Loads the same LOG entry as the teletransmission detail but shows its LIBELLE_ACTION
        ' instead of the file details, and shows the module value untranslated; only the first
        ' returned row is read.
        Dim odt As New DataTable
        Dim strRequete As String

        strRequete = "SELECT * FROM LOG WHERE ID_ACTION=" & gintIdElementSelectionne & ";"
        odt = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.LOG, True, Nothing, -1, Nothing, Nothing)

        If odt IsNot Nothing Then
            lblFrame3ParapheurHistoriqueType.Text = If(odt.Rows(0).Item("CODE_ACTION") IsNot DBNull.Value, GestionLogs.GetLibelleAction(CInt(odt.Rows(0).Item("CODE_ACTION")), True), "").ToString
            lblFrame3ParapheurHistoriqueModuleImpacte.Text = TransformeCStr(odt.Rows(0).Item("MODULE_ACTION"), False, True)
            lblFrame3ParapheurHistoriquePosteUtilise.Text = IIf(odt.Rows(0).Item("NOM_MACHINE") IsNot DBNull.Value, odt.Rows(0).Item("NOM_MACHINE"), "").ToString
            lblFrame3ParapheurHistoriqueDateHeure.Text = IIf(odt.Rows(0).Item("DATE_ACTION") IsNot DBNull.Value, odt.Rows(0).Item("DATE_ACTION"), "").ToString
            lblFrame3ParapheurHistoriqueProfils.Text = IIf(odt.Rows(0).Item("PROFIL") IsNot DBNull.Value, odt.Rows(0).Item("PROFIL"), "").ToString
            meFrame3ParapheurHistoriqueLibelle.Text = IIf(odt.Rows(0).Item("LIBELLE_ACTION") IsNot DBNull.Value, odt.Rows(0).Item("LIBELLE_ACTION"), "").ToString
        End If
    End Sub

    ''' <summary>
    ''' Procedure de MAJ des labels et AutorisationSocietes pour SOC_DOMICILIATION
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MAJDetailSOC_DOMICILIATION()

        ' Reads the selected company with a left join on its contact, so a company without contact
        ' still yields a row whose CTC_ columns are DBNull and show as empty labels.
        Dim odt As New DataTable
        Dim strRequete As String

        strRequete = "SELECT * FROM SOCIETE LEFT JOIN CONTACT ON CONTACT.ID_CONTACT=SOCIETE.ID_CONTACT WHERE SOCIETE.SOC_CODE=" & gintSocieteSelectionne & ";"
        odt = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' Set before the query result is checked, so it applies even when no data is returned.
        lciFrame3SocieteSocieteComplement.Text = " "

        If odt IsNot Nothing Then
            lblFrame3SocieteSocieteRaisonSociale.Text = IIf(odt.Rows(0).Item("SOC_NOM") IsNot DBNull.Value, odt.Rows(0).Item("SOC_NOM"), "").ToString
            lblFrame3SocieteSocieteAdresse.Text = IIf(odt.Rows(0).Item("SOC_AD1") IsNot DBNull.Value, odt.Rows(0).Item("SOC_AD1"), "").ToString
            lblFrame3SocieteSocieteComplement.Text = IIf(odt.Rows(0).Item("SOC_AD2") IsNot DBNull.Value, odt.Rows(0).Item("SOC_AD2"), "").ToString
            ' Postal code and city share one label separated by a space; when both are null the
            ' label holds a single space.
            lblFrame3SocieteSocieteCPVille.Text = IIf(odt.Rows(0).Item("SOC_CP") IsNot DBNull.Value, odt.Rows(0).Item("SOC_CP"), "").ToString & " " & IIf(odt.Rows(0).Item("SOC_VILLE") IsNot DBNull.Value, odt.Rows(0).Item("SOC_VILLE"), "").ToString
            lblFrame3SocieteSocieteNumSiret.Text = IIf(odt.Rows(0).Item("SOC_SIRET") IsNot DBNull.Value, odt.Rows(0).Item("SOC_SIRET"), "").ToString
            lblFrame3SocieteSocieteNomContact.Text = IIf(odt.Rows(0).Item("CTC_NOM") IsNot DBNull.Value, odt.Rows(0).Item("CTC_NOM"), "").ToString
            lblFrame3SocieteSocieteTelContact.Text = IIf(odt.Rows(0).Item("CTC_TEL") IsNot DBNull.Value, odt.Rows(0).Item("CTC_TEL"), "").ToString
            lblFrame3SocieteSocieteFaxContact.Text = IIf(odt.Rows(0).Item("CTC_FAX") IsNot DBNull.Value, odt.Rows(0).Item("CTC_FAX"), "").ToString
            lblFrame3SocieteSocieteEmailContact.Text = IIf(odt.Rows(0).Item("CTC_EMAIL") IsNot DBNull.Value, odt.Rows(0).Item("CTC_EMAIL"), "").ToString
        End If

        ' The status bar names the selected company after the translated caption whether or not
        ' the query returned data.
        StatusBar.StatusBarChangerTexte(Traduire("Domiciliation société") & " : " & gstrSocieteSelectionne, Brushes.Black, Nothing, False, False)

    End Sub

End Module
