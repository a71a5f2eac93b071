Imports TurboDLL

Partial Module Releves


    ''' <summary>
    ''' SUPPRESSION DES DOUBLONS D'ECRITURES DISTINCTES
    ''' </summary>
    ''' <returns>CHAINE VIDE si OK, sinon MESSAGE D'ERREUR</returns>
    Public Function ReleveSupprimerDoublonsEcritures() As String
        'RECUPERATION DES ECRITURES 
        Dim TableEcritures As DataTable
        ' Each ECR_NUM lands in at most one of the two lists. The first row of a matching group is
        ' kept and the others are queued for deletion. A number kept on an earlier pass is never
        ' queued later.
        Dim ListeEcrituresASupprimer As New List(Of Object)
        Dim ListeEcrituresDejaTraitees As New List(Of Object)
        Dim strSQL, strMsgErreurSQL As String
        Dim blnDoublonTrouve As Boolean = False
        Try
            ' Only entries with ECR_05 = False and ECR_PREV = 0 are compared, so no other entry is
            ' deleted here even when it matches.
            TableEcritures = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM ECRITURE WHERE ECR_05 = False AND ECR_PREV = 0", AccesModules.ListeModule.ModuleReleve.BDD, False, Nothing, -1, Nothing, Nothing)

            Dim rowEcriture As DataRow
            Dim libelle, ref, nodpiece As String
            Dim dateOpe, dateVal As Date
            Dim montantEnreg As Double
            If TableEcritures IsNot Nothing AndAlso TableEcritures.Rows.Count > 0 Then
                For Each rowEcriture In TableEcritures.Rows
                    libelle = TransformeCStr(rowEcriture.Item("ECR_LIBELLE"), False, True)
                    ref = TransformeCStr(rowEcriture.Item("ECR_REF"), False, True)
                    nodpiece = TransformeCStr(rowEcriture.Item("ECR_NUMPIECE"), False, True)
                    dateOpe = TransformeCDateTime(rowEcriture.Item("ECR_DATEOPE"))
                    dateVal = TransformeCDateTime(rowEcriture.Item("ECR_DATEVAL"))
                    montantEnreg = TransformeCDbl(rowEcriture.Item("ECR_MONTANT_TRANSMIS"), 0)

                    ' Two entries count as duplicates when all six fields match. ECR_NUM and every
                    ' other column are ignored.
                    strSQL = "ECR_LIBELLE = '{0}' AND ECR_REF ='{1}' AND ECR_NUMPIECE ='{2}' AND ECR_DATEOPE = {3} AND ECR_DATEVAL = {4} AND ECR_MONTANT_TRANSMIS = {5} "
                    ' The amount goes into a DataTable.Select filter, which needs a dot as decimal
                    ' separator whatever the current culture, so 1234,5 becomes 1234.5.
                    strSQL = String.Format(strSQL, _
                                           CleanSqlArgument(libelle, False), _
                                           CleanSqlArgument(ref, False), _
                                           CleanSqlArgument(nodpiece, False), _
                                           FormaterDate(dateOpe, False), _
                                           FormaterDate(dateVal, False), _
                                           montantEnreg.ToString.Replace(",", ".") _
                                           )

                    Dim drsEcritures As DataRow() = TableEcritures.Select(strSQL)

                    If drsEcritures IsNot Nothing Then
                        ' A row always matches itself, so Length > 1 means at least one other
                        ' entry shares all six values.
                        If drsEcritures.Length > 1 Then
                            blnDoublonTrouve = True

                            ' Example: rows 12, 15 and 20 are identical and Select returns 12
                            ' first. Then 12 is kept and 15 and 20 are queued. When 15 and 20 are
                            ' reached later, the same group is found again and adds nothing.
                            For i As Integer = 0 To drsEcritures.Length - 1
                                Dim intNumEcr = TransformeCInt(drsEcritures(i).Item("ECR_NUM"), 0)
                                If i = 0 Then
                                    If Not ListeEcrituresDejaTraitees.Contains(intNumEcr) AndAlso _
                                    Not ListeEcrituresASupprimer.Contains(intNumEcr) Then ListeEcrituresDejaTraitees.Add(intNumEcr)
                                Else
                                    If Not ListeEcrituresASupprimer.Contains(intNumEcr) AndAlso _
                                    Not ListeEcrituresDejaTraitees.Contains(intNumEcr) Then ListeEcrituresASupprimer.Add(intNumEcr)
                                End If

                            Next

                        End If
                    End If

                Next
            End If

            strMsgErreurSQL = ""
            If blnDoublonTrouve Then
                Dim response As Integer
                ' All queued numbers go into one IN list. Success means the affected-row count
                ' equals the number of queued entries, and any other count is reported as a
                ' failure message.
                response = BaseDeDonnees.ExecuterRequeteManyIndices("DELETE FROM ECRITURE WHERE ECR_NUM IN ({0})", ListeEcrituresASupprimer, AccesModules.ListeModule.ModuleReleve.BDD, False, Nothing, True, False, False)
                If response <> ListeEcrituresASupprimer.Count Then
                    Return "La suppression des écritures en double n'a pas fonctionné"
                End If
            End If

        Catch ex As Exception
            ' Errors are returned as text, not raised. The caller tells success from failure by
            ' the empty string.
            Return ex.Message
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' Empties entries, general and detailed cash data, and statements for one account, then resets
    ''' the balances and statement markers of that account. The account row itself is kept.
    ''' intIdCompte is an Integer, so the concatenated filter holds only a number. Pass
    ''' blnAfficherMsg as False to skip the message, for example when calling in a loop.
    ''' </summary>
    Public Sub ReleveInitCompte(ByVal intIdCompte As Integer, Optional ByVal blnAfficherMsg As Boolean = True)

        Dim strSQL As String

        ' Init données Ecritures
        strSQL = "DELETE * FROM ECRITURE" & " WHERE DOS_CODE = " & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Tréso Générale
        strSQL = "DELETE * FROM TRESO_GENERALE" & " WHERE DOS_CODE = " & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Tréso Détaillée
        strSQL = "DELETE * FROM TRESO_DETAILLEE" & " WHERE DOS_CODE = " & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Relevés
        strSQL = "DELETE * FROM RELEVE" & " WHERE DOS_CODE = " & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        'Init données Compte (mais pas instantiation du solde initial)
        strSQL = "UPDATE DOMICILIATION_SOCIETE" _
                & " SET DOS_SOLDE_INI=0, DOS_GEN_SOLDE=0, DOS_NUM_PREM_RLV=NULL, DOS_NUM_DERN_RLV=NULL" _
                 & " ,DOS_SOLDE_DERN_RLV=0, DOS_DATE_DERN_RLV=NULL" _
                & " WHERE DOS_CODE=" & intIdCompte & ";"
        ' The account fields are updated through ModuleSociete, not ModuleReleve. This runs last,
        ' after the statement tables of the account are emptied.
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing)

        If blnAfficherMsg Then
            AlerteAfficherMessage(1102, "", "", "")
            gfrmMainForm.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' objTableComptes must hold at least one row, because Rows(0) is read unconditionally and an
    ''' empty table throws. DOS_CODE values are inserted unquoted, so they must be numeric.
    ''' </summary>
    Public Sub ReleveInitTousComptes(ByVal objTableComptes As DataTable)

        Dim strSQL As String
        Dim C As Integer
        Dim clauseSQL As String
        Dim requete As String

        ' Construction clause WHERE pour ne supprimer que 
        ' les comptes de la société déjà choisie
        clauseSQL = " WHERE DOS_CODE IN (" & objTableComptes.Rows(0).Item("DOS_CODE").ToString
        ' Example: codes 3, 7 and 12 give " WHERE DOS_CODE IN (3, 7, 12);". The clause already
        ' ends with ";", so it must stay the last part of each statement.
        If objTableComptes.Rows.Count > 1 Then
            For C = 1 To objTableComptes.Rows.Count - 1
                clauseSQL = clauseSQL & ", " & objTableComptes.Rows(C).Item("DOS_CODE").ToString
            Next
        End If
        clauseSQL = clauseSQL & ");"

        ' Init données Ecritures
        strSQL = "DELETE * FROM ECRITURE " & clauseSQL
        ' The same clause is reused for all five statements, so every table is cleared for exactly
        ' the same set of accounts.
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Tréso Générale
        strSQL = "DELETE * FROM TRESO_GENERALE " & clauseSQL
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Tréso Détaillée
        strSQL = "DELETE * FROM TRESO_DETAILLEE " & clauseSQL
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Relevés
        strSQL = "DELETE * FROM RELEVE " & clauseSQL
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        'Init données Compte (mais pas instantiation du solde initial)
        requete = "UPDATE DOMICILIATION_SOCIETE" _
                & " SET DOS_SOLDE_INI=0, DOS_GEN_SOLDE=0, DOS_NUM_PREM_RLV=NULL, DOS_NUM_DERN_RLV=NULL" _
                & ", DOS_SOLDE_DERN_RLV=0, DOS_DATE_DERN_RLV=NULL " _
                & clauseSQL
        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing)

        AlerteAfficherMessage(1103, "", "", "")
        gfrmMainForm.Refresh()

    End Sub

    ''' <summary>
    ''' There is no filter, so every company's statement data is removed and every account row is
    ''' reset. The account rows themselves stay.
    ''' </summary>
    Public Sub ReleveInitToutesSocietes()
        Dim strSQL As String
        Dim requete As String

        ' Init données Ecritures
        strSQL = "DELETE * FROM ECRITURE;"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Tréso Générale
        strSQL = "DELETE * FROM TRESO_GENERALE;"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Tréso Détaillée
        strSQL = "DELETE * FROM TRESO_DETAILLEE;"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        ' Init données Relevés
        strSQL = "DELETE * FROM RELEVE;"
        BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
        'Init données Compte (mais pas instantiation du solde initial)
        requete = "UPDATE DOMICILIATION_SOCIETE" _
                & " SET DOS_SOLDE_INI=0, DOS_GEN_SOLDE=0, DOS_NUM_PREM_RLV=NULL, DOS_NUM_DERN_RLV=NULL" _
                & ", DOS_SOLDE_DERN_RLV=0, DOS_DATE_DERN_RLV=NULL;"
        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing)

        AlerteAfficherMessage(1103, "", "", "")
        gfrmMainForm.Refresh()

    End Sub

    ''' <summary>
    ''' VIDAGE DE LA TABLE DES DONNEES
    ''' </summary>
    Private Sub CleanDataTableFichierReleveLCR()
    End Sub

    ''' <summary>
    ''' Fonction qui permet de créer un compte non existant dans la table domiciliation pendant la phase d'intégration du fichier de relevé LCR
    ''' </summary>
    ''' <param name="strTabCreationCompte">Tableau de chaine de caractère regroupant les informations nécessaires pour créer un compte dans la table domiciliation</param>
    ''' <returns>L'id Dos_Code créé dans domiciliation (0 si erreur, -1 si rien trouvé, >0 ok)</returns>
    Public Function ReleveCreationDomiciliationSociete(ByVal strTabCreationCompte() As String, Optional ByVal strIBANPP As String = Nothing, Optional ByVal strTypeComptePP As String = Nothing, Optional ByVal lstOpeCompte As List(Of NoEmetteurDosCode) = Nothing) As Integer

        ' strTabCreationCompte needs at least ten elements, indexes 0 to 9. They map in order to
        ' SOC_CODE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_NBDECIMALE,
        ' DOS_AGENCE, DOS_INTITULE and DOS_BANQUE.
        Dim strSQL As String
        Dim intDosCode As Integer

        ' The VALUES list must keep the column order. After the ten array values come DOS_SIEGE
        ' '', DOS_NOMFIC '', DOS_CODEPAYS 'FR', DOS_NUMFAX '', DOS_BIC '', DOS_ACC '-1',
        ' DOS_GEN_SOLDE '-1' and DOS_SUPPRIMER '0'. Then come IBAN and type, then
        ' DOS_STRUCT_REMISE '1', DOS_MONTANT_DECOUVERT 0 and DOS_SOLDE_INI 0, giving 23 values for
        ' 23 columns.
        strSQL = "INSERT INTO DOMICILIATION_SOCIETE (" _
                & "SOC_CODE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE" _
                & ", DOS_NBDECIMALE, DOS_AGENCE, DOS_INTITULE, DOS_BANQUE, DOS_SIEGE" _
                & ", DOS_NOMFIC, DOS_CODEPAYS, DOS_NUMFAX, DOS_BIC, DOS_ACC" _
                & ", DOS_GEN_SOLDE, DOS_SUPPRIMER, DOS_IBAN, DOS_TYPE" _
                & ", DOS_STRUCT_REMISE" _
                & ", DOS_MONTANT_DECOUVERT" _
                & ", DOS_SOLDE_INI " _
                & ") VALUES ('" _
                & EchapperChaineSQL(strTabCreationCompte(0)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(1)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(2)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(3)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(4)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(5)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(6)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(7)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(8)) & "', '" _
                & EchapperChaineSQL(strTabCreationCompte(9)) & "', '', '', 'FR', '', '', '-1', '-1', '0', "
        ' Only Nothing gives NULL; an empty string is stored as ''.
        If IsNothing(strIBANPP) Then
            strSQL = strSQL & "NULL , "
        Else
            strSQL = strSQL & "'" & EchapperChaineSQL(strIBANPP) & "', "
        End If
        If IsNothing(strTypeComptePP) Then
            ' Without an explicit type, an account with a bank code gets type '1'. An empty or
            ' Nothing bank code gives NULL, since VB compares Nothing as equal to "".
            If strTabCreationCompte(1) <> "" Then
                strSQL = strSQL & "'1' , "
            Else
                strSQL = strSQL & "NULL , "
            End If
        Else
            strSQL = strSQL & "'" & EchapperChaineSQL(strTypeComptePP) & "', "
        End If
        strSQL = strSQL & "'1', 0, 0);"

        ' Exécuter l'instruction sql
        If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return 0

        ' The insert gives back no id, so the new row is found again by SOC_CODE, DOS_INTITULE and
        ' DOS_DEVISE (elements 0, 8 and 5).
        intDosCode = RecupererIdNouveauCompteReleveLCR(strTabCreationCompte(0), strTabCreationCompte(8), strTabCreationCompte(5))
        If intDosCode = 0 Then Return 0

        ' Reached only with a non-zero id, because an insert reporting 0 or a failed lookup
        ' returns 0 before this.
        ReleveAjouterApplication(intDosCode)

        Return intDosCode

    End Function

    ''' <summary>
    ''' Fonction qui permet de mettre à jour les informations de la table domiciliation à la fin de la phase d'intégration du relevé LCR
    ''' </summary>
    ''' <param name="intIDCompte">Un Integer (Id DOS_CODE du compte où mettre à jour les données trouvées dans le relevé)</param>
    ''' <param name="strDevise">Une chaine de caractère (Code devise du compte lu dans le relevé)</param>
    ''' <param name="intNBDecimale">Un Integer (Nombre de décimales utilisées dans le relevé)</param>
    ''' <returns>True si la MAJ c'est bien effectué, False sinon</returns>
    Private Function ReleveMAJDomiciliationSocieteReleveLCR(ByVal intIDCompte As Integer, ByVal strDevise As String, ByVal intNBDecimale As Integer) As Boolean

        Dim strSQL As String

        ' Only a -1 result from ExecuterRequete counts as failure here. Every other result,
        ' including 0, leads to True.
        strSQL = "UPDATE DOMICILIATION_SOCIETE SET DOS_DEVISE='" & EchapperChaineSQL(strDevise) & "', DOS_NBDECIMALE='" & intNBDecimale.ToString & "' WHERE DOS_CODE=" & intIDCompte.ToString & ";"

        ' Exécuter l'instruction sql
        If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False

        ReleveAjouterApplication(intIDCompte)

        Return True

    End Function

    ''' <summary>
    ''' Double les apostrophes d'une valeur insérée dans une chaine SQL
    ''' </summary>
    Private Function EchapperChaineSQL(ByVal strValeur As String) As String
        ' Nothing passes through, and when concatenated with & it yields an empty quoted value ''.
        ' Example: "l'agence" becomes "l''agence".
        If strValeur Is Nothing Then Return Nothing
        Return strValeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Création en mémoire d'une table permettant de contenir l'ensemble des informations nécessaires
    ''' pour réaliser un compte rendu d'intégration suite au traitement d'un fichier de relevé LCR
    ''' </summary>
    Private Sub ReleveCreerTableDetailFichierReleveLCR()

        Dim ColDB As DataColumn
        Dim intCptColonne As Integer

        ' Reset drops every column and row, so the 37 columns are rebuilt from scratch on each
        ' call. The index of each column equals intCptColonne because columns are added in loop
        ' order.
        TableDetailFichierReleveLCR.Reset()

        For intCptColonne = 0 To 36

            ColDB = New DataColumn

            Select Case intCptColonne
                Case 0, 15, 16, 17, 35, 36
                    ColDB.DataType = System.Type.GetType("System.Int32")
                    Select Case intCptColonne
                        Case 0
                            ColDB.DefaultValue = 0
                            ColDB.Caption = "ID_RELEVE"
                            ColDB.ColumnName = "ID_RELEVE"
                        Case 15
                            ' -1 marks a count not yet filled. The NbReleves, NbEcritures and
                            ' IntegresOuRejetes methods search for rows still at -1.
                            ColDB.DefaultValue = -1
                            ColDB.Caption = "NB_ECRITURES_RELEVE"
                            ColDB.ColumnName = "NB_ECRITURES_RELEVE"
                        Case 16
                            ColDB.DefaultValue = -1
                            ColDB.Caption = "NB_RELEVES_INTEGRES"
                            ColDB.ColumnName = "NB_RELEVES_INTEGRES"
                        Case 17
                            ColDB.DefaultValue = -1
                            ColDB.Caption = "NB_RELEVES_REJETES"
                            ColDB.ColumnName = "NB_RELEVES_REJETES"
                        Case 35
                            ColDB.DefaultValue = -1
                            ColDB.Caption = "NB_RELEVES_FICHIER"
                            ColDB.ColumnName = "NB_RELEVES_FICHIER"
                        Case 36
                            ColDB.DefaultValue = -1
                            ColDB.Caption = "NB_ECRITURES_FICHIER"
                            ColDB.ColumnName = "NB_ECRITURES_FICHIER"
                    End Select
                Case 1, 2, 5 To 14, 20, 24, 25, 26, 31, 32, 33, 34

                    ' "" is what the key arrays of the Renseigner methods expect in DOS_INTITULE
                    ' and RAPPORT_INTEGRATION for rows not yet filled.
                    ColDB.DefaultValue = ""
                    ColDB.DataType = System.Type.GetType("System.String")
                    Select Case intCptColonne
                        Case 1
                            ColDB.Caption = "NOM_FICHIER"
                            ColDB.ColumnName = "NOM_FICHIER"
                        Case 2
                            ColDB.Caption = "CODE_ENREGISTREMENT"
                            ColDB.ColumnName = "CODE_ENREGISTREMENT"
                        Case 5
                            ColDB.Caption = "DESTINATAIRE"
                            ColDB.ColumnName = "DESTINATAIRE"
                        Case 6
                            ColDB.Caption = "DOS_CB"
                            ColDB.ColumnName = "DOS_CB"
                        Case 7
                            ColDB.Caption = "DOS_CG"
                            ColDB.ColumnName = "DOS_CG"
                        Case 8
                            ColDB.Caption = "DOS_COMPTE"
                            ColDB.ColumnName = "DOS_COMPTE"
                        Case 9
                            ColDB.Caption = "DOS_CLERIB"
                            ColDB.ColumnName = "DOS_CLERIB"
                        Case 10
                            ColDB.Caption = "DOS_INTITULE"
                            ColDB.ColumnName = "DOS_INTITULE"
                        Case 11
                            ColDB.Caption = "SOC_NOM"
                            ColDB.ColumnName = "SOC_NOM"
                        Case 12
                            ColDB.Caption = "DOS_AGENCE"
                            ColDB.ColumnName = "DOS_AGENCE"
                        Case 13
                            ColDB.Caption = "DOS_BANQUE"
                            ColDB.ColumnName = "DOS_BANQUE"
                        Case 14
                            ColDB.Caption = "RAPPORT_CONFORMITE"
                            ColDB.ColumnName = "RAPPORT_CONFORMITE"
                        Case 20
                            ColDB.Caption = "NUMERO_RELEVE"
                            ColDB.ColumnName = "NUMERO_RELEVE"
                        Case 24
                            ColDB.Caption = "REL_DEVISE"
                            ColDB.ColumnName = "REL_DEVISE"
                        Case 25
                            ColDB.Caption = "ECR_NOM_TIRE"
                            ColDB.ColumnName = "ECR_NOM_TIRE"
                        Case 26
                            ColDB.Caption = "ECR_NOM_TIREUR"
                            ColDB.ColumnName = "ECR_NOM_TIREUR"
                        Case 31
                            ColDB.Caption = "ECR_ACCEPTATION"
                            ColDB.ColumnName = "ECR_ACCEPTATION"
                        Case 32
                            ColDB.Caption = "ECR_REFTIRE"
                            ColDB.ColumnName = "ECR_REFTIRE"
                        Case 33
                            ColDB.Caption = "ECR_REFTIREUR"
                            ColDB.ColumnName = "ECR_REFTIREUR"
                        Case 34
                            ColDB.Caption = "RAPPORT_INTEGRATION"
                            ColDB.ColumnName = "RAPPORT_INTEGRATION"
                    End Select
                Case 3, 4, 21, 22, 23, 27, 28, 29
                    ' Autre cas
                    ColDB.DataType = System.Type.GetType("System.DateTime")
                    Select Case intCptColonne
                        Case 3
                            ColDB.Caption = "DATE_RECEPTION"
                            ColDB.ColumnName = "DATE_RECEPTION"
                        Case 4
                            ColDB.Caption = "DATE_FICHIER"
                            ColDB.ColumnName = "DATE_FICHIER"
                        Case 21
                            ColDB.Caption = "DATE_REGLEMENT"
                            ColDB.ColumnName = "DATE_REGLEMENT"
                        Case 22
                            ColDB.Caption = "DATE_LIMITE"
                            ColDB.ColumnName = "DATE_LIMITE"
                        Case 23
                            ColDB.Caption = "DATE_VALEUR"
                            ColDB.ColumnName = "DATE_VALEUR"
                        Case 27
                            ColDB.Caption = "ECR_DATEECHEANCE"
                            ColDB.ColumnName = "ECR_DATEECHEANCE"
                        Case 28
                            ColDB.Caption = "ECR_DATECREATION"
                            ColDB.ColumnName = "ECR_DATECREATION"
                        Case 29
                            ColDB.Caption = "ECR_DATEENTREE"
                            ColDB.ColumnName = "ECR_DATEENTREE"
                    End Select
                Case 19, 30
                    ' Autre cas
                    ColDB.DataType = System.Type.GetType("System.Double")
                    Select Case intCptColonne
                        Case 19
                            ColDB.Caption = "ECR_MONTANT"
                            ColDB.ColumnName = "ECR_MONTANT"
                        Case 30
                            ColDB.Caption = "MONTANT_TOTAL"
                            ColDB.ColumnName = "MONTANT_TOTAL"
                    End Select
                Case 18
                    ColDB.DataType = System.Type.GetType("System.Boolean")
                    ' False marks a statement not yet processed.
                    ' ReleveRenseignerCodeIntegrationReleveLCR looks for it and sets True.
                    ColDB.DefaultValue = False
                    ColDB.Caption = "CODE_INTEGRATION"
                    ColDB.ColumnName = "CODE_INTEGRATION"
            End Select

            TableDetailFichierReleveLCR.Columns.Add(ColDB)

        Next

    End Sub

    ''' <summary>
    ''' Retourne une table contenant la DataTale des écritures comptables présente dans le fichier  de relevé LCR
    ''' </summary>
    ''' <returns>DataTable</returns>
    Public Function ReleveRecupererTableDetailFichierEcrituresComptables() As DataTable
        Return TableDetailFichierEcrituresComptables
    End Function

    ''' <summary>
    ''' Retourne la DataTable du détail du fichier de relevé LCR
    ''' </summary>
    ''' <returns>DataTable</returns>
    Public Function ReleveRecupererTableDetailFichierReleveLCR() As DataTable
        ' Returns the module's table object itself, so changes made by the caller change the
        ' module state.
        Return TableDetailFichierReleveLCR
    End Function

    ''' <summary>
    ''' Permet de renseigner les informations du compte bancaire dans la table domiciliation pendant la phase d'intégration du fichier de relevé LCR
    ''' </summary>
    Private Sub ReleveRenseignerCompteBancaireTableReleveLCR(ByVal strNomDuFichier As String _
                                                            , ByVal strCodeBanque As String _
                                                            , ByVal strCodeGuichet As String _
                                                            , ByVal strNumCompte As String _
                                                            , ByVal strCleRIB As String _
                                                            , ByVal strNomSociete As String _
                                                            , ByVal strIntituleCompte As String _
                                                            , ByVal strAgenceCompte As String _
                                                            , ByVal strBanqueCompte As String)

        ' Updates, one at a time, every row of the file with record code "31", the given bank
        ' identifiers, currency EUR and a still empty DOS_INTITULE. Each update writes
        ' DOS_INTITULE, which takes the row out of the key so the next Find moves on.
        ' strIntituleCompte must not be empty, or the same row matches again and the loop never
        ' ends.
        Dim objDataView As DataView
        Dim intPositionLigne As Integer
        Dim arrValeursColonnes As Object()

        ' The key values follow the Sort columns below one for one.
        arrValeursColonnes = New Object() {strNomDuFichier, "31", strCodeBanque, strCodeGuichet, strNumCompte, strCleRIB, "EUR", ""}

        intPositionLigne = 0

        Do Until intPositionLigne = -1

            objDataView = New DataView(TableDetailFichierReleveLCR)
            objDataView.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, REL_DEVISE, DOS_INTITULE"
            intPositionLigne = objDataView.Find(arrValeursColonnes)

            If intPositionLigne <> -1 Then
                objDataView.Item(intPositionLigne).Item("SOC_NOM") = strNomSociete
                objDataView.Item(intPositionLigne).Item("DOS_INTITULE") = strIntituleCompte
                objDataView.Item(intPositionLigne).Item("DOS_AGENCE") = strAgenceCompte
                objDataView.Item(intPositionLigne).Item("DOS_BANQUE") = strBanqueCompte
            End If

        Loop

    End Sub

    ''' <summary>
    ''' Fonction qui permet d'indiquer le rapport d'intégration ou de refus d'intégration de l'ensemble du relevé 
    ''' </summary>
    ''' <param name="strMsgRapportIntegration">Une chaine de caractère (Message rapportant LE resultat du refus/integration de l'ensemble du relevé)</param>
    ''' <param name="strNomDuFichier">Une chaine de caractère (Nom du fichier qui contient le relevé à intégrer)</param>
    ''' <param name="strCodeBanque">Une chaine de caractère (Code Banque de l'identification du compte en banque)</param>
    ''' <param name="strCodeGuichet">Une chaine de caractère (Code Guichet de l'identification du compte en banque)</param>
    ''' <param name="strNumCompte">Une chaine de caractère (Numero du compte de l'identification du compte en banque)</param>
    ''' <param name="strCleRIB">Une chaine de caractère (Clé RIB du compte en banque)</param>
    ''' <param name="strDeviseCompte">Une chaine de caractère (Code devise du compte du relevé)</param>
    Private Sub ReleveRenseignerRapportIntegrationExtraitReleveLCR(ByVal strMsgRapportIntegration As String _
                                                                 , ByVal strNomDuFichier As String _
                                                                 , ByVal strCodeBanque As String _
                                                                 , ByVal strCodeGuichet As String _
                                                                 , ByVal strNumCompte As String _
                                                                 , ByVal strCleRIB As String _
                                                                 , ByVal strDeviseCompte As String)

        ' Same pattern as above: the message written into RAPPORT_INTEGRATION takes the row out of
        ' the key, so strMsgRapportIntegration must not be empty for the loop to end. Here the
        ' currency comes from the caller, while the bank account method is fixed to EUR.
        Dim objDataView As DataView
        Dim intPositionLigne As Integer
        Dim arrValeursColonnes As Object()

        arrValeursColonnes = New Object() {strNomDuFichier, "31", strCodeBanque, strCodeGuichet, strNumCompte, strCleRIB, strDeviseCompte, ""}

        intPositionLigne = 0

        Do Until intPositionLigne = -1

            objDataView = New DataView(TableDetailFichierReleveLCR)
            objDataView.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, REL_DEVISE, RAPPORT_INTEGRATION"
            intPositionLigne = objDataView.Find(arrValeursColonnes)

            If intPositionLigne <> -1 Then
                objDataView.Item(intPositionLigne).Item("RAPPORT_INTEGRATION") = strMsgRapportIntegration
            End If

        Loop

    End Sub

    ''' <summary>
    ''' Fonction qui permet d'indiquer que le relevé donnée en argument a été traité (Soit intégré, soit rejeté)
    ''' </summary>
    ''' <param name="strNomDuFichier">Une chaine de caractère (Nom du fichier contenant le relevé déjà traité)</param>
    ''' <param name="strNumReleve">Une chaine de caractère (Numéro du relevé déjà traité)</param>
    Private Sub ReleveRenseignerCodeIntegrationReleveLCR(ByVal strNomDuFichier As String, ByVal strNumReleve As String)

        ' Marks every row of the statement whose CODE_INTEGRATION is still False. Setting it to
        ' True takes the row out of the key, and that is what ends the loop.
        Dim objDataView As DataView
        Dim intPositionLigne As Integer
        Dim arrValeursColonnes As Object()

        arrValeursColonnes = New Object() {strNomDuFichier, "31", strNumReleve, "False"}

        intPositionLigne = 0

        objDataView = New DataView(TableDetailFichierReleveLCR)
        objDataView.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, NUMERO_RELEVE, CODE_INTEGRATION"

        objDataView.Table.BeginLoadData() 'Créer un tampon de données pour augmenter les perfs lors de la boucle du datatable


        Do Until intPositionLigne = -1

            intPositionLigne = objDataView.Find(arrValeursColonnes)

            If intPositionLigne <> -1 Then
                objDataView.Item(intPositionLigne).Item("CODE_INTEGRATION") = True
            End If

        Loop

        objDataView.Table.EndLoadData() 'Ecrit les modifications des données dans la table

    End Sub

    ''' <summary>
    ''' Permet d'inscrire le nombre de relevés intégrés et aussi le nombre de relevés rejetés
    ''' </summary>
    ''' <param name="strNomDuFichier">Une chaine de caractère (Représentant le nom du fichier qui a été traité)</param>
    Private Sub ReleveRenseignerReleveIntegresOuRejetesReleveLCR(ByVal strNomDuFichier As String)

        ' A row leaves the key as soon as either count differs from -1, so at least one of
        ' intNBRelevesLCRIntegres and intNBRelevesLCRRejetes must not be -1, or the loop never
        ' ends.
        Dim objDataView As DataView
        Dim intPositionLigne As Integer
        Dim arrValeursColonnes As Object()

        arrValeursColonnes = New Object() {strNomDuFichier, "31", "-1", "-1"}

        intPositionLigne = 0

        Do Until intPositionLigne = -1

            objDataView = New DataView(TableDetailFichierReleveLCR)
            objDataView.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, NB_RELEVES_INTEGRES, NB_RELEVES_REJETES"
            intPositionLigne = objDataView.Find(arrValeursColonnes)

            If intPositionLigne <> -1 Then
                objDataView.Item(intPositionLigne).Item("NB_RELEVES_INTEGRES") = intNBRelevesLCRIntegres
                objDataView.Item(intPositionLigne).Item("NB_RELEVES_REJETES") = intNBRelevesLCRRejetes
            End If

        Loop

    End Sub

    ''' <summary>
    ''' Permet d'indiquer le nombre de relevés composant le fichier
    ''' </summary>
    ''' <param name="strNomDuFichier">Une chaine de caractère (Représentant le nom du fichier qui a été traité)</param>
    ''' <param name="intNbRelevesParFichier">Un integer (Nombre de relevés composant le fichier)</param>
    Private Sub ReleveRenseignerNbRelevesParFichierReleveLCR(ByVal strNomDuFichier As String, ByVal intNbRelevesParFichier As Integer)

        ' intNbRelevesParFichier must not be -1, because the written value has to take the row out
        ' of the key for the loop to end.
        Dim objDataView As DataView
        Dim intPositionLigne As Integer
        Dim arrValeursColonnes As Object()

        arrValeursColonnes = New Object() {strNomDuFichier, 31, -1}

        intPositionLigne = 0

        Do Until intPositionLigne = -1

            objDataView = New DataView(TableDetailFichierReleveLCR)
            objDataView.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, NB_RELEVES_FICHIER"
            intPositionLigne = objDataView.Find(arrValeursColonnes)

            If intPositionLigne <> -1 Then
                objDataView.Item(intPositionLigne).Item("NB_RELEVES_FICHIER") = intNbRelevesParFichier
            End If

        Loop

    End Sub

    ''' <summary>
    ''' Permet d'indiquer le nombre d'écritures présentes dans le fichier
    ''' </summary>
    ''' <param name="strNomDuFichier">Une chaine de caractère (Représentant le nom du fichier qui a été traité)</param>
    ''' <param name="intNbEcrituresParFichier">Un integer (Nombre d'écritures composant le fichier)</param>
    Private Sub ReleveRenseignerNbEcrituresParFichierRELEVELCR(ByVal strNomDuFichier As String, ByVal intNbEcrituresParFichier As Integer)

        ' intNbEcrituresParFichier must not be -1, because the written value has to take the row
        ' out of the key for the loop to end.
        Dim objDataView As DataView
        Dim intPositionLigne As Integer
        Dim arrValeursColonnes As Object()

        arrValeursColonnes = New Object() {strNomDuFichier, 31, -1}

        intPositionLigne = 0

        Do Until intPositionLigne = -1

            objDataView = New DataView(TableDetailFichierReleveLCR)
            objDataView.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, NB_ECRITURES_FICHIER"
            intPositionLigne = objDataView.Find(arrValeursColonnes)

            If intPositionLigne <> -1 Then
                objDataView.Item(intPositionLigne).Item("NB_ECRITURES_FICHIER") = intNbEcrituresParFichier
            End If

        Loop

    End Sub

End Module
