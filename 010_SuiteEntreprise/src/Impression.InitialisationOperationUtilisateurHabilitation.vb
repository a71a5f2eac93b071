' Builds three linked tables in dsMain for the report: OPERATIONS, with one row per distinct
' operation type and company; USERS, with one row per profile and operation; and HABILITATIONS,
' with one row per user, domiciliation account and cosignatory. The three Initialisation subs must
' run in that order, because each one reads by name the table the previous one added to dsMain.
' Each row also carries the sequential ID of its parent row. The service rows in dtService drive
' every step, and the value "0" in SOC_CODE or TYPE_OPERATION acts as a wildcard for every company
' or for every operation in ParapheurValideur.losOperationsDuParapheur.
' RecupererListeServiceContenantCetteOperation applies the same wildcard rule the other way, to
' find the services behind one operation.
Imports TurboDLL

Partial Module Impression

#Region "MERISE"
    ''' <summary>
    ''' Expands each service row into (operation type, company) pairs and keeps each distinct pair
    ''' once in a new OPERATIONS table, which is added to dsMain at the end; dtService is only read.
    ''' When several services yield the same pair, only the first service's ID_SERVICE is stored,
    ''' and the later services are skipped for that pair.
    ''' </summary>
    Private Sub InitialisationOperationParSociete(ByRef dtService As DataTable)
        'On crée une table vide contenant toutes les opérations par société enregistrée dans la QUARITRO. 
        Dim dtOperations As New DataTable("OPERATIONS")
        ' Columns added without a type hold Object values, so ID_OPERATION stores the Integer
        ' count while SOC_CODE and ID_SERVICE store strings.
        dtOperations.Columns.Add("ID_OPERATION")
        dtOperations.Columns.Add("TYPE_OPERATION", GetType(String))
        dtOperations.Columns.Add("SOC_CODE")
        dtOperations.Columns.Add("ID_SERVICE")

        'On boucle sur le listing des services, et on ajoute les opérations. 
        Dim lstServiceOperation As New List(Of ServiceOperation)
        ' lstServiceOperation mirrors the rows of dtOperations one to one. Duplicates are detected
        ' with List.Contains, which goes through ServiceOperation's equality, and its Count is
        ' also the next ID.
        For Each drService As DataRow In dtService.Rows
            'Si la société est différente de "PAS DE RESTRICTION", alors on fait une opération pour cette société. 
            '    si c'est une opération standard, on la créé pour cette société.
            '    si c'est une opération de parapheur, on la créé une fois chaque opération lyant à cette société.
            'Sinon, on fait une opération pour chaque société de la QUARITRO, pour cette opération. 
            '    si c'est une opération standard, on la créé pour cette société.
            '    si c'est une opération de parapheur, on la créé une fois chaque opération lyant à cette société. 

            If drService("SOC_CODE").ToString <> "0" Then

                ' SOC_CODE and TYPE_OPERATION are compared as text, so only the exact string "0"
                ' acts as the wildcard. A specific company with a specific type gives exactly one
                ' candidate pair.
                If drService("TYPE_OPERATION").ToString <> "0" Then
                    Dim so As New ServiceOperation(drService("TYPE_OPERATION").ToString, drService("SOC_CODE").ToString)
                    ' Example: services A and B both have type X for company 10. A creates the row
                    ' and stores ID_SERVICE A; B finds the pair already listed and adds nothing.
                    If Not lstServiceOperation.Contains(so) Then
                        'On ajoute la ligne. 
                        Dim drOperation As DataRow = dtOperations.NewRow()
                        ' The count is read before the pair is added to the list, so IDs run 0, 1,
                        ' 2 and equal the row index in dtOperations.
                        drOperation("ID_OPERATION") = lstServiceOperation.Count()
                        drOperation("TYPE_OPERATION") = drService("TYPE_OPERATION").ToString
                        drOperation("SOC_CODE") = drService("SOC_CODE").ToString
                        drOperation("ID_SERVICE") = drService("ID_SERVICE").ToString
                        dtOperations.Rows.Add(drOperation)
                        lstServiceOperation.Add(so)
                    End If
                Else
                    'Ici l'opération est 'PAS DE RESTRICTION', donc on boucle sur la liste des opérations du parapheur. 
                    For Each ope As String In ParapheurValideur.losOperationsDuParapheur
                        ' A wildcard type on a specific company yields one pair per parapheur
                        ' operation, each checked for duplicates on its own. An operation already
                        ' created by an earlier service keeps that service's ID_SERVICE.
                        Dim so As New ServiceOperation(ope, drService("SOC_CODE").ToString)
                        If Not lstServiceOperation.Contains(so) Then
                            'On ajoute la ligne. 
                            Dim drOperation As DataRow = dtOperations.NewRow()
                            drOperation("ID_OPERATION") = lstServiceOperation.Count()
                            drOperation("TYPE_OPERATION") = ope
                            drOperation("SOC_CODE") = drService("SOC_CODE").ToString
                            drOperation("ID_SERVICE") = drService("ID_SERVICE").ToString
                            dtOperations.Rows.Add(drOperation)
                            lstServiceOperation.Add(so)
                        End If
                    Next
                End If

            Else
                'l'action consiste à créer une operation pour chaque societe de la QUARITRO. 
                Dim dtTemp As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE FROM SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                ' The SOCIETE query runs again for every wildcard-company service. When it returns
                ' Nothing or no rows, that service contributes no operation.
                If dtTemp IsNot Nothing Then
                    For Each drSociete As DataRow In dtTemp.Rows
                        'On évalue le type d'opération : soit Parapheur, soit autre. 
                        If drService("TYPE_OPERATION").ToString <> "0" Then

                            ' Same pair logic as above, but the company comes from each SOCIETE
                            ' row instead of the service. Example: wildcard company with type X
                            ' and companies 10 and 20 gives the pairs (X,10) and (X,20).
                            Dim so As New ServiceOperation(drService("TYPE_OPERATION").ToString, drSociete("SOC_CODE").ToString)
                            If Not lstServiceOperation.Contains(so) Then
                                'On ajoute la ligne. 
                                Dim drOperation As DataRow = dtOperations.NewRow()
                                drOperation("ID_OPERATION") = lstServiceOperation.Count()
                                drOperation("TYPE_OPERATION") = drService("TYPE_OPERATION").ToString
                                drOperation("SOC_CODE") = drSociete("SOC_CODE").ToString
                                drOperation("ID_SERVICE") = drService("ID_SERVICE").ToString
                                dtOperations.Rows.Add(drOperation)
                                lstServiceOperation.Add(so)
                            End If
                        Else
                            'Ici l'opération est 'PAS DE RESTRICTION', donc on boucle sur la liste des opérations du parapheur. 
                            For Each ope As String In ParapheurValideur.losOperationsDuParapheur
                                ' Both wildcards together give one pair per parapheur operation
                                ' per company. For example, 3 operations and 2 companies give up
                                ' to 6 rows.
                                Dim so As New ServiceOperation(ope, drSociete("SOC_CODE").ToString)
                                If Not lstServiceOperation.Contains(so) Then
                                    'On ajoute la ligne. 
                                    Dim drOperation As DataRow = dtOperations.NewRow()
                                    drOperation("ID_OPERATION") = lstServiceOperation.Count()
                                    drOperation("TYPE_OPERATION") = ope
                                    drOperation("SOC_CODE") = drSociete("SOC_CODE").ToString
                                    drOperation("ID_SERVICE") = drService("ID_SERVICE").ToString
                                    dtOperations.Rows.Add(drOperation)
                                    lstServiceOperation.Add(so)
                                End If
                            Next
                        End If
                    Next
                End If
            End If
        Next
        ' Added only after every service has been processed. The users step reads this table by
        ' the name OPERATIONS, and adding a second table with that name to dsMain would throw, so
        ' this sub runs once per dsMain.
        dsMain.Tables.Add(dtOperations)
    End Sub

    ''' <summary>
    ''' Builds the USERS table. For each operation it finds the services that cover it, then
    ''' collects the profiles attached to those services according to the service MODE, plus the
    ''' super signatories, with their signing ceilings from SIGN_PROFIL. Each (profile, operation)
    ''' pair is kept once, tracked in lstUsrUtilise. OPERATIONS must already be in dsMain.
    ''' </summary>
    Private Sub InitialisationUtilisateurParOperation(ByRef dtService As DataTable, ByRef dtPanier As DataTable, ByRef dtCollege As DataTable, ByRef dtP2P As DataTable, ByRef dtSuperSignataire As DataTable)
        'On crée une table vide contenant tous les utilisateurs de la QUARITRO. 
        Dim dtUser As New DataTable("USERS")
        dtUser.Columns.Add("ID_USER")
        dtUser.Columns.Add("PROFIL_SE", GetType(String))
        dtUser.Columns.Add("ID_OPERATION")
        dtUser.Columns.Add("ID_SERVICE")
        dtUser.Columns.Add("GROUPE", GetType(String))
        dtUser.Columns.Add("COSIGNATAIRE", GetType(String))
        dtUser.Columns.Add("PLAFOND_SIMPLE", GetType(Decimal))
        dtUser.Columns.Add("PLAFOND_DOUBLE", GetType(Decimal))
        dtUser.Columns.Add("SUPER_SIGNATAIRE", GetType(Boolean))
        Dim lstUsrUtilise As New List(Of ServiceUser)
        ''On boucle sur la table OPERATIONS, pour chaque opération, en fonction des filtres et calculs à faire.

        Dim dtProfils As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_PROFIL", AccesModules.ListeModule.ModuleParapheur.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' SIGN_PROFIL is read once and filtered in memory for each profile. Every profile used
        ' below needs a row there, since both ceilings take element (0) of the filter result.
        For Each drOpe As DataRow In dsMain.Tables("OPERATIONS").Rows
            ' The returned services fit this operation by company and type, with "0" as a wildcard
            ' on the service side. The user lookups below filter on the operation's own
            ' ID_SERVICE, the service that created the operation, not on each matched service's
            ' ID.
            Dim drServices As DataRow() = RecupererListeServiceContenantCetteOperation(drOpe, dtService)

            'Le tableau suivant est la liste des utilisateurs : 
            '   - Pour les caisses,  dans le panier. 
            '   - Pour les collèges, dans les collèges. 
            '   - Pour les P2P, dans le P2P venant d'une caisse. 
            If drServices.Length > 0 Then
                For Each drService As DataRow In drServices
                    Dim drUtilisateurs As DataRow() = New DataRow() {}
                    ' MODE chooses the source table for profiles: PANIER, COLLEGE or P2P; any
                    ' other MODE adds only super signatories. ID_SERVICE is placed unquoted in the
                    ' filter expression, so it is read as a number.
                    If drService("MODE").ToString = "PANIER" Then
                        drUtilisateurs = SelectionTable(dtPanier, "ID_SERVICE = " & drOpe("ID_SERVICE").ToString, "")
                        For Each drUtilisateur In drUtilisateurs
                            ' The key is profile plus operation. The same profile reached through
                            ' a second matching service for this operation is not added again, but
                            ' it gets a separate row under every other operation.
                            Dim U As New ServiceUser(drUtilisateur("PROFIL_SE").ToString, drOpe("ID_OPERATION").ToString)
                            If Not lstUsrUtilise.Contains(U) Then
                                Dim drUser As DataRow = dtUser.NewRow()
                                ' Rows.Count is read before Rows.Add, which gives a zero-based ID
                                ' equal to the row index that the habilitations step copies into
                                ' ID_USER.
                                drUser("ID_USER") = dtUser.Rows.Count
                                drUser("PROFIL_SE") = drUtilisateur("PROFIL_SE").ToString
                                drUser("ID_OPERATION") = drOpe("ID_OPERATION").ToString
                                drUser("ID_SERVICE") = drOpe("ID_SERVICE").ToString
                                ' Both ceilings come from the profile's SIGN_PROFIL row through
                                ' TransformeCDec, with 0 as its second argument. In this mode
                                ' GROUPE and COSIGNATAIRE stay DBNull.
                                drUser("PLAFOND_SIMPLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE").ToString & "'", "")(0)("MONTANT_SIMPLE_SIGNATURE").ToString, 0)
                                drUser("PLAFOND_DOUBLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE").ToString & "'", "")(0)("MONTANT_DOUBLE_SIGNATURE").ToString, 0)
                                drUser("SUPER_SIGNATAIRE") = False
                                dtUser.Rows.Add(drUser)
                                lstUsrUtilise.Add(U)
                            End If
                        Next
                    ElseIf drService("MODE").ToString = "COLLEGE" Then
                        drUtilisateurs = SelectionTable(dtCollege, "ID_SERVICE = " & drOpe("ID_SERVICE").ToString, "")
                        For Each drUtilisateur In drUtilisateurs
                            Dim U As New ServiceUser(drUtilisateur("PROFIL_SE").ToString, drOpe("ID_OPERATION").ToString)
                            If Not lstUsrUtilise.Contains(U) Then
                                Dim drUser As DataRow = dtUser.NewRow()
                                drUser("ID_USER") = dtUser.Rows.Count
                                drUser("PROFIL_SE") = drUtilisateur("PROFIL_SE").ToString
                                drUser("ID_OPERATION") = drOpe("ID_OPERATION").ToString
                                drUser("ID_SERVICE") = drOpe("ID_SERVICE").ToString
                                ' Only the COLLEGE mode fills GROUPE, copied from the college row.
                                drUser("GROUPE") = drUtilisateur("GROUPE").ToString
                                drUser("PLAFOND_SIMPLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE").ToString & "'", "")(0)("MONTANT_SIMPLE_SIGNATURE").ToString, 0)
                                drUser("PLAFOND_DOUBLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE").ToString & "'", "")(0)("MONTANT_DOUBLE_SIGNATURE").ToString, 0)
                                drUser("SUPER_SIGNATAIRE") = False
                                dtUser.Rows.Add(drUser)
                                lstUsrUtilise.Add(U)
                            End If
                        Next
                    ElseIf drService("MODE").ToString = "P2P" Then
                        drUtilisateurs = SelectionTable(dtP2P, "ID_SERVICE = " & drOpe("ID_SERVICE").ToString, "")
                        For Each drUtilisateur In drUtilisateurs
                            ' Each P2P row pairs two profiles, and each one gets a user row for
                            ' this operation that names the other as COSIGNATAIRE. Example: the
                            ' row (P1, P2) gives user P1 with cosignatory P2 and user P2 with
                            ' cosignatory P1.
                            Dim U1 As New ServiceUser(drUtilisateur("PROFIL_SE_1").ToString, drOpe("ID_OPERATION").ToString)
                            If Not lstUsrUtilise.Contains(U1) Then
                                Dim drUser As DataRow = dtUser.NewRow()
                                drUser("ID_USER") = dtUser.Rows.Count
                                drUser("PROFIL_SE") = drUtilisateur("PROFIL_SE_1").ToString
                                drUser("ID_OPERATION") = drOpe("ID_OPERATION").ToString
                                drUser("ID_SERVICE") = drOpe("ID_SERVICE").ToString
                                ' No ToString is applied here, so the raw column value is copied,
                                ' DBNull included.
                                drUser("COSIGNATAIRE") = drUtilisateur("PROFIL_SE_2")
                                drUser("PLAFOND_SIMPLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE_1").ToString & "'", "")(0)("MONTANT_SIMPLE_SIGNATURE").ToString, 0)
                                drUser("PLAFOND_DOUBLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE_1").ToString & "'", "")(0)("MONTANT_DOUBLE_SIGNATURE").ToString, 0)
                                drUser("SUPER_SIGNATAIRE") = False
                                dtUser.Rows.Add(drUser)
                                lstUsrUtilise.Add(U1)
                            End If
                            ' Checked independently of U1, so the second profile is still added
                            ' when the first one was already present for this operation.
                            Dim U2 As New ServiceUser(drUtilisateur("PROFIL_SE_2").ToString, drOpe("ID_OPERATION").ToString)
                            If Not lstUsrUtilise.Contains(U2) Then
                                Dim drUser As DataRow = dtUser.NewRow()
                                drUser = dtUser.NewRow()
                                drUser("ID_USER") = dtUser.Rows.Count
                                drUser("PROFIL_SE") = drUtilisateur("PROFIL_SE_2").ToString
                                drUser("ID_OPERATION") = drOpe("ID_OPERATION").ToString
                                drUser("ID_SERVICE") = drOpe("ID_SERVICE").ToString
                                drUser("COSIGNATAIRE") = drUtilisateur("PROFIL_SE_1")
                                drUser("PLAFOND_SIMPLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE_2").ToString & "'", "")(0)("MONTANT_SIMPLE_SIGNATURE").ToString, 0)
                                drUser("PLAFOND_DOUBLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE_2").ToString & "'", "")(0)("MONTANT_DOUBLE_SIGNATURE").ToString, 0)
                                drUser("SUPER_SIGNATAIRE") = False
                                dtUser.Rows.Add(drUser)
                                lstUsrUtilise.Add(U2)
                            End If
                        Next
                    End If

                    ' --- QUOI QU'IL ARRIVE, POUR TOUS LES SERVICES, ON GERE LES SUPER SIGNATAIRES ---
                    drUtilisateurs = SelectionTable(dtSuperSignataire, "ID_SERVICE = " & drOpe("ID_SERVICE").ToString, "")
                    ' Runs after the MODE branch for every matched service, whatever its MODE. A
                    ' super signatory whose profile the branch above already added for this
                    ' operation keeps that row with SUPER_SIGNATAIRE False, because the key
                    ' ignores the flag.
                    For Each drUtilisateur In drUtilisateurs
                        Dim SU As New ServiceUser(drUtilisateur("PROFIL_SE").ToString, drOpe("ID_OPERATION").ToString)

                        If Not lstUsrUtilise.Contains(SU) Then
                            Dim drUser As DataRow = dtUser.NewRow()
                            drUser("ID_USER") = dtUser.Rows.Count
                            drUser("PROFIL_SE") = drUtilisateur("PROFIL_SE").ToString
                            drUser("ID_OPERATION") = drOpe("ID_OPERATION").ToString
                            drUser("ID_SERVICE") = drOpe("ID_SERVICE").ToString
                            drUser("PLAFOND_SIMPLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE").ToString & "'", "")(0)("MONTANT_SIMPLE_SIGNATURE").ToString, 0)
                            drUser("PLAFOND_DOUBLE") = TurboDLL.General.TransformeCDec(SelectionTable(dtProfils, "PROFIL_SE = '" & drUtilisateur("PROFIL_SE").ToString & "'", "")(0)("MONTANT_DOUBLE_SIGNATURE").ToString, 0)
                            ' In the habilitations step this flag forces a single row without a
                            ' cosignatory, whatever the service's signature rules are.
                            drUser("SUPER_SIGNATAIRE") = True
                            dtUser.Rows.Add(drUser)
                            lstUsrUtilise.Add(SU)

                        End If

                    Next
                Next
            End If

        Next
        ' The habilitations step iterates this table through dsMain by the name USERS.
        dsMain.Tables.Add(dtUser)
    End Sub

    ''' <summary>
    ''' Builds HABILITATIONS. For each USERS row it finds the service and writes rows per
    ''' domiciliation account and per cosignatory, with a type label and a ceiling from
    ''' RecupererPlafondPlusRestrictif. A service DOS_CODE of 0 means every code that
    ''' RecupererListeCodeDomiciliationConcernantCetUtilisateur returns; otherwise only that code.
    ''' Codes for which ExisteHabilitationPlusRestrictif returns True are skipped.
    ''' </summary>
    Private Sub InitialisationHabilitationParUtilisateur(ByVal dtService As DataTable)
        'On crée une table vide contenant tous les types de délégations par habilitation. 
        'On ajoute les informations specifiques à tel utilisateur dans telle habilitation. 
        Dim dtHabilitation As New DataTable("HABILITATIONS")
        dtHabilitation.Columns.Add("ID_HABILITATION")
        dtHabilitation.Columns.Add("ID_USER")
        dtHabilitation.Columns.Add("ID_SERVICE")
        dtHabilitation.Columns.Add("DOS_CODE")
        dtHabilitation.Columns.Add("NUMERO_COMPTE", GetType(String))
        dtHabilitation.Columns.Add("COSIGNATAIRE", GetType(String))
        dtHabilitation.Columns.Add("TYPE", GetType(String))
        dtHabilitation.Columns.Add("PLAFOND", GetType(Decimal))
        ' Registered in dsMain before the early exit below, so the table exists, empty if need be,
        ' even when no domiciliation is found.
        dsMain.Tables.Add(dtHabilitation)
        Dim dtProfils As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_PROFIL", AccesModules.ListeModule.ModuleParapheur.BDD(), True, Nothing, -1, Nothing, Nothing)
        Dim dtDomiciliations As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE, DOS_COMPTE FROM DOMICILIATION_SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' Without domiciliation rows no habilitation can get a NUMERO_COMPTE, so the sub stops
        ' here and leaves the table empty.
        If dtDomiciliations Is Nothing OrElse dtDomiciliations.Rows.Count <= 0 Then
            Exit Sub
        End If
        For Each drUser As DataRow In dsMain.Tables("USERS").Rows
            ' The label depends only on the user's profile and is the base of every row written
            ' for this user.
            Dim TypeDroit As String = RecupererTypeDroit(SelectionTable(dtProfils, "PROFIL_SE = '" & drUser("PROFIL_SE").ToString & "'", "")).ToString
            ' Only the first service with this ID_SERVICE is used. A user whose service is not
            ' found gets no row.
            Dim dr As DataRow() = SelectionTable(dtService, "ID_SERVICE = " & drUser("ID_SERVICE").ToString, "")
            If dr.Length > 0 Then
                Dim drService As DataRow = dr(0)
                ' The DOS_CODE text is compared with the Integer 0, which converts the text to a
                ' number. So "0" and "00" both mean every domiciliation, and the text must be
                ' numeric.
                If drService("DOS_CODE").ToString = 0 Then
                    ' Each returned code is handled separately, with its own restriction check and
                    ' account lookup.
                    Dim lstCodeDomi As String() = RecupererListeCodeDomiciliationConcernantCetUtilisateur(drUser)
                    For Each CodeDomi As String In lstCodeDomi
                        If Not ExisteHabilitationPlusRestrictif(drUser, CodeDomi, dtService) Then
                            ' A code with no DOMICILIATION_SOCIETE row is skipped without any row;
                            ' when several rows match, only the first account is used.
                            Dim NumCompte As DataRow() = SelectionTable(dtDomiciliations, "DOS_CODE = " & CodeDomi, "")
                            If NumCompte.Length > 0 Then
                                Dim NumCompteCompose As String = NumCompte(0)("DOS_COMPTE").ToString
                                ' Single signature with no amount, or a super signatory, gives one
                                ' row with no cosignatory. NB_SIGNATAIRES and MONTANT are compared
                                ' numerically, the same way DOS_CODE is.
                                If (drService("NB_SIGNATAIRES").ToString = 1 AndAlso drService("MONTANT").ToString = 0) OrElse drUser("SUPER_SIGNATAIRE") Then
                                    'SIMPLE SIGNATURE (ou super signataire)
                                    Dim drHabilitation As DataRow = dtHabilitation.NewRow()
                                    drHabilitation("ID_HABILITATION") = dtHabilitation.Rows.Count()
                                    drHabilitation("ID_USER") = drUser("ID_USER")
                                    drHabilitation("ID_SERVICE") = drUser("ID_SERVICE").ToString
                                    drHabilitation("DOS_CODE") = CodeDomi
                                    drHabilitation("NUMERO_COMPTE") = NumCompteCompose
                                    drHabilitation("COSIGNATAIRE") = ""
                                    drHabilitation("TYPE") = TypeDroit
                                    ' The empty string stands for "no cosignatory" in every
                                    ' ceiling call for a row that has none.
                                    drHabilitation("PLAFOND") = RecupererPlafondPlusRestrictif(drUser, "", False)
                                    dtHabilitation.Rows.Add(drHabilitation)
                                Else
                                    ' Cosignatories are looked up for this user's operation among
                                    ' the rows of the user's service.
                                    Dim Cosignataires As String() = RecupererCosignataires(drUser, drUser("ID_OPERATION").ToString, SelectionTable(dtService, "ID_SERVICE = " & drUser("ID_SERVICE").ToString, ""))
                                    Dim strType As String = TypeDroit
                                    ' NB_SIGNATAIRES 2 gives the "obligatoire" label. Otherwise
                                    ' the label shows MONTANT divided by 1000, so MONTANT 50000
                                    ' gives "(double signature au dessus de 50 KE)".
                                    If drService("NB_SIGNATAIRES").ToString = 2 Then
                                        strType &= " (double signature obligatoire)"
                                    Else
                                        strType &= " (double signature au dessus de " & TurboDLL.General.TransformeCDec(drService("MONTANT").ToString, 0) / 1000 & " KE)"
                                        ' Only in the threshold case, a row without cosignatory
                                        ' carrying the same label is written first, before the
                                        ' per-cosignatory rows.
                                        Dim drHabilitation2 As DataRow = dtHabilitation.NewRow()
                                        drHabilitation2("ID_HABILITATION") = dtHabilitation.Rows.Count()
                                        drHabilitation2("ID_USER") = drUser("ID_USER")
                                        drHabilitation2("ID_SERVICE") = drUser("ID_SERVICE").ToString
                                        drHabilitation2("DOS_CODE") = CodeDomi
                                        drHabilitation2("NUMERO_COMPTE") = NumCompteCompose
                                        drHabilitation2("COSIGNATAIRE") = ""
                                        drHabilitation2("TYPE") = strType
                                        drHabilitation2("PLAFOND") = RecupererPlafondPlusRestrictif(drUser, "", False)
                                        dtHabilitation.Rows.Add(drHabilitation2)
                                    End If
                                    ' One row per cosignatory, each with a ceiling computed for
                                    ' that pair. When no cosignatory is found, a single row with
                                    ' an empty cosignatory is still written, so the account still
                                    ' appears for this user.
                                    If Cosignataires.Length > 0 Then
                                        For Each cosignataire As String In Cosignataires
                                            Dim drHabilitation3 As DataRow = dtHabilitation.NewRow()
                                            drHabilitation3("ID_HABILITATION") = dtHabilitation.Rows.Count()
                                            drHabilitation3("ID_USER") = drUser("ID_USER")
                                            drHabilitation3("ID_SERVICE") = drUser("ID_SERVICE").ToString
                                            drHabilitation3("DOS_CODE") = CodeDomi
                                            drHabilitation3("NUMERO_COMPTE") = NumCompteCompose
                                            drHabilitation3("COSIGNATAIRE") = cosignataire
                                            drHabilitation3("TYPE") = strType
                                            drHabilitation3("PLAFOND") = RecupererPlafondPlusRestrictif(drUser, cosignataire, False)
                                            dtHabilitation.Rows.Add(drHabilitation3)
                                        Next
                                    Else
                                        Dim drHabilitation3 As DataRow = dtHabilitation.NewRow()
                                        drHabilitation3("ID_HABILITATION") = dtHabilitation.Rows.Count()
                                        drHabilitation3("ID_USER") = drUser("ID_USER")
                                        drHabilitation3("ID_SERVICE") = drUser("ID_SERVICE").ToString
                                        drHabilitation3("DOS_CODE") = CodeDomi
                                        drHabilitation3("NUMERO_COMPTE") = NumCompteCompose
                                        drHabilitation3("COSIGNATAIRE") = ""
                                        drHabilitation3("TYPE") = strType
                                        drHabilitation3("PLAFOND") = RecupererPlafondPlusRestrictif(drUser, "", False)
                                        dtHabilitation.Rows.Add(drHabilitation3)
                                    End If
                                End If
                            End If
                        End If
                    Next
                Else
                    ' Specific domiciliation: the rows are written only when the account exists
                    ' and no more restrictive habilitation exists for this code.
                    Dim NumCompte As DataRow() = SelectionTable(dtDomiciliations, "DOS_CODE = " & drService("DOS_CODE").ToString, "")
                    If NumCompte.Length > 0 AndAlso Not ExisteHabilitationPlusRestrictif(drUser, drService("DOS_CODE").ToString, dtService) Then
                        Dim NumCompteCompose As String = NumCompte(0)("DOS_COMPTE").ToString
                        ' Same single-signature and super-signatory rule as in the
                        ' every-domiciliation branch.
                        If (drService("NB_SIGNATAIRES").ToString = 1 AndAlso drService("MONTANT").ToString = 0) OrElse drUser("SUPER_SIGNATAIRE") Then
                            Dim drHabilitation As DataRow = dtHabilitation.NewRow()
                            drHabilitation("ID_HABILITATION") = dtHabilitation.Rows.Count()
                            drHabilitation("ID_USER") = drUser("ID_USER")
                            drHabilitation("ID_SERVICE") = drUser("ID_SERVICE").ToString
                            drHabilitation("DOS_CODE") = drService("DOS_CODE").ToString
                            drHabilitation("NUMERO_COMPTE") = NumCompteCompose
                            drHabilitation("COSIGNATAIRE") = ""
                            drHabilitation("TYPE") = TypeDroit
                            drHabilitation("PLAFOND") = RecupererPlafondPlusRestrictif(drUser, "", False)
                            dtHabilitation.Rows.Add(drHabilitation)
                        Else
                            Dim Cosignataires As String() = RecupererCosignataires(drUser, drUser("ID_OPERATION").ToString, SelectionTable(dtService, "ID_SERVICE = " & drUser("ID_SERVICE").ToString, ""))
                            Dim ttscode As String = TypeDroit
                            If drService("NB_SIGNATAIRES").ToString = 2 Then
                                ttscode &= " (double signature obligatoire)"
                            Else
                                ' Same label rules as above. In this branch the threshold case
                                ' writes no separate row without cosignatory.
                                ttscode &= " (double signature au dessus de " & TurboDLL.General.TransformeCDec(drService("MONTANT").ToString, 0) / 1000 & " KE)"
                            End If
                            ' As above, one row per cosignatory, or one row with an empty
                            ' cosignatory when none is found.
                            If Cosignataires.Length > 0 Then
                                For Each cosignataire As String In Cosignataires
                                    Dim drHabilitation As DataRow = dtHabilitation.NewRow()
                                    drHabilitation("ID_HABILITATION") = dtHabilitation.Rows.Count()
                                    drHabilitation("ID_USER") = drUser("ID_USER")
                                    drHabilitation("ID_SERVICE") = drUser("ID_SERVICE").ToString
                                    drHabilitation("DOS_CODE") = drService("DOS_CODE").ToString
                                    drHabilitation("NUMERO_COMPTE") = NumCompteCompose
                                    drHabilitation("COSIGNATAIRE") = cosignataire
                                    drHabilitation("TYPE") = ttscode
                                    drHabilitation("PLAFOND") = RecupererPlafondPlusRestrictif(drUser, cosignataire, False)
                                    dtHabilitation.Rows.Add(drHabilitation)
                                Next
                            Else
                                Dim drHabilitation As DataRow = dtHabilitation.NewRow()
                                drHabilitation("ID_HABILITATION") = dtHabilitation.Rows.Count()
                                drHabilitation("ID_USER") = drUser("ID_USER")
                                drHabilitation("ID_SERVICE") = drUser("ID_SERVICE").ToString
                                drHabilitation("DOS_CODE") = drService("DOS_CODE").ToString
                                drHabilitation("NUMERO_COMPTE") = NumCompteCompose
                                drHabilitation("COSIGNATAIRE") = ""
                                drHabilitation("TYPE") = ttscode
                                drHabilitation("PLAFOND") = RecupererPlafondPlusRestrictif(drUser, "", False)
                                dtHabilitation.Rows.Add(drHabilitation)
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

#End Region


    ''' <summary>
    ''' Returns the services matching an operation, in dtService order. A service matches when its
    ''' SOC_CODE is "0" or equals the operation's, and its TYPE_OPERATION is "0" or equals the
    ''' operation's. Example: the operation (X, 10) matches services (0, 0), (X, 0), (0, 10) and (X,
    ''' 10).
    ''' </summary>
    Public Function RecupererListeServiceContenantCetteOperation(ByVal drOpe As DataRow, ByVal dtService As DataTable) As DataRow()
        'Fait la liste des service associés a cette opération. 
        Dim lstService As DataRow() = New DataRow() {Nothing}
        For Each drService As DataRow In dtService.Rows
            ' The four branches differ only in their tests; each one appends the service the same
            ' way.
            If drService("SOC_CODE").ToString = "0" Then
                If drService("TYPE_OPERATION").ToString = "0" Then
                    If lstService(0) IsNot Nothing Then
                        ReDim Preserve lstService(lstService.Length)
                    End If
                    lstService(lstService.Length - 1) = drService
                ElseIf drOpe("TYPE_OPERATION").ToString = drService("TYPE_OPERATION").ToString Then
                    If lstService(0) IsNot Nothing Then
                        ReDim Preserve lstService(lstService.Length)
                    End If
                    lstService(lstService.Length - 1) = drService
                End If
            ElseIf drOpe("SOC_CODE").ToString = drService("SOC_CODE").ToString Then
                If drService("TYPE_OPERATION").ToString = "0" Then
                    If lstService(0) IsNot Nothing Then
                        ReDim Preserve lstService(lstService.Length)
                    End If
                    lstService(lstService.Length - 1) = drService
                ElseIf drOpe("TYPE_OPERATION").ToString = drService("TYPE_OPERATION").ToString Then
                    If lstService(0) IsNot Nothing Then
                        ReDim Preserve lstService(lstService.Length)
                    End If
                    lstService(lstService.Length - 1) = drService
                End If
            End If
        Next
        Return lstService
    End Function

End Module
