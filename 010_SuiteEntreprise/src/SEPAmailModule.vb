Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesFichiers
Imports TurboDLL.GestionDesFichiersIni

''' <summary>
''' Module SEPAmailModule : gestion des fonctions relatives au produit "SEPAmail RUBIS"
''' </summary>
Module SEPAmailModule

#Region "RECUPERATION DES DONNEES"

    ''' <summary>
    ''' Members have no explicit values, so they take 0 to 5 in declaration order, from EN_ATTENTE
    ''' at 0 to ERREUR_TECHNIQUE at 5. Inserting or moving a member shifts every later value. REFUSE
    ''' and ERREUR_TECHNIQUE carry no summary. EN_ATTENTE is also the literal text that
    ''' SMRRepresenterLesDRE writes into ETAT_DRE when it resets requests.
    ''' </summary>
    Enum SMREnumEtatDRE
        ''' <summary> Un DRE est créé par sa mise sur table.  </summary>
        EN_ATTENTE
        ''' <summary> Le DRE n'a pas été accepté par le débiteur dans les délais et a expiré.  </summary>
        EXPIRE
        ''' <summary> Le créancier autorise le recouvrement du montant initial ou du montant modifié par le débiteur. </summary>
        ACCEPTE
        REFUSE
        ''' <summary> Le créancier autorise le recouvrement uniquement du montant modifié par le débiteur. </summary>
        ACCEPTE_PARTIEL
        ERREUR_TECHNIQUE
    End Enum

    ' Variable Globale contenant les informations récupérées automatiquement sur les colonnes lors de l'execution d'un Enroll 
    Public dtResultEnroll As DataTable = Nothing


    ''' <summary>  Enumeration des colonnes de la datatable récupérant les données D02 du fichier .zip d'enroll  </summary>
    Enum ColonnesSMRResult
        'Nom des colonnes de la DataTable cible
        ID_LIGNE
        ''' <summary>
        ''' SMRCreerDTResultEnroll turns each member into one column of the enroll result table, in
        ''' declaration order. Adding, removing or reordering members therefore changes the table's
        ''' columns and their positions. ID_DEST and IS_TROUVE are matched by name there to get
        ''' Integer columns; every other member gives a String column.
        ''' </summary>
        NOM_FICHIER
        SOC_NOM
        SOC_CODE
        RS_FICHIER
        RS_BDD
        ICQX
        QXBAN_FICHIER
        QXBAN_BDD
        IBAN_FICHIER
        IBAN_BDD
        ID_DEST
        DEST_CODE_FICHIER
        DEST_CODE
        DOMICILIATION_BDD
        DOMICILIATION_FICHIER
        SEND_FULL_INVOICE
        ENROLLED
        DEST_AD1_BDD
        DEST_AD2_BDD
        DEST_MAIL_BDD
        CUST_REF
        DEST_REF_BDD
        IS_TROUVE
        ACTION
        PANEL3_DEST_CODE
        PANEL3_DEST_RS
        PANEL3_DOMICILIATION
        PANEL3_IBAN
        PANEL3_QXBAN
        PANEL3_IDENTIFIANT
        DOD_CODE
    End Enum

    ''' <summary>Variable contenant l'id du destinataire dont on va utiliser les données</summary>
    Dim intIdDestCourant As Integer = -1

    ''' <summary>Variable indiquant que l'on doit tester</summary>
    Dim blnNeedControleCoherenceBicIban As Boolean = False

    ''' <summary>Variable contenant sous forme de table les informations contenues dans le fichier xml</summary>
    Private TableDetailFichierInfoComplementaire As New DataTable


    ''' <summary>
    ''' Procedure RECUPERER la DataTable des DESTINATAIRES (et leurs domiciliations et autres repères et societés).
    ''' </summary>
    ''' <param name="intIdBDestinataire">identifiant du destinataire pour lequel une requete va etre soumise</param>
    ''' <param name="objTable">Datatable contenant les elements du destinataire fournis dans la requete SQL ci-dessous</param>
    ''' <param name="blnFiltre">Boolean permettant de savoir si l'appel vient du formulaire de Filtrage ou pas</param>
    ''' <param name="strRepere">Chaine de caractere correspondant au Repere choisi (utile pour le filtrage)</param>
    Public Function SMRRecupererDonneesDestinataire(ByVal intIdBDestinataire As Integer, ByRef objTable As DataTable, _
                                                    Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "") As Boolean
        ' There are two query shapes. Filter mode returns one row per account of the destinataire
        ' tied to strRepere, with that repère's amount and options. The default mode returns one
        ' row per account, with a company count and one repère's options taken with FIRST. Text
        ' values are quoted by doubling single quotes; the id is numeric.
        Dim strSelect As String
        If blnFiltre Then
            ' Implicit inner joins are used, so an account with no row for strRepere, or a
            ' destinataire with no company link, yields nothing. SOCIETE_DESTINATAIRE is joined
            ' only to require a link. The GROUP BY over every selected column collapses the
            ' duplicate rows that several company links would otherwise produce.
            strSelect = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS , " & _
                        " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CODEPAYS, " & _
                        " DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                        " DOMICILIATION_DESTINATAIRE.DOD_IBAN, DOMICILIATION_DESTINATAIRE.DOD_QXBAN, DOMICILIATION_DESTINATAIRE.ID_BANQUE, " & _
                        " REPERE_DESTINATAIRE.DEST_REF_ID, REPERE_DESTINATAIRE.DEST_CODEPAYS_BDF, REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                        " REPERE_DESTINATAIRE.DEST_RI, REPERE_DESTINATAIRE.MODIF_MONTANT_ACCEPTEE, " & _
                        " REPERE_DESTINATAIRE.PAIEMENT_IMMEDIAT, REPERE_DESTINATAIRE.NB_JOURS_AVANT_EXPIRATION, " & _
                        " REPERE_DESTINATAIRE.PREFERENCE_IMMEDIATE " & _
                        " FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE " & _
                        " WHERE DESTINATAIRE.ID_DEST= " & intIdBDestinataire & " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                        " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                        " AND REPERE_DESTINATAIRE.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE  " & _
                        " AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                        " GROUP BY DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, " & _
                        " DESTINATAIRE.DEST_CODEPAYS, DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, DOMICILIATION_DESTINATAIRE.DOD_IBAN," & _
                        "DOMICILIATION_DESTINATAIRE.DOD_QXBAN, " & _
                        " DOMICILIATION_DESTINATAIRE.ID_BANQUE, DOMICILIATION_DESTINATAIRE.ID_DEST, REPERE_DESTINATAIRE.DEST_REF_ID, " & _
                        "REPERE_DESTINATAIRE.DEST_CODEPAYS_BDF, REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                        " REPERE_DESTINATAIRE.DEST_RI,  REPERE_DESTINATAIRE.MODIF_MONTANT_ACCEPTEE, " & _
                        " REPERE_DESTINATAIRE.PAIEMENT_IMMEDIAT,  REPERE_DESTINATAIRE.NB_JOURS_AVANT_EXPIRATION, " & _
                        " REPERE_DESTINATAIRE.PREFERENCE_IMMEDIATE " & _
                        " ORDER BY DOMICILIATION_DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_AGENCE;"
        Else
            ' The LEFT JOIN on accounts keeps a destinataire that has none; it comes back as a
            ' single row with DOD_CODE null, which SMRRemplirComboCompte detects. The INNER JOIN
            ' on SOCIETE_DESTINATAIRE drops destinataires linked to no company. Grouping is per
            ' account, so NB_SOCIETE counts the joined rows of each account group. FIRST picks one
            ' repère's options when an account belongs to several repères.
            strSelect = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS , " & _
                        " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CODEPAYS, " & _
                        " DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                        " DOMICILIATION_DESTINATAIRE.DOD_IBAN, DOMICILIATION_DESTINATAIRE.DOD_QXBAN, DOMICILIATION_DESTINATAIRE.ID_BANQUE, " & _
                        " count(SOCIETE_DESTINATAIRE.SOC_CODE) AS NB_SOCIETE, " & _
                        " FIRST(REPERE_DESTINATAIRE.DEST_RI) AS DEST_RI, FIRST(REPERE_DESTINATAIRE.MODIF_MONTANT_ACCEPTEE) AS MODIF_MONTANT_ACCEPTEE, " & _
                        " FIRST(REPERE_DESTINATAIRE.PAIEMENT_IMMEDIAT) AS PAIEMENT_IMMEDIAT, FIRST(REPERE_DESTINATAIRE.NB_JOURS_AVANT_EXPIRATION) AS NB_JOURS_AVANT_EXPIRATION, " & _
                        " FIRST(REPERE_DESTINATAIRE.PREFERENCE_IMMEDIATE) AS PREFERENCE_IMMEDIATE " & _
                        " FROM ((DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                        " INNER JOIN SOCIETE_DESTINATAIRE on  SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST) LEFT JOIN REPERE_DESTINATAIRE on REPERE_DESTINATAIRE.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE " & _
                        " WHERE DESTINATAIRE.ID_DEST= " & intIdBDestinataire & " GROUP BY DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                        " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CODEPAYS, DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                        " DOMICILIATION_DESTINATAIRE.DOD_AGENCE, DOMICILIATION_DESTINATAIRE.DOD_IBAN, DOMICILIATION_DESTINATAIRE.DOD_QXBAN, DOMICILIATION_DESTINATAIRE.ID_BANQUE, DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                        " ORDER BY DOMICILIATION_DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_AGENCE;"
        End If

        objTable = Nothing
        objTable = RecupererDonneesBase(strSelect, _
                                         AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        ' The result replaces whatever table the caller passed in. True only means the query
        ' returned a table; an empty table still gives True, so callers test Rows.Count to detect
        ' "not found".
        If objTable Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' Fonction permettant l'affichage des destinataires à l'utilisateur
    ''' </summary>
    ''' <param name="objTableCodesDest">Datatable contenant les elements des destinataires</param>
    ''' <param name="combo">Combo Box concernée</param>
    ''' <param name="blnActiverEventCboSelectChanged">Boolean correspondant à l'activation du Event</param>
    ''' <param name="blnFiltre">Boolean permettant de savoir si l'appel vient du formulaire de Filtrage ou pas</param>
    ''' <param name="strRepere">Chaine de caractere correspondant au Repere choisi (utile pour le filtrage)</param>
    Public Sub SMRRemplirComboDest(ByRef objTableCodesDest As DataTable, _
                                    ByRef combo As ComboAlphaNum, _
                                    ByRef blnActiverEventCboSelectChanged As Boolean, _
                                    Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "")

        Dim strSelect As String
        ' The caller's flag is lowered while the combo is rebound, so a selection-changed handler
        ' that checks it can ignore the events raised by the DataSource change. It is set back to
        ' True at the end, even when the query returns Nothing.
        blnActiverEventCboSelectChanged = False

        If blnFiltre Then
            ' Filter mode lists only destinataires of the current company that have an account in
            ' the named repère. DISTINCT removes the duplicates that several accounts in the
            ' repère would produce.
            strSelect = "SELECT DISTINCT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE " & _
                        " FROM DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & " AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                        " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                        " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST  " & _
                    " AND DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE"
        Else
            ' Default mode lists every destinataire linked to the current company, with or without
            ' an account. DISTINCTROW is the Access keyword that drops duplicate records coming
            ' from the LEFT JOIN with accounts.
            strSelect = "SELECT DISTINCTROW [DESTINATAIRE].[ID_DEST], [DESTINATAIRE].[DEST_CODE] " & _
                        " FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                        " INNER JOIN SOCIETE_DESTINATAIRE on  SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne
        End If
        ' The ORDER BY is appended last so that it follows the WHERE clause of either query.
        strSelect = strSelect & " ORDER BY DESTINATAIRE.DEST_CODE ;"
        objTableCodesDest = Nothing
        objTableCodesDest = RecupererDonneesBase(strSelect, _
                                           AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        ' ajoute une ligne "Nouveau" à la datatable puis attribution à la comboboxgrille
        If objTableCodesDest IsNot Nothing Then
            Dim drNouveau As DataRow

            ' The "Nouveau....." entry with ID_DEST 0 is appended after the sorted rows, so it
            ' shows last in the combo. It is skipped in filter mode and when the company has no
            ' destinataire. In that case the list is empty rather than holding only that entry.
            If Not blnFiltre AndAlso objTableCodesDest.Rows.Count <> 0 Then
                drNouveau = objTableCodesDest.NewRow
                drNouveau("ID_DEST") = "0"
                drNouveau("DEST_CODE") = "Nouveau....."
                objTableCodesDest.Rows.Add(drNouveau)
            End If

            ' DataSource is cleared, the members are set, and the new table is bound last. This
            ' way the combo never shows the new table through the previous DisplayMember and
            ' ValueMember. When the query returns Nothing, the combo keeps its old binding.
            combo.DataSource = Nothing
            combo.DisplayMember = "DEST_CODE"
            combo.ValueMember = "ID_DEST"
            combo.DataSource = objTableCodesDest
        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Fonction retournant le résultat de la recherche de l'ID Banque recherchée
    ''' </summary>
    ''' <param name="objTable">Table retournant le résultat appelée par référence</param>
    ''' <param name="idBanque">Id de la Banque</param>
    ''' <returns>Boolean</returns>
    Public Function SMRTestPresenceBaseBanque(ByRef objTable As DataTable, Optional ByVal idBanque As Integer = -1, _
                                                Optional ByVal strBanque As String = Nothing) As Boolean
        Dim strSelect As String

        ' Leaving idBanque at -1 switches to a lookup by bank name (BQE_NOM), with the name's
        ' quotes doubled. Either way only ID_BANQUE is returned, and True only means the query
        ' ran.
        If idBanque = -1 Then
            strSelect = "SELECT BANQUE.ID_BANQUE FROM BANQUE WHERE BANQUE.BQE_NOM = '" & Replace(strBanque, "'", "''") & "'; "
        Else
            strSelect = "SELECT BANQUE.ID_BANQUE FROM BANQUE WHERE BANQUE.ID_BANQUE = " & idBanque & "; "
        End If

        objTable = Nothing
        objTable = RecupererDonneesBase(strSelect, _
                                         AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        If objTable Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Fonction retournant le résultat de la recherche de l'ID Destinataire et si il a plusieurs comptes et societes
    ''' </summary>
    ''' <param name="objTable">Table retournant le résultat appelée par référence</param>
    ''' <param name="IdDEST">Id du destinataire</param>
    ''' <param name="strCodeDest">Code du destinataire</param>
    ''' <returns>Boolean</returns>
    Public Function SMRTestPresenceBaseDestinataire(ByRef objTable As DataTable, _
                                               Optional ByVal IdDEST As Integer = -1, _
                                               Optional ByVal strCodeDest As String = Nothing) As Boolean
        Dim strSelect As String

        ' Both joins are LEFT joins, so a destinataire with no account or no company link still
        ' returns a row, with nulls in those columns. The lookup is by DEST_CODE when IdDEST is
        ' -1, otherwise by ID_DEST.
        strSelect = "SELECT DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE , SOCIETE_DESTINATAIRE.SOC_CODE, " & _
                      "count(SOCIETE_DESTINATAIRE.SOC_CODE) AS NB_SOCIETE " & _
                      " FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                      " LEFT JOIN SOCIETE_DESTINATAIRE on  SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST "
        If IdDEST = -1 Then
            strSelect = strSelect & " WHERE DESTINATAIRE.DEST_CODE  = '" & Replace(strCodeDest, "'", "''") & "' "
        Else
            strSelect = strSelect & " WHERE DESTINATAIRE.ID_DEST  = " & IdDEST & " "
        End If

        ' SOC_CODE is part of the GROUP BY, so each returned row is one account and company pair.
        ' NB_SOCIETE counts rows inside that pair and is 0 when SOC_CODE is null. The number of
        ' companies is the number of distinct SOC_CODE values across the returned rows.
        strSelect = strSelect & " GROUP BY DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE , SOCIETE_DESTINATAIRE.SOC_CODE;"

        objTable = Nothing
        objTable = RecupererDonneesBase(strSelect, _
                                         AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        If objTable Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

#Region "SUPPRESSION D'ELEMENT"

    ''' <summary>
    ''' Fonction permettant de SUPPRIMER un destinataire de la Base (SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE, REPERE_DESTINATAIRE, DEMANDE_REGLEMENT) et mise à jour du panel de recherche
    ''' </summary>
    ''' <remarks>Appelée par le bouton de suppression ou la touche Suppr des tables SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE et REPERE_DESTINATAIRE/DEMANDE_REGLEMENT</remarks>
    Public Function SMRSupprimerDestinataire(Optional ByVal IdDestASupprimer As Integer = -1) As Boolean
        ' First, the routine refuses when a request of the current company that is not yet in a
        ' remise (REDRE_NUM null) uses one of the destinataires. After confirmation, each id is
        ' either deleted everywhere or only unlinked from the current company, depending on its
        ' company links. Group rows are queued first for repères that would lose their only
        ' member.
        Dim blnIsAlerteConfirmeeSupDestInexistantAilleur As Boolean
        Dim oldView As GridView = DataGrid1.DatagridRecupererView
        Dim lstIdFromGrid As New List(Of Integer)(oldView.GetSelectedRows)
        Dim gvVue As GridView = DataGrid1.DatagridRecupererView
        Dim lstId As List(Of Object)
        Dim intId As Integer = gintIdElementSelectionne
        Dim objTableDRE As New DataTable
        Dim strSelect As String
        Dim lstQueryTransaction As List(Of String)
        Dim drv As DataRowView

        Dim objTableAutresComptesPP As DataTable

        ' An explicit id replaces the grid selection with the single handle -1. Both loops treat
        ' -1 as "keep intId" and never read that row, so the passed id is the only one processed.
        If IdDestASupprimer <> -1 Then
            intId = IdDestASupprimer
            lstIdFromGrid = New List(Of Integer)(New Integer() {-1})
        End If

        lstId = New List(Of Object)

        ' lstId collects the ids for the IN ({0}) lists of the two checks below. For each selected
        ' row, its ID_DEST overwrites intId before being added.
        For Each Idx As Integer In lstIdFromGrid
            drv = CType(gvVue.GetRow(Idx), DataRowView)
            If Idx <> -1 Then
                intId = drv.Row("ID_DEST")
            End If
            lstId.Add(intId)
        Next

        'TEST POUR VOIR SI LA SUPPRESSION N'IMPACTE PAS UNE DRE UNIQUE (QUI A ENCORE SA PLACE DANS UNE REMISE)
        objTableDRE = BaseDeDonnees.RecupererDonneesBaseIndices("SELECT DEMANDE_REGLEMENT.DRE_NUM FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.SOC_CODE = " & gintSocieteSelectionne & " And DEMANDE_REGLEMENT.REDRE_NUM IS NULL And DEMANDE_REGLEMENT.ID_DEST in ({0});", lstId, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, False)

        'TEST POUR VOIR SI LE DESTINATAIRE EST LIE A UN REPERE ET A UNE SOCIETE 
        objTableAutresComptesPP = New DataTable
        ' Both checks run before any prompt. The pending-request check is limited to the current
        ' company, while repère membership is looked up across every repère. The id list is passed
        ' for the IN ({0}) clause.
        objTableAutresComptesPP = BaseDeDonnees.RecupererDonneesBaseIndices("SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE FROM REPERE_DESTINATAIRE WHERE REPERE_DESTINATAIRE.ID_DEST in ({0});", lstId, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, False)

        'Si il y a une dre (On ne supprime pas)
        If objTableDRE Is Nothing Then
            ' A failed lookup (Nothing) stops silently. Only a non-empty result shows refusal
            ' message 89152.
            Return False
        ElseIf objTableDRE.Rows.Count <> 0 Then
            AlerteAfficherMessage(89152)
            Return False
        End If
        'Si il ne figure pas dans un repere (Pas de réactualisation du repère donc plus aucune opération effectuée après)
        If objTableAutresComptesPP Is Nothing Then
            Return False
        ElseIf objTableAutresComptesPP.Rows.Count <> 0 Then
            Dim strNomRepere As String = " - "
            Dim rpsSilence As MsgBoxResult

            ' The message choice depends only on the number of selected rows: the plural message
            ' for several, the singular one otherwise. An explicit id counts as one row. Any
            ' answer other than Yes cancels before anything is written.
            If lstIdFromGrid.Count > 1 Then
                rpsSilence = AlerteAfficherMessage(64201)
            Else
                rpsSilence = AlerteAfficherMessage(6420)
            End If

            If rpsSilence <> MsgBoxResult.Yes Then Return False
        Else
            Dim rpsSilence As MsgBoxResult
            ' The same choice applies to destinataires outside any repère; the plural message here
            ' also receives the selected row count.
            If lstIdFromGrid.Count > 1 Then
                rpsSilence = AlerteAfficherMessage(64061, lstIdFromGrid.Count)
            Else
                rpsSilence = AlerteAfficherMessage(6406)
            End If
            If rpsSilence <> MsgBoxResult.Yes Then Return False
        End If

        'ON RECOMPOSE LES REPERES
        lstQueryTransaction = New List(Of String)
        'On recupere l'ensemble des repères
        strSelect = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.ID_DEST FROM REPERE_DESTINATAIRE;"
        ' From here on, decisions use two full snapshots: every distinct (repère, destinataire)
        ' pair, and every company link row. Both are read once and then searched in memory with
        ' DataTable.Select for each id.
        objTableAutresComptesPP = BaseDeDonnees.RecupererDonneesBase(strSelect, _
                                   AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        'On récupere l'ensemble des destinataire et des sociétés (pour savoir ceux qui sont repris dans d'autres sociétés)
        objTableDRE = Nothing
        strSelect = "SELECT ID_DEST FROM SOCIETE_DESTINATAIRE;"

        objTableDRE = BaseDeDonnees.RecupererDonneesBase(strSelect, _
                                        AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        Dim lstIdADeleteFromAllSociete As New List(Of Object)
        Dim lstIdADeleteFromCurSociete As New List(Of Object)

        blnIsAlerteConfirmeeSupDestInexistantAilleur = False
        ' A destinataire with at most one company link row is deleted everywhere. With more links,
        ' it is only unlinked from the current company, unless it is removed alone and the user
        ' answers Yes to message 69687, which deletes it everywhere. Example: id 7 is linked to
        ' companies 1 and 2 and removed alone while company 1 is current. Answering No keeps it
        ' for company 2; Yes removes it completely.
        For Each Idx As Integer In lstIdFromGrid
            drv = CType(gvVue.GetRow(Idx), DataRowView)

            Dim lstDr As New List(Of DataRow)
            If Idx <> -1 Then
                intId = drv.Row("ID_DEST")
            End If

            ' These are the rows of this destinataire in the repère snapshot. Each names a repère
            ' to re-check below.
            lstDr.AddRange(objTableAutresComptesPP.Select("ID_DEST = " & intId, "ID_DEST"))

            If lstDr Is Nothing Then
                Return False

            End If
            If objTableDRE.Select("ID_DEST = " & intId, "ID_DEST") Is Nothing Then
                Return False
            End If

            Dim blnIsAlerteTriviale As Boolean

            ' AndAlso short-circuits, so the prompt appears only for a destinataire with several
            ' links during a single-row removal. The flag can therefore be True only in a run that
            ' handles one id. When the final SOCIETE_DESTINATAIRE delete drops its company filter,
            ' the id list holds that one id only.
            If objTableDRE.Select("ID_DEST = " & intId, "ID_DEST").Length > 1 AndAlso lstIdFromGrid.Count = 1 AndAlso AlerteAfficherMessage(69687) = MsgBoxResult.Yes Then
                blnIsAlerteTriviale = True
            Else
                blnIsAlerteTriviale = False
            End If
            blnIsAlerteConfirmeeSupDestInexistantAilleur = blnIsAlerteTriviale

            If objTableDRE.Select("ID_DEST = " & intId, "ID_DEST").Length <= 1 OrElse blnIsAlerteConfirmeeSupDestInexistantAilleur Then
                lstIdADeleteFromAllSociete.Add(intId)
                lstIdADeleteFromCurSociete.Add(intId)
                'On vérifie si il ne reste pas un compte
                If lstDr.Count Then
                    For j As Integer = 0 To lstDr.Count - 1
                        Dim dr() As DataRow
                        dr = objTableAutresComptesPP.Select("DEST_REPERE = '" & Replace(CStr(lstDr(j)("DEST_REPERE")), "'", "''") & "'", "DEST_REPERE")
                        If dr Is Nothing Then
                            Return False
                        End If
                        If dr.Length = 1 Then
                            SMRAjouterGroupeViaTransaction(lstDr(j).Item("DEST_REPERE"), lstQueryTransaction)
                        End If
                    Next
                End If
            Else
                lstIdADeleteFromCurSociete.Add(intId)
            End If
        Next
        ' The queued group-row inserts run as one transaction before the deletes; an empty list
        ' inserts nothing. These rows carry ID_DEST -100, so the later delete by the removed ids
        ' leaves them in place.
        BaseDeDonnees.ExecuterTransaction(lstQueryTransaction, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
        If lstIdADeleteFromAllSociete.Count > 0 OrElse lstIdADeleteFromCurSociete.Count > 0 OrElse blnIsAlerteConfirmeeSupDestInexistantAilleur Then
            If lstIdADeleteFromAllSociete.Count > 0 Then
                ' Deletion order: accounts, then the log entry, then the destinataire row and its
                ' repère rows. The single-destinataire log reads DEST_CODE from DESTINATAIRE, so
                ' it must run before that row is deleted.
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST in ({0});", lstIdADeleteFromAllSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
                ' Insertion en LOG
                If lstIdADeleteFromAllSociete.Count = 1 Then
                    TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS"), TurboDLL.GestionLogs.CodeActionLog.SUPPRESSION, TurboDLL.GestionLogs.TypeElementLog.DESTINATAIRE, , True, , True, , , TurboDLL.General.Traduire("Suppression du destinataire") & " '" & TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, "DESTINATAIRE", "DEST_CODE", "ID_DEST = " & TurboDLL.General.TransformeCStr(lstIdADeleteFromAllSociete(0)))) & "'", True)
                Else
                    TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS"), TurboDLL.GestionLogs.CodeActionLog.SUPPRESSION, TurboDLL.GestionLogs.TypeElementLog.DESTINATAIRE, , True, , True, , , TurboDLL.General.Traduire("Suppression de") & " " & lstIdADeleteFromAllSociete.Count & " " & TurboDLL.General.Traduire("destinataires"), True)
                End If
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM DESTINATAIRE WHERE ID_DEST in ({0});", lstIdADeleteFromAllSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST in ({0});", lstIdADeleteFromAllSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
            End If

            If lstIdADeleteFromCurSociete.Count > 0 OrElse blnIsAlerteConfirmeeSupDestInexistantAilleur Then
                ' Without the flag, only the current company's link is removed. With the flag, the
                ' company filter is dropped and every link of the id goes. The trailing text is
                ' appended only in the filtered case, so the unfiltered statement ends without a
                ' semicolon.
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM SOCIETE_DESTINATAIRE WHERE ID_DEST in ({0}) " & If(blnIsAlerteConfirmeeSupDestInexistantAilleur, "", "AND SOC_CODE = " & gintSocieteSelectionne & ";"), lstIdADeleteFromCurSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
            End If
            'Mise à jour du panel de recherche
            Recherche.RechercheMAJPanelRecherche()

        End If

        ' True is returned once past the confirmation, whatever the individual deletes returned.
        Return True
    End Function


    ''' <summary>
    ''' Supprimer d'une société les ultimate creditor
    ''' </summary>
    ''' <param name="intIdDest">Identifiant du destinataire</param>
    ''' <param name="StrUltCdtRS">Raison Sociale de Ultimate Creditor </param>
    Public Function SMRSupprimerUltimateCreditor(ByVal intIdDest As Integer, ByVal StrUltCdtRS As String) As Boolean
        Dim strSelect As String
        Dim objTable As DataTable
        Dim strRequete As String
        Dim Rps As MsgBoxResult
        ' After confirmation, this refuses while a request of this destinataire still uses the
        ' ultimate creditor name. Otherwise it deletes the matching ULTIMATE_CREDITOR rows for
        ' that name and destinataire. Returns False on refusal, cancel or a failed lookup.
        Rps = AlerteAfficherMessage(64081)
        If Rps = MsgBoxResult.Yes Then
            ' A pending request is one with REDRE_NUM null, meaning it is not yet attached to a
            ' remise. Requests already in a remise do not block the delete.
            strSelect = " SELECT * FROM DEMANDE_REGLEMENT " & _
                           " WHERE ULTCDT_RS = '" & Replace(StrUltCdtRS, "'", "''") & "'" & _
                                 " AND ID_DEST= " & intIdDest & _
                                 " AND REDRE_NUM IS NULL;"
            objTable = RecupererDonneesBase(strSelect, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            If objTable Is Nothing Then Return False
            If objTable.Rows.Count = 0 Then
                strSelect = " SELECT * FROM ULTIMATE_CREDITOR " & _
                               " WHERE ULTCDT_RS = '" & Replace(StrUltCdtRS, "'", "''") & "' AND ID_DEST = " & intIdDest & " ; "


                objTable = Nothing
                objTable = RecupererDonneesBase(strSelect, _
                                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

                ' The delete runs only when matching ULTIMATE_CREDITOR rows exist. No match, or a
                ' failed second lookup, still ends with True.
                If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                Else
                    If objTable.Rows.Count <> 0 Then
                        strRequete = " DELETE FROM ULTIMATE_CREDITOR " & _
                          " WHERE ULTCDT_RS = '" & Replace(StrUltCdtRS, "'", "''") & "' AND ID_DEST = " & intIdDest & " ; "
                        ExecuterRequete(strRequete, _
                                  AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                    End If
                End If
            Else
                AlerteAfficherMessage(1130)
                Return False
            End If
        Else
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Supprimer un compte 
    ''' ( Modification si aucun autre compte présent sur les repères figurant dans le groupe )
    ''' </summary>
    '''  <param name="intIdCompte">Identifiant du compte dans la Table DOMICILIATION_DESTINATAIRE à supprimer</param>
    Public Function SMRSupprimerCompte(ByVal intIdCompte As Integer) As Boolean
        Dim strSelect As String
        Dim objTableDRE As DataTable
        Dim strRequete As String
        Dim objTableRepi As DataTable
        Dim objDrDestinataire As DataRow
        Dim strListeRepere As String
        Dim rpsSilence As Integer
        Dim strSelectCompteRepere As String
        Dim intCompte As Integer
        Dim objTableCompteRepere As DataTable

        ' Verifier si un autre compte existe sur le même repere existe 
        ' Si oui vérifier s'il s'agit de la personne sinon supprimer
        ' Si non vérifier s'il y a toujours un compte relié au repere de la DRE pour les DRE en attente d'émission 
        ' Si un compte existe    => valider et modifier la demande de règlement et mettre à jour le grid
        ' S'il n'existe plus de compte => refuser et modifier la demande de règlement

        'TEST POUR VOIR SI LA SUPPRESSION N'IMPACTE PAS UNE DRE  
        strSelect = "SELECT DEMANDE_REGLEMENT.DRE_NUM" & _
                    " FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.SOC_CODE = " & gintSocieteSelectionne & _
                    " And DEMANDE_REGLEMENT.DOD_CODE = " & intIdCompte & " And DEMANDE_REGLEMENT.REDRE_NUM IS NULL ;"
        objTableDRE = New DataTable
        ' Only requests of the current company that are not yet in a remise block the delete.
        ' Requests of other companies that use the same account do not.
        objTableDRE = BaseDeDonnees.RecupererDonneesBase(strSelect, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        'Si il y a une dre (On ne supprime pas)

        If objTableDRE Is Nothing Then
            Return False
        ElseIf objTableDRE.Rows.Count <> 0 Then
            AlerteAfficherMessage(89561)
            Return False
        Else

            rpsSilence = 0
            ' rechercher le ou les repères en communs de ces comptes pour ce destinaire 
            strSelect = "SELECT REPERE_DESTINATAIRE.DEST_REPERE " & _
                                 " FROM REPERE_DESTINATAIRE" & _
                                 " WHERE REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte & ";"

            objTableRepi = New DataTable
            objTableRepi = RecupererDonneesBase(strSelect, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            If objTableRepi Is Nothing Then
                Return False
            End If

            ' Si il existe un repère rattaché, on stocke les repères afin d'avertir l'utilisateur
            If objTableRepi.Rows.Count <> 0 Then
                ' The warning lists every repère holding the account, as " - A - B - ". The value
                ' 6 is MsgBoxResult.Yes, so any other answer cancels before anything is deleted.
                strListeRepere = " - "
                For Each objdr As DataRow In objTableRepi.Rows
                    strListeRepere = strListeRepere & objdr.Item("DEST_REPERE").ToString & " - "
                Next

                rpsSilence = AlerteAfficherMessage(6423, strListeRepere)
                If rpsSilence <> 6 Then Return False
            End If

            ' The IBAN and DEST_CODE are read before the DELETE, because the join needs the
            ' account row. They serve only the log text; a missing row just skips the log entry.
            objDrDestinataire = RecupererDonneesDataRow("SELECT DOD_IBAN AS RIB, DEST_CODE " & _
                                                        "FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE " & _
                                                        "WHERE DOD_CODE = " & intIdCompte & " " & _
                                                            "AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST", AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            ' Suppression en base de données 
            ' Suppression de la relation destinataire/ compte
            strRequete = "DELETE * FROM DOMICILIATION_DESTINATAIRE " & _
                          " WHERE DOD_CODE = " & intIdCompte & ";"

            ExecuterRequete(strRequete, _
                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            If objDrDestinataire IsNot Nothing Then
                TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS"), TurboDLL.GestionLogs.CodeActionLog.SUPPRESSION, TurboDLL.GestionLogs.TypeElementLog.COMPTE_BANCAIRE, , True, , True, , , TurboDLL.General.Traduire("Suppression du compte") & " '" & TurboDLL.General.TransformeCStr(objDrDestinataire.Item(0)) & "' " & TurboDLL.General.Traduire("du destinataires") & " '" & TurboDLL.General.TransformeCStr(objDrDestinataire.Item(1)) & "'", True)
            End If

            ' Suppression du repere dans repere destinataire
            strRequete = "DELETE * FROM REPERE_DESTINATAIRE " & _
                         "WHERE DOD_CODE = " & intIdCompte & ";"
            ' Removing the account's repère rows can leave a repère empty; the loop below detects
            ' that for each repère.
            ExecuterRequete(strRequete, _
                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)


            If objTableRepi.Rows.Count <> 0 Then
                For i As Integer = 0 To objTableRepi.Rows.Count - 1
                    ' COUNT(ID_DEST) counts every remaining row, members and any -100 group row
                    ' alike, so 0 means the repère has nothing left. Example: repère "A" held only
                    ' this account. After the delete the count is 0, and a group row is re-created
                    ' through CreditTransfert.SCTAjouterGroupe.
                    strSelectCompteRepere = "SELECT COUNT(ID_DEST)" & _
                                       " FROM REPERE_DESTINATAIRE" & _
                                       " WHERE DEST_REPERE = '" & Replace(objTableRepi.Rows(i).Item("DEST_REPERE").ToString, "'", "''") & "';"

                    objTableCompteRepere = Nothing
                    objTableCompteRepere = RecupererDonneesBase(strSelectCompteRepere, _
                                      AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

                    If objTableCompteRepere Is Nothing Then
                        Return False
                    End If
                    ' An aggregate without GROUP BY returns one row, so Nothing or zero rows is
                    ' treated as a failure. That returns False and leaves the remaining repères
                    ' unchecked, with no panel refresh.
                    If objTableCompteRepere.Rows.Count = 0 Then
                        Return False
                    End If

                    intCompte = CInt(objTableCompteRepere.Rows(0)(0))

                    'Si il ne restait qu'un compte
                    If intCompte = 0 Then
                        CreditTransfert.SCTAjouterGroupe(objTableRepi.Rows(i).Item("DEST_REPERE"))
                    End If
                Next
            End If

        End If

        'Mise à jour du panel de recherche
        Recherche.RechercheMAJPanelRecherche()

        ' True follows the panel refresh. The refusal and cancel paths return False before
        ' reaching it.
        Return True

    End Function

    ''' <summary>
    ''' Fonction permettant la suppresion en LOT des Demandes de règlement du Grid (TABLE DEMANDE_REGLEMENT)
    ''' </summary>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    ''' <remarks>Tables Modifiées = DEMANDE_REGLEMENT</remarks>
    Public Function SMRSupprimerDemandeReglement() As Boolean
        Dim oldView As GridView = DataGrid1.DatagridRecupererView
        Dim lstId As New List(Of Integer)(oldView.GetSelectedRows)
        Dim intIdDRE As Integer
        Dim gvVue As GridView = DataGrid1.DatagridRecupererView
        ' A single confirmation is shown before the loop, with the number of selected rows.
        Dim rpsSilence As MsgBoxResult = AlerteAfficherMessage(64152, lstId.Count)
        Dim drv As DataRowView
        Dim strSelect As String
        Dim strPieceJointe As String
        If rpsSilence = MsgBoxResult.Yes Then
            For Each Idx As Integer In lstId
                drv = CType(gvVue.GetRow(Idx), DataRowView)
                ' The attachment id is reset for each row, so a row without an attachment never
                ' reuses the previous row's id. SMRSupprimerPieceJointe returns at once for an
                ' empty id.
                strPieceJointe = String.Empty
                If Idx <> -1 Then
                    intIdDRE = drv.Row("DRE_NUM")
                    If Not TurboDLL.General.IsEmpty(drv.Row("DRE_ID_PIECE_JOINTE")) Then
                        strPieceJointe = drv.Row("DRE_ID_PIECE_JOINTE").ToString
                    End If
                End If

                strSelect = "DELETE * FROM DEMANDE_REGLEMENT " & _
                              " WHERE DRE_NUM = " & intIdDRE & ";"
                ' Each request is deleted by DRE_NUM, then its attachment is deleted from the
                ' attachment store. These are separate statements, not one transaction.
                BaseDeDonnees.ExecuterRequete(strSelect, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

                SMRSupprimerPieceJointe(strPieceJointe)
            Next
            Recherche.RechercheMAJPanelRecherche()
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant de Représenter les DRE Sélectionnées
    ''' </summary>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRRepresenterLesDRE() As Boolean
        Dim intNbligneselectionnees As Integer = 0
        Dim lstDre As New List(Of Object)
        Dim blnValidation As Boolean
        Dim rpsSilence As MsgBoxResult
        Dim strRequete As String
        Dim intNbLignesUpdate As Integer
        ' Eligible codes are held as text. ETAT_DRE is converted with TransformeCStr and must
        ' equal one entry exactly: "4" matches, " 4" does not.
        Dim strETAT_DRE As String = "2;4;5"
        Dim arrLignesSelectionnee() As Integer = gvFrame2SMR_SuiviFlux.GetSelectedRows
        For Each lignetraitée As Integer In arrLignesSelectionnee
            ' Only rows whose grid ETAT_DRE code is one of those in "2;4;5" are counted and reset. Other
            ' selected rows are ignored, and the count shown to the user covers the counted
            ' rows only.
            If Array.IndexOf(strETAT_DRE.Split(";"c), TransformeCStr(DatagridRecupererView.GetDataRow(lignetraitée).Item("ETAT_DRE"))) >= 0 Then
                intNbligneselectionnees += 1
                lstDre.Add(TransformeCInt(gvFrame2SMR_SuiviFlux.GetDataRow(lignetraitée).Item("DRE_NUM")))
            End If
        Next

        ' With no eligible row, message 1155 is shown and False is returned. Otherwise message
        ' 698004 shows the eligible count, and Yes runs the reset.
        If intNbligneselectionnees = 0 Then
            rpsSilence = AlerteAfficherMessage(1155)
        Else
            rpsSilence = AlerteAfficherMessage(698004, intNbligneselectionnees)
            If rpsSilence = MsgBoxResult.Yes Then
                'MAJ La DRE On remet tous les champs DRE à NULL et on passe l'état de la DRE relancé (EN_ATTENTE)
                strRequete = "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = NULL, DRE_EXPIRATION = NULL, DRE_EXECUTION = NULL, ETAT_DRE = 'EN_ATTENTE', DATE_LAST_ETAT=NULL, MONTANT_ACCEPTE = NULL, DATE_ACCEPTE = NULL, MSGID=NULL, MSVID=NULL WHERE DRE_NUM IN ({0})"
                ' The UPDATE clears the remise link, expiry and execution dates, last-state date,
                ' accepted amount and date, and both message ids, and sets ETAT_DRE to
                ' "EN_ATTENTE". The request therefore counts as pending again. The number of
                ' affected rows is kept for the report below.
                intNbLignesUpdate = BaseDeDonnees.ExecuterRequeteManyIndices(strRequete, lstDre, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
                blnValidation = True

                'Efface les info correspondantes aux anciennes dres dans histo_dre
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE FROM HISTO_DRE WHERE DRE_NUM IN ({0})", lstDre, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False)

                ' HISTO_DRE rows of the same requests have just been deleted, so their history
                ' restarts. The count reported here is that of the UPDATE only.
                AlerteAfficherMessage(1154, intNbLignesUpdate)

                ' MAJ La numérotation de la recherche suite aux mises à jour et refraichissement du Panel3 de Donnée
                Recherche.RechercheTraitementRecherche()

            End If
        End If
        ' blnValidation stays False unless the UPDATE ran, whatever the user answered.
        Return blnValidation
    End Function

    ''' <summary>
    ''' Fonction permettant la suppresion en LOT des Remises du Grid (TABLE DEMANDE_REGLEMENT et REMISE_DRE)
    ''' </summary>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    ''' <remarks>Tables Modifiées = REMISE_DRE</remarks>
    Public Function SMRSupprimerRemise() As Boolean
        Dim oldView As GridView = DataGrid1.DatagridRecupererView
        Dim lstId As New List(Of Integer)(oldView.GetSelectedRows)
        Dim intIdRemise As Integer
        Dim gvVue As GridView = DataGrid1.DatagridRecupererView
        Dim rpsSilence As MsgBoxResult
        Dim strRequete As String
        Dim strRequeteRemiseDRE As String
        Dim drv As DataRowView

        ' The plural message with the count is used for several rows, the singular one otherwise.
        If lstId.Count > 1 Then
            rpsSilence = AlerteAfficherMessage(64401, lstId.Count)
        Else
            rpsSilence = AlerteAfficherMessage(6440)
        End If
        If rpsSilence = MsgBoxResult.Yes Then

            For Each Idx As Integer In lstId
                drv = CType(gvVue.GetRow(Idx), DataRowView)
                If Idx <> -1 Then
                    intIdRemise = drv.Row("REDRE_NUM")
                End If

                'Suppression de la remise dans DEMANDE_REGLEMENT (Remise PP)
                strRequete = "DELETE * FROM DEMANDE_REGLEMENT " & _
                              " WHERE REDRE_NUM = " & intIdRemise & ";"
                ' For each remise, its requests in DEMANDE_REGLEMENT are deleted first, then the
                ' REMISE_DRE row, both by REDRE_NUM.
                ExecuterRequete(strRequete, _
                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                'Supression de la remise dans REMISE_DRE (Rubrique Remise de la base de donnée)
                strRequeteRemiseDRE = "DELETE * FROM REMISE_DRE " & _
                                      "WHERE REDRE_NUM = " & intIdRemise & ";"
                ExecuterRequete(strRequeteRemiseDRE, _
                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            Next

            ' MAJ du panel de recherche 
            Recherche.RechercheMAJPanelRecherche()

        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant la suppresion une ligne d'Ultimate Debtor (raison sociale Complète) du panel
    ''' </summary>
    ''' <param name="intIdDEST">Identifiant du destinataire</param>
    ''' <param name="StrultdbtRS">Raison Sociale de Ultimate Debtor </param>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRSupprimerultimatedebtor(ByVal intIdDEST As Integer, ByVal StrultdbtRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim strSelect As String
        Dim objTable As DataTable
        Dim strRequete As String
        Dim Rps As MsgBoxResult
        ' Same flow as SMRSupprimerUltimateCreditor, on the debtor names: confirm, refuse if a
        ' pending request of this destinataire uses the name, otherwise delete the matching
        ' ULTIMATE_DEBTOR rows.
        Rps = AlerteAfficherMessage(64081)
        If Rps = MsgBoxResult.Yes Then
            strSelect = " SELECT * FROM DEMANDE_REGLEMENT " & _
                           " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                 " AND ID_DEST = " & intIdDEST & _
                                 " AND REDRE_NUM IS NULL;"

            objTable = RecupererDonneesBase(strSelect, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            ' Here a failed lookup (Nothing) is handled like "no pending request", so the delete
            ' step still runs. Only a non-empty result refuses, with message 1130.
            If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                strSelect = " SELECT * FROM ultimate_debtor " & _
                               " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "' AND ID_DEST = " & intIdDEST & " ; "

                objTable = Nothing
                objTable = RecupererDonneesBase(strSelect, _
                                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
                If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                Else
                    If objTable.Rows.Count <> 0 Then
                        strRequete = " DELETE FROM ultimate_debtor " & _
                          " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "' AND ID_DEST = " & intIdDEST & " ; "
                        ExecuterRequete(strRequete, _
                                  AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)


                    End If
                End If
            Else
                AlerteAfficherMessage(1130)
                Return False
            End If
        Else
            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Fonction permettant la suppresion une ligne d'Ultimate Debtor (raison sociale Complète) du panel
    ''' </summary>
    ''' <param name="StrUlDebRS">Raison Sociale de Ultimate Debtor </param>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRSupprimerultimatedebtor(ByVal StrUlDebRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim strSelect As String
        Dim objTable As DataTable
        Dim strRequete As String
        Dim Rps As MsgBoxResult
        Rps = AlerteAfficherMessage(64081)
        If Rps = MsgBoxResult.Yes Then

            ' This overload is scoped by the current company (gintSocieteSelectionne), not by a
            ' destinataire. REMISE_CT rows carrying the name as ultcdt_RS block the delete;
            ' otherwise the company's ULTIMATE_CREDITOR rows with that name are deleted.
            strSelect = " SELECT * FROM REMISE_CT " & _
                           " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                 " AND SOC_CODE = " & gintSocieteSelectionne & " ; "
            objTable = RecupererDonneesBase(strSelect, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            ' A failed REMISE_CT lookup counts as "no remise". The refusal message here is 1131.
            If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                strSelect = " SELECT * FROM ultimate_creditor " & _
                               " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "' " & _
                                     " AND SOC_CODE = " & gintSocieteSelectionne & " ; "

                objTable = Nothing
                objTable = RecupererDonneesBase(strSelect, _
                                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
                If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                Else
                    If objTable.Rows.Count <> 0 Then
                        strRequete = " DELETE FROM ultimate_creditor " & _
                          " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "' AND SOC_CODE = " & gintSocieteSelectionne & " ; "
                        ExecuterRequete(strRequete, _
                                  AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
                    End If
                End If
            Else
                AlerteAfficherMessage(1131)
                Return False
            End If
        Else
            Return False

        End If

        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant la suppresion une ligne d'Ultimate Creditor (raison sociale Complète) du panel
    ''' </summary>
    ''' <param name="intIdDEST">Identifiant du destinataire</param>
    ''' <param name="StrultdbtRS">Raison Sociale de Ultimate Debtor </param>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRSupprimerUltimateCreditor(ByVal intIdDEST As Integer, ByVal StrultdbtRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim strSelect As String
        Dim objTable As DataTable
        Dim strRequete As String
        Dim Rps As MsgBoxResult
        Rps = AlerteAfficherMessage(64081)
        If Rps = MsgBoxResult.Yes Then
            ' This overload runs the same queries as the three-argument
            ' SMRSupprimerultimatedebtor. Pending requests using the name as ultdbt_RS block the
            ' delete; otherwise the destinataire's ULTIMATE_DEBTOR rows with that name are
            ' deleted. ExecuterRequete receives an extra True argument here.
            strSelect = " SELECT * FROM DEMANDE_REGLEMENT " & _
                           " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "'" & _
                                 " AND ID_DEST = " & intIdDEST & _
                                 " AND REDRE_NUM IS NULL;"
            objTable = RecupererDonneesBase(strSelect, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                strSelect = " SELECT * FROM ultimate_debtor " & _
                               " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "' AND ID_DEST = " & intIdDEST & " ; "


                objTable = Nothing
                objTable = RecupererDonneesBase(strSelect, _
                                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
                If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                Else
                    If objTable.Rows.Count <> 0 Then
                        strRequete = " DELETE FROM ultimate_debtor " & _
                          " WHERE ultdbt_RS = '" & Replace(StrultdbtRS, "'", "''") & "' AND ID_DEST = " & intIdDEST & " ; "
                        ExecuterRequete(strRequete, _
                                  AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)


                    End If
                End If
            Else
                AlerteAfficherMessage(1130)
                Return False
            End If
        Else
            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Fonction permettant la suppresion une ligne d'Ultimate Creditor (raison sociale Complète) du panel
    ''' </summary>
    ''' <param name="StrUlDebRS">Raison Sociale de Ultimate Creditor </param>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRSupprimerUltimateCreditor(ByVal StrUlDebRS As String, ByVal blnIsB2B As Boolean) As Boolean
        Dim strSelect As String
        Dim objTable As DataTable
        Dim strRequete As String
        Dim Rps As MsgBoxResult
        Rps = AlerteAfficherMessage(64081)
        If Rps = MsgBoxResult.Yes Then

            ' This overload repeats the two-argument SMRSupprimerultimatedebtor. REMISE_CT of the
            ' current company blocks the delete; otherwise the company's ULTIMATE_CREDITOR rows
            ' with that name are deleted.
            strSelect = " SELECT * FROM REMISE_CT " & _
                           " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "'" & _
                                 " AND SOC_CODE = " & gintSocieteSelectionne & " ; "
            objTable = RecupererDonneesBase(strSelect, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                strSelect = " SELECT * FROM ultimate_creditor " & _
                               " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "' " & _
                                     " AND SOC_CODE = " & gintSocieteSelectionne & " ; "

                objTable = Nothing
                objTable = RecupererDonneesBase(strSelect, _
                                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
                If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
                Else
                    If objTable.Rows.Count <> 0 Then
                        strRequete = " DELETE FROM ultimate_creditor " & _
                          " WHERE ultcdt_RS = '" & Replace(StrUlDebRS, "'", "''") & "' AND SOC_CODE = " & gintSocieteSelectionne & " ; "
                        ExecuterRequete(strRequete, _
                                  AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
                    End If
                End If
            Else
                AlerteAfficherMessage(1131)
                Return False
            End If
        Else
            Return False

        End If

        Return True
    End Function

    ''' <summary>
    ''' Purge des bases.
    ''' </summary>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    ''' <param name="blnSuppSoc">Boolean permettant de déterminer s'il faut purger les data table sociétés</param>
    ''' <remarks>
    ''' 1 ) On purge les Tables Societes lorsque blnSuppSoc = true (par defaut)
    ''' 2 ) On purge les Tables Destinataires propres a la societe
    ''' </remarks>
    Public Function SMRPurgerBases(ByVal blnIsB2B As Boolean, Optional ByVal blnSuppSoc As Boolean = True) As Boolean
        Dim intCount As Integer
        Dim strRequete As String
        Dim objTableIdDest As DataTable
        Dim strArrayDestinataire() As String
        Dim strArrayDomiciliation() As String
        Dim strArrayRepere() As String

        'PURGE / Suppression des informations sociétés

        strRequete = ""

        ' With blnSuppSoc, the current company's destinataire links and all of its payment
        ' requests go first. A -1 result from ExecuterRequete aborts with False before anything
        ' else runs. Example: company 3 has destinataire 10, linked only to it, and 11, also
        ' linked to company 4. After this step 10 has no link left and is purged below, while 11
        ' stays.
        If blnSuppSoc Then
            'Suppression de Societe Destinataires
            strRequete = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
            If ExecuterRequete(strRequete, _
                           AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = -1 Then
                Return False
            End If

            'Suppression des demandes de règlement de la société
            strRequete = "DELETE * FROM DEMANDE_REGLEMENT WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
            If ExecuterRequete(strRequete, _
                           AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = -1 Then
                Return False
            End If

        End If

        ' Selects destinataires with no SOCIETE_DESTINATAIRE row at all, whichever company they
        ' belonged to.
        strRequete = "SELECT DISTINCTROW DESTINATAIRE.ID_DEST " & _
                     "FROM DESTINATAIRE LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " & _
                     "WHERE SOCIETE_DESTINATAIRE.ID_DEST Is Null;"

        objTableIdDest = RecupererDonneesBase(strRequete, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        If objTableIdDest Is Nothing Then
            Return False
        End If

        ' ReDim to Count - 1 gives empty arrays when no orphan is found, so the three transactions
        ' then have nothing to run.
        ReDim strArrayDestinataire(objTableIdDest.Rows.Count - 1)
        ReDim strArrayDomiciliation(objTableIdDest.Rows.Count - 1)
        ReDim strArrayRepere(objTableIdDest.Rows.Count - 1)

        For intCount = 0 To objTableIdDest.Rows.Count - 1
            strArrayDestinataire(intCount) = "DELETE * FROM DESTINATAIRE WHERE ID_DEST = " & objTableIdDest.Rows(intCount).Item("ID_DEST").ToString & ";"
            strArrayDomiciliation(intCount) = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & objTableIdDest.Rows(intCount).Item("ID_DEST").ToString & ";"
            strArrayRepere(intCount) = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & objTableIdDest.Rows(intCount).Item("ID_DEST").ToString & ";"
        Next

        ' There is one statement per id, grouped by table into three separate transactions:
        ' destinataire rows, then their accounts, then their repère rows. Their results are not
        ' checked.
        BaseDeDonnees.ExecuterTransaction(strArrayDestinataire, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
        BaseDeDonnees.ExecuterTransaction(strArrayDomiciliation, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
        BaseDeDonnees.ExecuterTransaction(strArrayRepere, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

        ' Without the company purge, two clean-ups follow: destinataires that have no account,
        ' then company link rows pointing to a destinataire that no longer exists.
        If Not blnSuppSoc Then
            ' suppression des destinataires non présents dans Domiciliation destinataire
            strRequete = "SELECT DISTINCTROW DESTINATAIRE.ID_DEST " & _
                         " FROM DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST" & _
                         " WHERE DOMICILIATION_DESTINATAIRE.ID_DEST Is Null;"

            If ExecuterRequete(strRequete, _
                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = -1 Then
                Return False
            End If

            objTableIdDest = Nothing

            ' The same SELECT is read back as a table, from which the per-id deletes are built.
            objTableIdDest = RecupererDonneesBase(strRequete, _
                                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            If objTableIdDest Is Nothing Then
                Return False
            End If

            ReDim strArrayDestinataire(objTableIdDest.Rows.Count - 1)
            For intCount = 0 To objTableIdDest.Rows.Count - 1

                strArrayDestinataire(intCount) = "DELETE * FROM DESTINATAIRE WHERE ID_DEST = " & objTableIdDest.Rows(intCount).Item("ID_DEST").ToString & ";"
            Next

            intCount = BaseDeDonnees.ExecuterTransaction(strArrayDestinataire, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            ' suppression des enregistrements de la base Societe Destinataires mais non présents dans Destinataires
            strRequete = "SELECT DISTINCTROW SOCIETE_DESTINATAIRE.ID_DEST, SOCIETE_DESTINATAIRE.SOC_CODE " & _
                         " FROM SOCIETE_DESTINATAIRE LEFT JOIN DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST" & _
                         " WHERE DESTINATAIRE.ID_DEST Is Null;"

            If ExecuterRequete(strRequete, _
                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = -1 Then
                Return False
            End If

            objTableIdDest = Nothing

            objTableIdDest = RecupererDonneesBase(strRequete, _
                                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            If objTableIdDest Is Nothing Then
                Return False
            End If

            ReDim strArrayDestinataire(objTableIdDest.Rows.Count - 1)
            For intCount = 0 To objTableIdDest.Rows.Count - 1
                ' Each delete keys on both ID_DEST and SOC_CODE, so only the dangling link rows
                ' go.
                strArrayDestinataire(intCount) = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE ID_DEST = " & objTableIdDest.Rows(intCount).Item("ID_DEST").ToString & " and SOC_CODE = " & objTableIdDest.Rows(intCount).Item("SOC_CODE").ToString & ";"
            Next

            BaseDeDonnees.ExecuterTransaction(strArrayDestinataire, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
        End If

        ' True is returned once every step has run; the transaction results are not turned into
        ' False.
        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant de notifier les DRE non remisées arrivant à exécution
    ''' Tables Consultées = DEMANDE_REGLEMENT
    ''' </summary>
    Public Sub SMRArriveExecution()
        Dim objTableArriveExecution As DataTable
        Dim strRequete As String
        Dim Rps As MsgBoxResult
        ' Counts requests not yet in a remise whose execution date is at most gintDelaiRappel days
        ' away. DateDiff('d', today, execution) is negative for past dates, so overdue requests
        ' count too. Example with a delay of 3: execution in 2 days gives 2 and counts, yesterday
        ' gives -1 and counts, and in 4 days does not count.
        strRequete = " SELECT COUNT(DEMANDE_REGLEMENT.DRE_NUM) AS NOMBRE FROM DEMANDE_REGLEMENT" & _
                     " WHERE REDRE_NUM IS NULL AND DateDiff('d', Date(), DEMANDE_REGLEMENT.DRE_EXECUTION) <= " & gintDelaiRappel
        ' When gblnRestreindreSociete is set, the count is limited to the companies in
        ' gstrListeSocietes, which is inserted as-is into IN (...).
        If gblnRestreindreSociete Then
            strRequete = strRequete & " AND DEMANDE_REGLEMENT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        objTableArriveExecution = New DataTable
        objTableArriveExecution = RecupererDonneesBase(strRequete, _
                                                       AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        If objTableArriveExecution Is Nothing Then
            Exit Sub
        End If

        If objTableArriveExecution.Rows.Count = 0 Then
            Exit Sub
        End If
        'Si il y a des DRE  non remisées  qui arrivent à execution dans un délai inférieur à `x` jour(s) lancer alerte pour 
        'Impression DRE arrivée à execution 
        If CInt(objTableArriveExecution.Rows(0).Item("NOMBRE")) > 0 Then
            ' Yes repaints the main window, then opens the "SMRAExecution" print preview when a
            ' printer is present; otherwise message 8110 is shown.
            Rps = AlerteAfficherMessage(6110, gintDelaiRappel.ToString)
            If Rps = MsgBoxResult.Yes Then
                gfrmMainForm.Refresh()
                If TesterPresenceImprimante() Then
                    ImpressionApercu(True, "SMRAExecution")
                Else
                    AlerteAfficherMessage(8110)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fonction permettant de notifier si une DRE arrive à Echeance PRELEVEMENT AUTO SEPA
    ''' Tables Consultées = REPERE_DESTINATAIRE, DESTINATAIRE, SOCIETE_DESTINATAIRE
    ''' </summary>
    Public Sub SMRAutoArriveEcheance()
        Dim objTableAutoArriveEcheance As DataTable
        Dim strRequete As String
        Dim Rps As MsgBoxResult

        ' DATE_DERNIER_DRE is the last due date of a recurring setup. With DEST_NB_DRE above 0, it
        ' is the first date plus periodicity × (count − 1) months: the 15th, every 3 months, 4
        ' requests gives 9 months later. With DEST_NB_DRE at 0, the end date is first moved by
        ' (day of first date − 1) days, then whole periods that fit are added. Example: first the
        ' 15th of month 1, end the 10th of month 12, every 3 months. The end moves to the 24th, 11
        ' months apart, Fix(11/3) = 3 periods, giving the 15th of month 10.
        strRequete = "SELECT '' AS SOC_NOM, SOCIETE_DESTINATAIRE.SOC_CODE, REPERE_DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_RS, " & _
                     "REPERE_DESTINATAIRE.DEST_MONTANT, iif(DEST_NB_DRE = 0 ,DateAdd('m', DEST_PERIODICITE * Fix(DateDiff('m', DEST_PREMIER_DRE, DateAdd('d', " & _
                     " Day(DEST_PREMIER_DRE) - 1, DEST_FIN_DRE)) /DEST_PERIODICITE), DEST_PREMIER_DRE),DateAdd('m', " & _
                     " DEST_PERIODICITE * (DEST_NB_DRE -1), DEST_PREMIER_DRE)) AS DATE_DERNIER_DRE, DateDiff('d', Date(), DATE_DERNIER_DRE) AS NB_JOURS_AVANT_ECHEANCE" & _
                     " FROM (REPERE_DESTINATAIRE) LEFT JOIN (DESTINATAIRE LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST)" & _
                     " ON REPERE_DESTINATAIRE.ID_DEST= DESTINATAIRE.ID_DEST" & _
                     " WHERE  REPERE_DESTINATAIRE.ID_DEST <> -100 and not(DEST_NB_DRE = 0 and DEST_FIN_DRE is NULL) "
        ' The WHERE clause above drops group rows (ID_DEST -100, as written by SMRAjouterGroupe).
        ' It also drops setups with neither a count nor an end date, which have no last date.
        If gblnRestreindreSociete Then
            strRequete = strRequete & " AND SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        strRequete = strRequete & " ORDER BY SOCIETE_DESTINATAIRE.SOC_CODE, DESTINATAIRE.DEST_RS ;"

        objTableAutoArriveEcheance = New DataTable
        objTableAutoArriveEcheance = RecupererDonneesBase(strRequete, _
                                                       AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        If objTableAutoArriveEcheance Is Nothing Then
            Exit Sub
        End If

        ' On filtre sur l'ensemble des enregistrements répondant à ces informations
        Dim strCritere As String
        Dim arrLignesResultat() As DataRow

        'Si il y a des échéances qui arrivent dans un délai inférieur à `x` jour(s) lancer un message de confirmation pour 
        'Impression Echeance des comptes arrivée à expiration
        If objTableAutoArriveEcheance.Rows.Count > 0 Then

            ' Rows due in fewer than gintDelaiRappelPrelAuto days, past ones included, decide
            ' whether to prompt. The test is strict: with 10, a row 9 days away triggers and one
            ' 10 days away does not.
            strCritere = "NB_JOURS_AVANT_ECHEANCE < " & gintDelaiRappelPrelAuto
            arrLignesResultat = objTableAutoArriveEcheance.Select(strCritere, "NB_JOURS_AVANT_ECHEANCE", DataViewRowState.CurrentRows)

            If IsNothing(arrLignesResultat) Or arrLignesResultat.Length = 0 Then Exit Sub

            Rps = AlerteAfficherMessage(6111, gintDelaiRappelPrelAuto)
            If Rps = MsgBoxResult.Yes Then
                gfrmMainForm.Refresh()
                If TesterPresenceImprimante() Then
                    ' The preview receives the whole query table, not only the rows selected
                    ' above.
                    ImpressionApercu(True, "SMRAutoEcheance", objTableAutoArriveEcheance)
                Else
                    AlerteAfficherMessage(8110)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fonction permettant de purger les Remises inscrites dans l'historique 
    ''' de la période antérieure. 
    ''' Tables Modifiées = DEMANDE_REGLEMENT, REMISE_DRE
    ''' </summary>
    Public Sub SMRPurgerHistorique(Optional ByVal intIdCompte As Integer = 0)
        ' Remise numbers are taken from REMISE_DRE. For each of them, the requests in
        ' DEMANDE_REGLEMENT and the rows in REMISE_DRE are deleted by number, as two batches
        ' run one after the other.
        Dim objTablePurgerHistorique As DataTable
        Dim strArrayRequete() As String
        Dim strArrayRequete1() As String
        Dim strRequete As String
        Dim instCount As Integer

        ' A positive intIdCompte selects every remise of that DOS_CODE, whatever its age.
        ' Otherwise remises older than gintDureeHistorique days are chosen, strictly: with 90, a
        ' remise created 91 days ago goes and one created 90 days ago stays.
        If intIdCompte > 0 Then 'Purge de la remise Concernant un départ de société (Remise de résiliation)
            strRequete = "SELECT REDRE_NUM FROM REMISE_DRE WHERE DOS_CODE = " & intIdCompte & ";"
        Else
            strRequete = "SELECT REDRE_NUM FROM REMISE_DRE WHERE DateDiff('d', REDRE_CREATION, Date()) > " & gintDureeHistorique & " ;"
        End If

        objTablePurgerHistorique = New DataTable
        objTablePurgerHistorique = RecupererDonneesBase(strRequete, _
                                                        AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        If objTablePurgerHistorique Is Nothing Then
            Exit Sub
        End If

        If objTablePurgerHistorique.Rows.Count = 0 Then
            Exit Sub
        End If

        ReDim strArrayRequete(objTablePurgerHistorique.Rows.Count - 1)
        ReDim strArrayRequete1(objTablePurgerHistorique.Rows.Count - 1)

        For instCount = 0 To objTablePurgerHistorique.Rows.Count - 1
            strArrayRequete(instCount) = "DELETE * FROM DEMANDE_REGLEMENT " & _
                                         "WHERE REDRE_NUM = " & CInt(objTablePurgerHistorique.Rows(instCount).Item("REDRE_NUM")) & ";"

            strArrayRequete1(instCount) = "DELETE * FROM REMISE_DRE " & _
                                          "WHERE REDRE_NUM = " & CInt(objTablePurgerHistorique.Rows(instCount).Item("REDRE_NUM")) & ";"
        Next

        ' Requests are deleted before remise rows. Each array runs as its own transaction, and
        ' neither result is checked.
        ExecuterTransaction(strArrayRequete, _
                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
        ExecuterTransaction(strArrayRequete1, _
                           AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

    End Sub

    ''' <summary>
    ''' Fonction permettant de corriger une remise
    ''' Tables Modifiées = REMISE_DRE, DEMANDE_REGLEMENT
    ''' </summary>
    Public Function SMRCorrigerRemise() As Boolean
        ' Lancement du message d'avertissement avant suppression 
        Dim rps1 As MsgBoxResult
        Dim strRequete As String
        Dim strRequete1 As String
        Dim objTableCorrigerRemise As DataTable


        rps1 = AlerteAfficherMessage(6706)
        If rps1 = MsgBoxResult.Yes Then
            'Vérifie si il n'existe plus de Demande de Règlement de Compte lié à cette remise
            strRequete = " Select count(DEMANDE_REGLEMENT.DRE_NUM) AS NOMBRE " & _
                         " FROM (DEMANDE_REGLEMENT LEFT JOIN DOMICILIATION_DESTINATAIRE ON DEMANDE_REGLEMENT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE) " & _
                         " WHERE (DOMICILIATION_DESTINATAIRE.DOD_CODE) Is Null AND DEMANDE_REGLEMENT.REDRE_NUM = " & gintIdElementSelectionne.ToString & ";"

            ' The routine works on the remise in gintIdElementSelectionne. The count finds
            ' requests of that remise whose account no longer exists (LEFT JOIN giving a null
            ' DOD_CODE). Any such request blocks the correction with message 8826.
            objTableCorrigerRemise = New DataTable
            objTableCorrigerRemise = RecupererDonneesBase(strRequete, _
                                                           AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)


            If objTableCorrigerRemise Is Nothing Then
                Return False
            End If

            If objTableCorrigerRemise.Rows.Count = 0 Then
                Return False
            End If

            If CInt(objTableCorrigerRemise.Rows(0).Item("NOMBRE")) > 0 Then
                AlerteAfficherMessage(8826)
            Else
                'Suppression de l'information de remise dans la table DEMANDE_REGLEMENT
                strRequete1 = "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = NULL, " & _
                              " DRE_MAIL_ENVOYE = 0 " & _
                                " WHERE REDRE_NUM = " & gintIdElementSelectionne.ToString & ";"
                ' The requests are detached first (REDRE_NUM null, DRE_MAIL_ENVOYE 0), so they
                ' count as pending again. The REMISE_DRE row is deleted afterwards.
                ExecuterRequete(strRequete1, _
                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)


                'Suppression de la remise 
                strRequete = "DELETE * FROM REMISE_DRE " & _
                              "WHERE REDRE_NUM = " & gintIdElementSelectionne.ToString & ";"

                ExecuterRequete(strRequete, _
                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                ' Enregistrement en logs 
                TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS"), TurboDLL.GestionLogs.CodeActionLog.CORRECTION, TurboDLL.GestionLogs.TypeElementLog.REMISE, , True, , True, , , TurboDLL.General.Traduire("Correction d'une remise de SEPAmail RUBIS"), True)

                'Mise à jour du panel de recherche
                Recherche.RechercheMAJPanelRecherche()
            End If
        End If
        ' True is also returned when the user declines or the correction is refused; only a failed
        ' count query gives False.
        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant de supprimer des destinataires en dehors de la fiche destinataire
    ''' Tables Modifiées = REPERE_DESTINATAIRE
    ''' </summary>
    ''' <param name="intIdDEST">identifiant principal du destinataire</param>
    ''' <param name="intIdCompte">identifiant secondaire du compte</param>
    ''' <param name="strRepere">Repere concernant ce groupe</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    ''' <remarks>Cette fonction concerne exclusivement l'onglet groupe</remarks>
    Public Function SMRSupprimerDestinataireDuGroupe(ByVal intIdDEST As Integer, ByVal intIdCompte As Integer, ByVal strRepere As String) As Boolean
        Dim strRequete As String
        Dim objTable As DataTable
        Dim oldView As GridView = DataGrid1.DatagridRecupererView
        Dim lstId As New List(Of Integer)(oldView.GetSelectedRows)
        Dim gvVue As GridView = DataGrid1.DatagridRecupererView
        Dim rpsSilence As DialogResult
        Dim drv As DataRowView


        'Gestion des logs , confirmation avant suppression, bloc notes,Transaction

        If lstId.Count > 1 Then
            rpsSilence = AlerteAfficherMessage(64111, lstId.Count)
        Else
            rpsSilence = AlerteAfficherMessage(6411)
        End If

        ' The intIdDEST and intIdCompte arguments are used only for a row handle of -1. Otherwise
        ' each selected row's ID_DEST and DOD_CODE replace them, while strRepere is the same for
        ' every row.
        If rpsSilence = DialogResult.Yes Then
            For Each Idx As Integer In lstId

                drv = CType(gvVue.GetRow(Idx), DataRowView)
                If Idx <> -1 Then
                    intIdDEST = drv.Row("ID_DEST")
                    intIdCompte = drv.Row("DOD_CODE")
                End If
                ' Removes a single membership. Destinataire, account and repère must all match, so
                ' the same account in another repère is kept.
                strRequete = "DELETE *  FROM REPERE_DESTINATAIRE " & _
                                 " WHERE ID_DEST = " & intIdDEST.ToString & _
                                        " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte.ToString & _
                                        " AND DEST_REPERE = '" & Replace(strRepere, "'", "''") & "';"

                ExecuterRequete(strRequete, _
                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)


                'on vérifie si il ne reste pas un compte
                strRequete = "SELECT COUNT(ID_DEST)" & _
                             " FROM REPERE_DESTINATAIRE" & _
                             " WHERE DEST_REPERE = '" & Replace(strRepere, "'", "''") & "';"
                ' COUNT(ID_DEST) also counts a -100 group row, so once one exists the count cannot
                ' drop to 0 and no second one is added. Example: repère "B" has two members and no
                ' group row. Removing the first leaves 1; removing the second gives 0, and
                ' SMRAjouterGroupe re-creates the group row.
                objTable = New DataTable
                objTable = RecupererDonneesBase(strRequete, _
                                                AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

                If objTable Is Nothing Then
                    Return False
                End If
                If objTable.Rows.Count = 0 Then
                    Return False
                End If

                'Si il ne restait qu'un compte
                If CInt(objTable.Rows(0)(0)) = 0 Then
                    SMRAjouterGroupe(strRepere)
                End If
            Next
            ' Mise à jour du panel de recherche
            Recherche.RechercheMAJPanelRecherche()
        Else
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' Fonction permettant la suppresion d'un groupe
    ''' </summary>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    ''' <remarks>Cette fonction concerne exclusivement l'ONGLET GROUPE et supprime tous les destinataires du groupe</remarks>
    Public Function SMRSupprimerGroupe() As Boolean
        Dim rpsSilence As MsgBoxResult
        Dim strRequete As String
        rpsSilence = AlerteAfficherMessage(64363)

        If rpsSilence = MsgBoxResult.Yes Then
            ' Deletes every row of the repère, members and group row alike. The name is the first
            ' value of the current search element.
            strRequete = "DELETE * " & _
                         "FROM REPERE_DESTINATAIRE " & _
                         "WHERE DEST_REPERE = '" & Replace(RechercheRecupererElementRecherche()(0).ToString, "'", "''") & "';"

            ExecuterRequete(strRequete, _
                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            ' Mise à jour du panel de recherche
            Recherche.RechercheMAJPanelRecherche()
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Tester si Destinataire lié à la Banque
    ''' </summary>
    ''' <param name="IdBanque">Identifiant de la banque</param>
    ''' <returns>Un Booléen indiquant si un ou plusieurs destinataires ont été trouvés</returns>
    Public Function SMRExistDestLiesALaBanque(ByVal IdBanque As Integer) As Boolean
        Dim objTable As New DataTable
        Dim strSelect As String
        strSelect = "SELECT DESTINATAIRE.ID_DEST " & _
                    "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
                        " WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                         " AND DOMICILIATION_DESTINATAIRE.ID_BANQUE = " & IdBanque & ";"

        objTable = RecupererDonneesBase(strSelect, _
                                             AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        ' A failed query returns True, as if destinataires were linked. A caller that blocks
        ' deletion on True therefore also blocks when the check cannot run.
        If objTable Is Nothing Then
            Return True
        ElseIf objTable.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Fonction permettant la suppresion d'une banque
    ''' </summary>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    ''' <param name="IdBanqueASupprimer">Identifiant de la banque à supprimer</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    ''' <remarks>Dans le cas ou des destinataires seraient liés à la banque, il sera impossible de la supprimer</remarks>
    Public Function SMRSupprimerBanque(ByVal blnIsB2B As Boolean, Optional ByVal IdBanqueASupprimer As Integer = -1) As Boolean
        Dim intId As Integer = gintIdElementSelectionne
        Dim strRequete As String
        Dim rpsSilence As MsgBoxResult
        ' An explicit id overrides gintIdElementSelectionne. The link check calls the two-argument
        ' overload, which runs the same query.
        If IdBanqueASupprimer <> -1 Then
            intId = IdBanqueASupprimer
        End If

        ' Linked accounts block the delete before the confirmation is shown, with message 89161.
        If SMRExistDestLiesALaBanque(intId, blnIsB2B) Then
            AlerteAfficherMessage(89161)
            Return False
        End If

        rpsSilence = AlerteAfficherMessage(6416)

        If rpsSilence = MsgBoxResult.Yes Then
            strRequete = "DELETE * FROM BANQUE " & _
                             "WHERE ID_BANQUE = " & intId & ";"

            ExecuterRequete(strRequete, _
                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)
            'Mise à jour du panel de recherche
            Recherche.RechercheMAJPanelRecherche()
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant la suppression d'une pièce jointe
    ''' </summary>
    Public Function SMRSupprimerPieceJointe(strIdPieceJointe As String) As Boolean

        ' The id is either "N" or "N-P". N is the row ID in the SMR table, and P is passed as the
        ' last argument of ExecuterRequete, defaulting to 1. Example: "12-3" deletes ID 12 with 3,
        ' and "12" deletes ID 12 with 1. Empty or "-1" returns False without a query; a
        ' non-numeric part makes CInt throw.
        If TurboDLL.General.IsEmpty(strIdPieceJointe) OrElse strIdPieceJointe = "-1" Then Return False

        Dim intId As Integer = If(strIdPieceJointe.Contains("-"), CInt(strIdPieceJointe.Substring(0, strIdPieceJointe.IndexOf("-"))), CInt(strIdPieceJointe))
        Dim intIdPJPaire As Integer = If(strIdPieceJointe.Contains("-"), CInt(strIdPieceJointe.Substring(strIdPieceJointe.IndexOf("-") + 1)), 1)

        ' True when at least one row was deleted.
        Return ExecuterRequete("DELETE FROM SMR WHERE ID = " & intId, _
                               BaseDeDonnees.ListeBDD.PJ_SMR, _
                               True, Nothing, True, intIdPJPaire) >= 1
    End Function

#End Region

#Region "GESTION DES LISTES DEROULANTES"

    ''' <summary>
    ''' Procedure REMPLISSANT UNE COMBO DE CODES PAYS (code, libelle et longueur)
    ''' </summary>
    ''' <param name="objTableCodesPays">DataTable des informations à afficher dans la combo </param>
    ''' <param name="cboCodePays1">ComboAlpha1 cible comprenant les informations de la requete sql</param>
    ''' <param name="cboCodePays2">ComboAlpha2 cible optionnelle comprenant les informations de la requete sql</param>
    ''' <param name="blnActiverEventCboSelectChanged">Boolean de la valeur de la combo</param>
    Public Sub SMRRemplirComboPays(ByRef objTableCodesPays As DataTable, _
                           ByRef cboCodePays1 As ComboAlphaNum, _
                           Optional ByRef cboCodePays2 As ComboAlphaNum = Nothing, _
                           Optional ByRef blnActiverEventCboSelectChanged As Boolean = False)

        blnActiverEventCboSelectChanged = False

        Dim strSelect As String
        Dim objTable2 As DataTable
        'Récupération de la liste des codes pays
        strSelect = "SELECT FOR_CODE, FOR_LIBELLE, FOR_LONGUEUR FROM CODE_PAYS ORDER BY FOR_LIBELLE ;"
        objTableCodesPays = Nothing
        ' Country codes come from the BPEURO database, sorted by label. Each combo shows
        ' FOR_LIBELLE and takes FOR_CODE as its value.
        objTableCodesPays = RecupererDonneesBase(strSelect, ListeBDD.BPEURO, True)

        'Remplissage de la combo cboCodepays
        If cboCodePays1 IsNot Nothing Then
            cboCodePays1.DataSource = Nothing
            cboCodePays1.DataSource = objTableCodesPays
            cboCodePays1.DisplayMember = "FOR_LIBELLE".ToUpper
            cboCodePays1.ValueMember = "FOR_CODE".ToUpper
        End If

        objTable2 = New DataTable

        'Remplissage de la combo cboCodepays2
        If cboCodePays2 IsNot Nothing Then
            objTable2 = Nothing
            ' The second combo gets a copy of the table. Two WinForms controls bound to the same
            ' DataTable share one binding position, so choosing a country in one would move the
            ' other.
            objTable2 = objTableCodesPays.Copy
            If objTable2 IsNot Nothing Then
                cboCodePays2.DataSource = Nothing
                cboCodePays2.DataSource = objTable2
                cboCodePays2.DisplayMember = "FOR_LIBELLE".ToUpper
                cboCodePays2.ValueMember = "FOR_CODE".ToUpper
            End If
        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Remplir un combo avec les comptes d'un destinataire
    ''' </summary>
    ''' <param name="objTableDestinataire">Datatable</param>
    ''' <param name="combo">Combo Destinataire</param>
    ''' <param name="blnActiverEventCboSelectChanged">Event déclenchant le changement</param>
    ''' <param name="blnFiltre">Fonction s'activant dans les critères de recherche</param>
    Public Sub SMRRemplirComboCompte(ByRef objTableDestinataire As DataTable, _
                                            ByRef combo As ComboAlphaNum, _
                                            ByRef blnActiverEventCboSelectChanged As Boolean, _
                                            Optional ByVal blnFiltre As Boolean = False)
        blnActiverEventCboSelectChanged = False


        ' Expects the table built by SMRRecupererDonneesDestinataire. A Nothing table leaves the
        ' combo untouched, and the flag is still raised at the end.
        If objTableDestinataire IsNot Nothing Then

            Dim drNouveau As DataRow
            Dim blnCond As Boolean
            ' ajoute une ligne "Nouveau" à la datatable puis attribution à la combobox
            If Not blnFiltre AndAlso objTableDestinataire.Rows.Count <> 0 Then
                blnCond = True
            Else
                blnCond = False
            End If

            ' The "Nouveau....." entry (DOD_CODE 0) is added only outside filter mode, when rows
            ' exist and the first row is a real account.
            If blnCond AndAlso objTableDestinataire.Rows(0).Item("DOD_CODE") IsNot DBNull.Value Then
                drNouveau = objTableDestinataire.NewRow
                drNouveau("DOD_CODE") = "0"
                drNouveau("DOD_AGENCE") = "Nouveau....."
                objTableDestinataire.Rows.Add(drNouveau)

            End If

            combo.DataSource = Nothing

            ' A first row with a null DOD_CODE is the single row the LEFT JOIN gives for a
            ' destinataire without an account. The combo is then left with no DataSource, and the
            ' method returns early after raising the flag.
            If objTableDestinataire.Rows.Count <> 0 AndAlso objTableDestinataire.Rows(0).Item("DOD_CODE") Is DBNull.Value Then
                blnActiverEventCboSelectChanged = True
                Exit Sub
            Else
                combo.DisplayMember = "DOD_AGENCE"
                combo.ValueMember = "DOD_CODE"
                combo.DataSource = objTableDestinataire


            End If

        End If
        blnActiverEventCboSelectChanged = True
    End Sub


#End Region

#Region "VERIFICATION"

    ''' <summary>
    ''' Fonction permettant de tester si l'IBAN est déjà utilisé par un autre compte
    ''' </summary>
    ''' <param name="txtIban">Chaîne de caractère de la zone IBAN</param>
    ''' <param name="intIdCompte">Identifiant du compte</param>
    ''' <returns>Boolean</returns>
    Public Function SMREnregistrerSiDoublonIban(txtIban As String, intIdCompte As Integer) As Boolean

        Dim strRequete As String
        Dim dtResult As DataTable
        Dim rpsSilence As MsgBoxResult

        ' Looks for the IBAN on any other account (DOD_CODE different from intIdCompte), across
        ' all destinataires. The first DEST_CODE in sort order is named in warning 6536.
        strRequete = "SELECT [DESTINATAIRE].[DEST_CODE] " & _
                     " FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE " & _
                     " WHERE [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST] " & _
                     " AND [DOMICILIATION_DESTINATAIRE].[DOD_IBAN] = '" & Replace(txtIban, "'", "''") & "' AND DOMICILIATION_DESTINATAIRE.DOD_CODE <> " & intIdCompte & " ORDER BY [DESTINATAIRE].[DEST_CODE];"

        dtResult = New DataTable
        dtResult = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        ' False means "do not save": a failed lookup or a No answer. No match, or any answer other
        ' than No, gives True.
        If dtResult Is Nothing Then
            Return False

        ElseIf dtResult.Rows.Count <> 0 Then
            rpsSilence = AlerteAfficherMessage(6536, dtResult.Rows(0).Item(0))

            If rpsSilence = MsgBoxResult.No Then
                Return False
            End If

        End If

        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant de tester si le QXBAN est déjà utilisé par un autre compte
    ''' </summary>
    ''' <param name="txtQXban">Chaîne de caractère de la zone QXBAN</param>
    ''' <param name="intIdCompte">Identifiant du compte</param>
    ''' <returns>Boolean</returns>
    Public Function SMREnregistrerSiDoublonQXban(txtQXban As String, intIdCompte As Integer) As Boolean

        Dim strRequete As String
        Dim dtResult As DataTable
        Dim rpsSilence As MsgBoxResult

        ' Same check on DOD_QXBAN, with warning 6535 naming the first matching DEST_CODE.
        strRequete = "SELECT [DESTINATAIRE].[DEST_CODE] " & _
                     " FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE " & _
                     " WHERE [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST] " & _
                     " AND [DOMICILIATION_DESTINATAIRE].[DOD_QXBAN] = '" & Replace(txtQXban, "'", "''") & "' AND DOMICILIATION_DESTINATAIRE.DOD_CODE <> " & intIdCompte & " ORDER BY [DESTINATAIRE].[DEST_CODE];"

        dtResult = New DataTable
        dtResult = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)


        If dtResult Is Nothing Then
            Return False

        ElseIf dtResult.Rows.Count <> 0 Then
            rpsSilence = AlerteAfficherMessage(6535, dtResult.Rows(0).Item(0))

            If rpsSilence = MsgBoxResult.No Then
                Return False
            End If

        End If

        Return True
    End Function

    ''' <summary>
    ''' Contrôles préalables à la remise des DRE de l'onglet groupes
    ''' </summary>
    ''' <returns>Boolean indiquant si la remise peut être effectuée</returns>
    Public Function SMRTestAvantRemiseDREGroupes() As Boolean
        Dim blnAutoriserBanqueNonSepable, blnControle, blnResultat As Boolean
        Dim objFichierIni As GestionFichierIni
        Dim intLigneTable As Integer
        Dim intNbErreurs As Integer = 0
        blnResultat = True
        Dim intCompteur, intLigne, intDerniereLigne As Integer
        Dim dvRepere, dvBicSepa As DataView
        Dim objTableGrille As New DataTable
        Dim objTableCopie As New DataTable
        Dim objTableRepere As New DataTable
        intLigneTable = 0
        objTableGrille = DataGrid1.DataGridRecupererTable
        ' Zero-amount rows are removed from a copy only, so the grid's own table keeps them.
        objTableCopie = objTableGrille.Copy
        intDerniereLigne = objTableCopie.Rows.Count - 1
        Dim objTableBicSepa As DataTable
        Dim strSelectRepere, strSelectBic As String
        Dim arrCle() As Object

        ' A VB For bound is evaluated once, so deleting inside the loop needs manual index
        ' handling. After a delete, the index steps back and the last index shrinks; Exit For
        ' stops when the index reaches the new last row. Example with amounts 0, 10, 20: row 0 is
        ' deleted, giving index -1 and last 1. The next passes read 10 at 0, then 20 at 1, and the
        ' loop stops there.
        For intLigne = 0 To intDerniereLigne
            If CDbl(objTableCopie.Rows(intLigne)("DRE_MONTANT")) = 0 Then
                objTableCopie.Rows(intLigne).Delete()
                objTableCopie.AcceptChanges()
                intLigne -= 1
                intDerniereLigne -= 1
            End If
            If intDerniereLigne = intLigne Then Exit For
        Next

        ' When every row is at zero, the copy ends up empty and the remise is refused with message
        ' 84281.
        If objTableCopie.Rows.Count <= 0 Then
            AlerteAfficherMessage(84281)
            Return False
        End If

        strSelectBic = "SELECT * FROM LISTE_BIC_SEPA WHERE SCHEME ='" & TurboDLL.General.Crypter("SMR") & "' AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
        objTableBicSepa = New DataTable
        objTableBicSepa = RecupererDonneesBase(strSelectBic, ListeBDD.BPBICSEPA, True)
        dvBicSepa = Nothing
        If objTableBicSepa IsNot Nothing Then
            dvBicSepa = New DataView(objTableBicSepa)
            dvBicSepa.Sort = "CODE_BIC"
        End If

        objFichierIni = New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        blnAutoriserBanqueNonSepable = False
        If CBool(objFichierIni.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False))) Then
            blnAutoriserBanqueNonSepable = CBool(objFichierIni.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False)))
        End If

        'Contrôle de la présence de la référence de chaque DRE
        For intLigne = 0 To intDerniereLigne
            ' Every remaining non-zero row must carry a DRE_REF_ID. A null or empty one refuses
            ' the whole remise with message 882051.
            If objTableCopie.Rows(intLigne)("DRE_REF_ID") Is DBNull.Value OrElse objTableCopie.Rows(intLigne)("DRE_REF_ID").ToString = "" Then
                AlerteAfficherMessage(882051)
                Return False
            End If
        Next

        intCompteur = 0
        blnControle = True
        strSelectRepere = "SELECT ID_DEST, DOD_CODE, DEST_REPERE FROM REPERE_DESTINATAIRE;"
        objTableRepere = RecupererDonneesBase(strSelectRepere, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
        dvRepere = New DataView(objTableRepere)
        ' DataView.Find takes key values in the order of Sort, so arrCle holds ID_DEST, DOD_CODE
        ' and DEST_REPERE in that order. Changing one without the other makes every lookup miss.
        dvRepere.Sort = "ID_DEST, DOD_CODE, DEST_REPERE"
        arrCle = New Object(2) {}

        'Contrôle que chaque DRE correspond toujours à un destinataire du repère
        For intLigneTable = 0 To objTableGrille.Rows.Count - 1
            ' This check walks the grid table, zero-amount rows included. It refuses with message
            ' 8123 as soon as a row's (destinataire, account, repère) triple is no longer in
            ' REPERE_DESTINATAIRE.
            arrCle(0) = objTableGrille.Rows(intLigneTable)("ID_DEST")
            arrCle(1) = objTableGrille.Rows(intLigneTable)("DOD_CODE")
            arrCle(2) = objTableGrille.Rows(intLigneTable)("DRE_REPERE")
            intLigne = dvRepere.Find(arrCle)
            If intLigne < 0 Then
                AlerteAfficherMessage(8123)
                Return False
            End If
        Next

        Return True
    End Function

#End Region

#Region "OPERATION DIVERSES"

    ''' <summary>
    ''' Procedure REMPLISSANT UNE COMBO DES ULTIMATE DEBTORS
    ''' </summary>
    ''' <param name="objTableCodesUltimateDebtorDest">DataTable des Ultimate Debtors comportant les informations de la requete sql</param>
    ''' <param name="combo">Combo cible Ultimate Debtors</param>
    ''' <param name="blnActiverEventCboSelectChanged">Boolean</param>
    ''' <param name="blnFiltre">Boolean permettant de savoir si l'appel vient du formulaire de filtrage ou pas</param>
    ''' <param name="strRepere">Chaine de Caractère correspondant au Repere choisi</param>
    ''' <param name="intIdDest">Variable correspondante à l'identifiant du Destinataire</param>
    Public Sub SMRRemplirComboUltimateDebtorDest(ByRef objTableCodesUltimateDebtorDest As DataTable, _
                                     ByRef combo As ComboAlphaNum, _
                                     ByRef blnActiverEventCboSelectChanged As Boolean, _
                                     Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "", _
                                     Optional intIdDest As Integer = 0)
        Dim strSelect As String
        blnActiverEventCboSelectChanged = False

        ' Filter mode lists every ultimate debtor; otherwise only those of intIdDest, which
        ' defaults to 0.
        If blnFiltre Then
            strSelect = " SELECT DISTINCT ULTIMATE_DEBTOR.ULTDBT_RS, " & _
                                     " ULTIMATE_DEBTOR.ULTDBT_AD1, " & _
                                     " ULTIMATE_DEBTOR.ULTDBT_AD2, " & _
                                     " ULTIMATE_DEBTOR.ULTDBT_CODEPAYS, " & _
                                     " ULTIMATE_DEBTOR.ULTDBT_IDENT, " & _
                                     " ULTIMATE_DEBTOR.ID_DEST " & _
                        " FROM ULTIMATE_DEBTOR " & _
                        " ORDER BY ULTIMATE_DEBTOR.ULTDBT_RS ; "
        Else
            strSelect = " SELECT DISTINCT ULTIMATE_DEBTOR.ULTDBT_RS, " & _
                                    " ULTIMATE_DEBTOR.ULTDBT_AD1, " & _
                                    " ULTIMATE_DEBTOR.ULTDBT_AD2, " & _
                                    " ULTIMATE_DEBTOR.ULTDBT_CODEPAYS, " & _
                                    " ULTIMATE_DEBTOR.ULTDBT_IDENT, " & _
                                    " ULTIMATE_DEBTOR.ID_DEST " & _
                        " FROM ULTIMATE_DEBTOR " & _
                            " WHERE ULTIMATE_DEBTOR.ID_DEST = " & intIdDest & " ORDER BY ULTIMATE_DEBTOR.ULTDBT_RS ; "

        End If
        objTableCodesUltimateDebtorDest = Nothing
        objTableCodesUltimateDebtorDest = RecupererDonneesBase(strSelect, _
                                           AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        ' ajoute une ligne de sélection à la datatable puis attribution à la comboboxgrille
        If Not blnFiltre Then
            ' Outside filter mode, a prompt row with only ULTDBT_RS set is inserted at index 0, so
            ' it becomes the first item. ULTDBT_RS is also the ValueMember, so the prompt's value
            ' is its own text.
            Dim drNouveau As DataRow

            drNouveau = objTableCodesUltimateDebtorDest.NewRow
            drNouveau("ULTDBT_RS") = "- Sélectionnez un Destinataire final -"
            objTableCodesUltimateDebtorDest.Rows.InsertAt(drNouveau, 0)

        End If

        combo.DataSource = Nothing
        combo.DataSource = objTableCodesUltimateDebtorDest
        combo.DisplayMember = "ULTDBT_RS"
        combo.ValueMember = "ULTDBT_RS"

        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Procédure répartissant un QXBAN dans ses zones (clé, BIC et identifiant interne)
    ''' </summary>
    ''' <param name="strQXBAN">QXBAN à découper</param>
    ''' <param name="txtQXBANCle">Zone recevant la clé</param>
    ''' <param name="txtQXBANBIC">Zone recevant le BIC</param>
    ''' <param name="txtQXBANIdentifiantInterneBIC">Zone recevant l'identifiant interne</param>
    Public Sub SMRRemplirQXBAN(ByVal strQXBAN As String, ByRef txtQXBANCle As TextboxUtil, ByRef txtQXBANBIC As TextboxUtil, ByRef txtQXBANIdentifiantInterneBIC As TextboxUtil)
        If Not TurboDLL.General.IsEmpty(strQXBAN) Then
            Dim strBIC As String
            ' The three CutString calls take 2, 11 and 19 characters from offsets 2, 4 and 15,
            ' which are contiguous slices covering 34 characters. getBICFromQXBAN uses the same
            ' 4/11 slice for the BIC. An empty QXBAN leaves the three boxes as they were.
            Dim strCle As String = TurboDLL.General.CutString(strQXBAN, 2, 2)
            strBIC = TurboDLL.General.CutString(strQXBAN, 4, 11)
            Dim strIdentifiantInterne As String = TurboDLL.General.CutString(strQXBAN, 15, 19)
            txtQXBANCle.Text = strCle
            txtQXBANBIC.Text = strBIC
            txtQXBANIdentifiantInterneBIC.Text = strIdentifiantInterne
        End If
    End Sub

    ''' <summary>
    ''' Fonction permettant d'aller chercher le numéro de DRE via une SEPAmail Missive
    ''' </summary>
    ''' <param name="missive_P14">SEPAmail de type missive</param>
    ''' <returns>Un Numéro de DRE</returns>
    Public Function SMRGetDRENumFromMissiveP14(missive_P14 As TurboDLL.smr.Missive) As String
        ' No match returns Nothing, and any exception raised during the lookup is also turned into
        ' Nothing.
        Try
            Dim dr As DataRowView = SMRGetDemandeReglementFromMissiveP14(missive_P14)

            If dr IsNot Nothing Then
                Return dr("DRE_NUM").ToString
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fonction permettant de retourner une demande de règlement SEPAMail depuis une SEPAmail Missive de report (P14)
    ''' </summary>
    ''' <param name="missive_P14">SEPAmail de type missive</param>
    ''' <returns>Une DataRowView correspondante à la Demande de règlement</returns>
    Public Function SMRGetDemandeReglementFromMissiveP14(missive_P14 As TurboDLL.smr.Missive) As DataRowView
        Try
            Dim dr As DataRowView

            ' The report's original message id is matched against the MSGID column, which
            ' GenerationPain013 fills with each request's pain.013 message id. A missing element
            ' anywhere along this path throws, and the catch turns it into Nothing.
            Dim strMessageID As String = missive_P14.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationReport.sepamail_message_payment_activation_report_001.RepCompl.Report.OrgnlGrpInfAndSts.OrgnlMsgId.ToString

            'On va aller chercher la DRE dans la base de données concernée
            dr = BaseDeDonnees.RecupererDonneesDataRowMemoire({strMessageID}, {"MSGID"}, BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)

            Return dr
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Intégration des fichiers de report de type Payment Activation Report
    ''' </summary>
    Public Sub SMRIntegrationSEPAmailReports(ByRef frmFormAttentePP As FormAttenteUtilisateur)

        Try
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Vérification des fichiers à intégrer"
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement en cours ..."
            frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
            ' The progress bar is sized on the grid view's row count, not on the number of files.
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = DataGrid1.DatagridRecupererView.RowCount
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
            frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(2, General.clsDonneesUtilisateurAttenteUtilisateur)

            Application.DoEvents()

            Dim TableCAMT054 As DataView = Nothing
            Dim intCompteurNbOpe As Boolean = False


            'Gestion des dossiers et archivage
            Dim strNomDossierArchivage As String = GBPEuroIni.LireINI("SEPAmail", "DossierArchivage", "")
            Dim blnArchiver As Boolean = TurboDLL.General.TransformeCBool(GBPEuroIni.LireINI("SEPAmail", "ArchiverReports", "False"))

            'Lecture des fichiers du dossier spécifié
            For Each StrCheminFichier As String In System.IO.Directory.GetFiles(TurboDLL.General.gstrCheminAFB)
                ' Each file in gstrCheminAFB is tried as a missive file, then as a camt.054
                ' notice, then as a payment status report; the first match wins. A file matching
                ' none goes straight to the archiving step. Files already integrated are skipped
                ' before any parsing, archiving included.
                If Releve.IsFichierDejaIntegre(StrCheminFichier) IsNot Nothing Then Continue For

                Dim objFichierSEPAmail As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = Nothing
                Dim Report As TurboDLL.camt_054_001_02.Document = Nothing
                Dim Report1 As TurboDLL.pain_002_001_03.Document = Nothing

                If Releves.IsSMRMissiveFile(StrCheminFichier, objFichierSEPAmail) Then

                    'Initialisation de compteur 
                    Dim intCompteurNbRequest As Integer = 0
                    Dim intCompteurNbDestinataire As Integer = 0
                    Dim intCompteurNbEnroll As Integer = 0
                    Dim intCompteurNbAck As Integer = 0
                    Dim strResultatIntegration As String = String.Empty

                    'On récupere le Numéro de Dossier Ainsi que les infos de base des comptes en vue des creations/modifications de destinataire eventuelles
                    Dim strSelectDonneesEmetteurSMR As String
                    Dim objTableDonneesEmetteurSMR As DataTable
                    Dim dtDonneesDestinataire As DataTable


                    ' Requete de la TABLE EMETTEUR
                    strSelectDonneesEmetteurSMR = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_CODE, NO_EMETTEUR.DOS_EMETTEUR " & _
                                              "FROM " & _
                                                  " (SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " & _
                                                  " LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                              "WHERE NO_EMETTEUR.APPL_CODE = 'SMR'"

                    objTableDonneesEmetteurSMR = BaseDeDonnees.RecupererDonneesBase(strSelectDonneesEmetteurSMR, _
                                                                                    AccesModules.ListeModule.ModuleSociete.BDD, False)

                    dtDonneesDestinataire = Nothing
                    Dim strNomEvenement As String = String.Empty
                    ' The event is decided from the first missive only and applied to every
                    ' missive of the file. Enroll and bank-details-update missive types are
                    ' handled as acknowledgements; other files by their message type name. The
                    ' destinataire table is loaded once, only for bank-details-update messages,
                    ' and passed to each enroll integration.
                    If objFichierSEPAmail.MsvCollection IsNot Nothing AndAlso objFichierSEPAmail.MsvCollection.Count > 0 Then


                        Select Case objFichierSEPAmail.MsvCollection.Item(0).sepamail_missive_001.MsvTyp
                            Case smr.MissiveType.ENROLL, smr.MissiveType.CLIENT_BANK_DETAILS_UPDATE
                                strNomEvenement = "Acknowledgement"
                            Case Else
                                strNomEvenement = objFichierSEPAmail.MsvCollection.Item(0).sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgTyp.ToString
                                If strNomEvenement = smr.MessageType.sepamail_message_client_bank_details_update_001.ToString Then
                                    dtDonneesDestinataire = SMRChargerDataTableDestinataires()
                                End If
                        End Select


                        For Each msv As TurboDLL.smr.Missive In objFichierSEPAmail.MsvCollection

                            ' Intégration de la version initiale 
                            Select Case strNomEvenement.ToString
                                Case TurboDLL.smr.MessageType.sepamail_message_payment_activation_report_001.ToString
                                    ' Continue For here belongs to the missive loop, so it skips
                                    ' only this missive, not the file. The integrability test is
                                    ' repeated for each missive.
                                    If Not Releves.isSMRFichierIntegrable(StrCheminFichier, objFichierSEPAmail, Releves.EnumTypeRetourSEPAmail.P14) Then Continue For

                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier de Report"
                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = StrCheminFichier
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, General.clsDonneesUtilisateurAttenteUtilisateur)

                                    Releve.RelevesIntegrationSMR_P14(msv, intCompteurNbRequest, strResultatIntegration, StrCheminFichier, objFichierSEPAmail)

                                Case TurboDLL.smr.MessageType.sepamail_message_client_bank_details_update_001.ToString
                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier d'Enroll"
                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = StrCheminFichier
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, General.clsDonneesUtilisateurAttenteUtilisateur)

                                    Releves.RelevesIntegrationSMR_Enroll(msv, intCompteurNbDestinataire, intCompteurNbDestinataire, strResultatIntegration, objTableDonneesEmetteurSMR, dtResultEnroll, dtDonneesDestinataire, StrCheminFichier)

                                Case TurboDLL.smr.MessageType.sepamail_message_payment_activation_request_001.ToString
                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier de Request"
                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = StrCheminFichier
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, General.clsDonneesUtilisateurAttenteUtilisateur)

                                    Releves.RelevesIntegrationSMR_P13(msv, intCompteurNbEnroll, intCompteurNbEnroll, strResultatIntegration)

                                Case "Acknowledgement"

                                    If Not Releves.isSMRFichierIntegrable(StrCheminFichier, objFichierSEPAmail, Releves.EnumTypeRetourSEPAmail.ACK) Then Continue For

                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier d'Acknowledgement"
                                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = StrCheminFichier
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
                                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, General.clsDonneesUtilisateurAttenteUtilisateur)

                                    Releve.RelevesIntegrationSMR_ACK(objFichierSEPAmail, msv, intCompteurNbAck, strResultatIntegration, StrCheminFichier)

                            End Select
                        Next
                    End If

                ElseIf Releves.IsCamt054VRE(StrCheminFichier, Report) Then
                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier de Virement Reçu"
                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = StrCheminFichier
                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, General.clsDonneesUtilisateurAttenteUtilisateur)
                    Dim lstRapportGenerique As New List(Of String)
                    Dim strNbLigneFichier As String = String.Empty


                    Releve.RelevesIntegrationCAMT054(StrCheminFichier, Report, strNbLigneFichier, TableCAMT054, lstRapportGenerique, intCompteurNbOpe)

                    Dim IsFileExist As Boolean = False
                    Dim fiJournal As System.IO.FileInfo
                    fiJournal = New System.IO.FileInfo(Application.StartupPath & "\log\RapportSMR.txt")

                    ' The report file log\RapportSMR.txt under the start-up folder is opened in
                    ' append mode. The CSV header line is written only when the file is missing or
                    ' empty, so repeated runs keep a single header.
                    If System.IO.File.Exists(Application.StartupPath & "\log\RapportSMR.txt") AndAlso fiJournal.Length > 0 Then
                        IsFileExist = True
                    End If

                    Using swRapport As System.IO.StreamWriter = New System.IO.StreamWriter(System.IO.Path.Combine(Application.StartupPath, "log\RapportSMR.txt"), True)
                        If Not IsFileExist Then
                            swRapport.WriteLine("Nom du fichier;Type de donnée;Destinataire;QXBAN Destinataire;Emetteur;QXBAN Emetteur;Résultat ;Commentaire")
                        End If

                        For Each strLigne As String In lstRapportGenerique
                            swRapport.WriteLine(strLigne)
                        Next
                    End Using
                    lstRapportGenerique.Clear()


                ElseIf TurboDLL.General.IsPSRProtocolaireSEPAmail(StrCheminFichier, Report1, Nothing, "") Then

                    ' A payment status report that is not integrable skips the whole file,
                    ' archiving included.
                    If Not Releves.isSMRFichierIntegrable(StrCheminFichier, Report1, Releves.EnumTypeRetourSEPAmail.PSR) Then Continue For

                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier de Payment Status Report"
                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = StrCheminFichier
                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
                    frmFormAttentePP.bgwAttenteUtilisateur.ReportProgress(1, General.clsDonneesUtilisateurAttenteUtilisateur)
                    Dim lstRapportGenerique As New List(Of String)
                    Releve.RelevesIntegrationSMR_PSR(StrCheminFichier, Report1, lstRapportGenerique)

                End If

                Application.DoEvents()
                ' Archiving runs for every file reaching this point, whatever its type, when
                ' ArchiverReports is true in the ini.
                If blnArchiver Then
                    archiverFichier(StrCheminFichier, strNomDossierArchivage)
                End If
            Next

            ' Set only when the whole loop completes. Any exception stops the remaining files, and
            ' its message is shown in a box.
            gblnIntegrationSMREffectuee = True

        Catch ex As Exception
            Dim strMessageException As String = ex.Message
            MessageBox.Show(strMessageException, TurboDLL.General.Traduire("SEPAmail RUBIS"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fonction permettant de charger une DataTable des destinataires
    ''' </summary>
    ''' <returns>Une Data Table contenant la liste des destinataires</returns>
    Public Function SMRChargerDataTableDestinataires() As DataTable
        Dim dtDST As DataTable = Nothing

        ' Both LEFT JOINs multiply rows. A destinataire with 2 accounts and 3 company links comes
        ' back as 6 rows; one with neither comes back as a single row with nulls.
        Dim strSelectDestinataire As String = "SELECT * FROM " & _
                                  " (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                                  " LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST"

        dtDST = BaseDeDonnees.RecupererDonneesBase(strSelectDestinataire, _
                                                     AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False)

        Return dtDST
    End Function

    ''' <summary>
    ''' Fonction retournant la raison sociale d'une société depuis son ICQX
    ''' </summary>
    ''' <param name="strICQX">Chaine de caractère contenant l'ICQX</param>
    ''' <returns>Un String des raisons sociales des sociétés suivant l'ICQX fourni a la fonction</returns>
    Public Function SMRgetSocietesFromICQX(strICQX As String) As String
        Dim lstSoc As New List(Of String)

        ' Collects company names reached through a domiciliation whose emitter number equals
        ' strICQX, joined with commas. A company with two such domiciliations appears twice. No
        ' row, or a failed query, gives "Société inconnue".
        Dim strSelectEmetteur As String = "SELECT SOCIETE.SOC_NOM FROM " & _
                                          " (SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " & _
                                          " LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                          " WHERE NO_EMETTEUR.DOS_EMETTEUR = '" & Replace(strICQX, "'", "''") & "'"

        Dim dtSocieteCorrepondante As DataTable = BaseDeDonnees.RecupererDonneesBase(strSelectEmetteur, _
                                                                                     AccesModules.ListeModule.ModuleSociete.BDD, False)

        If dtSocieteCorrepondante Is Nothing OrElse dtSocieteCorrepondante.Rows.Count = 0 Then
            Return "Société inconnue"
        End If

        For Each drSoc As DataRow In dtSocieteCorrepondante.Rows
            lstSoc.Add(TurboDLL.General.TransformeCStr(drSoc("SOC_NOM"), False, True))
        Next
        Return String.Join(",", lstSoc.ToArray)

    End Function

    ''' <summary>
    ''' Fonction pemettant de créer une table de type résultat Enroll
    ''' </summary>
    ''' <param name="dtResultEnroll">Data Table par référence</param>
    Public Sub SMRCreerDTResultEnroll(ByRef dtResultEnroll As DataTable)
        ' The parameter shadows the module field of the same name, so the field changes only when
        ' the caller passes it. A table that already has columns is kept as is, rows included;
        ' only Nothing or a column-less table is replaced.
        If dtResultEnroll IsNot Nothing Then
            If dtResultEnroll.Columns.Count > 0 Then Exit Sub
        End If
        dtResultEnroll = New DataTable

        Dim dcolResultEnroll As DataColumnCollection
        dcolResultEnroll = dtResultEnroll.Columns
        Dim intColonneCourante As ColonnesSMRResult
        For Each intColonneCourante In System.Enum.GetValues(GetType(ColonnesSMRResult))

            ' Columns follow the ColonnesSMRResult order. ID_DEST and IS_TROUVE are Integer; the
            ' rest use the String type that DataColumnCollection.Add(name) gives by default.
            If intColonneCourante = ColonnesSMRResult.ID_DEST OrElse intColonneCourante = ColonnesSMRResult.IS_TROUVE Then
                dcolResultEnroll.Add(System.Enum.GetName(GetType(ColonnesSMRResult), intColonneCourante), GetType(Integer))
            Else
                dcolResultEnroll.Add(System.Enum.GetName(GetType(ColonnesSMRResult), intColonneCourante))
            End If
        Next

        dcolResultEnroll = Nothing

    End Sub

    ''' <summary>
    ''' Récupération des préférences SEPAmail par défaut du fichier ini
    ''' </summary>
    Public Sub SMRRecupererPreferencesParDefaut(ByRef intNbJoursExpiration As Integer, ByRef blnPaiementImmediatAccepte As Boolean, ByRef blnModificationMontantAcceptee As Boolean)
        ' Missing keys fall back to 0 days and False. CBool accepts text such as "True" or
        ' "False"; other text in the last two keys raises an exception to the caller.
        intNbJoursExpiration = TurboDLL.General.TransformeCInt(GBPEuroIni.LireINI("SEPAmail", "DateExpiration", "0"))
        blnPaiementImmediatAccepte = CBool(GBPEuroIni.LireINI("SEPAmail", "PaiementImmAccepte", "False"))
        blnModificationMontantAcceptee = CBool(GBPEuroIni.LireINI("SEPAmail", "ModifPaiementAcceptee", "False"))
    End Sub

    ''' <summary>
    ''' Retourne la table des informations complémentaires du fichier
    ''' </summary>
    Public Function SMRRecupererTableDetailFichierInfoComplementaire() As DataTable
        ' Returns the module's own table instance, so changes made through the returned reference
        ' are seen by the module.
        Return TableDetailFichierInfoComplementaire
    End Function

    ''' <summary>
    ''' Extraction du BIC contenu dans un QXBAN
    ''' </summary>
    ''' <param name="strQXBAN">QXBAN</param>
    ''' <returns>Le BIC, ou une chaîne vide si le QXBAN est trop court</returns>
    Public Function getBICFromQXBAN(ByVal strQXBAN As String) As String
        ' Spaces are removed first, so a QXBAN typed in groups still yields its BIC. Below 15
        ' characters after that, the 11-character slice from offset 4 would be incomplete, so an
        ' empty string is returned.
        strQXBAN = Replace(strQXBAN, " ", "")
        If TurboDLL.General.IsEmpty(strQXBAN) OrElse strQXBAN.Length < 15 Then
            Return ""
        End If
        Return TurboDLL.General.CutString(strQXBAN, 4, 11)
    End Function

#End Region

#Region "CREATION DES MISSIVES"

    ''' <summary>
    ''' Gestion de la création du fichier de remise SEPAmail (création, ajout ou remplacement)
    ''' </summary>
    Public Function SMRGestionMissives(ByVal TableATraiter As DataTable, ByVal objDonneesSociete As DataRow, _
                                       Optional ByVal strReferenceRemise As String = Nothing, _
                                       Optional ByVal blnAddPieceJointe As Boolean = False, _
                                       Optional ByVal strPathPieceJointe As String = Nothing, _
                                       Optional ByVal strCommentairePieceJointe As String = Nothing, _
                                       Optional ByRef blnAnnulation As Boolean = False, _
                                       Optional ByRef strMessageID As String = "", _
                                       Optional ByRef strMissiveID As String = "") As Boolean
        ' Reset at the start so a value left by an earlier call cannot trigger the BIC/IBAN
        ' coherence prompt at the end of this one.
        blnNeedControleCoherenceBicIban = False
        Dim blnFichierModifie, blnResultat As Boolean
        Dim objTableTraitee As New DataTable
        blnResultat = False
        blnFichierModifie = False

        ' An empty header row produces nothing and False. The file name becomes DOS_NOMFIC plus
        ' ".SMR" only when there are rows; otherwise gstrNomFichierRemise keeps its previous
        ' value.
        If objDonneesSociete.ItemArray.Length <> 0 Then
            If Not IsNothing(TableATraiter) AndAlso TableATraiter.Rows.Count > 0 Then
                gstrNomFichierRemise = objDonneesSociete("DOS_NOMFIC").ToString & ".SMR"
            End If
            Dim FichierRemise As New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
            Toolbar1.gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise
            ' When the file already exists, FormConflitCreationRemise decides, and its dialog is
            ' skipped when IsAuto is set. A Nothing choice cancels (blnAnnulation True, False
            ' returned). "ADD" appends to the existing file, and "DELETE" rewrites it from the new
            ' rows only. Any other choice, "CREATE" included, writes a new file under the name
            ' from the form.
            If CBool(FichierRemise.TestFichierExist) Then
                Dim lstFichiers As List(Of String)
                Dim strChoixRemise As String = Nothing
                Using frmConflit As New FormConflitCreationRemise(gstrNomFichierRemise, True)
                    If Not frmConflit.IsAuto Then
                        frmConflit.ShowDialog()
                    End If
                    strChoixRemise = frmConflit.ChoixRemise
                    If strChoixRemise = "CREATE" Then
                        gstrNomFichierRemise = frmConflit.NouveauNomFichier
                    End If
                End Using
                If strChoixRemise Is Nothing Then
                    blnAnnulation = True
                    Return False
                End If
                lstFichiers = New List(Of String)
                If strChoixRemise = "ADD" Then
                    Dim strCheminRemise As String = FichierRemise.RecupererCheminFichierRemise
                    Dim docSEPAmailExistant As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier
                    Dim strErreurLecture As String = Nothing
                    docSEPAmailExistant = New TurboDLL.SEPAMAIL.SEPAMAIL_Fichier(strCheminRemise, strErreurLecture)
                    If Not TurboDLL.General.IsEmpty(strErreurLecture) Then docSEPAmailExistant = Nothing
                    ' In ADD mode, the existing file's MsgId replaces strReferenceRemise, so the
                    ' merged file keeps the reference it already had.
                    If docSEPAmailExistant IsNot Nothing Then strReferenceRemise = docSEPAmailExistant.MsgId
                    ' An existing file that cannot be read is replaced only if the user answers
                    ' Yes to message 6930. No returns False and leaves that file in place.
                    If docSEPAmailExistant Is Nothing Then
                        If AlerteAfficherMessage(6930, FichierRemise.RecupererCheminFichierRemise) = MsgBoxResult.Yes Then
                            FichierRemise.SupprimeFichier()
                            FichierRemise.CreerFichier()
                            blnResultat = SMRCreerMissives(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing)
                            If blnResultat Then
                                If blnAddPieceJointe Then
                                    TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                                End If
                            End If
                        Else
                            Return False
                        End If
                    Else
                        blnResultat = SMRCreerMissives(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, docSEPAmailExistant)
                        If blnResultat Then
                            If blnAddPieceJointe Then
                                TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                            End If
                        End If
                    End If
                ElseIf strChoixRemise = "DELETE" Then
                    blnResultat = SMRCreerMissives(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing)
                    If blnResultat Then
                        If blnAddPieceJointe Then
                            TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                        End If
                    End If
                Else
                    ' A new GestionFichier is built because the form may have changed
                    ' gstrNomFichierRemise.
                    FichierRemise = New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
                    FichierRemise.CreerFichier()
                    blnResultat = SMRCreerMissives(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing)
                    If blnResultat Then
                        If blnAddPieceJointe Then
                            TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                        End If
                    End If
                End If
            Else
                ' With no existing file, the file is created and the missives are written into it.
                FichierRemise = New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
                FichierRemise.CreerFichier()
                blnResultat = SMRCreerMissives(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing)
                If blnResultat Then
                    If blnAddPieceJointe Then
                        TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                    End If
                End If
            End If
        End If

        ' After a successful write, the coherence form opens only when the flag is set and the
        ' user accepts message 696703.
        If blnResultat AndAlso blnNeedControleCoherenceBicIban AndAlso AlerteAfficherMessage(696703) = MsgBoxResult.Yes Then
            Using frmControle As New FormControleCoherenceBicIban("SMR")
                frmControle.ShowDialog()
            End Using
        End If
        Return blnResultat
    End Function

    ''' <summary>
    ''' Récupération d'une pièce jointe SEPAmail depuis son identifiant
    ''' </summary>
    ''' <param name="strIdPieceJointe">Identifiant de la pièce jointe</param>
    Public Function RecupererPieceJointe(ByVal strIdPieceJointe As String) As DataRow
        ' Parses the id like SMRSupprimerPieceJointe: "N-P" reads row N with P, "N" reads row N
        ' with 1, and empty or "-1" returns Nothing.
        If TurboDLL.General.IsEmpty(strIdPieceJointe) OrElse strIdPieceJointe = "-1" Then Return Nothing

        Dim intId As Integer = CInt(If(strIdPieceJointe.Contains("-"), strIdPieceJointe.Substring(0, strIdPieceJointe.IndexOf("-")), strIdPieceJointe))
        Dim intIdPJPaire As Integer = If(strIdPieceJointe.Contains("-"), CInt(strIdPieceJointe.Substring(strIdPieceJointe.IndexOf("-") + 1)), 1)

        Return RecupererDonneesDataRow("SELECT * FROM SMR WHERE ID = " & intId, BaseDeDonnees.ListeBDD.PJ_SMR, Nothing, True, intIdPJPaire)
    End Function

    ''' <summary>
    ''' Création des missives SEPAmail et écriture du fichier de remise
    ''' </summary>
    Public Function SMRCreerMissives(ByRef FichierRemise As GestionFichier, ByRef objTableSMR As DataTable, ByVal objDonneesEntete As DataRow, _
                                     ByVal strRefRemise As String, Optional ByVal docSEPAmailExistant As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = Nothing) As Boolean
        Dim blnSauvegarde As Boolean
        Dim blnResultat As Boolean = True
        Dim strMessageErreur As String = ""
        blnSauvegarde = False
        Dim twFichier As System.IO.TextWriter = Nothing
        Try
            Dim intCompteur, intNbJoursExpiration As Integer
            Dim objMissive As TurboDLL.smr.Missive
            Dim docSEPAmail As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier
            Dim blnPieceJointe As Boolean
            Dim objDrSMR, objDrPieceJointe As DataRow
            Dim strIbanDestinataire As String
            Dim intPosition, intLongueurLigne As Integer
            Dim sbDonnees As System.Text.StringBuilder
            Dim strDonnees As String

            ' The file header takes strRefRemise as MsgId and the current time. In ADD mode, the
            ' missives already in the file are copied in first, ahead of the new ones.
            docSEPAmail = New TurboDLL.SEPAMAIL.SEPAMAIL_Fichier
            docSEPAmail.MsgId = strRefRemise
            docSEPAmail.DatTim = Now.ToString("yyyy-MM-ddTHH:mm:ss")
            ' Added to an existing file (ADD): its missives stay ahead of the new ones.
            If docSEPAmailExistant IsNot Nothing Then docSEPAmail.MsvCollection.AddRange(docSEPAmailExistant.MsvCollection)
            ' The receiver is the BIC cut from the sender's QXBAN when that yields one, otherwise
            ' DOS_BIC.
            If Not TurboDLL.General.IsEmpty(objDonneesEntete("DOS_QXBAN")) AndAlso getBICFromQXBAN(CStr(objDonneesEntete("DOS_QXBAN"))) <> "" Then
                docSEPAmail.Partner.Receiver = getBICFromQXBAN(CStr(objDonneesEntete("DOS_QXBAN")))
            ElseIf objDonneesEntete("DOS_BIC") IsNot Nothing Then
                docSEPAmail.Partner.Receiver = CStr(objDonneesEntete("DOS_BIC"))
            End If

            ' An empty source table throws at once; the Finally block then deletes the remise file
            ' and reports the message.
            If objTableSMR Is Nothing OrElse objTableSMR.Rows.Count = 0 Then
                Throw New Exception(TurboDLL.General.Traduire("Aucun SEPAmail en attente de création."))
            End If
            If objDonneesEntete Is Nothing AndAlso objDonneesEntete.ItemArray.Length = 0 Then
                Throw New Exception(TurboDLL.General.Traduire("Aucun emetteur de présent au moment de la création du fichier."))
            End If

            intCompteur = 0
            ' Default expiry comes from the ini. A negative value is treated as 0, which turns off
            ' the ini fallback used below.
            intNbJoursExpiration = TurboDLL.General.TransformeCInt(GBPEuroIni.LireINI("SEPAmail", "DateExpiration", "0"))
            If intNbJoursExpiration < 0 Then
                intNbJoursExpiration = 0
            End If

            ' Each source row becomes one missive. Rows are read by For Each but written back by
            ' index intCompteur, which GenerationPain013 advances through ByRef. The two stay in
            ' step because each pass calls it exactly once. MSGID_FICHIER, MSVID and MSGID are
            ' written into the caller's table.
            For Each objDrSMR In objTableSMR.Rows
                objDrSMR("MSGID_FICHIER") = docSEPAmail.MsgId
                objMissive = New TurboDLL.smr.Missive
                blnPieceJointe = False
                objDrPieceJointe = Nothing
                ' An attachment is used only when the column exists, holds an id, and
                ' RecupererPieceJointe returns a non-empty row.
                If objTableSMR.Columns.Contains("DRE_ID_PIECE_JOINTE") AndAlso Not TurboDLL.General.IsEmpty(objDrSMR("DRE_ID_PIECE_JOINTE")) Then
                    objDrPieceJointe = RecupererPieceJointe(CStr(objDrSMR("DRE_ID_PIECE_JOINTE")))
                    If Not IsNothing(objDrPieceJointe) AndAlso objDrPieceJointe.ItemArray.Length > 0 Then
                        blnPieceJointe = True
                    End If
                End If

                With objMissive.sepamail_missive_001
                    ' Ids are a millisecond timestamp plus "_" and the row counter. For the first
                    ' row, MsvId, MsgHdr.MsgId and the pain.013 id all end in "_0". A default
                    ' Complements.Title is built after GenerationPain013 has advanced the counter,
                    ' so it ends in "_1".
                    .MsvId = Format(Now, "yyyyMMddHHmmssfff") & "_" & intCompteur.ToString
                    objTableSMR.Rows(intCompteur)("MSVID") = .MsvId
                    .MsvTyp = smr.MissiveType.MESSAGE
                    .MsvOrd = "1"
                    .MsvPri = smr.PriorityCode.NORMAL
                    With .MsvHdr
                        With .Snd
                            .BIC = CStr(objDonneesEntete("DOS_BIC"))
                            ' An 8-character BIC is padded with "XXX" to reach 11, so "ABCDEFGH"
                            ' becomes "ABCDEFGHXXX".
                            If .BIC.Length = 8 Then
                                .BIC = .BIC & "XXX"
                            End If
                            ' The sender account is the QXBAN without spaces when present,
                            ' otherwise DOS_IBAN.
                            .IBAN = CStr(IIf(Not TurboDLL.General.IsEmpty(objDonneesEntete("DOS_QXBAN")), Replace(CStr(objDonneesEntete("DOS_QXBAN")), " ", ""), objDonneesEntete("DOS_IBAN")))
                        End With
                        .SndDtTm = Now.ToString("yyyy-MM-ddTHH:mm:ss")
                        With .Rcv
                            ' The receiver BIC is the request's bank BIC, padded like the
                            ' sender's, or else the BIC cut from the request's QXBAN.
                            If Not TurboDLL.General.IsEmpty(objDrSMR("DRE_BQE_BIC")) Then
                                .BIC = CStr(objDrSMR("DRE_BQE_BIC"))
                                If .BIC.Length = 8 Then
                                    .BIC = .BIC & "XXX"
                                End If
                            Else
                                .BIC = getBICFromQXBAN(TurboDLL.General.TransformeCStr(objDrSMR("DRE_QXBAN")))
                            End If
                            ' The receiver account is DRE_IBAN when the QXBAN is empty or exactly
                            ' 2 characters long, otherwise the QXBAN without spaces.
                            strIbanDestinataire = CStr(If(TurboDLL.General.IsEmpty(objDrSMR("DRE_QXBAN")) OrElse objDrSMR("DRE_QXBAN").ToString.Length = 2, objDrSMR("DRE_IBAN"), Replace(CStr(objDrSMR("DRE_QXBAN")), " ", "")))
                            .IBAN = strIbanDestinataire
                        End With
                    End With
                    With .MsvBdy
                        With .sepamail_message_001
                            With .MsgHdr
                                .MsgId = Format(Now, "yyyyMMddHHmmssfff") & "_" & intCompteur.ToString
                                .MsgTyp = smr.MessageType.sepamail_message_payment_activation_request_001
                                ' Expiry precedence: first the row's NB_JOURS_AVANT_EXPIRATION
                                ' when 0 or more, so 10 gives now plus 10 days. Next the row's
                                ' DRE_EXPIRATION. Last DRE_EXECUTION plus the ini days when these
                                ' are above 0. With none of these, MsgExpiry stays unset.
                                If objTableSMR.Columns.Contains("NB_JOURS_AVANT_EXPIRATION") AndAlso Not TurboDLL.General.IsEmpty(objDrSMR("NB_JOURS_AVANT_EXPIRATION")) AndAlso TurboDLL.General.TransformeCInt(objDrSMR("NB_JOURS_AVANT_EXPIRATION")) >= 0 Then
                                    .MsgExpiry = Now.AddDays(CDbl(objDrSMR("NB_JOURS_AVANT_EXPIRATION"))).ToString("yyyy-MM-ddTHH:mm:ss")
                                ElseIf objTableSMR.Columns.Contains("DRE_EXPIRATION") AndAlso Not TurboDLL.General.IsEmpty(objDrSMR("DRE_EXPIRATION")) Then
                                    .MsgExpiry = DirectCast(objDrSMR("DRE_EXPIRATION"), Date).ToString("yyyy-MM-ddTHH:mm:ss")
                                ElseIf intNbJoursExpiration > 0 Then
                                    .MsgExpiry = DirectCast(objDrSMR("DRE_EXECUTION"), Date).AddDays(intNbJoursExpiration).ToString("yyyy-MM-ddTHH:mm:ss")
                                End If
                            End With
                            With .MsgBdy
                                With .PaymentActivationRequest
                                    With .sepamail_message_payment_activation_request_001
                                        With .Header
                                            .CreDtTm = Now.ToString("yyyy-MM-ddTHH:mm:ss")
                                            .NbOfRequests = "1"
                                            ' The attachment is sent as an INVOICE document of
                                            ' type PDF, with both its title and reference set to
                                            ' the stored file name.
                                            If blnPieceJointe Then
                                                With .Documents
                                                    .Type = smr.DocumentType.INVOICE
                                                    .Title = CStr(objDrPieceJointe("NOM_FICHIER"))
                                                    .Reference = CStr(objDrPieceJointe("NOM_FICHIER"))
                                                    .Lang = "FR"
                                                    With .Contents
                                                        .mime_type = "application/pdf"
                                                        sbDonnees = New System.Text.StringBuilder
                                                        ' The stored PIECE_JOINTE text is cut into
                                                        ' 64-character lines, each ending with a line break;
                                                        ' 150 characters give lines of 64, 64 and 22.
                                                        intLongueurLigne = 64
                                                        strDonnees = TurboDLL.General.TransformeCStr(objDrPieceJointe("PIECE_JOINTE"))
                                                        intPosition = 0
                                                        While intPosition < strDonnees.Length
                                                            sbDonnees.AppendLine(TurboDLL.General.CutString(strDonnees, intPosition, intLongueurLigne))
                                                            intPosition += intLongueurLigne
                                                        End While
                                                        .data = sbDonnees.ToString
                                                    End With
                                                End With
                                            End If
                                        End With
                                        With .ReqCompl
                                            ' GenerationPain013 builds the request and advances
                                            ' intCompteur, so from here on the counter points at
                                            ' the next row.
                                            .Request = GenerationPain013(objDonneesEntete, objDrSMR, intCompteur, objTableSMR)
                                            With .Complements
                                                ' The title is the remittance text DRE_RI, or else a
                                                ' generated id that uses the already advanced
                                                ' counter.
                                                If Not TurboDLL.General.IsEmpty(objDrSMR("DRE_RI")) Then
                                                    .Title = CStr(objDrSMR("DRE_RI"))
                                                Else
                                                    .Title = Format(Now, "yyyyMMddHHmmssfff") & "_" & intCompteur.ToString
                                                End If
                                                With .PmtCond
                                                    ' Missing options fall back to "amount change
                                                    ' refused" and "immediate payment accepted". The
                                                    ' transfer nature follows ImmPmtAccepted: IMMEDIATE
                                                    ' when True, STANDARD otherwise.
                                                    If objTableSMR.Columns.Contains("MODIF_MONTANT_ACCEPTEE") AndAlso Not TurboDLL.General.IsEmpty(objDrSMR("MODIF_MONTANT_ACCEPTEE")) Then
                                                        .PmtModifAccepted = CBool(objDrSMR("MODIF_MONTANT_ACCEPTEE"))
                                                    Else
                                                        .PmtModifAccepted = False
                                                    End If
                                                    If objTableSMR.Columns.Contains("PAIEMENT_IMMEDIAT") AndAlso Not TurboDLL.General.IsEmpty(objDrSMR("PAIEMENT_IMMEDIAT")) Then
                                                        .ImmPmtAccepted = CBool(objDrSMR("PAIEMENT_IMMEDIAT"))
                                                    Else
                                                        .ImmPmtAccepted = True
                                                    End If
                                                End With
                                                .OtherPmtMtd = smr.PaymentMethod.NONE
                                                If .PmtCond.ImmPmtAccepted Then
                                                    .TrfNature = smr.TransferNature.IMMEDIATE
                                                Else
                                                    .TrfNature = smr.TransferNature.STANDARD
                                                End If
                                                ' A customer reference is added only when
                                                ' DRE_DEST_REF is set, as the first and only entry.
                                                If Not TurboDLL.General.IsEmpty(objDrSMR("DRE_DEST_REF")) Then
                                                    .CustRefCollection.Add(New smr.CustRef)
                                                    .CustRefCollection(0).Value = CStr(objDrSMR("DRE_DEST_REF"))
                                                End If
                                                .RltnType = smr.RelationType.CUSTOMER
                                            End With
                                        End With
                                    End With
                                End With
                            End With
                        End With
                    End With
                End With
                docSEPAmail.MsvCollection.Add(objMissive)
            Next

            ' NbMsv counts all missives, existing ones included, just before the file is
            ' serialised to the remise path.
            docSEPAmail.NbMsv = docSEPAmail.MsvCollection.Count
            docSEPAmail.Serialize(FichierRemise.RecupererCheminFichierRemise)
        Catch ex As Exception
            ' Any exception, including the two thrown above, marks failure and keeps its message
            ' for the alerts.
            blnResultat = False
            strMessageErreur = ex.Message
        Finally
            If twFichier IsNot Nothing Then
                twFichier.Close()
            End If
            ' On failure, with blnSauvegarde still False as set here, the file at the remise path
            ' is deleted. Message 8408 reports a failed deletion and 8407 a completed one, both
            ' with the error text.
            If Not blnResultat Then
                If Not blnSauvegarde Then
                    If Not FichierRemise.SupprimeFichier Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise, strMessageErreur)
                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise, strMessageErreur)
                    End If
                ElseIf twFichier Is Nothing Then
                    AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise, strMessageErreur)
                ElseIf Not FichierRemise.RestaurerSauvegardeFichier Then
                    AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise, strMessageErreur)
                Else
                    AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise, strMessageErreur)
                End If
            End If
        End Try
        Return blnResultat
    End Function

    ''' <summary>
    ''' Génération de la demande d'activation de paiement (pain.013) d'une DRE
    ''' </summary>
    Public Function GenerationPain013(ByRef objDonneesEntetePP As DataRow, ByRef objDrDRE As DataRow, ByRef intCompteurSMRPP As Integer, ByRef objTableSMR As DataTable) As pain013.CreditorPaymentActivationRequestV01
        Dim objRequete As New pain013.CreditorPaymentActivationRequestV01
        Dim strBIC, strIBAN, strQXBAN As String
        With objRequete
            With .GrpHdr
                ' MsgId is the emitter number, a millisecond timestamp, "_" and the counter, kept
                ' to 35 characters by CutString. It is copied into the MSGID column of the row at
                ' that counter, where SMRGetDemandeReglementFromMissiveP14 later looks it up.
                .MsgId = TurboDLL.General.CutString(TurboDLL.General.TransformeCStr(objDonneesEntetePP("DOS_EMETTEUR")) & Format(Now, "yyyyMMddHHmmssfff") & "_" & intCompteurSMRPP.ToString, 35)
                objTableSMR.Rows(intCompteurSMRPP)("MSGID") = .MsgId
                ' Formatting the time and parsing it back drops the fractional seconds from the
                ' creation time.
                .CreDtTm = CDate(Now.ToString("yyyy-MM-ddTHH:mm:ss"))
                ' There is one transaction per request, so the control sum equals DRE_MONTANT.
                .NbOfTxs = "1"
                .CtrlSum = CDec(objDrDRE("DRE_MONTANT"))
                .InitgPty.Nm = CStr(objDonneesEntetePP("SOC_NOM"))
            End With
            .PmtInfCollection.Add(New pain013.PaymentInstruction5)
            With .PmtInfCollection(0)
                .PmtInfId = Format(Now, "yyyyMMddHHmmssfff") & "_" & intCompteurSMRPP.ToString
                .PmtMtd = pain013.PaymentMethod7Code.CHK
                .ReqdExctnDt = CDate(objDrDRE("DRE_EXECUTION"))
                With .Dbtr
                    .Nm = CStr(objDrDRE("DRE_RS"))
                    .Id.OrgId.OthrCollection.Add(New pain013.GenericOrganisationIdentification1)
                    With .Id.OrgId.OthrCollection(0)
                        ' The debtor id and debtor agent both come from DRE_BQE_BIC, or from the
                        ' QXBAN when it is empty. An 8-character BIC is padded with "XXX" in the
                        ' source row itself, so later reads of that row see 11 characters.
                        If Not TurboDLL.General.IsEmpty(objDrDRE("DRE_BQE_BIC")) Then
                            strBIC = TurboDLL.General.TransformeCStr(objDrDRE("DRE_BQE_BIC"))
                            If Not TurboDLL.General.IsEmpty(strBIC) AndAlso strBIC.Length = 8 Then
                                objDrDRE("DRE_BQE_BIC") = strBIC & "XXX"
                            End If
                            .Id = CStr(objDrDRE("DRE_BQE_BIC"))
                        Else
                            .Id = TurboDLL.General.TransformeCStr(getBICFromQXBAN(CStr(objDrDRE("DRE_QXBAN"))))
                        End If
                    End With
                End With
                With .DbtrAcct
                    strQXBAN = TurboDLL.General.TransformeCStr(objDrDRE("DRE_QXBAN"))
                    strIBAN = TurboDLL.General.TransformeCStr(objDrDRE("DRE_IBAN"))
                    ' The debtor account is the QXBAN without spaces when it is longer than 2
                    ' characters, otherwise DRE_IBAN.
                    .Id.IBAN = CStr(IIf(Not TurboDLL.General.IsEmpty(strQXBAN) AndAlso strQXBAN.Length > 2, Replace(strQXBAN, " ", ""), strIBAN))
                End With
                With .DbtrAgt
                    If TurboDLL.General.TransformeCStr(objDrDRE("DRE_BQE_BIC")) = String.Empty Then
                        .FinInstnId.BICFI = getBICFromQXBAN(CStr(objDrDRE("DRE_QXBAN")))
                    Else
                        .FinInstnId.BICFI = CStr(objDrDRE("DRE_BQE_BIC"))
                    End If
                End With
                .CdtTrfTxCollection.Add(New pain013.CreditTransferTransactionInformation14)
                With .CdtTrfTxCollection(0)
                    .PmtId.EndToEndId = CStr(objDrDRE("DRE_REF_ID"))
                    .Amt.InstdAmt.Ccy = "EUR"
                    .Amt.InstdAmt.Value = CDec(objDrDRE("DRE_MONTANT"))
                    .ChrgBr = pain013.ChargeBearerType1Code.SLEV
                    ' The header row's DOS_BIC is padded in place. From the second request on it
                    ' is already 11 characters and stays unchanged.
                    If objDonneesEntetePP("DOS_BIC").ToString.Length = 8 Then
                        objDonneesEntetePP("DOS_BIC") = objDonneesEntetePP("DOS_BIC").ToString & "XXX"
                    End If
                    .CdtrAgt.FinInstnId.BICFI = TurboDLL.General.TransformeCStr(objDonneesEntetePP("DOS_BIC"))
                    With .Cdtr
                        .Nm = CStr(objDonneesEntetePP("SOC_NOM"))
                        .Id.OrgId.OthrCollection.Add(New pain013.GenericOrganisationIdentification1)
                        With .Id.OrgId.OthrCollection(0)
                            .Id = TurboDLL.General.TransformeCStr(objDonneesEntetePP("DOS_EMETTEUR"))
                            ' The creditor is identified by its emitter number under the
                            ' proprietary scheme "SEPAMAIL.EU". Its account here is DOS_IBAN,
                            ' whereas the missive header prefers the QXBAN.
                            .SchmeNm.Prtry = "SEPAMAIL.EU"
                        End With
                    End With
                    With .CdtrAcct
                        .Id.IBAN = CStr(objDonneesEntetePP("DOS_IBAN"))
                    End With
                    If Not TurboDLL.General.IsEmpty(objDrDRE("DRE_RI")) Then
                        .RmtInf.UstrdCollection.Add(objDrDRE("DRE_RI").ToString)
                    End If
                End With
            End With
        End With
        ' Incremented through ByRef, this advances the caller's intCompteur for the next row.
        intCompteurSMRPP += 1
        Return objRequete
    End Function

    ''' <summary>
    ''' Validation d'un fichier XML SEPAmail selon son schéma
    ''' </summary>
    Public Function ValiderXML_SMR(ByVal strFilePath As String, ByVal strSchemaPath As String, ByVal strNamespace As String, _
                                   Optional ByVal blnAfficherErreur As Boolean = True, Optional ByRef strMsgErreur As String = Nothing) As Boolean
        Dim blnValide As Boolean
        Dim xmlDoc As XmlDocument
        Dim xmlLecteur As XmlReader
        Dim xmlLecteurTexte As XmlTextReader = Nothing
        xmlLecteur = Nothing
        xmlDoc = New XmlDocument
        blnValide = False
        Try
            xmlLecteurTexte = New XmlTextReader(strFilePath)
            Dim xmlParametres As New XmlReaderSettings
            ' Only the schema added here for strNamespace is used. The validating reader is
            ' created from the text reader's BaseURI, so the file is opened again by its path.
            xmlParametres.Schemas.Add(strNamespace, strSchemaPath)
            xmlParametres.ValidationType = ValidationType.Schema
            xmlLecteur = XmlReader.Create(xmlLecteurTexte.BaseURI, xmlParametres)
            ' Validation happens while Load reads, and the first schema error throws, so blnValide
            ' is True only for a fully valid file.
            xmlDoc.Load(xmlLecteur)
            blnValide = True
        Catch ex As XmlSchemaValidationException
            ' Schema errors put the line and position into strMsgErreur, for example "à la ligne
            ' 12 position 5, détail : …". Other errors give only the message. The alert always
            ' shows the bare message.
            strMsgErreur = "à la ligne " & ex.LineNumber.ToString & " position " & ex.LinePosition.ToString & ", détail : " & ex.Message
            If blnAfficherErreur Then
                AlerteAfficherMessage(8424, strFilePath, ex.Message)
            End If
        Catch ex As Exception
            strMsgErreur = ex.Message
            If blnAfficherErreur Then
                AlerteAfficherMessage(8424, strFilePath, ex.Message)
            End If
        Finally
            If xmlLecteur IsNot Nothing Then
                xmlLecteur.Close()
            End If
        End Try
        Return blnValide
    End Function

    ''' <summary>
    ''' Désérialisation d'un fichier XML de documents SEPAmail
    ''' </summary>
    Public Function DeserialiserXMLSEPAmail(ByVal FichierRemise As GestionFichier, ByVal strFilePath As String, Optional ByRef strMessageException As String = Nothing) As smr.Documents
        Dim xmlLecteur As XmlTextReader
        Dim objDocuments As smr.Documents
        Dim fsFichier As System.IO.FileStream = Nothing
        xmlLecteur = Nothing
        Dim xmlSerialiseur As XmlSerializer = Nothing
        objDocuments = Nothing
        Try
            xmlSerialiseur = New XmlSerializer(GetType(smr.Documents))
            fsFichier = New System.IO.FileStream(strFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            xmlLecteur = New XmlTextReader(fsFichier)
            ' DTD processing is prohibited, so a file containing a DTD fails to load and is
            ' reported like any other error.
            xmlLecteur.DtdProcessing = DtdProcessing.Prohibit
            objDocuments = DirectCast(xmlSerialiseur.Deserialize(xmlLecteur), smr.Documents)
        Catch ex As Exception
            strMessageException = ex.Message
            AlerteAfficherMessage(8426, strFilePath, ex.Message)
        Finally
            If fsFichier IsNot Nothing Then
                fsFichier.Close()
            End If
        End Try
        ' Returns Nothing on failure, with the message in strMessageException; the stream is
        ' closed in every case.
        Return objDocuments
    End Function

#End Region

#Region "GESTION DES GROUPES"

    ''' <summary>
    ''' Fonction permettant d'ajouter un groupe de repère
    ''' </summary>
    ''' <param name="strNomGroupe">Nom du groupe de repère</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRAjouterGroupe(ByVal strNomGroupe As String) As Boolean

        'Requete permettant d'ajouter un groupe dans rubis
        Dim strRequete As String = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_RI )" & _
                                                    " VALUES ( " & -100 & ", " & -100 & ", '" & Replace(strNomGroupe, "'", "''") & "', '" & 0 & "', 'EUR', NULL );"

        ' The group row uses -100 for both ID_DEST and DOD_CODE, amount "0", currency EUR and a
        ' null RI. SMRAutoArriveEcheance skips ID_DEST -100. The deletion routines re-insert this
        ' row when a repère loses its last row, which keeps the group name listed.
        If ExecuterRequete(strRequete, _
                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = False Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Fonction permettant d'ajouter un groupe de repère à la demande via les transactions
    ''' </summary>
    ''' <param name="strNomGroupe">Nom du groupe de repère</param>
    ''' <param name="lstRequetesSQL">Liste de requetes gérée par les transactions</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRAjouterGroupeViaTransaction(ByVal strNomGroupe As String, ByRef lstRequetesSQL As List(Of String)) As Boolean

        'Requete permettant d'ajouter un groupe dans rubis
        Dim strRequete As String = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_RI )" & _
                                                    " VALUES ( " & -100 & ", " & -100 & ", '" & Replace(strNomGroupe, "'", "''") & "', '" & 0 & "', 'EUR', NULL );"

        ' Only queues the insert. It takes effect when the caller passes the list to
        ' ExecuterTransaction. Returns True unconditionally.
        lstRequetesSQL.Add(strRequete)

        Return True

    End Function

    ''' <summary>
    ''' Fonction permettant de modifier un groupe de repères
    ''' </summary>
    ''' <param name="strNouveauGroupe">Nouveau nom du groupe</param>
    ''' <param name="strAncienGroupe">Ancien nom du groupe</param>
    ''' <returns>Boolean permettant de savoir si l'on effectue quelque chose</returns>
    Public Function SMRModifierGroupe(ByVal strNouveauGroupe As String, ByVal strAncienGroupe As String) As Boolean
        'Requete modifiant le nom du groupe dans Repere Groupe
        Dim strRequete As String = "UPDATE REPERE_DESTINATAIRE SET DEST_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' WHERE DEST_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"

        ' The group is renamed in REPERE_DESTINATAIRE first. A failure there stops before the
        ' requests' DRE_REPERE is renamed, so neither table changes.
        If ExecuterRequete(strRequete, _
                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = False Then
            Return False
        End If

        'Modifie le Repere associé a la demande de règlement
        strRequete = "UPDATE DEMANDE_REGLEMENT SET DRE_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' WHERE DRE_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"

        If ExecuterRequete(strRequete, _
                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = -1 Then

            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Applique un motif et/ou une référence à toutes les lignes de la grille
    ''' </summary>
    ''' <param name="strMotif">Motif à appliquer</param>
    ''' <param name="strReference">Référence à appliquer (onglet groupes uniquement)</param>
    Public Sub SMRChangerMotifReferenceGroupes(Optional ByVal strMotif As String = "", Optional ByVal strReference As String = "")
        Dim dvDonnees As New DataView
        Dim gcGrille As GridControl
        Dim intIndexLigne As Integer
        Dim gvVue As GridView = DataGrid1.DatagridRecupererView

        If gvVue.RowCount > 0 Then
            gcGrille = gvVue.GridControl
            ' Edits go to the DataTable behind the grid's DataView, so every row of that table is
            ' changed, including rows hidden by a view filter.
            dvDonnees = DirectCast(gcGrille.DataSource, DataView)
            ' The selected row is remembered by its data-source index, then selected again after
            ' the bulk edit and refresh.
            intIndexLigne = gvVue.GetDataSourceRowIndex(gvVue.GetSelectedRows()(0))
            ' BeginLoadData suspends notifications, index maintenance and constraints during the
            ' loop; EndLoadData restores them.
            dvDonnees.Table.BeginLoadData()
            For Each objDr As DataRow In dvDonnees.Table.Rows
                ' An empty argument means "leave that column unchanged", so these calls cannot
                ' clear a value. The reference is written only when the groups node is selected.
                If strMotif <> "" Then
                    objDr("DRE_RI") = strMotif
                End If
                If strReference <> "" AndAlso gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES Then
                    objDr("DRE_REF_ID") = strReference
                End If
            Next
            dvDonnees.Table.EndLoadData()
            gvVue.SelectRow(gvVue.GetRowHandle(intIndexLigne))
            gcGrille.Refresh()
        End If
    End Sub

#End Region


#Region "SEPAmail B2B"

    ''' <summary>
    ''' Fonction permettant de SUPPRIMER un destinataire de la Base (SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE, REPERE_DESTINATAIRE, DEMANDE_REGLEMENT) et mise à jour du panel de recherche
    ''' </summary>
    ''' <remarks>Appelée par le bouton de suppression ou la touche Suppr des tables SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE et REPERE_DESTINATAIRE/DEMANDE_REGLEMENT</remarks>
    Public Function SMRSupprimerDestinataire(ByVal blnIsB2B As Boolean, Optional ByVal IdDESTASupprimer As Integer = -1) As Boolean
        Dim blnIsAlerteConfirmeeSupDestInexistantAilleur As Boolean
        Dim oldView As GridView = DataGrid1.DatagridRecupererView
        Dim lstIdFromGrid As New List(Of Integer)(oldView.GetSelectedRows)
        Dim gvVue As GridView = DataGrid1.DatagridRecupererView
        Dim lstId As List(Of Object)
        Dim intId As Integer = gintIdElementSelectionne
        Dim objTableDRE As New DataTable
        Dim strSelect As String
        Dim lstQueryTransaction As List(Of String)
        Dim drv As DataRowView

        Dim objTableAutresComptesPP As DataTable
        Dim objTableAutresComptesCLFD As DataTable
        Dim lstDRDestAASuppr As List(Of DataRow)

        ' Selection handling is the same as in the one-argument SMRSupprimerDestinataire: an
        ' explicit id replaces the selection with handle -1.
        If IdDESTASupprimer <> -1 Then
            intId = IdDESTASupprimer
            lstIdFromGrid = New List(Of Integer)(New Integer() {-1})
        End If

        lstId = New List(Of Object)

        For Each Idx As Integer In lstIdFromGrid
            drv = CType(gvVue.GetRow(Idx), DataRowView)
            If Idx <> -1 Then
                intId = drv.Row("ID_DEST")
            End If
            lstId.Add(intId)
        Next

        'TEST POUR VOIR SI LA SUPPRESSION N'IMPACTE PAS UNE DRE (QUI A ENCORE SA PLACE DANS UNE REMISE)
        objTableDRE = BaseDeDonnees.RecupererDonneesBaseIndices("SELECT DEMANDE_REGLEMENT.DRE_NUM, DEMANDE_REGLEMENT.ID_DEST " & _
                                                                "FROM DEMANDE_REGLEMENT " & _
                                                                "WHERE DEMANDE_REGLEMENT.SOC_CODE = " & gintSocieteSelectionne & " And DEMANDE_REGLEMENT.REDRE_NUM IS NULL And DEMANDE_REGLEMENT.ID_DEST in ({0});", lstId, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, False)

        'TEST POUR VOIR SI LE DESTINATAIRE EST LIE A UN REPERE ET A UNE SOCIETE 
        objTableAutresComptesPP = New DataTable
        objTableAutresComptesPP = BaseDeDonnees.RecupererDonneesBaseIndices("SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.ID_DEST " & _
                                                                            "FROM REPERE_DESTINATAIRE " & _
                                                                            "WHERE REPERE_DESTINATAIRE.ID_DEST in ({0});", lstId, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, False)

        'Si il y a une dre (On ne supprime pas)
        If objTableDRE Is Nothing Then
            Return False

        ElseIf objTableDRE.Rows.Count <> 0 Then
            AlerteAfficherMessage(89151)
            Return False

        End If

        'Si il ne figure pas dans un repere (Pas de réactualisation du repère donc plus aucune opération effectuée après)
        If objTableAutresComptesPP Is Nothing Then
            Return False

        ElseIf objTableAutresComptesPP.Rows.Count <> 0 Then
            Dim strNomRepere As String = " - "
            ' Confirmation uses message 6422 when a repère is involved, or 6419 with the selected
            ' count otherwise. Any answer other than Yes cancels.
            Dim rpsSilence As MsgBoxResult = AlerteAfficherMessage(6422)

            If rpsSilence <> MsgBoxResult.Yes Then Return False
        Else
            Dim rpsSilence As MsgBoxResult

            rpsSilence = AlerteAfficherMessage(6419, lstIdFromGrid.Count)

            If rpsSilence <> MsgBoxResult.Yes Then Return False
        End If

        'ON RECOMPOSE LES REPERES
        lstQueryTransaction = New List(Of String)
        'On recupere l'ensemble des repères
        strSelect = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.ID_DEST FROM REPERE_DESTINATAIRE"
        objTableAutresComptesPP = BaseDeDonnees.RecupererDonneesBase(strSelect, _
                                   AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        'On récupere l'ensemble des destinataire et des sociétés (pour savoir ceux qui sont repris dans d'autres sociétés)
        objTableDRE = Nothing
        strSelect = "SELECT ID_DEST FROM SOCIETE_DESTINATAIRE;"

        objTableDRE = BaseDeDonnees.RecupererDonneesBase(strSelect, _
                                        AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        'On récupere l'ensemble des destinataires et des comptes
        strSelect = "SELECT DOD_CODE, ID_DEST FROM DOMICILIATION_DESTINATAIRE;"

        ' The account snapshot (DOD_CODE per destinataire) is used to collect, into
        ' lstCompteDestinataire, the accounts of destinataires deleted everywhere.
        objTableAutresComptesCLFD = BaseDeDonnees.RecupererDonneesBase(strSelect, _
                                        AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        Dim lstCompteDestinataire As New List(Of Object)
        Dim lstIdADeleteFromAllSociete As New List(Of Object)
        Dim lstIdADeleteFromCurSociete As New List(Of Object)
        blnIsAlerteConfirmeeSupDestInexistantAilleur = False

        For Each Idx As Integer In lstIdFromGrid
            drv = CType(gvVue.GetRow(Idx), DataRowView)

            Dim lstDr As New List(Of DataRow)
            If Idx <> -1 Then
                intId = drv.Row("ID_DEST")
            End If

            lstDr.AddRange(objTableAutresComptesPP.Select("ID_DEST = " & intId, "ID_DEST"))

            If lstDr Is Nothing Then
                Return False

            End If

            If objTableDRE.Select("ID_DEST = " & intId, "ID_DEST") Is Nothing Then
                Return False
            End If

            Dim blnIsAlerteTriviale As Boolean

            ' The per-id rule is the same as in the other overload, with message 69688. At most
            ' one company link deletes the destinataire everywhere. More links unlink it from the
            ' current company, unless it is removed alone and the user answers Yes.
            If objTableDRE.Select("ID_DEST = " & intId, "ID_DEST").Length > 1 AndAlso lstIdFromGrid.Count = 1 AndAlso AlerteAfficherMessage(69688) = MsgBoxResult.Yes Then
                blnIsAlerteTriviale = True
            Else
                blnIsAlerteTriviale = False
            End If
            blnIsAlerteConfirmeeSupDestInexistantAilleur = blnIsAlerteTriviale

            If objTableDRE.Select("ID_DEST = " & intId, "ID_DEST").Length <= 1 OrElse blnIsAlerteConfirmeeSupDestInexistantAilleur Then
                lstIdADeleteFromAllSociete.Add(intId)
                lstIdADeleteFromCurSociete.Add(intId)

                lstDRDestAASuppr = New List(Of DataRow)
                lstDRDestAASuppr.AddRange(objTableAutresComptesCLFD.Select("ID_DEST = " & intId, "ID_DEST"))
                For Each drCompte As DataRow In lstDRDestAASuppr
                    lstCompteDestinataire.Add(drCompte("DOD_CODE"))
                Next

                'On vérifie si il ne reste pas un compte
                If lstDr.Count Then
                    For j As Integer = 0 To lstDr.Count - 1
                        Dim dr() As DataRow
                        dr = objTableAutresComptesPP.Select("DEST_REPERE = '" & Replace(CStr(lstDr(j)("DEST_REPERE")), "'", "''") & "'", "DEST_REPERE")
                        If dr Is Nothing Then
                            Return False
                        End If
                        If dr.Length = 1 Then
                            SMRAjouterGroupeViaTransaction(lstDr(j).Item("DEST_REPERE"), lstQueryTransaction)
                        End If
                    Next
                End If
            Else
                lstIdADeleteFromCurSociete.Add(intId)
            End If
        Next

        BaseDeDonnees.ExecuterTransaction(lstQueryTransaction, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

        ' Deletion order is as in the other overload: accounts, log, destinataire and repère rows,
        ' then company links. Company links are filtered by the current company unless the flag is
        ' set.
        If lstIdADeleteFromAllSociete.Count > 0 OrElse lstIdADeleteFromCurSociete.Count > 0 Then
            If lstIdADeleteFromAllSociete.Count > 0 OrElse blnIsAlerteConfirmeeSupDestInexistantAilleur Then
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST in ({0});", lstIdADeleteFromAllSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
                If lstIdADeleteFromAllSociete.Count = 1 Then
                    TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS"), TurboDLL.GestionLogs.CodeActionLog.SUPPRESSION, TurboDLL.GestionLogs.TypeElementLog.DESTINATAIRE, , True, , True, , , TurboDLL.General.Traduire("Suppression du destinataire") & " '" & TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, "DESTINATAIRE", "DEST_CODE", "ID_DEST = " & TurboDLL.General.TransformeCStr(lstIdADeleteFromAllSociete(0)))) & "'", True)
                Else
                    TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS"), TurboDLL.GestionLogs.CodeActionLog.SUPPRESSION, TurboDLL.GestionLogs.TypeElementLog.DESTINATAIRE, , True, , True, , , TurboDLL.General.Traduire("Suppression de") & " " & lstIdADeleteFromAllSociete.Count & " " & TurboDLL.General.Traduire("destinataires"), True)
                End If
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM DESTINATAIRE WHERE ID_DEST in ({0});", lstIdADeleteFromAllSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST in ({0});", lstIdADeleteFromAllSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
            End If
            If lstIdADeleteFromCurSociete.Count > 0 OrElse blnIsAlerteConfirmeeSupDestInexistantAilleur Then
                BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM SOCIETE_DESTINATAIRE WHERE ID_DEST in ({0}) " & If(blnIsAlerteConfirmeeSupDestInexistantAilleur, "", " AND SOC_CODE = " & gintSocieteSelectionne & ";"), lstIdADeleteFromCurSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, False, False)
            End If

            'Mise à jour du panel de recherche
            Recherche.RechercheMAJPanelRecherche()

        End If

        Return True
    End Function

    ''' <summary>
    ''' Procedure REMPLISSANT UNE COMBO DES ULTIMATE CREDITORS
    ''' </summary>
    ''' <param name="objTableCodesUltimateCreditorDest">DataTable des Ultimate Creditors comportant les informations de la requete sql</param>
    ''' <param name="combo">ComboAlpha cible pour les Ultimate Creditors</param>
    ''' <param name="blnActiverEventCboSelectChanged">Boolean</param>
    ''' <param name="blnFiltre">Boolean permettant de savoir si l'appel vient du formulaire de filtrage ou pas </param>
    ''' <param name="strRepere">Chaine de caractère contenant le repere</param>
    ''' <param name="intIdDest">Identifiant du destinataire</param>
    Public Sub SMRRemplirComboUltimateCreditorDest(ByRef objTableCodesUltimateCreditorDest As DataTable, _
                                                ByRef combo As ComboAlphaNum, _
                                                ByRef blnActiverEventCboSelectChanged As Boolean, _
                                                Optional ByVal blnFiltre As Boolean = False, _
                                                Optional ByVal strRepere As String = "", _
                                                Optional intIdDest As Integer = 0)

        blnActiverEventCboSelectChanged = False
        Dim strSelect As String

        ' Same queries and prompt row as SMRRemplirComboUltimateDebtorDest, read from
        ' ULTIMATE_DEBTOR. Any exception is caught and dropped, leaving the combo in whatever
        ' state it had reached.
        Try
            If blnFiltre Then

                strSelect = " SELECT DISTINCT ULTIMATE_DEBTOR.ULTDBT_RS, " & _
                                       " ULTIMATE_DEBTOR.ULTDBT_AD1, " & _
                                       " ULTIMATE_DEBTOR.ULTDBT_AD2, " & _
                                       " ULTIMATE_DEBTOR.ULTDBT_CODEPAYS, " & _
                                       " ULTIMATE_DEBTOR.ULTDBT_IDENT, " & _
                                       " ULTIMATE_DEBTOR.ID_DEST " & _
                           " FROM ULTIMATE_DEBTOR " & _
                           " ORDER BY ULTIMATE_DEBTOR.ULTDBT_RS ; "
            Else
                strSelect = " SELECT DISTINCT ULTIMATE_DEBTOR.ULTDBT_RS, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_AD1, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_AD2, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_CODEPAYS, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_IDENT, " & _
                                        " ULTIMATE_DEBTOR.ID_DEST " & _
                            " FROM ULTIMATE_DEBTOR " & _
                                " WHERE ULTIMATE_DEBTOR.ID_DEST = " & intIdDest & " ORDER BY ULTIMATE_DEBTOR.ULTDBT_RS ; "

            End If
            objTableCodesUltimateCreditorDest = Nothing
            objTableCodesUltimateCreditorDest = RecupererDonneesBase(strSelect, _
                                               AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

            ' ajoute une ligne de sélection à la datatable puis attribution à la comboboxgrille
            If Not blnFiltre Then
                Dim drNouveau As DataRow

                drNouveau = objTableCodesUltimateCreditorDest.NewRow
                drNouveau("ULTDBT_RS") = "- Sélectionnez un destinataire final -"
                objTableCodesUltimateCreditorDest.Rows.InsertAt(drNouveau, 0)

            End If

            combo.DataSource = Nothing
            combo.DataSource = objTableCodesUltimateCreditorDest
            combo.DisplayMember = "ULTDBT_RS"
            combo.ValueMember = "ULTDBT_RS"

        Catch ex As Exception
            Dim mes As String = ex.Message & ex.StackTrace
        End Try
        ' The flag is raised here even after an exception.
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Tester si Destinataire lié à la Banque
    ''' </summary>
    ''' <param name="IdBanque">Identifiant de la banque</param>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    ''' <returns>Un Booléen indiquant si un ou plusieurs destinataires ont été trouvés</returns>
    Public Function SMRExistDestLiesALaBanque(ByVal IdBanque As Integer, ByVal blnIsB2B As Boolean) As Boolean
        Dim objTable As New DataTable
        Dim strSelect As String
        ' Same query and the same True-on-failure rule as the one-argument overload.
        strSelect = "  SELECT DESTINATAIRE.ID_DEST  " & _
                    "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
                        " WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                         " AND DOMICILIATION_DESTINATAIRE.ID_BANQUE = " & IdBanque & ";"

        objTable = RecupererDonneesBase(strSelect, _
                                             AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        If objTable Is Nothing Then
            Return True
        ElseIf objTable.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "COMPTE"

    ''' <summary>
    ''' Fonction permettant de supprimer un compte 
    ''' (Modification si aucun autre compte présent sur les repères figurant dans le groupe )
    ''' </summary>
    ''' <param name="intIdCompte">Identifiant du compte dans la Table DOMICILIATION_DESTINATAIRE à supprimer </param>
    ''' <param name="blnIsB2B">Boolean permettant de déterminer si nous sommes dans un contexte de SEPAmail B2B</param>
    Public Function SMRSupprimerCompte(ByVal intIdCompte As Integer, ByVal blnIsB2B As Boolean) As Boolean
        Dim strSelect As String
        Dim objTableDRE As DataTable
        Dim strRequete As String
        Dim objTableRepi As DataTable
        Dim objDrDestinataire As DataRow
        Dim strListeRepere As String
        Dim rpsSilence As Integer
        Dim strSelectCompteRepere As String
        Dim intCompte As Integer
        Dim objTableCompteRepere As DataTable

        ' Verifier si un autre compte existe sur le même repere existe 
        ' Si oui vérifier s'il s'agit de la personne sinon supprimer
        ' Si non vérifier s'il y a toujours un compte relié au repere de la DRE pour les DRE en attente d'émission 
        ' Si un compte existe    => valider et modifier la demande de règlement et mettre à jour le grid
        ' S'il n'existe plus de compte => refuser et modifier la demande de règlement

        'TEST POUR VOIR SI LA SUPPRESSION N'IMPACTE PAS UNE DRE  
        strSelect = "SELECT DEMANDE_REGLEMENT.DRE_NUM" & _
                    " FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.SOC_CODE = " & gintSocieteSelectionne & _
                    " And DEMANDE_REGLEMENT.DOD_CODE = " & intIdCompte & " And DEMANDE_REGLEMENT.REDRE_NUM IS NULL ;"
        objTableDRE = New DataTable
        ' Same flow as the one-argument SMRSupprimerCompte, with refusal message 8956.
        objTableDRE = BaseDeDonnees.RecupererDonneesBase(strSelect, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

        'Si il y a une dre (On ne supprime pas)

        If objTableDRE Is Nothing Then
            Return False
        ElseIf objTableDRE.Rows.Count <> 0 Then
            AlerteAfficherMessage(8956)
            Return False
        Else

            rpsSilence = 0
            ' rechercher le ou les repères en communs de ces comptes pour ce destinaire 
            strSelect = "SELECT REPERE_DESTINATAIRE.DEST_REPERE " & _
                                 " FROM REPERE_DESTINATAIRE" & _
                                 " WHERE REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte & ";"

            objTableRepi = New DataTable
            objTableRepi = RecupererDonneesBase(strSelect, _
                                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
            If objTableRepi Is Nothing Then
                Return False
            End If

            ' Si il existe un repère rattaché, on stocke les repères afin d'avertir l'utilisateur
            If objTableRepi.Rows.Count <> 0 Then
                strListeRepere = " - "
                For Each objdr As DataRow In objTableRepi.Rows
                    strListeRepere = strListeRepere & objdr.Item("DEST_REPERE").ToString & " - "
                Next

                rpsSilence = AlerteAfficherMessage(6423, strListeRepere)
                If rpsSilence <> 6 Then Return False

            End If

            ' ON SAUVEGARDE LE RIB UNIQUEMENT POUR LE MESSAGE DE LOG
            objDrDestinataire = RecupererDonneesDataRow("SELECT DOD_IBAN, DEST_CODE " & _
                                                        "FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE " & _
                                                        "WHERE DOD_CODE = " & intIdCompte & " " & _
                                                            "AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST", AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            ' Suppression en base de données 
            ' Suppression de la relation destinataire/ compte
            strRequete = "DELETE * FROM DOMICILIATION_DESTINATAIRE " & _
                          " WHERE DOD_CODE = " & intIdCompte & ";"
            ExecuterRequete(strRequete, _
                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            'GESTION DES LOGS
            If objDrDestinataire IsNot Nothing Then
                TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail RUBIS"), TurboDLL.GestionLogs.CodeActionLog.SUPPRESSION, TurboDLL.GestionLogs.TypeElementLog.COMPTE_BANCAIRE, , True, , True, , , TurboDLL.General.Traduire("Suppression du compte") & " '" & TurboDLL.General.TransformeCStr(objDrDestinataire.Item(0)) & "' " & TurboDLL.General.Traduire("du destinataire") & " '" & TurboDLL.General.TransformeCStr(objDrDestinataire.Item(1)) & "'", True)
            End If

            ' Suppression du repere dans repere destinataire
            strRequete = "DELETE * FROM REPERE_DESTINATAIRE " & _
                         "WHERE DOD_CODE = " & intIdCompte & ";"
            ExecuterRequete(strRequete, _
                            AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

            'on vérifie si il ne reste pas un compte

            If objTableRepi.Rows.Count <> 0 Then
                For i As Integer = 0 To objTableRepi.Rows.Count - 1
                    ' After the account's repère rows are deleted, a repère with no row left gets
                    ' its group row back through SMRAjouterGroupe. The one-argument overload calls
                    ' CreditTransfert.SCTAjouterGroupe at this point instead.
                    strSelectCompteRepere = "SELECT COUNT(ID_DEST)" & _
                                       " FROM REPERE_DESTINATAIRE" & _
                                       " WHERE DEST_REPERE = '" & Replace(objTableRepi.Rows(i).Item("DEST_REPERE").ToString, "'", "''") & "';"

                    objTableCompteRepere = Nothing
                    objTableCompteRepere = RecupererDonneesBase(strSelectCompteRepere, _
                                      AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

                    If objTableCompteRepere Is Nothing Then
                        Return False

                    End If
                    If objTableCompteRepere.Rows.Count = 0 Then

                        Return False
                    End If

                    intCompte = CInt(objTableCompteRepere.Rows(0)(0))

                    'Si il ne restait qu'un compte
                    If intCompte = 0 Then
                        SMRAjouterGroupe(objTableRepi.Rows(i).Item("DEST_REPERE"))

                    End If
                Next

            End If

        End If

        'Mise à jour du panel de recherche
        Recherche.RechercheMAJPanelRecherche()

        Return True

    End Function

#End Region

End Module
