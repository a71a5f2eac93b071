' Saves the SDD recipient form in two phases. First, Enregistrer runs the Test* checks, and each
' one returns a code: 0 nothing to save, 1 update, 2 insert, 3 refused, and also 4 from the
' recipient check. Second, it performs the writes those codes call for. The checks compare the
' form controls with the form-level array donnees and with objTableTemp, and they may change the
' shared IDs intIdDEST and intIdCompte, which Enregistrer copies first and puts back when a check
' refuses. The writes run in a fixed order (bank, recipient, company link, account, mandates,
' groups, ultimate debtor); EnregistrerMandats reads intIdCompte as the DOD_CODE of the mandates
' and runs after the account step.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.General
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraLayout


Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

    'global variabls
    'Contient tous les enregistrement de destinataire sauf celui qui va etre modifier
    ' table qui test Tous les destinataire enregistrer sauf celui qui va etre modifié

    'ID du DESTINATAIRE sélectionné

    Private Function EnregistrerMandats() As Boolean
        ' Receives the ID of a newly inserted mandate, read back right after its INSERT so that
        ' both history rows refer to it.
        Dim intIdMandat As Integer
        Dim drModifierTemp As DataRow
        Dim drL As DataRow
        Dim dtMandatTemp As DataTable
        Dim strReqAjoutInsert As String

        ' Each grid row is either an existing mandate (ID_MANDAT above 0), updated in place with
        ' history entries for signature changes, or a new one, inserted after its reference is
        ' checked for uniqueness. An empty table writes nothing.
        If DataTableMandat.Rows.Count > 0 Then
            strReqAjoutInsert = Nothing
            drL = Nothing
            For Each drL In DataTableMandat.Rows
                ' A null, Nothing, zero or negative ID_MANDAT sends the row to the insert branch.
                If Not IsDBNull(drL("ID_MANDAT")) AndAlso Not IsNothing(drL("ID_MANDAT")) AndAlso DirectCast(drL("ID_MANDAT"), Integer) > 0 Then 'modification
                    ' The stored row is read before the UPDATE so that the previous signature date
                    ' is still available for the history comparison below.
                    drModifierTemp = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM MANDAT WHERE ID_MANDAT = " & drL("ID_MANDAT").ToString, ListeModule.ModuleSEPADebitDirect.BDD(), Nothing, True, -1, Nothing, Nothing)
                    ' Only type, ICS and signature date are rewritten; reference, state and
                    ' account link of an existing mandate stay as stored. Single quotes are
                    ' doubled to keep the values inside the SQL literals.
                    strReqAjoutInsert = "UPDATE MANDAT SET " &
                               " MANDAT_TYPE= '" & drL("MANDAT_TYPE").ToString.Replace("'", "''") & "', " &
                               " MANDAT_ICS= '" & drL("MANDAT_ICS").ToString.Replace("'", "''") & "', "
                    If IsDBNull(drL("MANDAT_DATE_SIGN")) Then
                        strReqAjoutInsert &= " MANDAT_DATE_SIGN= NULL "
                    Else
                        strReqAjoutInsert &= " MANDAT_DATE_SIGN= " & FormaterDate(CDate(drL("MANDAT_DATE_SIGN")), False) & " "
                    End If
                    strReqAjoutInsert &= " WHERE ID_MANDAT= " & drL("ID_MANDAT").ToString & ";"
                    BaseDeDonnees.ExecuterRequete(strReqAjoutInsert, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)


                    ' For a non-null grid date, the dates are compared through ToShortDateString,
                    ' so two values on the same day with different times count as unchanged and
                    ' nothing is logged. Otherwise a "Signature du mandat au" entry is written and
                    ' the loop moves to the next row. Example: stored null, grid date set gives
                    ' one signature row.
                    If Not drL("MANDAT_DATE_SIGN") Is Convert.DBNull Then
                        If Not drModifierTemp("MANDAT_DATE_SIGN") Is Convert.DBNull Then
                            Dim dateDTemp As Date
                            dateDTemp = CDate(drL("MANDAT_DATE_SIGN"))
                            If dateDTemp.ToShortDateString = CDate(drModifierTemp("MANDAT_DATE_SIGN")).ToShortDateString Then
                                GoTo sisign
                            End If
                        End If
                        ' History rows carry the current profile name with quotes doubled and
                        ' CONVERSION 0; the same shape is used for every HISTO_MANDAT insert here.
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", _
                                                                drL("ID_MANDAT").ToString, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Signature du mandat au " & CDate(drL("MANDAT_DATE_SIGN")).ToShortDateString),
                                            ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                        Continue For
                    End If
