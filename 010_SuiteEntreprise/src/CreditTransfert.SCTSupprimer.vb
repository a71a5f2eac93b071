Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.General

Partial Module CreditTransfert


#Region "Fonctions de traitement des informations des virements"

    ''' <summary>
    ''' Demande la confirmation de la suppression
    ''' Puis réalise la suppression du (ou des) bénéficiaire(s) sélectionné(s).
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SCTSupprimerBeneficiaire(Optional ByVal IdBenefASupprimer As Integer = -1) As Boolean
        'Déclarations des variables
        Dim IdTier As Integer
        ' Returns False when a read fails, an unsent order exists or the user declines. No row is
        ' deleted in those cases.
        Dim Resultat As MsgBoxResult
        Dim StrTiers As String
        Dim CurDr As DataRowView
        Dim GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Dim intligneSelectionne As Integer
        Dim strsql As String
        Dim tabIdTiers As System.Collections.Generic.List(Of Integer)
        Dim tabListIdTiers As List(Of Object)
        Dim dtCrerditTransfert As DataTable
        Dim tableEcheances As DataTable
        Dim dtTemp As List(Of DataRow)
        Dim drTemp() As DataRow
        Dim tabId As List(Of Object)
        Dim tabIdToDelete As List(Of Object)
        Dim tabQuery As List(Of String)

        Dim bolExecute As Boolean

        'Suppression du (ou des) bénéficiaire(s)
        'On initialise le tableau qui recevra le (ou les) bénéficiaire(s) sélectionné(s):
        tabIdTiers = New System.Collections.Generic.List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())

        'On récupère la dataview de la gridview
        GridView1 = DataGrid1.DatagridRecupererView
        dtCrerditTransfert = New DataTable

        'On récupère l'identifiant de l'enregistrement correspondant à la ligne en cours.
        IdTier = General.gintIdElementSelectionne
        'Si le traitement a été lancé depuis l'interface du détail alors l'identifiant du bénéficiaire à supprimer est celui envoyer en paramètre 
        If IdBenefASupprimer <> -1 Then
            'Si on doit supprimer un bénéficiaire en particulier (c'est celui de l'interface du détail) alors le tableau dans lequel doivent être stockés les lignes sélectionnées dans la grille des bénéficiaires ne doit contenir qu'un seul élément.
            IdTier = IdBenefASupprimer
            ' From the detail screen, a single -1 entry stands for the beneficiary passed in. Both
            ' loops then keep IdTier instead of reading a grid row, and the count of 1 selects the
            ' single-beneficiary messages.
            tabIdTiers = New System.Collections.Generic.List(Of Integer)(New Integer() {-1})
        End If
        'On initialise le tableau qui recevra les identifiants des bénéficiaires
        tabListIdTiers = New List(Of Object)

        'On initialise le tableau temporaire
        For Each intligneSelectionne In tabIdTiers
            'On récupère l'identifiant du bénéficiaire
            CurDr = GridView1.GetRow(intligneSelectionne)
            ' -1 is the detail-screen marker, so IdTier already holds the parameter.
            If intligneSelectionne <> -1 Then
                IdTier = CurDr.Row.Item("ID_BENEF")
            End If
            'On l'ajoute au tableau
            tabListIdTiers.Add(IdTier)
        Next
        ' {0} is replaced by the collected ID_BENEF list. RECT_NUM IS NULL selects the current
        ' company's orders that are not yet placed in a batch, and any such order blocks the
        ' deletion below.
        strsql = "SELECT CREDIT_TRANSFERT.CT_NUM FROM CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.SOC_CODE = " & gintSocieteSelectionne & " And CREDIT_TRANSFERT.RECT_NUM IS NULL And CREDIT_TRANSFERT.ID_BENEF in ({0});"
        'On récupère tous titres correspondant aux bénéficiaires
        dtCrerditTransfert = BaseDeDonnees.RecupererDonneesBaseIndices(strsql, tabListIdTiers, ListeModule.ModuleSEPACreditTransfert.BDD(), False, False)
        'On initialise le tableau qui recevra les repères de bénéficiaires non réglés
        tableEcheances = New DataTable
        tableEcheances = BaseDeDonnees.RecupererDonneesBaseIndices("SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.ID_BENEF in ({0});", tabListIdTiers, ListeModule.ModuleSEPACreditTransfert.BDD(), False, False)

        'Si dtCrerditTransfert = Nothing alors il y a eu une erreur lors de la reception
        If dtCrerditTransfert Is Nothing Then
            Return False
        End If
        If dtCrerditTransfert.Rows.Count <> 0 Then
            'S'il existe au moins un ordre de virement CFONB non réglé alors il n'est pas possible de supprimer le(s) bénéficiaire(s)
            Call AlerteAfficherMessage(8915, "", "", "")
            Return False
        End If

        If tableEcheances Is Nothing Then
            Return False
        End If
        ' Beneficiaries that still carry repères get a confirmation about them; the others get the
        ' plain delete confirmation. In the plural case the selection count is passed to the
        ' message.
        If tableEcheances.Rows.Count <> 0 Then
            'Y a-t-il des ordres de paiement non réglés?
            StrTiers = " - "
            If tabIdTiers.Count > 1 Then
                'Si plusieurs bénéficiaires sont sélectionnés
                Resultat = AlerteAfficherMessage(64211, "", "", "")
            Else
                'Si un seul bénéficiaire est sélectionné
                Resultat = AlerteAfficherMessage(6421, "", "", "")
            End If
            If Resultat <> MsgBoxResult.Yes Then
                Return False
            End If
        Else
            If tabIdTiers.Count > 1 Then
                Resultat = AlerteAfficherMessage(64071, tabIdTiers.Count, "", "")
            Else
                Resultat = AlerteAfficherMessage(6407, "", "", "")
            End If
            If Resultat <> MsgBoxResult.Yes Then
                Return False
            End If
        End If

        tabQuery = New List(Of String)
        ' Both tables are loaded whole, without a company filter, and filtered in memory per
        ' beneficiary below. SOCIETE_BENEFICIAIRE must hold every company's links for the
        ' shared-beneficiary count to be right.
        strsql = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.ID_BENEF FROM REPERE_BENEFICIAIRE;"
        tableEcheances = BaseDeDonnees.RecupererDonneesBase(strsql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        dtCrerditTransfert = Nothing
        strsql = "SELECT ID_BENEF FROM SOCIETE_BENEFICIAIRE;"
        dtCrerditTransfert = BaseDeDonnees.RecupererDonneesBase(strsql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        tabId = New List(Of Object)
        tabIdToDelete = New List(Of Object)
        bolExecute = False

        'On lance la suppression des bénéficiaires sélectionnés :
        For Each instTiers As Integer In tabIdTiers

            'On récupère la dataview de la gridview
            CurDr = GridView1.GetRow(instTiers)

            dtTemp = New List(Of DataRow)

            'On définie l'ID_BENEF qui est utilisé juste après
            If instTiers <> -1 Then
                IdTier = CurDr.Row.Item("ID_BENEF")
            End If

            dtTemp.AddRange(tableEcheances.Select("ID_BENEF = " & IdTier, "ID_BENEF"))

            'S'il y a eu une erreur de reception des données
            If dtTemp Is Nothing Then
                Return False
            End If

            'S'il y a eu une erreur de reception des données
            If dtCrerditTransfert.Select("ID_BENEF = " & IdTier, "ID_BENEF") Is Nothing Then
                Return False
            End If


            'Attention car le tableau peux contenir des -1 et 0

            bolExecute = False

            ' More than one SOCIETE_BENEFICIAIRE row means the beneficiary is linked to several
            ' companies. Only a single-beneficiary deletion asks whether to remove it everywhere.
            ' In a multi-selection it is just unlinked from the current company.
            If dtCrerditTransfert.Select("ID_BENEF = " & IdTier, "ID_BENEF").Length > 1 Then
                If tabIdTiers.Count = 1 Then
                    If AlerteAfficherMessage(69687, "", "", "") = MsgBoxResult.Yes Then
                        bolExecute = True
                    End If
                End If
            End If

            ' The beneficiary itself is deleted when it has at most one company link or the user
            ' agreed above. Otherwise only its link to the current company is removed, through
            ' tabIdToDelete alone.
            If dtCrerditTransfert.Select("ID_BENEF = " & IdTier, "ID_BENEF").Length <= 1 OrElse bolExecute Then
                'On l'ajoute au tableau pour lancer la suppression de la fiche du bénéficiaire
                tabId.Add(IdTier)
                tabIdToDelete.Add(IdTier)

                If dtTemp.Count <> 0 Then
                    For InstFicheEC As Integer = 0 To dtTemp.Count - 1
                        ' Counts every beneficiary carrying this repère. When the one being
                        ' deleted is the only one, the group statement is queued in tabQuery. The
                        ' queue runs as one transaction after the loop, before any row is deleted.
                        drTemp = tableEcheances.Select("BENEF_REPERE = '" & Replace(DirectCast(dtTemp(InstFicheEC)("BENEF_REPERE"), String), "'", "''") & "'", "BENEF_REPERE")
                        'S'il y a eu une erreur de reception des données
                        If drTemp Is Nothing Then
                            Return False
                        End If
                        'S'il existe un repere_beneficiaire unique alors on passe en groupe responsable
                        If drTemp.Length = 1 Then
                            'Ajouter le groupe à la transaction
                            SCTAjouterGroupeViaTransaction(dtTemp(InstFicheEC)("BENEF_REPERE"), tabQuery)
                        End If
                    Next
                End If
            Else
                tabIdToDelete.Add(IdTier)
            End If
        Next

        'Exécution de la transaction
        BaseDeDonnees.ExecuterTransaction(tabQuery, ListeModule.ModuleSEPACreditTransfert.BDD(), Nothing)

        If tabId.Count > 0 OrElse tabIdToDelete.Count > 0 OrElse bolExecute Then
            'On supprime le (ou les) domiciliation(s) du (ou des) bénéficiaire(s)
            If tabId.Count > 0 Then

                ' Bank accounts are deleted first, then the beneficiary, then its repères.
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF in ({0});", tabId, ListeModule.ModuleSEPACreditTransfert.BDD(), False, Nothing, True, False, False)

                'Log b7
                If tabId.Count = 1 Then
                    ' The log reads BENEF_CODE from BENEFICIAIRE, so it must run before that row
                    ' is deleted just below. Several beneficiaries are logged as a single entry
                    ' with their count.
                    GestionLogs.GestionLog.InsertLog(Traduire("Virement SEPA"), GestionLogs.CodeActionLog.Suppression, GestionLogs.TypeElementLog.Beneficiaire, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression du bénéficiaire") & " '" & TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPACreditTransfert.BDD(), "BENEFICIAIRE", "BENEF_CODE", "ID_BENEF = " & TransformeCStr(tabId.Item(0), False, True), "", Nothing), False, True) & "'", True, Nothing, Nothing)
                Else
                    GestionLogs.GestionLog.InsertLog(Traduire("Virement SEPA"), GestionLogs.CodeActionLog.Suppression, GestionLogs.TypeElementLog.Beneficiaire, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression de") & " " & tabId.Count & " bénéficiaires", True, Nothing, Nothing)
                End If

                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM BENEFICIAIRE WHERE ID_BENEF in ({0});", tabId, ListeModule.ModuleSEPACreditTransfert.BDD(), False, Nothing, True, False, False)
                'On supprime le repere beneficiaire
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF in ({0});", tabId, ListeModule.ModuleSEPACreditTransfert.BDD(), False, Nothing, True, False, False)
            End If

            ' When bolExecute is set, the company filter is dropped and every company's link is
            ' removed; otherwise only the current company's link goes. bolExecute can only become
            ' true when one beneficiary is processed, so after the loop its value belongs to that
            ' beneficiary.
            If tabIdToDelete.Count > 0 OrElse bolExecute Then

                'On supprime la société associé au bénéficiaire
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM SOCIETE_BENEFICIAIRE WHERE ID_BENEF in ({0}) " & If(bolExecute, "", "AND SOC_CODE = " & gintSocieteSelectionne & ";"), tabIdToDelete, ListeModule.ModuleSEPACreditTransfert.BDD(), False, Nothing, True, False, False)

            End If
            RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If
        Return True
    End Function

    ''' <summary>
    ''' <para>Se charge de la suppression du Compte sélectionné</para>
    ''' </summary>
    ''' <returns>
    ''' <list type="bullet">
    '''    <item>True : Réussie / False : Echec</item>
    ''' </list>
    ''' </returns>
    ''' <remarks> </remarks>
    Public Function SCTSupprimerCompte(ByVal intIdCompte As Integer) As Boolean
        ' Deletion is refused while an unsent order of the current company uses this account.
        ' Repères pointing at the account are deleted with it after confirmation.
        Dim dtCreditTransfert As DataTable
        Dim strSQL As String
        Dim stuDataRowCompteASupprimer As DataRow
        Dim StrSqlDelete As String
        Dim StrSqlDelete2 As String
        Dim StrMsg As String
        Dim dtBeneficiaires As DataTable
        Dim dtTemp As DataTable

        Dim Resultat As Integer

        'Si Compte liée à des CT
        strSQL = "SELECT CREDIT_TRANSFERT.CT_NUM FROM CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.SOC_CODE = " & gintSocieteSelectionne & " And CREDIT_TRANSFERT.DOB_CODE = " & intIdCompte & " And CREDIT_TRANSFERT.RECT_NUM IS NULL ;"

        dtCreditTransfert = New DataTable
        dtCreditTransfert = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        'Si dtCreditTransfert = Nothing alors il y a eu une erreur lors de la reception
        If dtCreditTransfert Is Nothing Then
            Return False
        End If

        If dtCreditTransfert.Rows.Count <> 0 Then
            'Y a-t-il des ordres de paiement non réglés?
            Call AlerteAfficherMessage(8956, "", "", "")
            Return False
        End If
        'Initialisation
        Resultat = 0
        'Si bénéficiaire de ce repère
        strSQL = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & ";"


        'On initialise le tableau qui recevra les repères de bénéficiaires non réglés
        dtBeneficiaires = New DataTable
        dtBeneficiaires = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        'Si dtBeneficiaires = Nothing alors il y a eu une erreur lors de la reception
        If dtBeneficiaires Is Nothing Then
            Return False
        End If

        If dtBeneficiaires.Rows.Count <> 0 Then
            'Y a-t-il des ordres de paiement non réglés?
            StrMsg = " - "
            For Each RowCodeBenef As DataRow In dtBeneficiaires.Rows
                StrMsg = StrMsg & RowCodeBenef("BENEF_REPERE").ToString & " - "
            Next
            Resultat = AlerteAfficherMessage(6423, StrMsg, "", "")
            If Resultat <> MsgBoxResult.Yes Then
                Return False
            End If
        End If

        ' Read before the delete so the log can still show the IBAN (column 0) and the beneficiary
        ' code (column 1). With no matching row, the deletion is not logged.
        stuDataRowCompteASupprimer = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOB_IBAN AS RIB, BENEF_CODE FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF", ListeModule.ModuleSEPACreditTransfert.BDD(), Nothing, True, -1, Nothing, Nothing)

        'On supprime le compte
        StrSqlDelete = "DELETE * FROM DOMICILIATION_BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(StrSqlDelete, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing)
        If Not stuDataRowCompteASupprimer Is Nothing Then
            'LOG b7
            GestionLogs.GestionLog.InsertLog(Traduire("Virement SEPA"), GestionLogs.CodeActionLog.Suppression, GestionLogs.TypeElementLog.Compte, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression du compte") & " '" & TransformeCStr(stuDataRowCompteASupprimer(0), False, True) & "' " & Traduire("du bénéficiaire") & " '" & TransformeCStr(stuDataRowCompteASupprimer(1), False, True) & "'", True, Nothing, Nothing)
        End If

        'On supprime le Repere_beneficiaire
        StrSqlDelete2 = "DELETE * FROM REPERE_BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(StrSqlDelete2, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing)

        'Si le dernier compte d'un bénéficiaire est supprimé alors il doit être supprimé du repère_beneficiaire

        If dtBeneficiaires.Rows.Count <> 0 Then
            ' dtBeneficiaires was read before the delete, so it still lists the repères that were
            ' on this account. A repère left with no row after the delete is passed to
            ' SCTAjouterGroupe.
            For int As Integer = 0 To dtBeneficiaires.Rows.Count - 1
                ' Quotes are doubled so a repère containing an apostrophe stays a valid SQL
                ' literal.
                strSQL = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE WHERE BENEF_REPERE = '" & Replace(dtBeneficiaires.Rows(int)("BENEF_REPERE").ToString, "'", "''") & "';"

                dtTemp = Nothing
                dtTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

                'S'il y a eu une erreur à la réception des données
                If dtTemp Is Nothing Then
                    Return False
                End If
                'S'il n'y a aucun enregistrement alors on n'affiche pas le message
                If dtTemp.Rows.Count = 0 Then
                    Return False
                End If

                If DirectCast(dtTemp.Rows(0)(0), Integer) = 0 Then
                    SCTAjouterGroupe(dtBeneficiaires.Rows(int)("BENEF_REPERE"))
                End If
            Next
        End If
        RechercheMAJPanelRecherche(False, Nothing, False, True)
        Return True


    End Function

    ''' <summary>
    ''' Demande confirmation de la suppression
    ''' Supprime le(s) virement(s) de la BDD
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SCTSupprimerCreditTransfert() As Boolean
        'Déclarations des variables
        Dim intCT_NUM As Integer
        ' Every selected order is deleted after a single confirmation, each by its own statement.
        ' No unsent-order check is made here.
        Dim GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Dim intligneSelectionne As Integer
        Dim strsql As String
        Dim tabCt_num As List(Of Integer)
        Dim CurDr As DataRowView
        Dim Resultat As MsgBoxResult

        tabCt_num = New List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())

        'On récupère la dataview de la gridview
        GridView1 = DataGrid1.DatagridRecupererView

        'Demande de confirmation...
        If tabCt_num.Count > 1 Then
            ' The selection count is passed to the plural message.
            Resultat = AlerteAfficherMessage(64031, tabCt_num.Count, "", "")
        Else
            Resultat = AlerteAfficherMessage(6403, "", "", "")
        End If
        If Resultat <> MsgBoxResult.Yes Then
            'S'il a annulé l'opération de paiement, alors on abandonne le traitement
            Return False
        End If

        For Each intligneSelectionne In tabCt_num
            'récupération du Credit Transfert sélectionné
            'On récupère la dataview de la gridview
            CurDr = GridView1.GetRow(intligneSelectionne)
            If intligneSelectionne <> -1 Then
                intCT_NUM = CurDr.Row.Item("CT_NUM")
            End If
            'On supprime le Credit Transfert sélectionné
            strsql = "DELETE * FROM CREDIT_TRANSFERT WHERE CT_NUM = " & intCT_NUM & ";"
            BaseDeDonnees.ExecuterRequete(strsql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing)
        Next

        'On lance la mise à jour de la recherche pour mettre à jour la datagrid.
        'Dans ce cadre, on ne lance pas de nouveau la requête de recherche.
        RechercheMAJPanelRecherche(False, Nothing, False, True)
        Return True
    End Function

    ''' <summary>
    ''' Demande confirmation de la suppression
    ''' Supprime la ou les REMISE(s) de la BDD
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SCTSupprimerRemise() As Boolean
        'Déclarations des variables
        Dim intRECT_NUM As Integer

        ' Each selected batch loses its orders and then its REMISE_CT row, with one log entry per
        ' batch.
        Dim GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Dim intLigneSelectionne As Integer
        Dim StrSql As String
        Dim StrSqlDelete As String
        Dim StrSqlDelete2 As String
        Dim tabRECT_NUM As List(Of Integer)
        Dim CurDr As DataRowView
        Dim Resultat As MsgBoxResult
        Dim decMontantNet As Decimal
        Dim drMontantNet As DataRow

        tabRECT_NUM = New List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())

        'On récupère la dataview de la gridview
        GridView1 = DataGrid1.DatagridRecupererView

        'Demande de confirmation...
        If tabRECT_NUM.Count > 1 Then
            Resultat = AlerteAfficherMessage(64401, tabRECT_NUM.Count, "", "")
        Else
            Resultat = AlerteAfficherMessage(6440, "", "", "")
        End If
        If Resultat <> MsgBoxResult.Yes Then
            'S'il a annulé l'opération de paiement, alors on abandonne le traitement
            Return False
        End If

        For Each intLigneSelectionne In tabRECT_NUM
            'récupération de la remise sélectionnée
            'On récupère la dataview de la gridview
            CurDr = GridView1.GetRow(intLigneSelectionne)
            If intLigneSelectionne <> -1 Then
                intRECT_NUM = CurDr.Row.Item("RECT_NUM")
            End If

            ' Reset per batch. SUM over a batch with no orders returns NULL, which leaves 0 and
            ' drops the amount from the log.
            decMontantNet = 0
            StrSql = "SELECT SUM(CREDIT_TRANSFERT.CT_MONTANT) FROM CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.RECT_NUM= " & intRECT_NUM & ";"
            ' The total must be read before the orders are deleted below.
            drMontantNet = BaseDeDonnees.RecupererDonneesDataRow(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD(), Nothing, True, -1, Nothing, Nothing)

            If Not drMontantNet Is Nothing AndAlso Not drMontantNet.IsNull(0) Then decMontantNet = drMontantNet(0)

            'On supprime les virements de la remise
            StrSqlDelete = "DELETE * FROM CREDIT_TRANSFERT WHERE RECT_NUM = " & intRECT_NUM & ";"
            BaseDeDonnees.ExecuterRequete(StrSqlDelete, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing)

            StrSqlDelete2 = "DELETE * FROM REMISE_CT WHERE RECT_NUM = " & intRECT_NUM & ";"
            BaseDeDonnees.ExecuterRequete(StrSqlDelete2, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing)

            ' A zero total logs no amount. Otherwise the amount is rounded to 5 decimals before
            ' formatting.
            GestionLogs.GestionLog.InsertLog(Traduire("Virement SEPA"), GestionLogs.CodeActionLog.Suppression, GestionLogs.TypeElementLog.Remise, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression d'une remise de virement SEPA") & IIf(decMontantNet = 0, "", " " & Traduire("de") & " " & FormaterMontant(Math.Round(decMontantNet, 5), 2) & " EUR").ToString, True, Nothing, Nothing)
        Next

        'On lance la mise à jour de la recherche pour mettre à jour la datagrid.
        'Dans ce cadre, on ne lance pas de nouveau la requête de recherche.
        RechercheMAJPanelRecherche(False, Nothing, False, True)
        Return True
    End Function

    ''' <summary>
    ''' Sélectionne le ultimate creditor et verifie si il est lié dans une remise ou non 
    ''' </summary>
    ''' <param name="intIdBenef">l'indentifiant du bénéficiare (ultimate creditor) qui sera supprimer</param>
    ''' <param name="StrUltCdtRS">La raison sociale du ultimate creditor sélectioné</param>
    ''' <returns>True si on à pu supprimer le ultimate creditor sinon false</returns>
    ''' <remarks></remarks>
    Public Function SCTSupprimerUltimateCreditor(ByVal intIdBenef As Integer, ByVal StrUltCdtRS As String) As Boolean
        ' Confirmation comes before any check, so the user may confirm and still be refused by
        ' message 1130. Declining returns False through Exit Function.
        Dim Resultat As MsgBoxResult
        Dim StrSql As String
        Dim dtTemp As DataTable
        Dim StrSqlDelete As String

        Resultat = AlerteAfficherMessage(64081, "", "", "")

        '  Deletion DU ultimate creditor
        If Resultat = MsgBoxResult.Yes Then
            ' Only unsent orders (RECT_NUM IS NULL) of this beneficiary that name the creditor
            ' block deletion. The match is on ULTCDT_RS, with quotes doubled.
            StrSql = " SELECT * FROM CREDIT_TRANSFERT  WHERE ULTCDT_RS = '" & Replace(StrUltCdtRS, "'", "''") & "' AND ID_BENEF = " & intIdBenef & " AND RECT_NUM IS NULL;"
            dtTemp = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
            If dtTemp Is Nothing Then
                Return False
            End If
            If dtTemp.Rows.Count = 0 Then
                StrSql = " SELECT * FROM ULTIMATE_CREDITOR  WHERE ULTCDT_RS = '" & Replace(StrUltCdtRS, "'", "''") & "' AND ID_BENEF = " & intIdBenef & " ; "
                dtTemp = Nothing
                dtTemp = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
                ' A creditor missing from the table is not an error, and True is still returned.
                If Not dtTemp Is Nothing AndAlso dtTemp.Rows.Count <> 0 Then
                    If dtTemp.Rows.Count <> 0 Then
                        'S'il n'existe au moins un ordre de paiement non encore réglé

                        StrSqlDelete = " DELETE FROM ULTIMATE_CREDITOR  WHERE ULTCDT_RS = '" & Replace(StrUltCdtRS, "'", "''") & "' AND ID_BENEF = " & intIdBenef & " ; "
                        BaseDeDonnees.ExecuterRequete(StrSqlDelete, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing)
                    End If
                End If
            Else
                'S'il existe au moins un ordre de paiement non encore réglé
                AlerteAfficherMessage(1130, "", "", "")
                Return False
            End If
        Else
            Exit Function
        End If
        Return True
    End Function
    ''' <summary>
    ''' Suppression de l'Ultimate debtor (W17)
    ''' </summary>
    ''' <param name="StrUlDebRS"> raison sociale de la l'ultimate debtor </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SCTSupprimerUltimateDebtor(ByVal StrUlDebRS As String) As Boolean
        ' Same flow as the ultimate creditor, scoped to the current company instead of a
        ' beneficiary.
        Dim Resultat As MsgBoxResult
        Dim StrSql As String
        Dim dtTemp As DataTable
        Dim StrSqlDelete As String

        Resultat = AlerteAfficherMessage(64081, "", "", "")
        'Demande de confirmation...

        If Resultat = MsgBoxResult.Yes Then
            ' Any batch of the current company naming this debtor blocks deletion, sent or not,
            ' since REMISE_CT is checked without a status filter.
            StrSql = " SELECT * FROM REMISE_CT  WHERE ULTDEB_RS = '" & Replace(StrUlDebRS, "'", "''") & "' AND SOC_CODE = " & gintSocieteSelectionne & " ; "
            dtTemp = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
            If dtTemp Is Nothing Then
                Return False
            End If
            If dtTemp.Rows.Count = 0 Then
                StrSql = " SELECT * FROM ULTIMATE_DEBTOR  WHERE ULTDEB_RS = '" & Replace(StrUlDebRS, "'", "''") & "' AND SOC_CODE = " & gintSocieteSelectionne & " ; "
                dtTemp = Nothing
                dtTemp = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
                If Not dtTemp Is Nothing AndAlso dtTemp.Rows.Count <> 0 Then
                    If dtTemp.Rows.Count <> 0 Then
                        'S'il n'existe au moins un ordre de paiement non encore réglé

                        StrSqlDelete = " DELETE FROM ULTIMATE_DEBTOR  WHERE ULTDEB_RS = '" & Replace(StrUlDebRS, "'", "''") & "' AND SOC_CODE = " & gintSocieteSelectionne & " ; "
                        BaseDeDonnees.ExecuterRequete(StrSqlDelete, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing)
                    End If
                End If
            Else
                'S'il existe au moins un ordre de paiement non encore réglé
                AlerteAfficherMessage(1131, "", "", "")
                Return False
            End If
        Else
            ' Exit Function returns the default False when the user declines.
            Exit Function
        End If
        Return True
    End Function


#End Region

End Module
