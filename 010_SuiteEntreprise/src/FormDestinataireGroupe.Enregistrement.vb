Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class FormDestinataireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'Ajoute le destinataire dans la table DESTINATAIRE et retourne s'il a été ajouté
    '------------------------------------------------------------------------------------------
    Private Function AjouterDestinataire() As Boolean

        Dim strSql As String
        Dim strChampMail As String = "NULL"

        ' An empty mail is stored as NULL rather than an empty string; ModifierDestinataire
        ' applies the same rule.
        If txtMail.Text <> "" Then strChampMail = "'" & EchapperSql(txtMail.Text) & "'"

        strSql = "INSERT INTO DESTINATAIRE " _
                 & "( DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL, DEST_MAIL )" _
                 & " VALUES ( '" & EchapperSql(cbosCodeDest.Text) _
                 & "', '" & EchapperSql(txtRaisonSociale.Text) _
                 & "', '" & EchapperSql(txtAdresse1.Text) _
                 & "', '" & EchapperSql(txtAdresse2.Text) _
                 & "', '" & EchapperSql(txtnumCodePostal.Text) _
                 & "', '" & EchapperSql(txtVille.Text) _
                 & "', '" & EchapperSql(txtnumTelephone.Text) _
                 & "', " & strChampMail _
                 & ");"

        'Nous allons ajouter le destinataire à la base
        If BaseDeDonnees.ExecuterRequete(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        'On doit trouver son ID
        '----------------------------------------------------
        strSql = "SELECT ID_DEST from DESTINATAIRE WHERE DEST_CODE = '" & EchapperSql(cbosCodeDest.Text) & "' ORDER BY ID_DEST DESC;"
        ' Read back by code in descending order, so the highest ID_DEST is taken. This assumes the
        ' row just inserted has the highest ID among payees sharing that code.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If
        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        ' The null and empty cases returned False above, so row 0 exists here.
        intIdDest = CInt(objTableTemp.Rows(0).Item("ID_DEST"))

        'Et nous allons ajouter la societe destinataire à ce destinataire
        '-------------------------------------------------------------------------------------
        If Not AjouterSocieteDest() Then
            Return False

        End If

        Return True

    End Function

    'Ajoute la Société Destinataire à la table SOCIETE_DESTINATAIRE
    '-------------------------------------------------------------------------------
    Private Function AjouterSocieteDest() As Boolean

        Dim strSql As String

        strSql = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST ) VALUES ( '" _
            & CStr(gintSocieteSelectionne) & "', '" _
            & CStr(intIdDest) & "');"

        If BaseDeDonnees.ExecuterRequete(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    'Modifie le destinataire dans la base
    '----------------------------------------------------------
    Private Function ModifierDestinataire() As Boolean

        Dim strSql As String
        Dim strChampMail As String = "NULL"

        If txtMail.Text <> "" Then strChampMail = "'" & EchapperSql(txtMail.Text) & "'"

        strSql = "UPDATE DESTINATAIRE SET DEST_CODE='" & EchapperSql(cbosCodeDest.Text) _
            & "', DEST_RS='" & EchapperSql(txtRaisonSociale.Text) _
            & "', DEST_AD1='" & EchapperSql(txtAdresse1.Text) _
            & "', DEST_AD2='" & EchapperSql(txtAdresse2.Text) _
            & "', DEST_CP='" & EchapperSql(txtnumCodePostal.Text) _
            & "', DEST_VILLE='" & EchapperSql(txtVille.Text) _
            & "', DEST_TEL='" & EchapperSql(txtnumTelephone.Text) _
            & "', DEST_MAIL=" & strChampMail _
            & " WHERE ID_DEST=" & CStr(intIdDest) & ";"

        If BaseDeDonnees.ExecuterRequete(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    'Ajouter un rib a un destinataire
    '--------------------------------------------------------------------------
    Private Function AjouterCompte() As Boolean

        Dim strSql As String

        'Ajout de la domiciliation dans la base
        '--------------------------------------------------------
        strSql = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE )" _
       & " VALUES ( '" & CStr(intIdDest) _
       & "', '" & EchapperSql(txtnumRib1.Text) _
       & "', '" & EchapperSql(txtnumRib2.Text) _
       & "', '" & EchapperSql(txtRib3.Text) _
       & "', '" & EchapperSql(txtnumRib4.Text) _
       & "', '" & EchapperSql(cbosCompte.Text) _
       & "' );"

        If BaseDeDonnees.ExecuterRequete(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        'Et nous devons connaitre l'id du compte que nous venons d'ajouter
        '-----------------------------------------------------------------------
        strSql = "SELECT DOD_CODE from DOMICILIATION_DESTINATAIRE WHERE DOD_AGENCE = '" & EchapperSql(cbosCompte.Text) _
            & "' AND ID_DEST = " & CStr(intIdDest) _
            & " ORDER BY DOD_CODE DESC;"

        ' Same read-back as for the payee: the highest DOD_CODE among this payee's accounts with
        ' that label is taken as the new account.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If
        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdCompte = CInt(objTableTemp.Rows(0).Item("DOD_CODE"))

        Return True

    End Function

    'Modifier la domiciliation dans la base
    '------------------------------------------------------------------------------
    Private Function ModifierCompte() As Boolean

        Dim strSql As String

        ' Filtering on both ID_DEST and DOD_CODE means an account ID that belongs to another payee
        ' updates no row.
        strSql = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_CB='" & EchapperSql(txtnumRib1.Text) _
        & "', DOD_CG='" & EchapperSql(txtnumRib2.Text) _
        & "', DOD_COMPTE='" & EchapperSql(txtRib3.Text) _
        & "', DOD_CLERIB='" & EchapperSql(txtnumRib4.Text) _
        & "', DOD_AGENCE='" & EchapperSql(cbosCompte.Text) _
        & "' WHERE ID_DEST=" & CStr(intIdDest) _
        & " AND DOD_CODE=" & CStr(intIdCompte) & ";"

        If BaseDeDonnees.ExecuterRequete(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    'Enregistrement des groupes
    '-----------------------------------------------------------------
    Private Function EnregistrerGroupes() As Boolean

        ' Only row 0 of DataTableGroupe is used; the table must hold at least one row or Rows(0)
        ' throws.
        Dim strSql As String
        Dim strDeleteRepere As String
        Dim intDestAuto As Integer
        Dim datDate As Date
        Dim strPeriodicite As String = "NULL"
        Dim strDatePremier As String = "NULL"
        Dim strNbPrelev As String = "NULL"
        Dim strDateFin As String = "NULL"
        Dim strDateTopSup As String = "NULL"

        'On teste si le repère avait déjà été associé auparavant au destinataire (en supprimant)
        'Si oui, on le supprime des repères non référencés
        '------------------------------------------------------------------------------------------
        strDeleteRepere = "DELETE * FROM REPERE_DESTINATAIRE " _
        & " WHERE DOD_CODE = " & CStr(intIdCompte) _
        & " AND DEST_REPERE = '" & EchapperSql(DataTableGroupe.Rows(0).Item("DEST_REPERE").ToString) & "';"
        ' Any earlier row for this repère on this account is removed so the insert below replaces
        ' it instead of adding a second one. The results of both deletes are ignored because
        ' finding nothing to delete is normal.
        BaseDeDonnees.ExecuterRequete(strDeleteRepere, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        ' Rows with ID_DEST = -100 hold repères not referenced by any payee, and the repère leaves
        ' that pool once it is assigned here.
        strDeleteRepere = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = -100 AND DEST_REPERE = '" _
            & EchapperSql(DataTableGroupe.Rows(0).Item("DEST_REPERE").ToString) & "';"
        BaseDeDonnees.ExecuterRequete(strDeleteRepere, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        intDestAuto = 0
        strPeriodicite = "NULL"
        strDatePremier = "NULL"
        strNbPrelev = "NULL"
        strDateFin = "NULL"
        strDateTopSup = "NULL"

        'Si le prélèvement est automatique
        '------------------------------------------
        If CBool(DataTableGroupe.Rows(0).Item("DEST_AUTO")) Then

            Dim dateTemp1 As Date

            ' -1 is VB's integer value of True. The 0 set above marks a non-automatic debit, whose
            ' schedule columns all stay NULL.
            intDestAuto = -1
            strPeriodicite = "'" & EchapperSql(DataTableGroupe.Rows(0).Item("DEST_PERIODICITE").ToString) & "'"
            datDate = CDate(DataTableGroupe.Rows(0).Item("DEST_PREMIER_AVP"))
            strDatePremier = TurboDLL.General.FormaterDate(datDate, False)
            ' An empty count is stored as 0, while an end date or top date that is DBNull or empty
            ' is stored as NULL.
            If CStr(DataTableGroupe.Rows(0).Item("DEST_NB_AVP").ToString) = "" Then
                strNbPrelev = "'0'"
            Else
                strNbPrelev = "'" & EchapperSql(DataTableGroupe.Rows(0).Item("DEST_NB_AVP").ToString) & "'"
            End If
            If DataTableGroupe.Rows(0).Item("DEST_FIN_AVP") IsNot DBNull.Value Then
                If DataTableGroupe.Rows(0).Item("DEST_FIN_AVP").ToString <> "" Then
                    dateTemp1 = CDate(DataTableGroupe.Rows(0).Item("DEST_FIN_AVP"))
                    strDateFin = TurboDLL.General.FormaterDate(dateTemp1, False)
                End If
            End If
            If DataTableGroupe.Rows(0).Item("DEST_TOP_DATE") IsNot DBNull.Value Then
                If DataTableGroupe.Rows(0).Item("DEST_TOP_DATE").ToString <> "" Then
                    dateTemp1 = CDate(DataTableGroupe.Rows(0).Item("DEST_TOP_DATE"))
                    strDateTopSup = TurboDLL.General.FormaterDate(dateTemp1, False)
                End If
            End If

        End If

        strSql = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, " _
        & "DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, " _
        & "DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, " _
        & "DEST_NB_AVP, DEST_FIN_AVP, DEST_TOP_DATE ) VALUES ( '" _
        & CStr(intIdDest) & "', '" _
        & CStr(intIdCompte) & "', '" _
        & EchapperSql(DataTableGroupe.Rows(0).Item("DEST_REPERE").ToString) & "', " _
        & TransformerMontant(DataTableGroupe.Rows(0).Item("DEST_MONTANT").ToString, False, 2) & ", 'E', '" _
        & EchapperSql(DataTableGroupe.Rows(0).Item("DEST_LIBELLE").ToString) & "', '" _
        & EchapperSql(DataTableGroupe.Rows(0).Item("DEST_REF").ToString) & "', " _
        & CStr(intDestAuto) & ", " _
        & strPeriodicite & ", " _
        & strDatePremier & ", " _
        & strNbPrelev & ", " _
        & strDateFin & ", " _
        & strDateTopSup & " );"


        If BaseDeDonnees.ExecuterRequete(strSql, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    'Enregistre le destinataire dans la base ainsi que le compte
    '--------------------------------------------------------------------------------------------
    Private Function Enregistrer() As Boolean

        Dim blnResultat As Boolean = True
        Dim intActionCompte As Integer
        Dim intActionDest As Integer
        Dim intActionAutoAssociative As Integer

        ' The tests can overwrite intIdDest and intIdCompte when they reuse an existing payee or
        ' account. These copies put both IDs back whenever a test returns 3, so a cancelled save
        ' leaves the form's state as it was.
        Dim intIdCompteInit As Integer = intIdCompte
        Dim intIdDestInit As Integer = intIdDest

        ' Reset on every save and passed to each shared-company confirmation below. All three
        ' tests run before any write, so a cancel (3) at any stage leaves the database untouched.
        ' The tests must also come first because AjouterDestinataire and AjouterCompte overwrite
        ' objTableTemp, which the later tests still read.
        blnPoserQuestion = True

        'on vérifie comme pour la création du destinataire
        '-------------------------------------------------------------------
        intActionDest = TestEnregistrerDestinataire()
        If intActionDest = 3 Then
            intIdCompte = intIdCompteInit
            intIdDest = intIdDestInit
            Return False
        End If

        intActionCompte = TestEnregistrerCompte()
        If intActionCompte = 3 Then
            intIdCompte = intIdCompteInit
            intIdDest = intIdDestInit
            Return False
        End If

        intActionAutoAssociative = TestEnregistrerGroupes()
        If intActionAutoAssociative = 3 Then
            intIdCompte = intIdCompteInit
            intIdDest = intIdDestInit
            Return False
        End If

        ' The test results mean: 0 nothing changed, 1 modify, 2 add, 3 cancel. The payee test can
        ' also return 4, when the user declines to update a payee already linked to this company.
        ' Any code other than 1 or 2 writes nothing for that part.
        If intActionDest = 1 Then
            blnResultat = ModifierDestinataire()
        ElseIf intActionDest = 2 Then
            blnResultat = AjouterDestinataire()
        End If
        If Not blnResultat Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'On est obligé de faire le test ici, car dans la méthode Ajouter Destinataire, on ajoute directement
        'le destinataire à la société sélectionné grâce au test qui a été fait dans EnregistrerDestinataire()
        'Si on l'a ajouté via ce test, ce n'est pas la peine de le réajouter (impossibilité pour l'update)
        'On fait donc qu'ajouter le destinataire à la société si : 
        '- l'utilisateur a confirmé
        'Et que 
        '- on n'a pas ajouté le destinataire par Ajouter Destinataire ce qui n'était pas un ajout mais une modification
        '-----------------------------------------
        If intActionDest <> 2 And blnAjouterDestASocieteSelectionnee = True Then
            ' AjouterDestinataire already links a new payee to the selected company. The link is
            ' added here only for an existing payee taken over from another company, which
            ' TestEnregistrerDestinataire flags.
            blnResultat = AjouterSocieteDest()
        End If
        If Not blnResultat Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Procedure relative à la gestion du compte
        '----------------------------------------------------------
        If intActionCompte = 1 Then
            blnResultat = ModifierCompte()
        ElseIf intActionCompte = 2 Then
            blnResultat = AjouterCompte()
        End If

        If Not blnResultat Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Procedure relative à la gestion du groupe
        '----------------------------------------------------------
        If intActionAutoAssociative = 1 Then '1 = modif
            blnResultat = EnregistrerGroupes()
        End If

        If Not blnResultat Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnResultat

    End Function

    'test pour savoir si le destinataire doit être modifié, ajoute ou rien du tout (return 0)
    '---------------------------------------------------------------------------------------------
    Private Function TestEnregistrerDestinataire() As Integer

        Dim strRib As String

        ' After this call objTableTemp is read as the rows found for the typed code. Its ID_DEST
        ' and SOC_CODE columns are used here, and its DOD_AGENCE and DOD_CODE columns in
        ' TestEnregistrerCompte. False cancels the save.
        If Not PrelevementsTestPresenceBaseDestinataire(objTableTemp, intIdDest, cbosCodeDest.Text) Then
            AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        If objTableTemp.Rows.Count <> 0 Then '--> le destinataire avec se code là existe

            'on teste ensuite si on a changé une donnee avant de valider l'ajout
            '-------------------------------------------------------------------
            If intIdDest <> -1 Then 'c'est une modif par rapport à la zone dest sélec.

                ' Nous devons connaitre la chaine du rib
                '------------------------------------------------------------------------------------------------------------
                strRib = txtnumRib1.Text + txtnumRib2.Text + txtRib3.Text + txtnumRib4.Text

                'On teste si l'user a modif
                '--------------------------------------------------
                Dim donneesActuelles() As String = {cbosCodeDest.Text,
                                                        txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text,
                                                        txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text,
                                                        txtMail.Text, cbosCompte.Text, strRib}
                Dim i As Integer = 0

                ' Only the payee fields (0–7) are compared here; the account (8–9) is checked in
                ' TestEnregistrerCompte. If nothing differs, the loop ends and Return 0 leaves the
                ' payee as is.
                For i = 0 To 7
                    If donnees(i) <> donneesActuelles(i) Then
                        'demander confirmation de modif si dest existe
                        If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                            Return 3
                        Else
                            Return 1
                        End If
                    End If
                Next

            Else 'c'est un ajout de destinataire au niveau de la création du dest

                Dim strCriteres As String
                Dim strTri As String

                Dim tabsMyRow() As DataRow
                Dim myRow As DataRow

                Dim strNomSociete As String
                Dim msgResult As MsgBoxResult

                ' The code exists; this filter separates a payee already linked to the selected
                ' company from one known only in other companies.
                strCriteres = "SOC_CODE = " & CStr(gintSocieteSelectionne) & ""
                strTri = "SOC_CODE ASC"
                tabsMyRow = objTableTemp.Select(strCriteres, strTri, DataViewRowState.CurrentRows)

                If Not (tabsMyRow Is Nothing) And (tabsMyRow.Length <> 0) Then

                    'Le destinataire est déjà associé à cette société

                    Dim dlgResult As DialogResult = AlerteAfficherMessage(7301, "", "", "")
                    Me.Refresh()
                    ' Yes locks the payee and reuses its ID as a modify. No returns 4, which keeps
                    ' the payee unchanged while the save continues. Any other answer cancels.
                    If dlgResult = DialogResult.Yes Then 'si on met à jour cette valeur

                        ' The lock must succeed before a shared payee is changed; otherwise
                        ' message 8831 is shown and the save is cancelled.
                        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_DEST"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST, 0, -1) Then

                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                Return 3
                            Else
                                intIdDest = CInt(objTableTemp.Rows(0).Item("ID_DEST"))
                                Return 1
                            End If

                        Else
                            AlerteAfficherMessage(8831, "", "", "")
                            Return 3
                        End If

                    ElseIf dlgResult = DialogResult.No Then
                        intIdDest = CInt(tabsMyRow(0).Item("ID_DEST"))
                        Return 4

                    Else
                        Return 3
                    End If

                Else

                    ' The payee is known only in other companies, and the company of the first row
                    ' is the one named in the question.
                    myRow = objTableTemp.Rows(0)

                    'Si le compte existe dans une autre société
                    '------------------------------------------------------------------------------
                    'Nous devons vérifier si le RIB ajouté concerne une autre société
                    '-------------------------------------------------------------------------

                    ' Recherche de la société associée au compte
                    '------------------------------------------------------------
                    strNomSociete = "(inconnue)"

                    If myRow.Item("SOC_CODE") IsNot System.DBNull.Value Then

                        Dim tableTemp As DataTable
                        Dim strSql As String

                        strSql = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & myRow.Item("SOC_CODE").ToString & ";"
                        tableTemp = Nothing
                        ' Company names are read from the company module's database, not the debit
                        ' one.
                        tableTemp = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                        If (tableTemp IsNot Nothing) AndAlso (tableTemp.Rows.Count <> 0) Then
                            strNomSociete = CStr(tableTemp.Rows(0).Item("SOC_NOM"))
                        End If
                    End If

                    'On affiche le message dans tout les cas
                    '----------------------------------------------------------------------
                    msgResult = AlerteAfficherMessage(6511, strNomSociete, "", "")
                    If msgResult <> MsgBoxResult.Yes Then

                        Return 3

                    Else

                        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_DEST"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST, 0, -1) Then

                            'si il a déjà des dest qui existent dans d'autres sociétés, on pose la question
                            '----------------------------------------------------------------
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                Return 3
                            Else
                                intIdDest = CInt(objTableTemp.Rows(0).Item("ID_DEST"))
                                ' Tells Enregistrer to link this existing payee to the selected
                                ' company after updating it, since AjouterDestinataire is never
                                ' called for it.
                                blnAjouterDestASocieteSelectionnee = True
                                Return 1
                            End If

                        Else
                            AlerteAfficherMessage(8831, "", "", "")
                            Return 3
                        End If

                    End If

                End If

            End If

        Else
            'il n'existe pas, on peut créer directement le dest
            '-----------------------------------------------------------------------
            Return 2

        End If

        Return 0

    End Function

    'test pour savoir si le compte doit être modifié, ajouté ou rien du tout (return 0)
    '--------------------------------------------------------------------------------------------
    Private Function TestEnregistrerCompte() As Integer

        Dim strRib As String

        ' For an existing account, only indices 8 and 9 (label and RIB string) decide whether it
        ' is modified.
        If intIdCompte <> -1 Then ' c'est une modif

            ' Nous devons connaitre la chaine du rib
            '------------------------------------------------------------------------------------------------------------
            strRib = txtnumRib1.Text + txtnumRib2.Text + txtRib3.Text + txtnumRib4.Text

            'On teste si l'user a modif
            '-------------------------------------------------------------------------
            Dim donneesActuelles() As String = {cbosCodeDest.Text,
                                                                                txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text,
                                                                                txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text,
                                                                                txtMail.Text, cbosCompte.Text, strRib}

            Dim i As Integer = 0

            For i = 8 To 9
                If donnees(i) <> donneesActuelles(i) Then
                    'demander confirmation de modif si dest existe
                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                        Return 3
                    Else
                        'on vérifie maintenant que le RIB n'existe pas déjà sur la société
                        '-------------------------------------------------------------------------------
                        If Not PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                            Return 3
                        End If

                        Return 1
                    End If

                End If
            Next

        Else ' c est un ajout

            Dim myRow As DataRow
            Dim strCriteres As String
            Dim strTri As String

            Dim tabsMyRow() As DataRow

            ' objTableTemp still holds the rows from TestEnregistrerDestinataire. When it is empty
            ' the payee is new and the account can only be added.
            If objTableTemp.Rows.Count <> 0 Then

                'On pose la question pour savoir si il va modifier les autres sociétés associées
                '------------------------------------------------------------------------------------
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If

                ' DataTable.Select filters also escape quotes by doubling them, so EchapperSql
                ' suits this expression too.
                strCriteres = "DOD_AGENCE = '" & EchapperSql(cbosCompte.Text) & "'"
                strTri = "DOD_AGENCE"
                tabsMyRow = objTableTemp.Select(strCriteres, strTri, DataViewRowState.CurrentRows)

                If Not (tabsMyRow Is Nothing) And (tabsMyRow.Length <> 0) Then

                    myRow = tabsMyRow(0)
                    ' An account with the same label already exists for this code. Its ID is
                    ' reused and the save becomes a modify (1) instead of creating a second
                    ' account.
                    intIdCompte = CInt(myRow.Item("DOD_CODE")) 'on connait le code du compte (l'id)

                    'Le compte bancaire existe déjà or nous ne voulons pas avoir de doublon sur cette société
                    '---------------------------------------------------------------------------------------------------------------
                    If PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                        Return 1
                    End If

                    Return 3

                End If

                If PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                    Return 2
                End If

                Return 3

            Else

                If PrelevementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                    Return 2
                End If

                Return 3

            End If

        End If

        Return 0

    End Function

    Private Function TestEnregistrerGroupes() As Integer

        'On teste si la société n'est pas verrouillé quand on a cliqué sur le comboBox
        '--------------------------------------------------------------------------------------
        If objTableTemp IsNot Nothing Then
            If objTableTemp.Rows.Count <> 0 Then

                'On pose la question pour savoir si il va modifier les autres sociétés associées
                '------------------------------------------------------------------------------------
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                    Return 3
                End If

            End If
        End If

        ' Unless the user refuses, this always returns 1, so EnregistrerGroupes rewrites the group
        ' on every confirmed save.
        Return 1

    End Function

    ''met à jour les propriétés des champs pour les prélèvements automatiques
    ''---------------------------------------------------------------------------------------
    Private Sub MajCaractPrelAutoDansDataTable()

        Dim intPeriodicite As Integer = 1
        Dim datPremierPrel As Date
        Dim datDernierPrel As Date
        Dim rowCurrent As DataRow
        Dim strNbPrelMisAJour As String = ""

        ' An empty periodicity is taken as 1 and written back to the field, so the screen shows
        ' the value that is saved.
        If txtnumPeriodicite.Text <> "" Then
            intPeriodicite = CInt(txtnumPeriodicite.Text)
        Else
            txtnumPeriodicite.Text = "1"
        End If


        datPremierPrel = CDate(dtpPremierPrel.DateTime)

        datDernierPrel = Nothing

        If radDureeDernierPrel.Checked Then
            datDernierPrel = CDate(dtpDernierPrel.DateTime)
        Else
            ' MinValue marks "no end date" and becomes DBNull when the row is updated below.
            datDernierPrel = CDate(System.DateTime.MinValue)
        End If

        ' Count mode keeps the typed count, with empty turned into "0", and end-date mode clears
        ' it. For example, count mode with 12 gives DEST_NB_AVP "12" and DEST_FIN_AVP NULL.
        ' End-date mode gives DEST_NB_AVP "" and the chosen date, and EnregistrerGroupes later
        ' stores the empty count as '0'.
        If radDureeNbTotalPrel.Checked Then
            If txtnumNbPrel.Text = "" Then
                txtnumNbPrel.Text = "0"
            End If
        Else
            txtnumNbPrel.Text = ""
        End If

        strNbPrelMisAJour = txtnumNbPrel.Text

        'On fait maintenant la MAj dans la table
        '--------------------------------------------------------------
        rowCurrent = DataTableGroupe.Rows(0)

        ' BeginEdit and EndEdit apply the four columns to row 0 as one edit. DEST_AUTO and
        ' DEST_TOP_DATE are not touched here.
        rowCurrent.BeginEdit()

        rowCurrent.Item("DEST_PERIODICITE") = intPeriodicite
        rowCurrent.Item("DEST_PREMIER_AVP") = datPremierPrel
        rowCurrent.Item("DEST_NB_AVP") = strNbPrelMisAJour
        If datDernierPrel = System.DateTime.MinValue Then
            rowCurrent.Item("DEST_FIN_AVP") = System.DBNull.Value
        Else
            rowCurrent.Item("DEST_FIN_AVP") = datDernierPrel
        End If

        rowCurrent.EndEdit()

    End Sub

    'Double les apostrophes d'une valeur placée entre quotes dans une requête
    '--------------------------------------------------------------------------
    Private Function EchapperSql(ByVal strValeur As String) As String
        ' Doubles single quotes so a value stays inside its quoted literal; for example l'agence
        ' becomes l''agence. It only applies to values placed between quotes, while IDs are
        ' concatenated as integers without it.
        Return Replace(strValeur, "'", "''")
    End Function

End Class
