' Refreshes the lookup and combo controls of two search panels: the signature-book history panel
' and the treasury panels. The history filters are built in memory from the configured profiles
' and from the CodeActionLog enum, each with a catch-all row inserted at position 0. Each one is
' rebound only when its content differs from the control's current data source, or when a refresh
' is forced. The reconciliation panel is refreshed company, then bank, then account. Each of those
' lists queries DOMICILIATION_SOCIETE within a DOS_CODE restriction and adds a "-TOUT(E)S-" row,
' and the later lists filter on the values the earlier ones selected. The remaining treasury
' panels delegate to Trésorerie.
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.AffichageRappels
Imports TurboDLL.AffichageTaches
Imports TurboDLL.Chaine_de_caracteres
Imports TurboDLL.Conversions
Imports TurboDLL.DossierCommun
Imports TurboDLL.GestionFichierXML
Imports DevExpress.XtraEditors.Repository
Imports System.Windows
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports SuiteEntreprise.Reporting
Imports Microsoft.Win32.TaskScheduler
Imports SuiteEntreprise.Dataviz
Imports System.Windows.Forms
Imports TurboDLL.GestionLogs
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing
Imports System.Drawing.Imaging
Imports DevExpress.XtraGrid.Columns

Partial Module Recherche



#Region "PARAPHEUR - Partie Recherche"


    ''' <summary>
    ''' Builds a one-column table of profile names, skipping "_DEFAULT_", and adds "TOUS" at table
    ''' row 0. A DataView sorted by name serves only for Find lookups. The table itself, not the
    ''' view, is what gets bound, so ItemIndex values refer to table order.
    ''' </summary>
    Private Sub MAJlueselectionParapheurHistoriqueProfilUtilise(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim objDataTable As New DataTable
        Dim objDataTableTemp As New DataTable
        Dim objRow As DataRow = Nothing
        Dim objRowTout As DataRow = Nothing
        Dim objDataColumn As DataColumn
        Dim objDataView As DataView
        Dim strSQL As String = Nothing
        Dim intIndex As Integer
        Dim intFindCode As Integer = 0
        Dim blnAlimenterDataCombo As Boolean

        blnAlimenterDataCombo = False

        'Ajouter une colonne à la table
        objDataColumn = New DataColumn
        objDataColumn.DataType = Type.GetType("System.String")
        objDataColumn.ColumnName = "NOM_PROFIL"
        objDataTableTemp.Columns.Add(objDataColumn)

        ' With a missing or empty profile collection, the list still contains the "TOUS" row.
        If IsNothing(ConfigXMLSe.PROFILSCollection) = False AndAlso ConfigXMLSe.PROFILSCollection.Count > 0 Then
            For Each objProfil As PROFILS In ConfigXMLSe.PROFILSCollection
                If objProfil.NOM <> "_DEFAULT_" Then
                    objRow = objDataTableTemp.NewRow
                    objRow("NOM_PROFIL") = objProfil.NOM
                    objDataTableTemp.Rows.Add(objRow)
                End If
            Next
        End If

        objRowTout = objDataTableTemp.NewRow
        objRowTout(0) = "TOUS"
        objDataTableTemp.Rows.InsertAt(objRowTout, 0)

        ' Trie
        objDataView = New DataView(objDataTableTemp)
        ' DataView.Find searches on the sort key, so this sort is what lets the comparison and the
        ' selection lookup below work by NOM_PROFIL.
        objDataView.Sort = "NOM_PROFIL ASC"

        ' On n'altère pas la datasource si les données ont changé et que l'on ne force pas le rafraichissement
        If blnForcerRafraichissementPanel = False Then
            ' The list is kept only if the current source has rows, has the same count, and every
            ' current name is found in the new view. For example, a current [TOUS, A, B] against a
            ' new [TOUS, A, C] misses B and forces a rebind. Any change in count also rebinds.
            If IsNothing(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource) = False AndAlso TryCast(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso (TryCast(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource, DataTable).Rows.Count = objDataView.Table.Rows.Count) Then
                For Each objRowComparaison As DataRow In TryCast(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource, DataTable).Rows
                    intIndex = objDataView.Find(objRowComparaison.Item(0))
                    If intIndex = -1 Then
                        blnAlimenterDataCombo = True
                        Exit For
                    End If
                Next
            Else
                blnAlimenterDataCombo = True
            End If
        Else
            blnAlimenterDataCombo = True
        End If

        If blnAlimenterDataCombo = True Then
            If blnForcerRafraichissementPanel = True Then
                intFindCode = 0
            Else
                ' Looks up the previously selected name in the new sorted view. The result is -1
                ' when that profile no longer exists.
                intFindCode = objDataView.Find(lueselectionParapheurHistoriqueProfilUtilise.EditValue)
            End If

            lueselectionParapheurHistoriqueProfilUtilise.Properties.ValueMember = "NOM_PROFIL"
            lueselectionParapheurHistoriqueProfilUtilise.Properties.DisplayMember = "NOM_PROFIL"
            lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource = objDataTableTemp

            ' Only a call with blnDropDownCombo restores the previous selection. Every other
            ' rebind falls back to row 0, which is "TOUS".
            If blnDropDownCombo = True AndAlso IsNothing(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource) = False AndAlso TryCast(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource, DataTable).Rows.Count > 0 Then
                If intFindCode <> -1 And blnForcerRafraichissementPanel = False Then
                    ' Converts the view position back to a table position because the view is
                    ' sorted and the table is not. For example, table [TOUS, Zed, Alpha] gives a
                    ' view of [Alpha, TOUS, Zed]. A selected "Zed" is found at view index 2, and
                    ' that row is table index 1.
                    lueselectionParapheurHistoriqueProfilUtilise.ItemIndex = objDataTableTemp.Rows.IndexOf(objDataView(intFindCode).Row)
                Else
                    lueselectionParapheurHistoriqueProfilUtilise.ItemIndex = 0
                End If
            Else
                If IsNothing(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource) = False AndAlso TryCast(lueselectionParapheurHistoriqueProfilUtilise.Properties.DataSource, DataTable).Rows.Count > 0 Then
                    lueselectionParapheurHistoriqueProfilUtilise.ItemIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the profile list, but with two columns. Each CodeActionLog value gives a label
    ''' from GetLibelleAction(valeur, True) and its integer code. "TOUTES" with code "-1" sits at
    ''' table row 0. The control shows LIBELLE and holds CODE as its value.
    ''' </summary>
    Private Sub MAJlueselectionParapheurHistoriqueActionEffectuee(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim objDataTable As New DataTable
        Dim objRow As DataRow = Nothing
        Dim objDataColumn As DataColumn
        Dim objDataView As DataView
        Dim intIndex As Integer
        Dim intFindCode As Integer = 0
        Dim blnAlimenterDataCombo As Boolean

        blnAlimenterDataCombo = False

        'Ajouter une colonne à la table
        objDataColumn = New DataColumn
        ' CODE is declared as a String column, so the CInt codes are stored as text. The sort and
        ' Find below therefore compare text, which orders "10" before "2".
        objDataColumn.DataType = Type.GetType("System.String")
        objDataColumn.ColumnName = "LIBELLE"
        objDataTable.Columns.Add(objDataColumn)

        ' Ajouter une colonne à la table
        objDataColumn = New DataColumn
        objDataColumn.DataType = Type.GetType("System.String")
        objDataColumn.ColumnName = "CODE"
        objDataTable.Columns.Add(objDataColumn)

        ' Récupérer la liste des valeurs de l'Enum CodeActionLog
        For Each valeur As CodeActionLog In [Enum].GetValues(GetType(CodeActionLog))
            objRow = objDataTable.NewRow
            objRow("LIBELLE") = GetLibelleAction(valeur, True)
            objRow("CODE") = CInt(valeur)
            objDataTable.Rows.Add(objRow)
        Next

        ' Ajouter un toutes
        objRow = objDataTable.NewRow
        objRow("LIBELLE") = "TOUTES"
        objRow("CODE") = "-1"
        objDataTable.Rows.InsertAt(objRow, 0)

        ' Trier
        objDataView = New DataView(objDataTable)
        objDataView.Sort = "CODE"

        ' On n'altère pas la datasource si les données ont changé et que l'on ne force pas le rafraichissement
        If blnForcerRafraichissementPanel = False Then
            If IsNothing(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource) = False AndAlso TryCast(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso (TryCast(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource, DataTable).Rows.Count = objDataView.Table.Rows.Count) Then
                For Each objRowComparaison As DataRow In TryCast(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource, DataTable).Rows
                    ' Compares on column 1, CODE, because that is the view's sort key. Labels are
                    ' not compared, so a changed label with identical codes keeps the old list.
                    intIndex = objDataView.Find(objRowComparaison.Item(1))
                    If intIndex = -1 Then
                        blnAlimenterDataCombo = True
                        Exit For
                    End If
                Next
            Else
                blnAlimenterDataCombo = True
            End If
        Else
            blnAlimenterDataCombo = True
        End If

        If blnAlimenterDataCombo = True Then
            If blnForcerRafraichissementPanel = True Then
                intFindCode = 0
            Else
                ' Finds the current EditValue among the codes. The result is -1 when the selected
                ' code is not in the rebuilt list.
                intFindCode = objDataView.Find(lueselectionParapheurHistoriqueActionEffectuee.EditValue)
            End If

            lueselectionParapheurHistoriqueActionEffectuee.Properties.ValueMember = "CODE"
            lueselectionParapheurHistoriqueActionEffectuee.Properties.DisplayMember = "LIBELLE"
            lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource = objDataTable

            If blnDropDownCombo = True AndAlso IsNothing(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource) = False AndAlso TryCast(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource, DataTable).Rows.Count > 0 Then
                ' A found code is mapped from view order back to table order, as in the profile
                ' list. A missing code, a forced refresh, or no drop-down request selects row 0,
                ' "TOUTES".
                If intFindCode <> -1 AndAlso blnForcerRafraichissementPanel = False Then
                    lueselectionParapheurHistoriqueActionEffectuee.ItemIndex = objDataTable.Rows.IndexOf(objDataView(intFindCode).Row)
                Else
                    lueselectionParapheurHistoriqueActionEffectuee.ItemIndex = 0
                End If
            Else
                If IsNothing(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource) = False AndAlso TryCast(lueselectionParapheurHistoriqueActionEffectuee.Properties.DataSource, DataTable).Rows.Count > 0 Then
                    lueselectionParapheurHistoriqueActionEffectuee.ItemIndex = 0
                End If
            End If
        End If
    End Sub

#End Region

#Region "TRESORERIE"

#Region "TRESORERIE - RAPPROCHEMENT"

    ' Actualisation du panel de recherche de la trésorerie
    Public Sub RechercheMAJPanelRechercheTRESO_RAPPROCHEMENT(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        ' Stays True across the three list refreshes, each of which assigns EditValue on its
        ' control, and goes back to False only after the account list is built.
        blnLoading = True

        ' The option is evaluated only when the unassigned-entries setting is on. The checkbox is
        ' enabled only if the statement module's database holds at least one ECRITURE row with
        ' DOS_CODE = -1. When the setting is off, Enabled is left as it was.
        If gblnUtiliserEcritureNonAffectees = True Then
            CheckEditInclureEcrNonAffectees.Enabled = Not (BaseDeDonnees.RecupererDonneesDataRow("SELECT ECR_NUM FROM ECRITURE WHERE DOS_CODE = -1", ListeModule.ModuleReleve.BDD(), Nothing, True, -1, Nothing, Nothing) Is Nothing)
        End If

        ' La liste des sociétés
        MAJcboSocietePanelRechercheTRESO_RAPPROCHEMENT(False)

        ' La liste des banques
        MAJcboBanquePanelRechercheTRESO_RAPPROCHEMENT(False)

        ' La liste des comptes
        MAJcboComptePanelRechercheTRESO_RAPPROCHEMENT()

        blnLoading = False
    End Sub

    ''' <summary>
    ''' Actualisation de la liste des sociétés en fonction du compte sélectionné de la trésorerie
    ''' </summary>
    ''' <param name="blnFromCompte">Si tous les comptes sont sélectionés (-1) on ne tiens alors pas compte de la liste de comptes sélectionnés pour récupérer les sociétés</param>
    ''' <remarks></remarks>
    Public Sub MAJcboSocietePanelRechercheTRESO_RAPPROCHEMENT(Optional ByVal blnFromCompte As Boolean = False)
        ' Reached with blnFromCompte when a specific account (not -1) is chosen. The list is not
        ' rebuilt; the control is simply set to that account's SOC_CODE taken from
        ' DOMICILIATION_SOCIETE.
        If blnFromCompte = True AndAlso lueSelectionTresorerieRapprochementCompte.EditValue IsNot Nothing AndAlso CDbl(lueSelectionTresorerieRapprochementCompte.EditValue.ToString()) <> -1 Then
            ' Filtre la société à la sélection du compte
            lueSelectionTresorerieRapprochementSociete.EditValue = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & lueSelectionTresorerieRapprochementCompte.EditValue.ToString(), "", Nothing)
        Else
            Dim objRow As DataRow
            Dim objTable As DataTable
            Dim strRestriction As String = ""

            ' On récupère la liste des sociétés intervenant sur les comptes ci-dessus
            If gblnRestreindreSociete = True Then
                ' The restricted list of accounts comes from gstrListeComptes, and ", -1" is
                ' appended when unassigned entries are included. For example, "3, 7" with the box
                ' checked gives " WHERE DOS_CODE IN (3, 7, -1)".
                strRestriction = " WHERE DOS_CODE IN (" & gstrListeComptes & IIf(CheckEditInclureEcrNonAffectees.Checked = True, ", -1", "").ToString & ")"
            Else
                strRestriction = " WHERE DOS_CODE IN (" & RecupererListeCompleteDOS_CODE(", ", False, False, False) & IIf(CheckEditInclureEcrNonAffectees.Checked = True, ", -1", "").ToString & ")"

                ' An empty full account list would produce "()" or "(, -1)", which is not valid
                ' SQL. The restriction is dropped instead, so every domiciliation is considered.
                ' This check exists only on the unrestricted path.
                If strRestriction.EndsWith("()") = True OrElse strRestriction.EndsWith("(, -1)") Then
                    strRestriction = ""
                End If
            End If

            ' Keeps only companies that own at least one domiciliation inside the restriction,
            ' ordered by name.
            objTable = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT SOC_CODE,SOC_NOM FROM SOCIETE WHERE SOC_CODE IN (SELECT SOC_CODE FROM DOMICILIATION_SOCIETE" & strRestriction & ") ORDER BY SOC_NOM ASC", ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' When the query returns Nothing, the existing list and selection are left untouched.
            If objTable Is Nothing Then
                Exit Sub
            End If

            ' Row -1 is the "all companies" marker. It is selected by default and is the value the
            ' bank and account lists test to skip the company filter.
            objRow = objTable.NewRow
            objRow("SOC_CODE") = -1
            objRow("SOC_NOM") = "-TOUTES-"
            objTable.Rows.InsertAt(objRow, 0)

            'BASE DES SOCIETES
            lueSelectionTresorerieRapprochementSociete.Properties.DataSource = objTable
            lueSelectionTresorerieRapprochementSociete.EditValue = -1
        End If

    End Sub

    ''' <summary>
    ''' Actualisation de la liste des banques en fonction du compte sélectionné de la trésorerie
    ''' </summary>
    ''' <param name="blnFromCompte">Si tous les comptes sont sélectionés (-1) on ne tiens alors pas compte de la liste de comptes sélectionnés pour récupérer les banques</param>
    ''' <remarks></remarks>
    Public Sub MAJcboBanquePanelRechercheTRESO_RAPPROCHEMENT(Optional ByVal blnFromCompte As Boolean = False)
        ' Same shortcut as for companies: a specific account selects its own DOS_BANQUE instead of
        ' rebuilding the bank list.
        If blnFromCompte = True AndAlso lueSelectionTresorerieRapprochementCompte.EditValue IsNot Nothing AndAlso CDbl(lueSelectionTresorerieRapprochementCompte.EditValue.ToString()) <> -1 Then
            ' Filtre la banque à la sélection du compte
            lueSelectionTresorerieRapprochementBanque.EditValue = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_BANQUE", "DOS_CODE = " & lueSelectionTresorerieRapprochementCompte.EditValue.ToString(), "", Nothing)
        Else
            Dim objRow As DataRow
            Dim objTable As DataTable = Nothing
            Dim strRestriction As String = ""

            ' On récupère la liste des banques intervenant sur les comptes ci-dessus
            If gblnRestreindreSociete = True Then
                ' Same DOS_CODE restriction rules as the company list, including the empty-list
                ' fallback to no restriction.
                strRestriction = " WHERE DOS_CODE IN (" & gstrListeComptes & IIf(CheckEditInclureEcrNonAffectees.Checked = True, ", -1", "").ToString & ")"
            Else
                strRestriction = " WHERE DOS_CODE IN (" & RecupererListeCompleteDOS_CODE(", ", False, False, False) & IIf(CheckEditInclureEcrNonAffectees.Checked = True, ", -1", "").ToString & ")"

                If strRestriction.EndsWith("()") = True OrElse strRestriction.EndsWith("(, -1)") Then
                    strRestriction = ""
                End If
            End If

            ' On filtre la société si besoin
            If lueSelectionTresorerieRapprochementSociete.EditValue Is Nothing OrElse CDbl(lueSelectionTresorerieRapprochementSociete.EditValue.ToString()) = -1 Then
                ' With no company selected, or -1, banks are drawn from every domiciliation within
                ' the restriction.
                objTable = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT( DOS_BANQUE) FROM DOMICILIATION_SOCIETE" & strRestriction & " ORDER BY DOS_BANQUE ASC", ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
            Else
                ' The company condition opens with WHERE when strRestriction is empty, else it
                ' chains with AND.
                objTable = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT( DOS_BANQUE) FROM DOMICILIATION_SOCIETE" & strRestriction & If(strRestriction = "", " WHERE ", " AND ") & "SOC_CODE = " & lueSelectionTresorerieRapprochementSociete.EditValue.ToString() & " ORDER BY DOS_BANQUE ASC", ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
            End If

            If objTable Is Nothing Then
                Exit Sub
            End If

            ' The query returns the single column DOS_BANQUE, so the catch-all is a text row
            ' "-TOUTES-" placed at the top.
            objRow = objTable.NewRow
            objRow(0) = "-TOUTES-"
            objTable.Rows.InsertAt(objRow, 0)

            'BASE DES BANQUES
            lueSelectionTresorerieRapprochementBanque.Properties.DataSource = objTable
            ' Selecting "-TOUTES-" is what makes the account list skip its bank condition.
            lueSelectionTresorerieRapprochementBanque.EditValue = "-TOUTES-"
        End If
    End Sub

    ''' <summary>
    ''' Actualisation de la liste des comptes en fonction de la société et de la banque sélectionnés
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MAJcboComptePanelRechercheTRESO_RAPPROCHEMENT()
        ' Starts from the same DOS_CODE restriction, then appends a company condition and a bank
        ' condition. Each one opens with WHERE when nothing precedes it and with AND otherwise.
        ' For example, " WHERE DOS_CODE IN (3, 7)" plus company 12 becomes " WHERE DOS_CODE IN (3,
        ' 7) AND SOC_CODE = 12".
        Dim objRow As DataRow
        Dim objTable As DataTable

        Dim strRestriction As String = ""

        If gblnRestreindreSociete = True Then
            strRestriction = " WHERE DOS_CODE IN (" & gstrListeComptes & IIf(CheckEditInclureEcrNonAffectees.Checked = True, ", -1", "").ToString & ")"
        Else
            strRestriction = " WHERE DOS_CODE IN (" & RecupererListeCompleteDOS_CODE(", ", False, False, False) & IIf(CheckEditInclureEcrNonAffectees.Checked = True, ", -1", "").ToString & ")"

            If strRestriction.EndsWith("()") = True OrElse strRestriction.EndsWith("(, -1)") Then
                strRestriction = ""
            End If
        End If

        ' On filtre la société si besoin
        If lueSelectionTresorerieRapprochementSociete.EditValue IsNot Nothing Then
            ' A company of -1 means all companies, so no SOC_CODE condition is added.
            If CDbl(lueSelectionTresorerieRapprochementSociete.EditValue.ToString()) <> -1 Then
                If strRestriction = "" Then
                    strRestriction = " WHERE "
                Else
                    strRestriction = strRestriction & " AND "
                End If
                strRestriction = strRestriction & "SOC_CODE = " & lueSelectionTresorerieRapprochementSociete.EditValue.ToString()
            End If
        End If

        ' On filtre la banque si besoin
        If lueSelectionTresorerieRapprochementBanque.EditValue IsNot Nothing Then
            If lueSelectionTresorerieRapprochementBanque.EditValue.ToString() <> "-TOUTES-" Then
                If strRestriction = "" Then
                    strRestriction = " WHERE "
                Else
                    strRestriction = strRestriction & " AND "
                End If
                ' Apostrophes in the bank name are doubled so it stays inside the SQL literal. For
                ' example, L'Est becomes DOS_BANQUE = 'L''Est'.
                strRestriction = strRestriction & "DOS_BANQUE = '" & lueSelectionTresorerieRapprochementBanque.EditValue.ToString().Replace("'", "''") & "'"
            End If
        End If

        ' A Nothing result leaves the account list and its selection as they were.
        objTable = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT DOS_CODE, DOS_INTITULE FROM DOMICILIATION_SOCIETE" & strRestriction & " ORDER BY DOS_INTITULE ASC", ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTable Is Nothing Then
            Exit Sub
        End If

        objRow = objTable.NewRow
        ' Account -1 is the catch-all. The company and bank refreshes called with blnFromCompte
        ' treat it as "rebuild the full list" rather than "follow one account".
        objRow("DOS_CODE") = -1
        objRow("DOS_INTITULE") = "-TOUS-"
        objTable.Rows.InsertAt(objRow, 0)

        'BASE DES COMPTES
        lueSelectionTresorerieRapprochementCompte.Properties.DataSource = objTable
        lueSelectionTresorerieRapprochementCompte.EditValue = -1

    End Sub

#End Region

#Region "TRESORERIE - VIREMENTS EQUILIBRAGE"

    ''' <summary>
    ''' Only reloads the account-group list through Trésorerie. Neither flag changes what it does.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheTRESO_VIREMENTS_EQUILIBRAGE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Trésorerie.LoadListeDeGroupeDeCompte()
    End Sub

#End Region

#Region "TRESORERIE - PLACEMENT_EXCEDENT"

    ''' <summary>
    ''' Like the transfer panel, this only reloads the account-group list through Trésorerie,
    ''' whatever the flags.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheTRESO_PLACEMENT_EXCEDENT(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Trésorerie.LoadListeDeGroupeDeCompte()
    End Sub

#End Region

#Region "TRESORERIE - HISTO_PLACEMENT_EXCEDENT"

    ''' <summary>
    ''' Reloads the account groups, then resets the placement-type filter, then applies the history
    ''' filter, in that order.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheTRESO_HISTO_PLACEMENT_EXCEDENT(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Trésorerie.LoadListeDeGroupeDeCompte()

        'On actualise le filtre par type de placement
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Items.Clear()
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Items.Add("-- Tous --")
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Items.Add("Fonds de placement")
        cbeSelectionTresorerieHistoriquePlacementType.Properties.Items.Add("Dépôts à terme")

        ' Runs after the type items are rebuilt, so the history filter is applied with the fresh
        ' item list in place.
        Trésorerie.UpdateFiltreHistoriquePlacementExcedent()
    End Sub


#Region "Accesseurs"


#End Region


#End Region

#End Region

End Module
