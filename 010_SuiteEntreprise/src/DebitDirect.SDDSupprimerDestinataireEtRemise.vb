Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.GestionLogs
Imports TurboDLL.General

Partial Module DebitDirect
    Public Function SDDSupprimerDestinataire(blnIsB2B As Boolean, Optional IdDESTASupprimer As Integer = -1) As Boolean
        Dim lstSelectedRowHandles As New List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())
        Dim dgrid As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        Dim tblDDComptes As DataTable = New DataTable
        Dim intId As Integer = General.gintIdElementSelectionne
        Dim OBJRow As DataRowView
        Dim rowDebitDirect As DataRow
        Dim i As Integer
        Dim intNumeroDE As Integer
        Dim strRequeteSQL As String
        Dim tblReperesDestinataire As DataTable
        Dim blnOK As Boolean
        Dim strRequetesSql As New List(Of String)
        Dim strDomicilationCompte As String
        Dim strMandat As String
        Dim tblDomicilationsCompte As DataTable
        Dim tblDestinatairesRepereAS As DataRow()
        Dim tblDestinatairesRepere As DataTable
        Dim tblSuppSociete As DataTable
        Dim tblDestinatairesSociete As DataTable
        Dim lstIdDest As List(Of Object)
        Dim lstNumeroCOMPTEaSuppr As List(Of Object)
        Dim lstNumeroDOMICILIATIONAsupp As List(Of Object)
        Dim lstIdAS As List(Of Object)
        Dim blnoksupprepere As New Boolean
        Dim intIdDestinataire As Integer
        Dim lstRowsAssociation As List(Of DataRow)
        Dim strDestRepere As String
        Dim lstRowsDesti As List(Of DataRow)
        Dim drDomicilationCompte As DataRow
        Dim tblsupp As DataTable
        Dim intRepere As Integer
        Dim reponse As MsgBoxResult
        Dim listDestinataire As List(Of Object)
        Dim tblDA As DataTable
        Dim REMarque As String

        '------Vérifie si il y a des destinataires sélectionnés
        If IdDESTASupprimer <> -1 Then
            ' A recipient id passed in replaces the grid selection with a single handle of -1.
            ' Both loops then run once and use intId instead of reading a grid row.
            intId = IdDESTASupprimer
            lstSelectedRowHandles = New List(Of Integer)(New Integer() {-1})
        End If

        '------Trouve les identifiants des destinataires à supprimer
        listDestinataire = New List(Of Object)

        ' The ids collected here fill the {0} list of the two check queries.
        For Each i In lstSelectedRowHandles
            OBJRow = dgrid.GetRow(i)
            If i <> -1 Then
                intId = CType(OBJRow.Row("ID_DEST"), Integer)
            End If
            listDestinataire.Add(intId)
        Next i

        '------Vérification qu'il n'y a pas de destinataire associé à une remise en cours dans le SEPA Orienté Transfert Interbancaire
        'Vérifie que le destinataire n'a pas une remise de prélèvements en cours
        strRequeteSQL = "SELECT DEBIT_DIRECT.DD_NUM, DEBIT_DIRECT.ID_DEST FROM DEBIT_DIRECT " &
            "WHERE DEBIT_DIRECT.SOC_CODE = " & General.gintSocieteSelectionne & " And DEBIT_DIRECT.REDD_NUM IS NULL " &
            "And DEBIT_DIRECT.ID_DEST in ({0});"
        tblDDComptes = BaseDeDonnees.RecupererDonneesBaseIndices(strRequeteSQL, listDestinataire, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        'si il y a un destinataire en cours alors le return retourne 0
        tblReperesDestinataire = New DataTable

        '------Recherche de doublon dans les repères du destinataire
        tblReperesDestinataire = BaseDeDonnees.RecupererDonneesBaseIndices("SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.ID_DEST FROM REPERE_DESTINATAIRE WHERE REPERE_DESTINATAIRE.ID_DEST in ({0});", listDestinataire, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
        'Si il y'a un soucis lors de la requete alors le return de la fonction est à 0
        If tblDDComptes Is Nothing Then
            Return False
            Exit Function
        End If
        If tblDDComptes.Rows.Count <> 0 Then
            ' si il existe au moins un résultat alors ouvre une fenetre de message
            AlerteAfficherMessage(89151)
            Return False
            Exit Function
        End If
        'Si il y'a un soucis lors de la requete alors le return de la fonction est à 0
        If tblReperesDestinataire Is Nothing Then
            Return False
            Exit Function
        End If
        ' When the recipients have references, message 6422 asks for confirmation. Otherwise 6419
        ' receives the number of selected rows, which is 1 when an id was passed in.
        If tblReperesDestinataire.Rows.Count <> 0 Then
            strDestRepere = " - "
            'présente un message d'alerte
            reponse = AlerteAfficherMessage(6422)
            If reponse <> MsgBoxResult.Yes Then
                ' si l'utilisateur ne choisit pas Oui à la question alors retour de la fonction est à 0
                Return False
                Exit Function
            End If
        Else
            reponse = AlerteAfficherMessage(6419, lstSelectedRowHandles.Count)
            If reponse <> MsgBoxResult.Yes Then
                Return False
                Exit Function
            End If
        End If

        '------Préparation des requetes SQL
        'supprime le ou les destinataires, le DOMICILIATION du destinataire et tous les repères associés
        strRequetesSql = New List(Of String)
        'Requete nettoyage des repères
        strRequeteSql = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.ID_DEST FROM REPERE_DESTINATAIRE"
        ' Whole tables are loaded once so the loop can filter in memory per recipient. The
        ' reference table now spans all recipients, which is needed to tell whether a reference is
        ' shared.
        tblReperesDestinataire = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
        tblsupp = Nothing
        'suppression des associations SOCIETE-DESTINATAIRE
        strRequeteSql = "SELECT ID_DEST FROM SOCIETE_DESTINATAIRE;"
        ' The number of rows per ID_DEST here is the number of companies the recipient is linked
        ' to.
        tblsupp = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
        'Supression des domiciliations du destinataire
        Dim strDomiciliationDestinataire As String = "SELECT DOD_CODE, ID_DEST FROM DOMICILIATION_DESTINATAIRE;"
        tblDomicilationsCompte = BaseDeDonnees.RecupererDonneesBase(strDomiciliationDestinataire, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)

        lstNumeroCOMPTEaSuppr = New List(Of Object)
        lstIdDest = New List(Of Object)
        lstIdAS = New List(Of Object)
        blnoksupprepere = False

        For Each i In lstSelectedRowHandles
            OBJRow = dgrid.GetRow(i)
            lstRowsDesti = New List(Of DataRow)
            If i <> -1 Then
                intId = CType(OBJRow.Row("ID_DEST"), Integer)
            End If

            lstRowsDesti.AddRange(tblReperesDestinataire.Select("ID_DEST = " & intId, "ID_DEST"))

            If lstRowsDesti Is Nothing Then
                'annule les requêtes SQL si il y'a une erreur
                Return False
                Exit Function
            End If

            'Requette SQL Cherchant les sociétés ayant accès au destinataire
            If tblsupp.Select("ID_DEST = " & intId, "ID_DEST") Is Nothing Then
                'Si il y'a un soucis alors arrete la fonction
                Return False
                Exit Function
            Else
                ' The flag is reset for each recipient, so after the loop it holds the last
                ' recipient's answer. That value decides below whether links to every company are
                ' removed.
                blnoksupprepere = False
                'Verifie si une association est supprimée, si oui pas de suppressions des repères
                If tblsupp.Select("ID_DEST = " & intId, "ID_DEST").Length > 1 Then
                    If lstSelectedRowHandles.Count = 1 Then
                        reponse = AlerteAfficherMessage(69688)
                        If reponse = MsgBoxResult.Yes Then
                            blnoksupprepere = True
                        Else
                            blnoksupprepere = False
                        End If
                    Else
                        blnoksupprepere = False
                    End If
                End If
                ' On the full-deletion path the id goes into both lstIdDest (recipient, accounts,
                ' references) and lstIdAS (company links). On the link-only path it goes into
                ' lstIdAS alone.
                If tblsupp.Select("ID_DEST = " & intId, "ID_DEST").Length <= 1 OrElse blnoksupprepere = True Then

                    lstIdDest.Add(intId)
                    lstIdAS.Add(intId)
                    'si une intégration CofaceRating est activée
                    If General.gintActiverCofaceRating = 1 Then
                        If blnIsB2B Then

                            'Récupère le Siren du destinataire
                            strRequeteSql = "SELECT DEST_SIREN FROM DESTINATAIRE WHERE ID_DEST = " & intId

                            'Ajoute l'opération dans la base de données CofaceRating
                            Dim tblDestinataire As DataTable
                            tblDestinataire = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, ModuleSEPADebitDirectB2B.BDD(), True)

                            If tblDestinataire IsNot Nothing AndAlso tblDestinataire.Rows.Count <> 0 Then
                                If General.gblnEllisphereFonctionnel Then
                                    EllisphereAjoutOperationListe(2, tblDestinataire.Rows(0).Item("DEST_SIREN").ToString(), General.gintSocieteSelectionne)
                                Else
                                    CofaceRating1.CofaceRatingAjoutOperationListe(2, General.gintSocieteSelectionne, Nothing, Nothing, Nothing, tblDestinataire.Rows(0).Item("DEST_SIREN").ToString())
                                End If
                            End If
                        End If
                    End If

                    'Récupère les domiciliations du destinataire
                    lstRowsAssociation = New List(Of DataRow)
                    ' The account codes are collected so that their mandates can be deleted after
                    ' the loop.
                    lstRowsAssociation.AddRange(tblDomicilationsCompte.Select("ID_DEST = " & intId, "ID_DEST"))
                    For Each drDomicilationCompte In lstRowsAssociation
                        lstNumeroCOMPTEaSuppr.Add(drDomicilationCompte.Item("DOD_CODE"))
                    Next

                    '------Sélectionne tous les repères de l'utilisateur
                    'récupérer le ou les repère associé à la société l'id destinataire
                    If lstRowsDesti.Count = 0 Then

                    Else

                        'Supprime les repère de l'auxiliaire
                        For intRepere = 0 To lstRowsDesti.Count - 1

                            ' The reference table holds distinct (reference, recipient) pairs, so
                            ' exactly one match means no other recipient uses this reference. Only
                            ' then is it passed to the group handling. Quotes are doubled for the
                            ' filter expression.
                            tblDestinatairesRepereAS = tblReperesDestinataire.Select("DEST_REPERE = '" & Replace(DirectCast(lstRowsDesti(intRepere).Item("DEST_REPERE"), String), "'", "''") & "'", "DEST_REPERE")

                            If tblDestinatairesRepereAS Is Nothing Then
                                blnOK = False
                                Exit Function
                            Else
                                If tblDestinatairesRepereAS.Length = 1 Then

                                    SDDAjouterGroupeViaTransaction(CType(lstRowsDesti(intRepere).Item("DEST_REPERE"), String), strRequetesSql)
                                End If
                            End If

                        Next intRepere
                    End If
                Else
                    lstIdAS.Add(intId)
                End If
            End If

        Next i
        '----------------------------------------------------------------------------------------------------------------------
        'Requetes indépentant pour la suppressions des destinataires
        BaseDeDonnees.ExecuterTransaction(strRequetesSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))
        If lstIdDest.Count > 0 OrElse lstIdAS.Count > 0 Then
            If lstIdDest.Count > 0 OrElse blnoksupprepere = True Then


                'récupére des numeros de domiciliation de comptes
                tblDestinatairesRepere = BaseDeDonnees.RecupererDonneesBaseIndices("SELECT ID_MANDAT FROM MANDAT WHERE DOD_CODE in ({0});", lstNumeroCOMPTEaSuppr, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
                'suppression du MANDAT ASSOCIÉ ET HISTORIQUE MANDAT
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM MANDAT WHERE DOD_CODE in ({0});", lstNumeroCOMPTEaSuppr, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), False, Nothing)
                'recupère l'ID_MANDAT et purge l'historique des mandats

                Dim lstIdMandat As List(Of Object)
                ' Duplicate mandate ids are skipped so each history is purged once.
                lstIdMandat = New List(Of Object)
                Dim rowMandat As DataRow
                For Each rowMandat In tblDestinatairesRepere.Rows
                    If Not lstIdMandat.Contains(rowMandat("ID_MANDAT")) Then
                        lstIdMandat.Add(rowMandat("ID_MANDAT"))
                    End If
                Next
                PurgeHistoriqueMandat(lstIdMandat, blnIsB2B)

                'suppression du DOMICILIATION/COMPTE du destinataire 
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST in ({0});", lstIdDest, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), False, Nothing)
                ' The log is written before DESTINATAIRE is deleted because it reads DEST_CODE
                ' from that table. With a single recipient the code is shown; otherwise only the
                ' count is logged.
                If lstIdDest.Count = 1 Then
                    GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.Suppression, TypeElementLog.Destinataire, "", True, , True, , , Traduire("Suppression du destinataire") & " '" & TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), "DESTINATAIRE", "DEST_CODE", "ID_DEST = " & TransformeCStr(lstIdDest(0), False, True))) & "'", True)
                Else
                    GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.Suppression, TypeElementLog.Destinataire, "", True, , True, , , Traduire("Suppression de") & " " & lstIdDest.Count & " " & Traduire("destinataires"), True)
                End If

                'suppression du destinataire 
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM DESTINATAIRE WHERE ID_DEST in ({0});", lstIdDest, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), False, Nothing)
                'suppression des repères des destinataires associés 
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST in ({0});", lstIdDest, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), False, Nothing)
            End If
            If lstIdAS.Count > 0 OrElse blnoksupprepere = True Then
                'suppression de l'acceptation du destinataire par la société 
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM SOCIETE_DESTINATAIRE WHERE ID_DEST in ({0}) " & If(blnoksupprepere = True, "", " AND SOC_CODE = " & CStr(General.gintSocieteSelectionne & ";")), lstIdAS, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), False)
            End If
            ' The search panel is refreshed only when something was deleted. True is returned even
            ' when nothing was.
            Call RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes one recipient bank account (DOD_CODE = intIdCompte) together with its references and
    ''' mandates. Returns False, before any deletion, on a failed query, on debits of the selected
    ''' company not yet in a batch that use this account, or when the user does not confirm.
    ''' </summary>
    Public Function SDDSupprimerCompte(intIdCompte As Integer, blnIsB2B As Boolean) As Boolean
        'SUPPRESSION D'UN COMPTE, D'UNE DOMICILIATION, D'UN REPERE ET D'UNE ASSOCIATION
        'intIdCompte correspond à la ligne sélectionnée dans DG_Comptes où 0 correspond au destinataire
        'déclaration des variables
        Dim strRequeteSQL As String
        Dim tblDDComptes As DataTable = New DataTable
        Dim drComptes As DataRow
        Dim intRetour As Integer
        Dim tblRepere As DataTable
        Dim strRepere As String
        Dim drReperein As DataRow
        Dim strReperes As String
        Dim intReperes As Integer
        Dim tblReperesDestinataire As DataTable
        Dim tblComptes As DataTable
        Dim strCompte As String
        Dim strRepersuppr As String
        Dim strMandat As String
        Dim drDomicilationCompte As DataRow
        Dim strDomicilationCompte As String
        Dim strMandats As String

        '------Vérification qu'il n'y a pas de DOMICILIATION associée à une remise en cours
        strRequeteSQL = "SELECT DEBIT_DIRECT.DD_NUM FROM DEBIT_DIRECT " &
            "WHERE DEBIT_DIRECT.SOC_CODE = " & General.gintSocieteSelectionne & " And DEBIT_DIRECT.DOD_CODE = " & intIdCompte & " And DEBIT_DIRECT.REDD_NUM IS NULL ;"
        tblDDComptes = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
        If tblDDComptes Is Nothing Then
            Return False
            Exit Function
        End If
        If tblDDComptes.Rows.Count <> 0 Then
            AlerteAfficherMessage(8956)
            Return False
            Exit Function
        End If

        '------Recherche la liste des repères associés à ce compte
        intRetour = 0
        strReperes = "SELECT REPERE_DESTINATAIRE.DEST_REPERE FROM REPERE_DESTINATAIRE WHERE REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte & ";"
        tblReperesDestinataire = New DataTable
        tblReperesDestinataire = BaseDeDonnees.RecupererDonneesBase(strReperes, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
        'Si il y'a une erreur dans la BDD
        If tblReperesDestinataire Is Nothing Then
            Return False
            Exit Function
        End If
        'S'assure qu'il y a des repères
        If tblReperesDestinataire.Rows.Count <> 0 Then
            Dim drReperesDestinataire As DataRow
            Dim strRepersDestinataire As String
            strRepersDestinataire = " - "
            For Each drReperesDestinataire In tblReperesDestinataire.Rows
                strRepersDestinataire = strRepersDestinataire & drReperesDestinataire("DEST_REPERE").ToString() & " - "
            Next
            ' The message lists every reference of the account as " - A - B - ". A return of 6 is
            ' MsgBoxResult.Yes.
            intRetour = AlerteAfficherMessage(6423, strRepersDestinataire)
            'Si l'utilisateur ne choisit pas Oui alors la fonction s'arrete
            If intRetour = 6 Then

            Else
                Return False
                Exit Function
            End If
        End If

        '------Catalogue le log pour la suppression
        Dim rowLog As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOD_IBAN, DEST_CODE FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE WHERE DOD_CODE = " & intIdCompte & " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST", If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))

        '------suppression du COMPTE, du DOMICILIATION, du MANDAT, de ses REPERES et de son ASSOCIATION
        'suppression du Domiciliation/Compte
        strDomicilationCompte = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE DOD_CODE = " & intIdCompte & ";"
        ' The log row was read before this delete because it joins DOMICILIATION_DESTINATAIRE. The
        ' log is written only when that row was found.
        BaseDeDonnees.ExecuterRequete(strDomicilationCompte, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
        If Not rowLog Is Nothing Then GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.Suppression, TypeElementLog.Compte_Bancaire, "", True, , True, , , Traduire("Suppression du compte") & " '" & TransformeCStr(rowLog(0)) & "' " & Traduire("du destinataire") & " '" & TransformeCStr(rowLog(1)) & "'", True)
        'suppression des reperes du destinataire relié au Domiciliation/Compte
        strRepersuppr = "DELETE * FROM REPERE_DESTINATAIRE WHERE DOD_CODE = " & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(strRepersuppr, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
        'suppression du mandat du destinataire relié au Domiciliation/Compte
        strMandats = "DELETE * FROM MANDAT WHERE DOD_CODE = " & intIdCompte.ToString & ";"
        BaseDeDonnees.ExecuterRequete(strMandats, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)

        '------suppression du REPERE
        Dim i As Integer
        Dim tblsuppressionRepere As DataTable
        Dim strSuppRepere As String
        ' After the account's references are deleted, each one is counted again. Only a reference
        ' no other recipient still uses (count 0) goes to the group handling.
        If tblReperesDestinataire.Rows.Count <> 0 Then
            For i = 0 To tblReperesDestinataire.Rows.Count - 1
                strSuppRepere = "SELECT COUNT(ID_DEST) FROM REPERE_DESTINATAIRE WHERE DEST_REPERE = '" & Replace(CType(tblReperesDestinataire.Rows(i).Item("DEST_REPERE").ToString, String), "'", "''") & "';"
                tblsuppressionRepere = Nothing
                'retourn 0 si aucun destinataire n'est associé et 1 si au moins un destinataire est associé
                tblsuppressionRepere = BaseDeDonnees.RecupererDonneesBase(strSuppRepere, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
                'Si un soucis lors de la requete alors la fonction retourne 0
                If tblsuppressionRepere Is Nothing Then
                    Return False
                    Exit Function
                End If
                ' A False from this loop comes after the account, references and mandates are
                ' already deleted.
                If tblsuppressionRepere.Rows.Count = 0 Then
                    Return False
                    Exit Function
                End If
                If DirectCast(tblsuppressionRepere.Rows(0).Item(0), Integer) = 0 Then
                    SDDAjouterGroupe(CType(tblReperesDestinataire.Rows(i).Item("DEST_REPERE"), String), blnIsB2B)
                Else
                End If
            Next i
        End If
        Call RechercheMAJPanelRecherche(False, Nothing, False, True)
        Return True
    End Function

    ''' <summary>
    ''' Deletes each selected debit by DD_NUM after one confirmation (6415) that states the
    ''' selection count.
    ''' </summary>
    Public Function SDDSupprimerDebitDirect(blnIsB2B As Boolean) As Boolean
        ' cette fonction consiste en de supprimer tous les mouvements liés à un fichier SEPA Orienté Transfert Interbancaire comprise dans la table Debit_Direct
        ' déclaration des variables pour extraire les numéros de debit direct des enregistrements de la table Debit_Direct
        Dim lstSelectedRowHandles As New List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())
        Dim dgrid As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        Dim i As Integer, intDDNum As Integer
        Dim intId As Integer
        Dim tblDDComptes As DataTable = New DataTable
        Dim OBJRow As DataRowView
        Dim rowDebitDirect As DataRow
        Dim intRetour As MsgBoxResult
        Dim strRequeteSQL As String

        intRetour = AlerteAfficherMessage(6415, lstSelectedRowHandles.Count)
        'sinon aucun 
        If intRetour = MsgBoxResult.Yes Then
            'ouverture de la fenetre de confirmation de la suppression et exemine si l'utilisateur à cliqué sur oui
            '---------- Trouve les identifiants des débits directs à supprimer
            For Each i In lstSelectedRowHandles
                OBJRow = dgrid.GetRow(i)
                If i <> -1 Then
                    intDDNum = CType(OBJRow.Row("DD_NUM"), Integer)
                Else

                End If
                ' Supprime le mouvement dans la base de données
                strRequeteSQL = "DELETE * FROM DEBIT_DIRECT WHERE DD_NUM = " & intDDNum & ";"
                BaseDeDonnees.ExecuterRequete(strRequeteSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
                'effectue la suppression et met à jour la recherche
            Next i
            Call RechercheMAJPanelRecherche(False, Nothing, False, True)
        Else
            'annule la suppression
            Return False
            Exit Function
        End If

        Return True
    End Function

    ''' <summary>
    ''' Deletes each selected batch: first its debits, then the REMISE_DD row. One confirmation
    ''' covers the whole selection.
    ''' </summary>
    Public Function SDDSupprimerRemise(blnIsB2B As Boolean) As Boolean
        ' déclare les variables
        Dim lstSelectedRowHandles As New List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())
        Dim dgrid As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        Dim i As Integer, intREDD As Integer
        Dim intId As Integer
        Dim intRetour As MsgBoxResult
        Dim strRequeteSQL As String
        Dim tblMontantRemise As DataTable
        Dim decMontant As Decimal
        Dim rowRemise As DataRowView
        Dim rowMontant As DataRow

        '------Vérifie si il y a une ou plus de remise dans la sélection
        If lstSelectedRowHandles.Count > 1 Then
            ' Several batches use message 64401 with the count; a single batch uses 6440.
            intRetour = AlerteAfficherMessage(64401, lstSelectedRowHandles.Count)
        Else
            intRetour = AlerteAfficherMessage(6440)
        End If
        If intRetour <> MsgBoxResult.Yes Then
            'ouverture de la fenetre de confirmation de la suppression et exemine si l'utilisateur à cliqué sur oui
            'annule la suppression
            Return False
            Exit Function
        End If
        '------Trouve l'identifiant de la remise SEPA a supprimer
        For Each i In lstSelectedRowHandles
            rowRemise = dgrid.GetRow(i)
            If i <> -1 Then
                intREDD = CType(rowRemise.Row("REDD_NUM"), Integer)
            Else

            End If

            'Trouve le montant total de la remise 

            decMontant = 0

            ' The total is read before the debits are deleted because the log needs it. A SUM over
            ' no rows is null, which leaves the amount at 0.
            strRequeteSQL = "SELECT SUM(DEBIT_DIRECT.DD_MONTANT) FROM DEBIT_DIRECT WHERE DEBIT_DIRECT.REDD_NUM= " & intREDD & ";"
            rowMontant = BaseDeDonnees.RecupererDonneesDataRow(strRequeteSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD))
            If rowMontant IsNot Nothing AndAlso Not rowMontant.IsNull(0) Then
                decMontant = CType(rowMontant(0), Decimal)
            End If

            '------Supprime la remise
            'supprime les mouvements de la remise dans la base de données de la table debit_direct
            strRequeteSQL = "DELETE * FROM DEBIT_DIRECT WHERE REDD_NUM = " & intREDD & ";"
            BaseDeDonnees.ExecuterRequete(strRequeteSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)
            'supprime la remise dans la base de données de la table remiseDD
            strRequeteSQL = "DELETE * FROM REMISE_DD WHERE REDD_NUM = " & intREDD & ";"
            BaseDeDonnees.ExecuterRequete(strRequeteSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD), True)

            ' A zero amount is left out of the log text. Otherwise it is rounded to 5 places,
            ' formatted with 2 decimals and followed by EUR.
            GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.Suppression, TypeElementLog.Remise, "", True, , True, , , Traduire("Correction d'une remise de prélèvement SEPA") & IIf(decMontant = 0, "", " " & Traduire("de") & " " & FormaterMontant(CStr(Math.Round(decMontant, 5)), 2) & " EUR").ToString(), True)

            'la suppression est effectuée puis mise à jour la recherche
        Next i
        Call RechercheMAJPanelRecherche(False, Nothing, False, True)
        Return True
    End Function
End Module
