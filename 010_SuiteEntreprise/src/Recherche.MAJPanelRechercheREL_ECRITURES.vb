' Fills the combo boxes of the bank-statement entries search panel and the labels beside them.
' RechercheMAJPanelRechercheREL_ECRITURES runs the steps in order: the company combo first, then
' the account combo, whose query reads the company's SelectedValue and which ends by calling
' MAJRIBREL_ECRITURES to show currency and last balance. Each combo routine builds a small
' DataTable from a query and compares it with the current items through a sorted DataView. It
' rebinds only when the rows differ or a refresh is forced. The last chosen company and account
' are remembered across calls in General.gintSocieteSelectionne and intCompteSelectionReleve, and
' the chosen account's bank goes to strBanqueReleve. The month combo depends on the account
' combo's SelectedValue and on the check in VerifierEditionParMois.
Imports TurboDLL
Imports System.Data.SqlClient
Imports System.IO.File

Partial Module Recherche
#Region "Variables Template"

#End Region

#Region "Variables Template"
#End Region

#Region "Variables Template"

#End Region

#Region "Variables Template"
#End Region
    ''' <summary>
    ''' Lists every month covered by the selected account's statements, from the start of its first
    ''' statement to the end of its last. Each item shows a month name and carries a date value.
    ''' When the account has no statement at all, the combo is unbound instead.
    ''' </summary>
    Private Sub MAJcboselectionReleveExtraitsMois(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtDebutRel As DateTime
        Dim dtFinRel As DateTime
        ' VerifierEditionParMois also enables or disables the checkbox and this combo. A False
        ' result sends control to the Else branch, which clears the DataSource.
        If VerifierEditionParMois() Then
            'Déclarations
            Dim dataTableIdReleve As New DataTable 'Contiendra l'ID du relevé souhaité
            Dim dataTableTempoDates As New DataTable 'Contiendra les dates de récupération des relevés
            Dim TableCombo As New DataTable 'Contiendra les données en cours de chargement dans la combo
            Dim ViewCombo As DataView 'View qui parcourera la table pour remplir les listes de la combo
            Dim intIVT As Integer 'Integer de Parcours des listes
            Dim drIDReleve As DataRow = Nothing 'Datarow qui contiendra l'ID du relevé souhaité
            Dim drTempoLigneDates As DataRow = Nothing 'Datarow qui contiendra les lignes de récupération des relevés
            Dim boolChangementRows As Boolean
            Dim intTemp As Integer
            Dim NouvelleCollectionMois As DataColumn
            ' Initialisation des variables
            boolChangementRows = False
            intIVT = 0
            NouvelleCollectionMois = New DataColumn
            '***DB***
            Dim strRequete As String
            ' Reads the first and last statement numbers stored on the account record. The key
            ' comes from the account combo's SelectedValue.
            strRequete = "SELECT Domiciliation_Societe.DOS_NUM_PREM_RLV AS DOS_NUM_PREM_RLV, Domiciliation_Societe.DOS_NUM_DERN_RLV AS DOS_NUM_DERN_RLV FROM DOMICILIATION_SOCIETE WHERE Domiciliation_Societe.DOS_CODE=" & CDbl(cboselectionReleveExtraitsCompteBancaire.SelectedValue) & ";"
            dataTableIdReleve = RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD)
            If dataTableIdReleve IsNot Nothing AndAlso dataTableIdReleve.Rows.Count <> 0 Then
                ' Both numbers must be present. If either is null, or the first query returned
                ' nothing, dataTableTempoDates stays the empty table created above, so the single
                ' "Aucun Relevé." row is used.
                If Not dataTableIdReleve.Rows(0)!DOS_NUM_PREM_RLV Is DBNull.Value And Not dataTableIdReleve.Rows(0)!DOS_NUM_DERN_RLV Is DBNull.Value Then
                    '***DB***
                    strRequete = "SELECT RELEVE.REL_DATE_DEBUT, RELEVE.REL_DATE_FIN FROM RELEVE WHERE RELEVE.REL_NUM=" & CInt(dataTableIdReleve.Rows(0)!DOS_NUM_PREM_RLV).ToString & " OR RELEVE.REL_NUM=" & CInt(dataTableIdReleve.Rows(0)!DOS_NUM_DERN_RLV).ToString & " ORDER BY REL_DATE_DEBUT;"
                    ' The two statements are fetched by number and ordered by start date, so row 0
                    ' is the earlier one. When the first and last numbers are equal, only one row
                    ' comes back.
                    dataTableTempoDates = RecupererDonneesBase(strRequete, ListeModule.ModuleReleve.BDD)
                End If
            End If
            'Réinitialisation de la boucle for pour une nouvelle recherche table et view
            intIVT = 0
            'Itérer sur toutes les colonnes et créer si nécessaire
            Do
                ' Builds two columns: Nom_Mois, a string shown to the user, and Date, the value
                ' member. Date allows DBNull so that the placeholder row can carry no date.
                NouvelleCollectionMois = New DataColumn
                Select Case intIVT
                    Case 0
                        NouvelleCollectionMois.DataType = System.Type.GetType("System.String")
                        NouvelleCollectionMois.ColumnName = "Nom_Mois"
                    Case 1
                        NouvelleCollectionMois.DataType = System.Type.GetType("System.DateTime")
                        NouvelleCollectionMois.AllowDBNull = True
                        NouvelleCollectionMois.ColumnName = "Date"
                End Select
                TableCombo.Columns.Add(NouvelleCollectionMois)
                intIVT += 1
            Loop While intIVT <= 1
            ' RecupererDonneesBase can return Nothing, as the check on dataTableIdReleve shows.
            ' That case falls to the Else branch, which adds the same placeholder row.
            If dataTableTempoDates IsNot Nothing Then
                If dataTableTempoDates.Rows.Count = 0 Then
                    drTempoLigneDates = TableCombo.NewRow
                    'Aucun relevé, chargement des données avec cette méthode
                    drTempoLigneDates.Item(0) = "Aucun Relevé."
                    '***DB***
                    drTempoLigneDates.Item(1) = DBNull.Value
                    TableCombo.Rows.Add(drTempoLigneDates)
                Else
                    'Il existe au moins un relevé pour ce compte bancaire
                    If dataTableTempoDates.Rows.Count = 1 Then
                        '*** DB ***
                        dtDebutRel = CDate(dataTableTempoDates.Rows(0).Item("REL_DATE_DEBUT"))
                        ' With a single statement, both bounds come from that statement. With two,
                        ' the start of the earlier one and the end of the later one are used.
                        dtFinRel = CDate(dataTableTempoDates.Rows(0).Item("REL_DATE_FIN"))
                    ElseIf dataTableTempoDates.Rows.Count = 2 Then
                        '*** DB ***
                        dtDebutRel = CDate(dataTableTempoDates.Rows(0).Item("REL_DATE_DEBUT"))
                        '*** DB ***
                        dtFinRel = CDate(dataTableTempoDates.Rows(1).Item("REL_DATE_FIN"))
                    End If
                    'Calcul de la différence entre date début rel, et date fin rel en mois
                    intTemp = CInt(DateDiff(DateInterval.Month, dtDebutRel, dtFinRel))
                    ' DateDiff in months counts calendar month boundaries crossed. For example, a
                    ' start in January and an end in March gives 2, and the loop below then adds
                    ' three rows (March, February, January).
                    intIVT = intTemp
                    'Créer les infos en fonction du résultat de la différence en mois (intTemp)
                    Do Until intIVT < 0
                        drTempoLigneDates = TableCombo.NewRow
                        ' Each value is the start date moved by intIVT months, so it keeps the
                        ' start's day of the month rather than the first. AddMonths clamps a day
                        ' such as the 31st to the last day of shorter months. The month name
                        ' follows the current culture.
                        drTempoLigneDates.Item(0) = Format(dtDebutRel.AddMonths(intIVT), "MMMM yyyy")
                        drTempoLigneDates.Item(1) = dtDebutRel.AddMonths(intIVT)
                        TableCombo.Rows.Add(drTempoLigneDates)
                        intIVT -= 1
                    Loop
                End If
            Else
                drTempoLigneDates = TableCombo.NewRow
                'Aucun relevé, chargement des données avec cette méthode
                drTempoLigneDates.Item(0) = "Aucun Relevé."
                '***DB***
                drTempoLigneDates.Item(1) = DBNull.Value
                TableCombo.Rows.Add(drTempoLigneDates)
            End If
            'Tri de la view sur la date dé-croissante
            ViewCombo = New DataView(TableCombo)
            ' The descending sort on Date makes Find below search the Date column. It also gives
            ' the same order as the table, so a Find position can be used as a SelectedIndex.
            ViewCombo.Sort = "Date DESC"
            If blnForcerRafraichissementPanel = False Then
                ' The list counts as unchanged only when the combo already has the same number of
                ' items and every current item's date is found in the new view. In that case
                ' nothing is rebound and the user's selection stays.
                If cboselectionReleveExtraitsMois.Items.Count > 0 And (cboselectionReleveExtraitsMois.Items.Count = ViewCombo.Table.Rows.Count) Then
                    For Each drv As DataRowView In cboselectionReleveExtraitsMois.Items
                        ' Item(1) of a bound row is its Date value.
                        If ViewCombo.Find(drv.Item(1)) = -1 Then
                            boolChangementRows = True
                            Exit For
                        End If
                    Next
                Else
                    boolChangementRows = True
                End If
            Else
                boolChangementRows = True
            End If
            If boolChangementRows Then 'Repopuler la combo uniquement en cas de changement
                Dim objTempo As Integer
                If blnForcerRafraichissementPanel Then
                    objTempo = 0
                Else
                    ' Position of the current selection in the new list. A -1 result means it is
                    ' gone.
                    objTempo = ViewCombo.Find(cboselectionReleveExtraitsMois.SelectedValue)
                End If
                'Populate combobox
                cboselectionReleveExtraitsMois.ValueMember = "Date"
                cboselectionReleveExtraitsMois.DisplayMember = "Nom_Mois"
                'Emplacement de chargement des données
                cboselectionReleveExtraitsMois.DataSource = TableCombo
                ' With blnDropDownCombo and no forced refresh, the earlier selection is restored
                ' when it still exists. Every other case selects index 0, the most recent month.
                If blnDropDownCombo And cboselectionReleveExtraitsMois.Items.Count > 0 Then
                    If objTempo <> -1 And blnForcerRafraichissementPanel = False Then
                        cboselectionReleveExtraitsMois.SelectedIndex = objTempo
                    Else
                        cboselectionReleveExtraitsMois.SelectedIndex = 0
                    End If
                ElseIf cboselectionReleveExtraitsMois.Items.Count > 0 Then
                    'Sélectionne la ligne 0 (date la plus élevée)
                    cboselectionReleveExtraitsMois.SelectedIndex = 0
                End If
            End If
        Else
            ' BeginUpdate and EndUpdate suppress redrawing while the binding is removed.
            cboselectionReleveExtraitsMois.BeginUpdate()
            cboselectionReleveExtraitsMois.DataSource = Nothing
            cboselectionReleveExtraitsMois.EndUpdate()
        End If
        ' Runs on both branches and overrides the checkbox state set by VerifierEditionParMois.
        ' The checkbox is usable only when the month combo has at least one item.
        If cboselectionReleveExtraitsMois.Items.Count > 0 Then
            ceselectionReleveExtraitsPourLeMois.Enabled = True
        Else
            ceselectionReleveExtraitsPourLeMois.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the RELEVE table has at least one row for the selected account. It also
    ''' sets control states: the checkbox is enabled whenever statements exist, while the month
    ''' combo is enabled only if that checkbox is checked. With no statements, both are disabled.
    ''' </summary>
    Private Function VerifierEditionParMois() As Boolean
        '******************************************************
        '* Vérfie la présence de Relevé pour le compte indiqué*
        '* Dans le cas où il n'en existe : Retourne False     *
        '* Dans le cas où il en existe : Retourne True        *
        '******************************************************
        Dim dtbRetourRows As DataTable
        Dim strRequete As String
        '***DB***
        strRequete = "SELECT * FROM RELEVE WHERE RELEVE.DOS_CODE=" & CDbl(cboselectionReleveExtraitsCompteBancaire.SelectedValue) & ";"
        ' The whole row set is fetched, but only its count is used.
        dtbRetourRows = RecupererDonneesBase(strRequete, ListeModule.ModuleReleve.BDD)
        If dtbRetourRows.Rows.Count = 0 Then
            'Pas de relevé pour le compte bancaire dans la table Releve
            'On désactive les combos
            ceselectionReleveExtraitsPourLeMois.Enabled = False
            cboselectionReleveExtraitsMois.Enabled = False
            Return False
        Else
            ceselectionReleveExtraitsPourLeMois.Enabled = True
            If ceselectionReleveExtraitsPourLeMois.Checked = True Then
                cboselectionReleveExtraitsMois.Enabled = True
            Else
                cboselectionReleveExtraitsMois.Enabled = False
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' The order of these calls matters. The account combo query reads the company combo's
    ''' selection, so the company must be refreshed first. A forced refresh starts with
    ''' RechercheInitRecherche. blnDropDownCombo is not passed on, since both combo calls receive
    ''' False.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheREL_ECRITURES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        '****************************************************************************
        '* SUB de : Mise à jour des combos du panel de recherche Table REL_ECRITURES*
        '****************************************************************************

        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
        End If
        'Mise à jour des données de la combobox Liste Des Sociétés
        MAJcboselectionReleveEcrituresSociete(False, blnForcerRafraichissementPanel)
        'Mise à jour des données de la combobox Liste Des Comptes Bancaires
        MAJcboselectionReleveEcrituresCompteBancaire(False, blnForcerRafraichissementPanel)
        'Mise à jour des données de la combobox type d'opérations détaillées pour le relevé détaillé
        If cbosearchReleveEcrituresTypeOpeDetaille.Items.Count = 0 Then
            ' The two operation-type combos are filled only while they are empty, so later calls
            ' leave their contents and selection alone.
            MAJcbosearchReleveEcrituresTypeOpeDetaille()
        End If
        If cbosearchReleveEcrituresTypeOpeGroupe.Items.Count = 0 Then
            MAJcbosearchReleveEcrituresTypeOpeGroupe()
        End If
    End Sub
    ''' <summary>
    ''' Fills the company combo with the companies that own at least one account linked to a
    ''' no_emetteur row with APPL_CODE 'TRVW'. It then reselects the company remembered in
    ''' General.gintSocieteSelectionne and stores the final choice back into it.
    ''' </summary>
    Private Sub MAJcboselectionReleveEcrituresSociete(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        '******************************************************************************
        '* SUB de : Mise à jour des données dans la combobox du panel de sélection    *
        '* relevé des écritures, de la liste des Sociétés                            *
        '******************************************************************************
        Dim boolChangementRows As Boolean
        'Dataview servant à réaliser le remplissage de la combobox
        Dim ViewCombo As DataView
        'Datatable, Datarow servant aux remplissages des valeurs de views
        Dim TableRequeteLocale, TableCombo As New DataTable
        Dim RowRequeteLocale As DataRow = Nothing
        Dim RowCombo As DataRow = Nothing
        'Integers liés au parcours de dataset/views
        Dim intIVT, intReposition As Integer
        Dim objNouvelleCollection As DataColumn
        boolChangementRows = False
        '*************************************
        '* REQUETAGE RECUPERATION DES SOCIETES
        '*
        intIVT = 0
        objNouvelleCollection = New DataColumn
        Dim strRequete, strRestreint As String
        strRestreint = ""
        If General.gblnRestreindreSociete Then
            ' When the company restriction is on, only accounts listed in General.gstrListeComptes
            ' are considered. The trailing AND lets this fragment sit in front of the join
            ' condition in the query.
            strRestreint = " domiciliation_societe.DOS_CODE IN (" & General.gstrListeComptes & ") AND "
        End If
        '***DB***
        strRequete = "SELECT DISTINCT societe.SOC_NOM AS SOC_NOM, domiciliation_societe.SOC_CODE AS SOC_CODE FROM domiciliation_societe, no_emetteur, societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strRestreint & "no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' ORDER BY societe.SOC_NOM;"
        ' DISTINCT is needed because the join yields one row per matching account and emitter, and
        ' a company can appear several times.
        TableRequeteLocale = RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD)
        'Construction via requête table SQL du dataset
        'Itérer sur toutes les colonnes et créer si nécessaire
        intIVT = 0
        Do
            objNouvelleCollection = New DataColumn
            Select Case intIVT
                Case 0
                    objNouvelleCollection.DataType = System.Type.GetType("System.String")
                    objNouvelleCollection.ColumnName = "SOC_NOM"
                Case 1
                    ' SOC_CODE is typed Int32 so that the -1 placeholder and the remembered
                    ' integer code can be compared in Find.
                    objNouvelleCollection.DataType = System.Type.GetType("System.Int32")
                    objNouvelleCollection.ColumnName = "SOC_CODE"
            End Select
            TableCombo.Columns.Add(objNouvelleCollection)
            intIVT += 1
        Loop While intIVT <= 1
        'Emplacement du chargement des données
        For Each RowRequeteLocale In TableRequeteLocale.Rows
            RowCombo = TableCombo.NewRow
            RowCombo!SOC_NOM = RowRequeteLocale!SOC_NOM
            RowCombo!SOC_CODE = RowRequeteLocale!SOC_CODE
            TableCombo.Rows.Add(RowCombo)
        Next
        ' An empty result gives a single "Aucune société." row with code -1, so the combo never
        ' ends up empty.
        If TableRequeteLocale.Rows.Count = 0 Then
            Dim dtrDefaut As DataRow = TableCombo.NewRow
            dtrDefaut!SOC_NOM = "Aucune société."
            dtrDefaut!SOC_CODE = -1
            TableCombo.Rows.InsertAt(dtrDefaut, 0)
        End If
        ViewCombo = New DataView(TableCombo)
        ' Sorting by SOC_NOM makes Find compare names; Item(0) of each bound row is the name.
        ViewCombo.Sort = "SOC_NOM ASC"
        If blnForcerRafraichissementPanel = False Then
            If cboselectionReleveEcrituresSociete.Items.Count > 0 And (cboselectionReleveEcrituresSociete.Items.Count = ViewCombo.Table.Rows.Count) Then
                For Each drv As DataRowView In cboselectionReleveEcrituresSociete.Items
                    If ViewCombo.Find(drv.Item(0)) = -1 Then
                        boolChangementRows = True
                        Exit For
                    End If
                Next
            Else
                boolChangementRows = True
            End If
        Else
            boolChangementRows = True
        End If
        If boolChangementRows Then
            Dim objTempo As Integer
            If blnForcerRafraichissementPanel Then
                objTempo = 0
            Else
                objTempo = ViewCombo.Find(cboselectionReleveEcrituresSociete.SelectedValue)
            End If
            'Populate combobox
            cboselectionReleveEcrituresSociete.ValueMember = "SOC_CODE"
            cboselectionReleveEcrituresSociete.DisplayMember = "SOC_NOM"
            'Emplacement de chargement des données
            cboselectionReleveEcrituresSociete.DataSource = TableCombo
            If blnDropDownCombo And cboselectionReleveEcrituresSociete.Items.Count > 0 Then
                If objTempo <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionReleveEcrituresSociete.SelectedIndex = objTempo
                Else
                    cboselectionReleveEcrituresSociete.SelectedIndex = 0
                End If
            ElseIf cboselectionReleveEcrituresSociete.Items.Count > 0 Then
                ' Without blnDropDownCombo, a rebind always selects the first company
                ' alphabetically.
                cboselectionReleveEcrituresSociete.SelectedIndex = 0
            End If
        End If
        'Sélection de la dernière société, si existante en mémoire
        ViewCombo.Sort = "SOC_CODE ASC"
        ' The view is re-sorted on SOC_CODE so that the remembered company code can be looked up.
        intIVT = ViewCombo.Find(General.gintSocieteSelectionne)
        If intIVT <> -1 Then
            ' Setting SelectedValue selects the remembered company. For a moment,
            ' General.gintSocieteSelectionne holds the resulting index, which is then reapplied as
            ' SelectedIndex.
            cboselectionReleveEcrituresSociete.SelectedValue = ViewCombo(intIVT).Item(1)
            General.gintSocieteSelectionne = cboselectionReleveEcrituresSociete.SelectedIndex
            If General.gintSocieteSelectionne <> -1 Then
                cboselectionReleveEcrituresSociete.SelectedIndex = General.gintSocieteSelectionne
            End If
        End If
        ' After the method ends, the global holds a company code again, not an index. It is -1
        ' when only the placeholder row is present.
        General.gintSocieteSelectionne = CInt(cboselectionReleveEcrituresSociete.SelectedValue)
    End Sub
    ''' <summary>
    ''' Fills the account combo for the selected company and then refreshes the account labels.
    ''' Nothing at all happens when the company combo or its SelectedValue is Nothing.
    ''' </summary>
    Private Sub MAJcboselectionReleveEcrituresCompteBancaire(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        '******************************************************************************
        '* SUB de : Mise à jour des données de la combobox dans le panel de sélection *
        '* relevé des écritures, de la liste des Comptes Bancaires                   *
        '******************************************************************************
        If cboselectionReleveEcrituresSociete Is Nothing Then
        Else
            If cboselectionReleveEcrituresSociete.SelectedValue Is Nothing Then
            Else
                Dim boolChangementRows As Boolean
                Dim ViewCombo As DataView
                Dim TableRequeteLocale, TableCombo As New DataTable
                Dim RowRequeteLocale As DataRow = Nothing
                Dim RowCombo As DataRow = Nothing
                Dim intIVT, intReposition, intRepositionGlobale As Integer
                Dim objNouvelleCollection As DataColumn
                Dim strCrit_RechercheBanque As String
                boolChangementRows = False
                '*****************************************
                '* REQUETAGE RECUPERATION COMPTE BANCAIRE *
                '*
                Dim strRequete, strRestreint As String
                intIVT = 0
                objNouvelleCollection = New DataColumn
                strRestreint = ""
                If General.gblnRestreindreSociete Then
                    strRestreint = " AND domiciliation_societe.DOS_CODE IN (" & General.gstrListeComptes & ") "
                End If
                ' Keeps the company's accounts that are either linked to a 'TRVW' emitter or have
                ' both a blank country code and a blank currency. The optional restriction to
                ' General.gstrListeComptes is appended.
                strCrit_RechercheBanque = "SELECT DISTINCT Domiciliation_Societe.DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE, Domiciliation_Societe.DOS_SOLDE_DERN_RLV, Domiciliation_Societe.DOS_DATE_DERN_RLV, Domiciliation_societe.DOS_BANQUE FROM DOMICILIATION_SOCIETE, no_emetteur WHERE ((no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW') OR (Domiciliation_Societe.DOS_CODEPAYS = ' ' AND Domiciliation_Societe.DOS_DEVISE = ' '))AND Domiciliation_Societe.SOC_CODE=" & CInt(cboselectionReleveEcrituresSociete.SelectedValue).ToString & strRestreint & " ORDER BY DOS_INTITULE;"
                strRequete = strCrit_RechercheBanque
                TableRequeteLocale = RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD)
                'Construction via requête table SQL du dataset
                'Itérer sur toutes les colonnes et créer si nécessaire
                intIVT = 0
                Do
                    objNouvelleCollection = New DataColumn
                    Select Case intIVT
                        Case 0
                            objNouvelleCollection.DataType = System.Type.GetType("System.String")
                            objNouvelleCollection.ColumnName = "DOS_INTITULE"
                        Case 1
                            objNouvelleCollection.DataType = System.Type.GetType("System.Int32")
                            objNouvelleCollection.ColumnName = "DOS_CODE"
                        Case 2
                            objNouvelleCollection.DataType = System.Type.GetType("System.String")
                            objNouvelleCollection.ColumnName = "DOS_BANQUE"
                    End Select
                    ' Builds three columns: name, Int32 code, and bank. The code is the value
                    ' member; the bank is read later to fill strBanqueReleve.
                    TableCombo.Columns.Add(objNouvelleCollection)
                    intIVT += 1
                Loop While intIVT <= 2
                'Emplacement du chargement des données
                For Each RowRequeteLocale In TableRequeteLocale.Rows
                    RowCombo = TableCombo.NewRow
                    RowCombo!DOS_INTITULE = RowRequeteLocale!DOS_INTITULE
                    RowCombo!DOS_CODE = RowRequeteLocale!DOS_CODE
                    RowCombo!DOS_BANQUE = RowRequeteLocale!DOS_BANQUE
                    TableCombo.Rows.Add(RowCombo)
                    ' The label's Tag is overwritten on every row, so it ends holding the agency
                    ' of the last account returned.
                    lciselectionReleveEcrituresSociete.Tag = RowRequeteLocale!DOS_AGENCE
                Next
                If General.gblnUtiliserEcritureNonAffectees Then
                    ' The "Ecritures non affectées" pseudo-account, with code -1, is appended only
                    ' when the option is on and at least one ECRITURE row has DOS_CODE -1.
                    If RecupererDonneesDataRow("SELECT ECR_NUM FROM ECRITURE WHERE DOS_CODE = -1", ListeModule.ModuleReleve.BDD) Is Nothing = False Then
                        RowCombo = TableCombo.NewRow
                        RowCombo!DOS_INTITULE = "Ecritures non affectées"
                        RowCombo!DOS_CODE = -1
                        RowCombo!DOS_BANQUE = "Aucune"
                        TableCombo.Rows.Add(RowCombo)
                    End If
                End If
                ' With no real account, "Aucun compte." is inserted at the top with code -1 and
                ' the agency Tag is cleared. If the unassigned row was also added, two rows carry
                ' code -1, and Find returns only one of them.
                If TableRequeteLocale.Rows.Count = 0 Then
                    'Aucun compte, donc pas de société, donc pas de devise
                    RowRequeteLocale = TableCombo.NewRow
                    RowRequeteLocale.Item(0) = "Aucun compte."
                    RowRequeteLocale.Item(1) = -1
                    RowRequeteLocale.Item(2) = -1
                    TableCombo.Rows.InsertAt(RowRequeteLocale, 0)
                    lciselectionReleveEcrituresSociete.Tag = ""
                End If
                ViewCombo = New DataView(TableCombo)
                ' Sorting by DOS_CODE lets Find match each current item's code, held in Item(1),
                ' against the new list.
                ViewCombo.Sort = "DOS_CODE ASC"
                If blnForcerRafraichissementPanel = False Then
                    If cboselectionReleveEcrituresCompteBancaire.Items.Count > 0 And (cboselectionReleveEcrituresCompteBancaire.Items.Count = ViewCombo.Table.Rows.Count) Then
                        For Each drv As DataRowView In cboselectionReleveEcrituresCompteBancaire.Items
                            If ViewCombo.Find(drv.Item(1)) = -1 Then
                                boolChangementRows = True
                                Exit For
                            End If
                        Next
                    Else
                        boolChangementRows = True
                    End If
                Else
                    boolChangementRows = True
                End If
                If boolChangementRows Then
                    Dim objTempo As Integer
                    If blnForcerRafraichissementPanel Then
                        objTempo = 0
                    Else
                        objTempo = ViewCombo.Find(cboselectionReleveEcrituresCompteBancaire.SelectedValue)
                    End If
                    'Populate combobox
                    cboselectionReleveEcrituresCompteBancaire.ValueMember = "DOS_CODE"
                    cboselectionReleveEcrituresCompteBancaire.DisplayMember = "DOS_INTITULE"
                    'Emplacement de chargement des données
                    cboselectionReleveEcrituresCompteBancaire.DataSource = TableCombo
                    If blnDropDownCombo And cboselectionReleveEcrituresCompteBancaire.Items.Count > 0 Then
                        If objTempo <> -1 And blnForcerRafraichissementPanel = False Then
                            cboselectionReleveEcrituresCompteBancaire.SelectedIndex = objTempo
                        Else
                            cboselectionReleveEcrituresCompteBancaire.SelectedIndex = 0
                        End If
                    ElseIf cboselectionReleveEcrituresCompteBancaire.Items.Count > 0 Then
                        ' Without blnDropDownCombo, a rebind selects the first account in name
                        ' order, or the placeholder.
                        cboselectionReleveEcrituresCompteBancaire.SelectedIndex = 0
                    End If
                End If
                ViewCombo.Sort = "DOS_CODE ASC"
                ' A value of -1 means no account is remembered yet, so the current selection
                ' becomes the one to restore.
                If intCompteSelectionReleve = -1 Then
                    intCompteSelectionReleve = CInt(cboselectionReleveEcrituresCompteBancaire.SelectedValue)
                End If
                ' When the remembered account is in the new list, it is selected again and its
                ' bank is copied to strBanqueReleve. Otherwise the selection made above stays and
                ' strBanqueReleve is not changed.
                intIVT = ViewCombo.Find(intCompteSelectionReleve)
                If Not (intIVT = -1) Then
                    cboselectionReleveEcrituresCompteBancaire.SelectedValue = ViewCombo(intIVT).Item(1)
                    intRepositionGlobale = cboselectionReleveEcrituresCompteBancaire.SelectedIndex
                    If intRepositionGlobale <> -1 Then
                        cboselectionReleveEcrituresCompteBancaire.SelectedIndex = intRepositionGlobale
                        strBanqueReleve = CStr(ViewCombo(intIVT)!DOS_BANQUE)
                    End If
                End If
                ' Stores the final account code for the next call, then refreshes the currency and
                ' balance labels for that account.
                intCompteSelectionReleve = CInt(cboselectionReleveEcrituresCompteBancaire.SelectedValue)
                MAJRIBREL_ECRITURES()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enables the new-statement toolbar button only when the selected account has a first
    ''' statement number. If the query returns no row, the button keeps its state; if it returns
    ''' several, the last row decides.
    ''' </summary>
    Public Sub MAJBoutonsToolbar()
        '**********************************************************
        '* SUB de : MAJ des boutons de la toolbar / création Relevé*
        '**********************************************************
        Dim dtbNUM_PREM_REL As New DataTable
        Dim drwNUM_PREM_REL As DataRow = Nothing
        Dim strRequete As String
        '***DB***
        strRequete = "SELECT Domiciliation_Societe.DOS_NUM_PREM_RLV FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & CInt(cboselectionReleveEcrituresSociete.SelectedValue).ToString & " AND DOMICILIATION_SOCIETE.DOS_CODE=" & CInt(cboselectionReleveEcrituresCompteBancaire.SelectedValue).ToString & " ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        dtbNUM_PREM_REL = RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD)
        For Each drwNUM_PREM_REL In dtbNUM_PREM_REL.Rows
            If drwNUM_PREM_REL.Item("DOS_NUM_PREM_RLV") Is DBNull.Value Then
                Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresNouveau, False)
            Else
                Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresNouveau, True)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows details of the selected account. It sets the account label text with its currency, the
    ''' last-balance label, and Tags that other code can read: the number of decimals, the currency,
    ''' and the bank details.
    ''' </summary>
    Private Sub MAJRIBREL_ECRITURES()
        Dim dtbRetour As New DataTable
        Dim drwRetour As DataRow = Nothing
        Dim intClefCompte, intClefSociete As Integer
        Dim strRequete As String
        ' SelectedValue is converted to an integer before it is put into the query. The same key
        ' also drives the IsCompteLibre test.
        intClefCompte = CInt(CInt(cboselectionReleveEcrituresCompteBancaire.SelectedValue).ToString)
        intClefSociete = CInt(CInt(cboselectionReleveEcrituresSociete.SelectedValue).ToString)
        '***DB***
        strRequete = "SELECT DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, DOMICILIATION_SOCIETE.DOS_DEVISE, Domiciliation_Societe.DOS_SOLDE_DERN_RLV, Domiciliation_Societe.DOS_DATE_DERN_RLV, DOMICILIATION_SOCIETE.DOS_NBDECIMALE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & intClefSociete & " AND DOMICILIATION_SOCIETE.DOS_CODE=" & intClefCompte & " AND DOMICILIATION_SOCIETE.DOS_CODE=" & intClefCompte & " ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        dtbRetour = RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD)
        For Each drwRetour In dtbRetour.Rows
            ' Accounts for which General.IsCompteLibre is true are always shown as EUR, with the
            ' balance formatted to 2 decimals. The bank-details Tag on the account combo is not
            ' set for them.
            If General.IsCompteLibre(intClefCompte) Then
                lciselectionReleveEcrituresCompteBancaire.Tag = "EUR"
                lciselectionReleveEcrituresCompteBancaire.Text = TurboDLL.General.Traduire("Compte bancaire (EUR) :")
                cboselectionReleveEcrituresSociete.Tag = drwRetour!DOS_NBDECIMALE
                If Not drwRetour("DOS_SOLDE_DERN_RLV") Is DBNull.Value And Not drwRetour("DOS_DEVISE") Is DBNull.Value And Not drwRetour("DOS_DATE_DERN_RLV") Is DBNull.Value Then
                    lblselectionReleveEcrituresDenierSolde.Text = TurboDLL.General.FormaterMontant(CDbl(drwRetour("DOS_SOLDE_DERN_RLV")).ToString, 2) & " EUR " & TurboDLL.General.Traduire("au") & " " & Format(CDate(drwRetour("DOS_DATE_DERN_RLV")), "dd/MM/yyyy")
                Else
                    lblselectionReleveEcrituresDenierSolde.Text = TurboDLL.General.Traduire("Pas de fichier intégré.")
                End If
            Else
                ' The account combo's Tag gets the bank code, branch code, account number and RIB
                ' key, joined with single spaces.
                cboselectionReleveEcrituresCompteBancaire.Tag = CStr(drwRetour("DOS_CB")) & " " & CStr(drwRetour!DOS_CG) & " " & CStr(drwRetour!DOS_COMPTE) & " " & CStr(drwRetour!DOS_CLERIB)
                lciselectionReleveEcrituresCompteBancaire.Tag = drwRetour!DOS_DEVISE
                lciselectionReleveEcrituresCompteBancaire.Text = TurboDLL.General.Traduire("Compte bancaire (") & drwRetour!DOS_DEVISE.ToString() & ") :"
                ' The company combo's Tag keeps the account's number of decimals, which the
                ' balance below is also formatted with.
                cboselectionReleveEcrituresSociete.Tag = drwRetour!DOS_NBDECIMALE
                ' The balance is shown only when the balance, the currency and the date are all
                ' present. Otherwise the label reads "Pas de fichier intégré."
                If Not drwRetour("DOS_SOLDE_DERN_RLV") Is DBNull.Value And Not drwRetour("DOS_DEVISE") Is DBNull.Value And Not drwRetour("DOS_DATE_DERN_RLV") Is DBNull.Value Then
                    lblselectionReleveEcrituresDenierSolde.Text = TurboDLL.General.FormaterMontant(CDbl(drwRetour("DOS_SOLDE_DERN_RLV")).ToString, CInt(drwRetour("DOS_NBDECIMALE"))) & " " & CStr(drwRetour("DOS_DEVISE")) & " " & TurboDLL.General.Traduire("au") & " " & Format(CDate(drwRetour("DOS_DATE_DERN_RLV")), "dd/MM/yyyy")
                Else
                    lblselectionReleveEcrituresDenierSolde.Text = TurboDLL.General.Traduire("Pas de fichier intégré.")
                End If
            End If
        Next
    End Sub
End Module