' Reached when the grid date matches the stored one, which writes nothing, or when it is null. A
' null date writes "no longer signed" only when the stored date was not null.
sisign:
                    If drL("MANDAT_DATE_SIGN") Is Convert.DBNull AndAlso Not drModifierTemp("MANDAT_DATE_SIGN") Is Convert.DBNull Then
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", _
                                                                drL("ID_MANDAT").ToString, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Le mandat n''est plus signé"),
                                            ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    End If


                Else
                    'verifier si l'enregistrement existe dans la BDD renvoyer message erreur 
                    'si il n'est pas deja present récupérer son identifiant
                    dtMandatTemp = New DataTable
                    ' Uniqueness is checked on MANDAT_REF over the whole MANDAT table, not per
                    ' company or account. So if two new grid rows share a reference, the first is
                    ' inserted and the second finds it and is refused.
                    strReqAjoutInsert = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & drL("MANDAT_REF").ToString.Replace("'", "''") & "';"
                    dtMandatTemp = BaseDeDonnees.RecupererDonneesBase(strReqAjoutInsert, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
                    If IsNothing(dtMandatTemp) OrElse dtMandatTemp.Rows.Count = 0 Then

                        Dim etatMAndat As String = Nothing
                        ' The initial state follows the type: recurrent starts at the FRST code,
                        ' one-off at the OOFF code; any other type leaves etatMAndat as Nothing.
                        If drL("MANDAT_TYPE").ToString = objTypeMandat.Recurrent Then
                            etatMAndat = objEtatMandat.EtatMandat.FRST.Code
                        ElseIf drL("MANDAT_TYPE").ToString = objTypeMandat.Ponctuel Then
                            etatMAndat = objEtatMandat.EtatMandat.OOFF.Code
                        End If
                        ' le mandat n'existe pas dans la BDD donc on l'ajoute
                        strReqAjoutInsert = "INSERT INTO MANDAT ( " &
                                   " SOC_CODE, " &
                                   " MANDAT_REF, " &
                                   " MANDAT_TYPE, " &
                                   " ETAT_MANDAT, " &
                                   " MANDAT_DATE_SIGN, " &
                                   " MANDAT_FIRST, " &
                                   " MANDAT_LAST_DATE_USE, " &
                                   " MANDAT_ICS, " &
                                   " DOD_CODE )" & " VALUES ( '" &
                                   gintSocieteSelectionne & "', '" &
                                   drL("MANDAT_REF").ToString.Replace("'", "''") & "', '" &
                                   drL("MANDAT_TYPE").ToString.Replace("'", "''") & "', '" &
                                   etatMAndat & "', "
                        If IsDBNull(drL("MANDAT_DATE_SIGN")) Then
                            strReqAjoutInsert &= " NULL, "  ' ce test est effectuer juste pour eviter un null qui rendrait la requete invalide
                        Else
                            strReqAjoutInsert &= " " & FormaterDate(CDate(drL("MANDAT_DATE_SIGN")), False) & ", "
                        End If
                        strReqAjoutInsert &= "'" &
                                   "1', " &
                                   FormaterDate(Now, False) & ", '" &
                                   drL("MANDAT_ICS").ToString.Replace("'", "''") & "', " &
                                   intIdCompte.ToString & ");"
                        BaseDeDonnees.ExecuterRequete(strReqAjoutInsert, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                        ' Read just after the INSERT and before the history inserts, on the same
                        ' module database.
                        intIdMandat = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSEPADebitDirect.BDD(), -1, Nothing, Nothing)
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)",
                                                    intIdMandat, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Création du mandat, état du mandat à -Première utilisation (FIRST)-"),
                            ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                        ' A signature date given at creation adds a second history row after the
                        ' creation entry.
                        If Not drL("MANDAT_DATE_SIGN") Is Convert.DBNull Then
                            BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)",
                                                    intIdMandat, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Signature du mandat au " & CDate(drL("MANDAT_DATE_SIGN")).ToShortDateString),
                                ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                        End If
                    Else
                        ' le mandat existe déja donc on affiche un message et fonction renvoie false
                        DevExpress.XtraEditors.XtraMessageBox.Show("Le mandat qui a pour référence : " & drL("MANDAT_REF").ToString & " n'a pas pu être enregistré car un mandat possède déjà cette référence.", gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Returning False stops the loop; mandates already updated or inserted for
                        ' earlier rows stay in the database, and Enregistrer then restores the
                        ' texts and shows alert 8124.
                        Return False
                    End If

                    ' The mandate is looked up again by its reference, which now matches the row
                    ' inserted above, and its DOD_CODE is set to intIdCompte.
                    strReqAjoutInsert = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & drL("MANDAT_REF").ToString.Replace("'", "''") & "';"
                    dtMandatTemp = BaseDeDonnees.RecupererDonneesBase(strReqAjoutInsert, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
                    strReqAjoutInsert = " UPDATE MANDAT SET " &
                        " DOD_CODE=" & intIdCompte.ToString &
                    " WHERE ID_MANDAT=" & dtMandatTemp.Rows(0)("ID_MANDAT").ToString & ";"
                    BaseDeDonnees.ExecuterRequete(strReqAjoutInsert, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                End If
            Next
        End If
        ' Reached when every row went through, or when the table was empty.
        Return True
    End Function

    ''' <summary>
    ''' Puts back the five texts copied by Enregistrer before they were replaced for the SQL writes;
    ''' the index order must match the strTextesSaisis array.
    ''' </summary>
    Private Sub RestaurerTextesSaisis(ByVal strTextes() As String)
        txtRaisonSociale.Text = strTextes(0)
        txtAdresse1.Text = strTextes(1)
        txtAdresse2.Text = strTextes(2)
        txtIdentification.Text = strTextes(3)
        txtMotif1.Text = strTextes(4)
    End Sub

    ''' <summary>
    ''' Returns True when all required writes succeeded, when nothing needed writing, or when the
    ''' user declined to reuse an existing recipient (code 4); False on any refusal or failed write.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnResult As Boolean = True
        Dim intEnregistrerdestinataire As Integer
        Dim intEnregistrerCompte As Integer
        Dim intEnregistrerMandats As Integer
        Dim intEnregistrerGroupes As Integer
        Dim intEnregistrerUltimateDebtor As Integer
        Dim blTest As Boolean

        ' Copies of the shared IDs that the checks may overwrite. For instance,
        ' TestEnregistrerdestinataire can set intIdDEST to a found recipient and
        ' TestEnregistrerCompte can set intIdCompte to an existing DOD_CODE.
        Dim intIdCompteTemp As Integer = intIdCompte
        Dim intIdDestTemp As Integer = intIdDEST
        Dim intIdBanqueTemp As Integer = intIdBanque

        ' Reset before each save; every check passes it to
        ' GeneralConfirmerModifSiPlusieursSocietes.
        blnPoserQuestion = True
        'Verifie s'il y às des modification sin on garde la meme valeur

        intEnregistrerdestinataire = TestEnregistrerdestinataire()

        ' Code 3 undoes any ID changes and refuses; code 4 ends the save as a success without
        ' writing anything.
        If intEnregistrerdestinataire = 3 Then
            intIdCompte = intIdCompteTemp
            intIdDEST = intIdDestTemp
            intIdBanque = intIdBanqueTemp
            'tentative d'enregistrement d'un doublon
            Return False
        ElseIf intEnregistrerdestinataire = 4 Then
            Return True
        End If

        ' TestMajDomiciliation writes DOD_AGENCE at once, before the account, mandate and group
        ' checks, so a later refusal does not undo it. The flag is set back to True after that
        ' call, whether it succeeds or not.
        blnActiverEventCboSelectChanged = False
        'on prepare la valeur par defaut
        '' mise à jour ou pas
        blTest = TestMajDomiciliation()
        If Not blTest Then
            blnActiverEventCboSelectChanged = True
            Return False
        End If

        blnActiverEventCboSelectChanged = True
        intEnregistrerCompte = TestEnregistrerCompte() ' enregistrer dod
        ' Failing here also puts back intIdBanque; after the mandate and group checks only
        ' intIdCompte and intIdDEST are put back.
        If intEnregistrerCompte = 3 Then
            intIdCompte = intIdCompteTemp
            intIdDEST = intIdDestTemp
            intIdBanque = intIdBanqueTemp
            'tentative d'enregistrement d'un doublon
            Return False
        End If

        intEnregistrerMandats = TestEnregistrerMandats()
        If intEnregistrerMandats = 3 Then
            intIdCompte = intIdCompteTemp
            intIdDEST = intIdDestTemp
            'tentative d'enregistrement d'un doublon
            Return False
        End If

        intEnregistrerGroupes = TestEnregistrerGroupes()
        If intEnregistrerGroupes = 3 Then
            intIdCompte = intIdCompteTemp
            intIdDEST = intIdDestTemp
            'tentative d'enregistrement d'un doublon
            Return False
        End If

        ' The ultimate debtor check runs only when gintUltimate is 1, its group box is visible and
        ' a real code is chosen (neither empty nor the placeholder text). Otherwise the code stays
        ' 0, and the same condition guards the write further down.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True _
                    And cbosCodeUltimateDebtorDEST.Text <> Nothing _
                        And cbosCodeUltimateDebtorDEST.Text <> "" _
                            And cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" Then
            intEnregistrerUltimateDebtor = TestEnregistrerUltimateDebtor()
            If intEnregistrerUltimateDebtor = 3 Then
                intIdCompte = intIdCompteTemp
                intIdDEST = intIdDestTemp
                intIdBanque = intIdBanqueTemp
                Return False
            End If
        End If

        ' Raw texts copied before the controls take their strDoubleApostrophe values for the
        ' writes. They are put back from this copy only when a write fails; on success the
        ' controls keep the replaced values.
        Dim strTextesSaisis() As String = {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtIdentification.Text, txtMotif1.Text}
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtIdentification.Text = txtIdentification.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe


        ' The bank step runs on every save that gets past the checks, before the recipient write.
        blnResult = AjouterCreationBanque()
        If Not blnResult Then
            RestaurerTextesSaisis(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Codes 1 and 2 choose update or insert; code 0 leaves blnResult True from the bank step,
        ' so nothing is written. Example: recipient 0 and account 2 runs the bank step, skips the
        ' recipient and calls AjouterCompte.
        If intEnregistrerdestinataire = 1 Then
            blnResult = Modifierdestinataire()
        ElseIf intEnregistrerdestinataire = 2 Then
            blnResult = Ajouterdestinataire()
        End If
        ' Each failed write restores the texts, shows alert 8124 and stops; writes done by earlier
        ' steps are not reverted here.
        If Not blnResult Then
            RestaurerTextesSaisis(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If


        ' Set by TestEnregistrerdestinataire when the user agrees to add a recipient found in
        ' another company to the selected one.
        If blnAjouterDESTASocieteSelectionnee Then
            blnResult = AjouterSocieteDEST()
        End If
        If Not blnResult Then
            RestaurerTextesSaisis(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intEnregistrerCompte = 1 Then
            blnResult = ModifierCompte()
        ElseIf intEnregistrerCompte = 2 Then
            blnResult = AjouterCompte()
        End If
        If Not blnResult Then
            RestaurerTextesSaisis(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Only code 1 leads to a write because TestEnregistrerMandats never returns 2;
        ' EnregistrerMandats chooses update or insert row by row.
        If intEnregistrerMandats = 1 Then
            blnResult = EnregistrerMandats()
        End If
        If Not blnResult Then
            RestaurerTextesSaisis(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' As with mandates, TestEnregistrerGroupes returns only 0, 1 or 3.
        If intEnregistrerGroupes = 1 Then
            blnResult = EnregistrerGroupes()
        End If
        If Not blnResult Then
            RestaurerTextesSaisis(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If


        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True _
            And cbosCodeUltimateDebtorDEST.Text <> Nothing _
                And cbosCodeUltimateDebtorDEST.Text <> "" _
                    And cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un destinataire final -" Then
            ' Uses the code from the earlier ultimate debtor check; with the guard true, 1 updates
            ' and 2 inserts.
            If intEnregistrerUltimateDebtor = 1 Then
                blnResult = ModifierUltimateDebtor()
            ElseIf intEnregistrerUltimateDebtor = 2 Then
                blnResult = AjouterUltimateDebtor()
            End If
        End If

        If Not blnResult Then
            RestaurerTextesSaisis(strTextesSaisis)
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Every step succeeded or was skipped, so blnResult is True.
        Return blnResult

    End Function


    '****************************************************************************************
    'Retourne 0 si l'enregistrement n'est pas nécessaire
    '****************************************************************************************
    Private Function TestEnregistrerdestinataire() As Integer
        ' Codes match those of TestEnregistrerCompte: 0 no change, 1 update or reuse of an
        ' existing recipient, 2 new recipient, 3 refused or cancelled, 4 the user declined to
        ' reuse the recipient found in the selected company.
        Dim donneeActuelles() As String
        Dim blnTestdestinataire As Integer
        Dim arrRows() As DataRow
        Dim strQuery As String
        Dim strSort As String
        Dim rowMod As DataRow
        Dim strValue As String
        Dim strSocieteSelectionee As String
        Dim intIndex As Integer
        Dim dataTableTemp As DataTable

        ' When the presence test fails, alert 8124 is shown and 3 returned. Otherwise the branches
        ' below decide from the rows of objTableTemp and from intIdDEST.
        If SDDTestPresenceBaseDestinataire(objTableTemp, False, intIdDEST, cbosCodeDEST.Text) Then
            'verifier si l'enregistrement existe dans la BDD renvoyer message erreur 
            'si il n'est pas deja present récupérer son identifiant
            'returne 2 donc enregistrer nouvelle donnée
            If objTableTemp.Rows.Count <> 0 Then

                ' An intIdDEST other than -1 means an existing recipient is being edited.
                If intIdDEST <> -1 Then
                    'on verifie s'il y a un changement avant de faire la MAJ et de verifier les societes concernées

                    Dim strSDDIban As String = RecupererIban().Trim()
                    ' Compared index by index with donnees, so the order must match. Indices 0 to
                    ' 6 are the recipient fields checked here; 7 to 11 (account, IBAN, bank name,
                    ' bank country, BIC) are checked by TestEnregistrerCompte.
                    donneeActuelles = New String(11) {cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, _
                                       txtAdresse2.Text, cboCodePays.SelectedValue, _
                                       txtIdentification.Text, txtMail.Text, cbosCompte.Text, strSDDIban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text}
                    blnTestdestinataire = 0
                    ' The first changed field decides the result, which is 1 once the
                    ' multi-company confirmation passes. If fields 0 to 6 are all unchanged, the
                    ' function ends with 0 even when account fields changed. Example: only the
                    ' mail (index 6) edited gives 1.
                    For intIndex = 0 To 6
                        'on verifie paschamp par champ s'il y a un changement avant de verifier les societes concernées
                        If donnees(intIndex) <> donneeActuelles(intIndex) Then
                            'on verifie les societes avant mise à jour
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                Return 3
                            End If

                            Return 1
                        End If
                    Next


                Else 'intIdDEST = -1
                    ' Quand le destinataire existe dans la BDD mais qu'il n'est pas dans la Societe selectionnée
                    strValue = "SOC_CODE = " & gintSocieteSelectionne & ""
                    ' Looks for rows of objTableTemp in the selected company.
                    strSort = "SOC_CODE ASC"
                    arrRows = objTableTemp.Select(strValue, strSort, DataViewRowState.CurrentRows)

                    ' si le dest a déja été enregistré dans une societe différente de celle choisit 
                    'dans la selectionne
                    If Not (arrRows Is Nothing OrElse arrRows.Length = 0) Then
                        Dim dialResult As DialogResult
                        ' For alert 7302, Yes reuses the recipient if the lock is obtained, No
                        ' returns 4, and any other answer returns 3.
                        dialResult = Alerte1.AlerteAfficherMessage(7302, "", "", "")
                        Me.Refresh()
                        Select Case dialResult
                            Case Windows.Forms.DialogResult.Yes
                                ' The lock is requested on the first row's ID_DEST; if it cannot
                                ' be taken, alert 8832 is shown and the save refused.
                                If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0).Item("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1) Then

                                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                        Return 3
                                    End If
                                    ' intIdDEST switches to the found recipient only after both
                                    ' the lock and the confirmation succeed.
                                    intIdDEST = CInt(objTableTemp.Rows(0).Item("ID_DEST"))
                                    Return 1
                                Else
                                    Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If
                            Case Windows.Forms.DialogResult.No
                                Return 4
                            Case Else 'Windows.Forms.DialogResult.Cancel
                                Return 3
                        End Select
                    Else ' on doit ajouter le destinataire dans la société
                        ' The recipient exists only in other companies. The company name of the
                        ' first row is fetched for alert 6512, with "(inconnue)" kept when
                        ' SOC_CODE is null or no SOCIETE row matches.
                        rowMod = objTableTemp.Rows(0)
                        strSocieteSelectionee = "(inconnue)"
                        If Not rowMod("SOC_CODE") Is DBNull.Value Then
                            strQuery = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & rowMod("SOC_CODE").ToString & ";"
                            dataTableTemp = Nothing
                            dataTableTemp = BaseDeDonnees.RecupererDonneesBase(strQuery, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                            If Not dataTableTemp Is Nothing AndAlso dataTableTemp.Rows.Count <> 0 Then
                                strSocieteSelectionee = CStr(dataTableTemp.Rows(0)("SOC_NOM"))
                            End If
                        End If

                        Dim result As MsgBoxResult = Alerte1.AlerteAfficherMessage(6512, strSocieteSelectionee, "", "")

                        If result = MsgBoxResult.Yes Then
                            If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0).Item("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1) Then
                                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                    Return 3
                                End If
                                intIdDEST = CInt(objTableTemp.Rows(0).Item("ID_DEST"))
                                ' Tells Enregistrer to call AjouterSocieteDEST, linking the
                                ' recipient to the selected company.
                                blnAjouterDESTASocieteSelectionnee = True
                                Return 1
                            Else
                                Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                Return 3
                            End If
                        Else
                            Return 3
                        End If
                    End If
                End If

            Else
                ' With no rows in objTableTemp, the recipient is new and will be inserted.
                Return 2
            End If
        Else
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        ' Reached only for an edited recipient with no change in fields 0 to 6.
        Return 0
    End Function

    ''' <summary>
    ''' Writes the agency text of cbosCompte to DOMICILIATION_DESTINATAIRE for the selected DOD_CODE
    ''' when it differs from the stored value, then copies it into the in-memory tables. Returns
    ''' True when nothing needs doing or the update worked, and False when the update affects no row
    ''' or an exception occurs.
    ''' </summary>
    Private Function TestMajDomiciliation() As Boolean

        Try
            If Not IsNothing(cbosCompte) Then
                ' No combo, empty text, or intDodCodeSelectionne at -1 means there is no account
                ' to update.
                If IsNothing(cbosCompte.Text) OrElse cbosCompte.Text.ToString() = String.Empty OrElse intDodCodeSelectionne = -1 Then
                    Return True
                End If
            Else
                Return True
            End If

            Dim strWhere As String = String.Format("DOD_CODE = {0}", intDodCodeSelectionne)
            Dim strDODAgence As String

            strDODAgence = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPADebitDirect.BDD(), "DOMICILIATION_DESTINATAIRE", "DOD_AGENCE", strWhere, "", Nothing)

            ' The comparison ignores case, so a change in letter case alone is not written.
            If String.Compare(strDODAgence, cbosCompte.Text, True) <> 0 Then ' Si égale alors aucun changement, sinon MAJ
                Dim strReq As String = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_AGENCE = '" & cbosCompte.Text.ToString.Replace("'", "''") & "' WHERE DOD_CODE = " & intDodCodeSelectionne.ToString

                ' A result of 0 from ExecuterRequete counts as failure; it is logged and False
                ' returned.
                If BaseDeDonnees.ExecuterRequete(strReq, ListeModule.ModuleSEPADebitDirect.BDD(), False, Nothing, True, -1, Nothing) = 0 Then
                    AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de destinataire SDD ")
                    Return False
                End If
            End If

            'MAJ de la table temporaire si besoin (pour la vérification lors de l'enregistrement)
            If Not IsNothing(objTableTemp) AndAlso objTableTemp.Rows.Count > 0 AndAlso objTableTemp.Columns.Contains("DOD_AGENCE") Then
                ' Keeps objTableTemp in step with the new agency, so the DOD_AGENCE lookup in
                ' TestEnregistrerCompte matches the current text.
                objTableTemp.Rows(0).Item("DOD_AGENCE") = cbosCompte.Text
            End If

            'MAJ de la table principale si besoin (pour la vérification de la log)
            If Not IsNothing(objTabledestinataire) Then
                ' The row in objTabledestinataire with the same DOD_CODE receives the new agency
                ' too.
                Dim ligneSelectionnee() As DataRow = objTabledestinataire.Select("DOD_CODE = " & intDodCodeSelectionne)

                If Not IsNothing(ligneSelectionnee) AndAlso ligneSelectionnee.Length > 0 Then
                    Dim IndexMAJ As Integer = objTabledestinataire.Rows.IndexOf(ligneSelectionnee(0))

                    If Not IsNothing(IndexMAJ) AndAlso IndexMAJ <> -1 Then
                        objTabledestinataire.Rows(IndexMAJ).Item("DOD_AGENCE") = cbosCompte.Text
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            ' Any exception is logged with its message and stack trace and becomes False, which
            ' makes Enregistrer stop before the account check.
            AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de destinataire SDD : " & ex.Message & ex.StackTrace)
            Return False

        End Try


    End Function
    '****************************************************************************************
    'Fon appelé pour connaitre quelle action effectuées par les fonctions de sauvegarde
    'qui on eu lieu les valeurs sont les suivantes
    ' 0 il n'y a rien eu a enregistrer
    ' 1 modification dans la table
    ' 2 ajout dans la table
    ' 3 erreur de doublon
    '****************************************************************************************
    Private Function TestEnregistrerCompte() As Integer
        Dim donneeActuelles() As String
        Dim arrRows() As DataRow
        Dim strQuery As String
        Dim strSort As String
        Dim intIndex As Integer

        ' An empty account name means no account work; the mandate and group checks follow the
        ' same rule.
        If cbosCompte.Text = "" Then Return 0

        ' vérification 'IBAN
        Dim strSDDIban As String = RecupererIban().Trim()

        ' An intIdCompte of -1 means no existing account is selected.
        If intIdCompte <> -1 Then
            'verifier si le compte doit etre ajouter
            'on verifie s'il y a un changement avant d'appeler la MAJ
            donneeActuelles = New String(11) {cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, _
                                   txtAdresse2.Text, cboCodePays.SelectedValue, _
                                   txtIdentification.Text, txtMail.Text, cbosCompte.Text, strSDDIban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text}

            ' Only indices 7 to 11 are compared. Example: only the BIC edited makes index 11
            ' differ, then the confirmation and the IBAN duplicate check run, and 1 is returned.
            For intIndex = 7 To 11
                If donnees(intIndex) <> donneeActuelles(intIndex) Then
                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                        Return 3
                    End If
                    'vérification IBAN
                    If Not SDDEnregistrerSiDoublonIban(strSDDIban, intIdCompte, False) Then
                        Return 3
                    End If
                    Return 1
                End If
            Next
            'il n'y a aucun changement donc il n'y a rien à enregistrer
        Else
            ' When objTableTemp has rows, the multi-company confirmation comes first, then the
            ' agency name is searched among those rows.
            If objTableTemp.Rows.Count <> 0 Then 'le compte doit etre ajouter   

                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If


                strQuery = "DOD_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                strSort = "DOD_AGENCE"

                arrRows = objTableTemp.Select(strQuery, strSort, DataViewRowState.CurrentRows)
                ' si le dest a déja été enregistré dans une societe différente de celle choisit dans la selectionner

                If Not (arrRows Is Nothing OrElse arrRows.Length = 0) Then
                    ' An account with the same agency name is adopted: intIdCompte takes its
                    ' DOD_CODE, and the result is 1 rather than 2. Enregistrer resets intIdCompte
                    ' if this or a later check refuses.
                    intIdCompte = CInt(arrRows(0).Item("DOD_CODE"))
                    'vérification IBAN

                    If SDDEnregistrerSiDoublonIban(strSDDIban, intIdCompte, False) Then
                        Return 1
                    Else
                        Return 3 'doublon compte
                    End If
                Else
                    'vérification IBAN
                    If SDDEnregistrerSiDoublonIban(strSDDIban, intIdCompte, False) Then
                        ' No matching agency means a new account, inserted once the IBAN check
                        ' passes.
                        Return 2
                    Else
                        Return 3  'gestion doublon IBAN
                    End If
                End If
            Else
                'vérification IBAN
                If SDDEnregistrerSiDoublonIban(strSDDIban, intIdCompte, False) Then
                    Return 2
                Else
                    Return 3  'gestion doublon IBAN
                End If
            End If
        End If
        ' Reached when an existing account has no change in fields 7 to 11.
        Return 0
    End Function

    ''' <summary>
    ''' Returns 0 when there is no account or TestModificationChampsGroupes reports no change, 3
    ''' when the multi-company confirmation is declined, and 1 otherwise.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer
        If cbosCompte.Text = "" Then Return 0
        If Not TestModificationChampsGroupes() Then Return 0

        If Not objTableTemp Is Nothing Then
            If objTableTemp.Rows.Count <> 0 Then
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If
            End If
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Follows the same rules as TestEnregistrerGroupes, using TestModificationChampsMandats;
    ''' whether each mandate is updated or inserted is left to EnregistrerMandats.
    ''' </summary>
    Private Function TestEnregistrerMandats() As Integer

        If cbosCompte.Text = "" Then Return 0
        If Not TestModificationChampsMandats() Then Return 0

        If Not objTableTemp Is Nothing Then
            If objTableTemp.Rows.Count <> 0 Then
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If
            End If
        End If

        Return 1
    End Function

End Class
