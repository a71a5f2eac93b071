Imports TurboDLL
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Partial Module Recherche

#Region "SDD_B2B"
    ''' <summary>
    ''' Fills the recipient-group combo from the distinct DEST_REPERE values. The list is rebound
    ''' only when forced or when its contents changed, so an unchanged list keeps its selection.
    ''' When not forced, strNomDuGroupeASelectionner is selected if it is found.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrel_B2BGroupesDeDestPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        Dim Table As New DataTable
        Dim TableTemp As New DataTable
        Dim TableDataview As DataView
        Dim Col As DataColumn
        Dim i As Integer
        Dim TemporaryRow As DataRow = Nothing
        Dim TemporaryRowTemp As DataRow = Nothing
        Dim lngindexDefaut As Integer
        Dim blnReloadDonnees As Boolean = False
        Dim strSQLQuery As String
        Dim intRowToSelect As Integer = 0

        'On initialise le compteur à 0
        i = 0

        'On remet le combo de la liste de recherche des groupes à la position par défaut
        lngindexDefaut = 0

        'On prépare la table qui contiendra les GRP
        Col = New DataColumn()
        'On prépare la requete SQL pour récuperer les GRP
        strSQLQuery = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE " & _
                     "FROM Repere_Destinataire " & _
                     "GROUP BY Repere_Destinataire.DEST_REPERE;"
        'On prépare les données qui seront insérées dans la colonne GRP
        Table = BaseDeDonnees.RecupererDonneesBase(strSQLQuery, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        'On construit la colonne dans le datatable en définissant les propriétés de la colonne
        Col.DataType = System.Type.GetType("System.String")
        ' This name must match the sort key and the combo's ValueMember and DisplayMember.
        Col.ColumnName = "DEST_REPERE"
        'Ajout de la colonne GRP qui vient d'être créée, contenant les données correspondantes
        TableTemp.Columns.Add(Col)
        ' Rows are copied by position into a single String column, so the query's alias does not
        ' matter and every group arrives as text.
        For Each TemporaryRow In Table.Rows
            'On créer une nouvelle ligne pour la table temporaire TableTemp
            TemporaryRowTemp = TableTemp.NewRow()
            'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
            TemporaryRowTemp(0) = TemporaryRow(0)
            'On attache la nouvelle ligne à la table TableTemp
            TableTemp.Rows.Add(TemporaryRowTemp)
        Next

        ' The placeholder row keeps the combo non-empty, so the selection of index 0 below always
        ' has a row.
        If TableTemp.Rows.Count = 0 Then
            'On définit la ligne temporaire pour insérer dans la table temporaire
            TemporaryRow = TableTemp.NewRow()
            'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
            TemporaryRow(0) = "Aucun groupe"
            'Insertion de la ligne à la première position
            TableTemp.Rows.InsertAt(TemporaryRow, 0)
        Else
            ' The toolbar actions on groups are switched on here only when at least one group
            ' exists.
            ToolbarActiverBouton(bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesSupprimerLeGroupe, True)
            ToolbarActiverBouton(bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesModifierLeGroupe, True)
            ToolbarActiverBouton(bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesAjouterAuGroupe, True)
        End If

        'On créer une vue sur la table afin de trier les enregistrements
        TableDataview = New DataView(TableTemp)
        'Tri les enregistrements par ordre alphabétique sur le champ GRP
        TableDataview.Sort = "DEST_REPERE"


        'Nb : on ne veut pas refaire un refresh du combo des groupes à chaque changement de groupe, car on a baisse les performances sinon
        'On refait le rafraichissement seulement si on y est obligé !
        'Sécurité premier passage, on force le rafraichissement
        If blnForcerRafraichissementPanel = False Then
            'On regarde s'il est vraiment necessaire de renouveler l'affichage 
            If cboselectionEuroPrel_B2BGroupesDeDestGroupe.Items.Count > 0 And cboselectionEuroPrel_B2BGroupesDeDestGroupe.Items.Count = TableDataview.Table.Rows.Count Then
                'Pour chaque item on regarde s'il est le même que dans le datatable
                For Each rowView As DataRowView In cboselectionEuroPrel_B2BGroupesDeDestGroupe.Items
                    'Si pas le même on reloadera les données
                    If TableDataview.Find(rowView.Item(0)) = -1 Then blnReloadDonnees = True : Exit For
                Next
            Else
                ' An empty combo or a different row count forces a rebuild. With equal counts,
                ' only a name the view cannot find forces one, and that match ignores case because
                ' the table's CaseSensitive stays at its default False.
                blnReloadDonnees = True
            End If
        Else
            ' A forced refresh always rebuilds the list.
            blnReloadDonnees = True
        End If

        'On regarde si le rafraichissement des données du combo est necessaire ou pas
        If blnReloadDonnees = True Then
            'On cherche dans la table temporaire la première occurence du groupe sélectionné
            If blnForcerRafraichissementPanel = True Then
                ' A forced refresh ignores any requested name and starts on the first item.
                intRowToSelect = 0
            ElseIf strNomDuGroupeASelectionner <> Nothing Then
                ' Find searches the DEST_REPERE sort key set on the view and returns -1 when the
                ' name is absent. In VB an empty string equals Nothing, so an empty name also
                ' falls through to the current selection.
                intRowToSelect = IndexDansTableDeLaVue(TableDataview, strNomDuGroupeASelectionner)
            Else
                ' The current value is read before DataSource is replaced, because rebinding
                ' changes the combo's current selection.
                intRowToSelect = IndexDansTableDeLaVue(TableDataview, cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectedValue)
            End If

            'Les données à afficher
            cboselectionEuroPrel_B2BGroupesDeDestGroupe.ValueMember = "DEST_REPERE"
            cboselectionEuroPrel_B2BGroupesDeDestGroupe.DisplayMember = "DEST_REPERE"
            'On garde notre table de base, on trie seulement l'affichage
            cboselectionEuroPrel_B2BGroupesDeDestGroupe.DataSource = TableTemp

            'On sélectionne le groupe ou se trouve la remise affectée
            If blnDropDownCombo = True And cboselectionEuroPrel_B2BGroupesDeDestGroupe.Items.Count > 0 Then
                ' Only the drop-down path puts a found position back; a forced refresh still
                ' returns to the first item.
                If intRowToSelect <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectedIndex = intRowToSelect
                Else
                    'Remise au début, car les index ne sont pas les mêmes 
                    cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrel_B2BGroupesDeDestGroupe.Items.Count > 0 Then
                ' When no group was requested, or the requested one is not found, the first item
                ' is selected rather than the previous one.
                If strNomDuGroupeASelectionner <> Nothing And intRowToSelect <> -1 Then
                    cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectedIndex = intRowToSelect
                Else
                    'Remise au début, car les index ne sont pas les mêmes 
                    cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectedIndex = 0
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' A forced refresh clears the search and rebuilds each list with the flag. The plain calls
    ''' that follow then rebuild the months around the chosen month and rebind the groups only if
    ''' they changed.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_B2B_GENERATION_AUTOMATIQUE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionEuroPrel_B2BGenerationAutoMois(False, blnForcerRafraichissementPanel)
            MAJcboselectionEuroPrel_B2BGenerationAutoGroupe(False, blnForcerRafraichissementPanel)
        End If
        ' à mettre obligatoirement avant les ouvertures
        MAJcboselectionEuroPrel_B2BGenerationAutoMois()
        MAJcboselectionEuroPrel_B2BGenerationAutoGroupe()
        MAJlueselectionEuroPrel_B2BGenerationAutoICS()
    End Sub
    ''' <summary>
    ''' The month list is always rebuilt around a reference month. That month is the one after today
    ''' when the combo is empty or the refresh is forced, and otherwise the month already selected,
    ''' so each call recentres the list on the current choice. The selected value is a month-name
    ''' string read back by CDate, so it must be formatted and parsed under the same culture.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrel_B2BGenerationAutoMois(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim i As Integer
        Dim blnReloadDonnees As Boolean = False
        Dim dtmSet As Date
        Dim tblMois As DataTable = New DataTable
        Dim Col As DataColumn = New DataColumn
        Dim TemporaryRow As DataRow = Nothing

        'On initialise le compteur
        i = 0

        'On regarde si l'objet est instancié
        If cboselectionEuroPrel_B2BGenerationAutoMois.Items.Count = 0 Or blnForcerRafraichissementPanel = True Then
            'On construit le premier mois de la liste avec le mois en cours plus un mois 
            dtmSet = CDate(Today.AddMonths(1))
            blnReloadDonnees = True
        Else
            'On reprend la valeur du combo
            dtmSet = CDate(cboselectionEuroPrel_B2BGenerationAutoMois.SelectedValue)
        End If

        'On ramene à 2 ans avant la date de référence
        dtmSet = dtmSet.AddYears(-2)

        'On construit la table en mémoire
        Col.DataType = System.Type.GetType("System.String")
        Col.ColumnName = "DATE"
        'Ajout de la colonne DATE à la table
        tblMois.Columns.Add(Col)

        'On affiche 24 mois avant et 24 mois à partir de la date de référence
        For i = 0 To 47
            ' The loop adds one row per month, 48 in all, starting two years before the reference
            ' month.
            TemporaryRow = tblMois.NewRow()
            ' The value is stored as text with the current culture's month names, so the combo's
            ' value is this string and not a date.
            TemporaryRow(0) = Format(dtmSet, "MMMM yyyy")
            tblMois.Rows.Add(TemporaryRow)

            ' AddMonths clamps the day to the length of the month, so a day 31 can become 28. Only
            ' month and year are shown, so this has no effect on the list.
            dtmSet = dtmSet.AddMonths(1)

        Next

        'On change les données au combo
        cboselectionEuroPrel_B2BGenerationAutoMois.ValueMember = "DATE"
        cboselectionEuroPrel_B2BGenerationAutoMois.DisplayMember = "DATE"
        cboselectionEuroPrel_B2BGenerationAutoMois.DataSource = tblMois

        'On change les données au combo
        If cboselectionEuroPrel_B2BGenerationAutoMois IsNot Nothing Then
            ' Index 24 is the reference month. Rows run from 24 months before it at index 0 to 23
            ' months after it at index 47.
            If cboselectionEuroPrel_B2BGenerationAutoMois.Items.Count > 0 Then
                'Le mois par défaut sera le mois de référence
                cboselectionEuroPrel_B2BGenerationAutoMois.SelectedIndex = 24
            End If
        End If

    End Sub
    ''' <summary>
    ''' This is the same group list as in the groups panel, with "TOUS" inserted first. The reload
    ''' check counts that extra row.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrel_B2BGenerationAutoGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim Table As New DataTable
        Dim TableTemp As New DataTable
        Dim TableDataview As DataView
        Dim Col As DataColumn
        Dim i As Integer
        Dim TemporaryRow As DataRow = Nothing
        Dim TemporaryRowTemp As DataRow = Nothing
        Dim lngindexDefaut As Integer
        Dim blnReloadDonnees As Boolean = False
        Dim strSQLQuery As String

        'On initialise le compteur à 0
        i = 0

        'On remet le combo de la liste de recherche des groupes à la position par défaut
        lngindexDefaut = 0

        'On prépare la table qui contiendra les GRP
        Col = New DataColumn()
        'On prépare la requete SQL pour récuperer les GRP
        strSQLQuery = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE " & _
                     "FROM Repere_Destinataire " & _
                     "GROUP BY Repere_Destinataire.DEST_REPERE;"
        'On prépare les données qui seront insérées dans la colonne GRP
        Table = BaseDeDonnees.RecupererDonneesBase(strSQLQuery, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        'On construit la colonne dans le datatable en définissant les propriétés de la colonne
        Col.DataType = System.Type.GetType("System.String")
        Col.ColumnName = "DEST_REPERE"
        'Ajout de la colonne GRP qui vient d'être créée, contenant les données correspondantes
        TableTemp.Columns.Add(Col)
        For Each TemporaryRow In Table.Rows
            'On créer une nouvelle ligne pour la table temporaire TableTemp
            TemporaryRowTemp = TableTemp.NewRow()
            'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
            TemporaryRowTemp(0) = TemporaryRow(0)
            'On attache la nouvelle ligne à la table TableTemp
            TableTemp.Rows.Add(TemporaryRowTemp)
        Next

        'Au dessus de la liste on ajoute "TOUS" (Toutes les RIB APS 000-999)
        'On définit la ligne temporaire pour insérer dans la table temporaire
        TemporaryRow = TableTemp.NewRow()
        'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
        TemporaryRow(0) = "TOUS"
        'Insertion de la ligne à la première position
        TableTemp.Rows.InsertAt(TemporaryRow, 0)

        'On créer une vue sur la table afin de trier les enregistrements
        TableDataview = New DataView(TableTemp)
        'Tri les enregistrements par ordre alphabétique sur le champ GRP
        TableDataview.Sort = "DEST_REPERE"

        'Nb : on ne veut pas refaire un refresh du combo des groupes à chaque changement de groupe, car on a baisse les performances sinon
        'On refait le rafraichissement seulement si on y est obligé !
        'Sécurité premier passage, on force le rafraichissement
        If blnForcerRafraichissementPanel = False Then
            'On regarde s'il est vraiment necessaire de renouveler l'affichage 
            If cboselectionEuroPrel_B2BGenerationAutoGroupe.Items.Count > 0 And cboselectionEuroPrel_B2BGenerationAutoGroupe.Items.Count = TableDataview.Table.Rows.Count Then
                'Pour chaque item on regarde s'il est le même que dans le datatable
                For Each rowView As DataRowView In cboselectionEuroPrel_B2BGenerationAutoGroupe.Items
                    'Si pas le même on reloadera les données
                    If TableDataview.Find(rowView.Item(0)) = -1 Then blnReloadDonnees = True : Exit For
                Next
            Else
                blnReloadDonnees = True
            End If
        Else
            blnReloadDonnees = True
        End If

        'On regarde si le rafraichissement des données du combo est necessaire ou pas
        If blnReloadDonnees = True Then

            'On cherche dans la table temporaire la première occurence du groupe sélectionné
            With cboselectionEuroPrel_B2BGenerationAutoGroupe
                Dim intRowToSelect As Integer
                If blnForcerRafraichissementPanel = True Then
                    intRowToSelect = 0
                Else
                    ' Find works on the sorted view and returns -1 when the previous value is
                    ' gone.
                    intRowToSelect = IndexDansTableDeLaVue(TableDataview, cboselectionEuroPrel_B2BGenerationAutoGroupe.SelectedValue)
                End If

                'Les données à afficher
                .ValueMember = "DEST_REPERE"
                .DisplayMember = "DEST_REPERE"
                'On garde notre table de base, on trie seulement l'affichage
                .DataSource = TableTemp

                'On sélectionne le groupe ou se trouve la remise affectée
                If blnDropDownCombo = True And .Items.Count > 0 Then
                    If intRowToSelect <> -1 And Not blnForcerRafraichissementPanel Then
                        .SelectedIndex = intRowToSelect
                    Else
                        'Remise au début, car les index ne sont pas les mêmes 
                        .SelectedIndex = 0
                    End If
                ' Without the drop-down flag the first row, "TOUS", is always selected, because
                ' TableTemp keeps "TOUS" at position 0 and the combo shows TableTemp in that
                ' order.
                ElseIf .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If

            End With
        End If
    End Sub
    ''' <summary>
    ''' Fills the creditor identifier list for the selected company, with one row per identifier
    ''' because of GROUP BY. A non-blank previous choice is put back; otherwise the first identifier
    ''' is picked.
    ''' </summary>
    Private Sub MAJlueselectionEuroPrel_B2BGenerationAutoICS()

        Dim strSql As String = Nothing
        Dim Info As DataTable = Nothing
        Dim varValue As String = Nothing

        'On contrôle si une valeur a déjà été affectée au control(Value member=ICS)
        If Not IsNothing(lueselectionEuroPrel_B2BGenerationAutoICS.EditValue) Then
            'On contrôle si la valeur sélectionnée n'est pas vide
            If Trim(lueselectionEuroPrel_B2BGenerationAutoICS.EditValue.ToString) <> "" Then
                'Notre valeur n'est pas nulle, on conserve donc le choix de l'utilisateur
                varValue = lueselectionEuroPrel_B2BGenerationAutoICS.EditValue.ToString
            End If
        End If

        ' On prépare l'exécution de requete SQL pour alimenter le control lueselectionEuroPrel_B2BGenerationAutoICS
        strSql = "SELECT DOS_EMETTEUR AS MANDAT_ICS " & _
                  "FROM NO_EMETTEUR, DOMICILIATION_SOCIETE " & _
                  "WHERE  DOMICILIATION_SOCIETE.SOC_CODE=" & gintSocieteSelectionne.ToString() & _
                  " AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE" & _
                  " AND  NO_EMETTEUR.APPL_CODE='B2B' " & _
                  "GROUP BY DOS_EMETTEUR;"
        ' On envoie notre requete pour récupérer notre datatable
        Info = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        'Datasource du control
        With lueselectionEuroPrel_B2BGenerationAutoICS.Properties
            ' Value and display use the same column, so EditValue is the identifier text itself.
            .ValueMember = "MANDAT_ICS"
            .DisplayMember = "MANDAT_ICS"
            .DataSource = Info
        End With

        'Si notre control a déjà une valeur définie, on la conserve
        If Not IsNothing(varValue) Then
            'Valeur (Value member=ICS)
            lueselectionEuroPrel_B2BGenerationAutoICS.EditValue = varValue
        Else
            'Première valeur
            lueselectionEuroPrel_B2BGenerationAutoICS.ItemIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' A forced refresh rebinds the group combo and selects its first group. The plain call after
    ''' it then finds identical items and only refreshes the cache label.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_B2B_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe(False, blnForcerRafraichissementPanel)
        End If

        ' à mettre obligatoirement avant le rafraichissement des données
        MAJcboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe()
        ' The group combo must be filled first, because this call reads its text for the cache key
        ' and tests the group name the group method stored in gstrDataGridLastIntituleGroupe_B2B.
        MAJlueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS()
    End Sub
    ''' <summary>
    ''' This is the group combo of the groups panel. It has no "TOUS" row, shows "Aucun groupe" when
    ''' the query returns nothing, and ends by updating the cache label.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim Table As New DataTable
        Dim TableTemp As New DataTable
        Dim TableDataview As DataView
        Dim Col As DataColumn
        Dim i As Integer
        Dim TemporaryRow As DataRow = Nothing
        Dim TemporaryRowTemp As DataRow = Nothing
        Dim lngindexDefaut As Integer
        Dim blnReloadDonnees As Boolean = False
        Dim strSQLQuery As String

        'On initialise le compteur à 0
        i = 0

        'On remet le combo de la liste de recherche des groupes à la position par défaut
        lngindexDefaut = 0

        'On prépare la table qui contiendra les GRP
        Col = New DataColumn()
        'On prépare la requete SQL pour récuperer les GRP
        strSQLQuery = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE " & _
                     "FROM Repere_Destinataire " & _
                     "GROUP BY Repere_Destinataire.DEST_REPERE;"
        'On prépare les données qui seront insérées dans la colonne GRP
        Table = BaseDeDonnees.RecupererDonneesBase(strSQLQuery, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        'On construit la colonne dans le datatable en définissant les propriétés de la colonne
        Col.DataType = System.Type.GetType("System.String")
        Col.ColumnName = "DEST_REPERE"
        'Ajout de la colonne GRP qui vient d'être créée, contenant les données correspondantes
        TableTemp.Columns.Add(Col)
        For Each TemporaryRow In Table.Rows
            'On créer une nouvelle ligne pour la table temporaire TableTemp
            TemporaryRowTemp = TableTemp.NewRow()
            'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
            TemporaryRowTemp(0) = TemporaryRow(0)
            'On attache la nouvelle ligne à la table TableTemp
            TableTemp.Rows.Add(TemporaryRowTemp)
        Next

        ' Testing Table instead of TableTemp gives the same result, since each source row was
        ' copied exactly once.
        If Table.Rows.Count = 0 Then
            'On définit la ligne temporaire pour insérer dans la table temporaire
            TemporaryRow = TableTemp.NewRow()
            'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
            TemporaryRow(0) = "Aucun groupe"
            'Insertion de la ligne à la première position
            TableTemp.Rows.InsertAt(TemporaryRow, 0)
        End If

        'On créer une vue sur la table afin de trier les enregistrements
        TableDataview = New DataView(TableTemp)
        'Tri les enregistrements par ordre alphabétique sur le champ GRP
        TableDataview.Sort = "DEST_REPERE"

        'Nb : on ne veut pas refaire un refresh du combo des groupes à chaque changement de groupe, car on a baisse les performances sinon
        'On refait le rafraichissement seulement si on y est obligé !
        'Sécurité premier passage, on force le rafraichissement
        If blnForcerRafraichissementPanel = False Then
            'On regarde s'il est vraiment necessaire de renouveler l'affichage 
            If cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Items.Count > 0 And cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Items.Count = TableDataview.Table.Rows.Count Then
                'Pour chaque item on regarde s'il est le même que dans le datatable
                For Each rowView As DataRowView In cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Items
                    'Si pas le même on reloadera les données
                    If TableDataview.Find(rowView.Item(0)) = -1 Then blnReloadDonnees = True : Exit For
                Next
            Else
                blnReloadDonnees = True
            End If
        Else
            blnReloadDonnees = True
        End If

        'On regarde si le rafraichissement des données du combo est necessaire ou pas
        If blnReloadDonnees = True Then
            Dim intRowToSelect As Integer

            'On cherche dans la table temporaire la première occurence du groupe sélectionné
            If blnForcerRafraichissementPanel = True Then
                intRowToSelect = 0
            Else
                intRowToSelect = IndexDansTableDeLaVue(TableDataview, cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.SelectedValue)
            End If

            'Les données à afficher
            cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.ValueMember = "Dest_REPERE"
            cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DisplayMember = "Dest_REPERE"
            'On garde notre table de base, on trie seulement l'affichage
            cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DataSource = TableTemp

            'On sélectionne le groupe ou se trouve la remise affectée
            If blnDropDownCombo = True And cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Items.Count > 0 Then
                If intRowToSelect <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.SelectedIndex = intRowToSelect
                Else
                    'Remise au début, car les index ne sont pas les mêmes 
                    cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Items.Count > 0 Then
                ' Without the drop-down flag the first group is selected. That is the first row
                ' returned by the query, not the first in sort order.
                cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.SelectedIndex = 0
            End If

        End If

        ' The group name is stored before the key test so that the identifier method, which runs
        ' after this one, sees the same name.
        gstrDataGridLastIntituleGroupe_B2B = cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text
        ' The key is "B2B", then the company code, "|", then the shown group name, so company 12
        ' and group "G1" give "B2B12|G1". The cache message appears only when a group name is set, the
        ' dictionary exists and it holds this key.
        Dim strKeySearchB2B As String = "B2B" & CStr(gintSocieteSelectionne) & "|" & cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text
        If IsEmpty(gstrDataGridLastIntituleGroupe_B2B, True) = False AndAlso DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso DataGridDictionaryDatatablesMontantBackup.ContainsKey(strKeySearchB2B) Then
            Recherche.SDD_B2B_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        Else
            Recherche.SDD_B2B_Groupes_txtReinitialiser.Text = " "
        End If


    End Sub
    Private Sub MAJlueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS()

        Dim strSql As String = Nothing
        Dim Info As DataTable = Nothing
        Dim varValue As String = Nothing
        Dim strKeySearchB2B As String

        'On contrôle si une valeur a déjà été affectée au control(Value member=ICS)
        If Not IsNothing(lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue) Then
            'On contrôle si la valeur sélectionnée n'est pas vide
            If Trim(lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString) <> "" Then
                'Notre valeur n'est pas nulle, on conserve donc le choix de l'utilisateur
                varValue = lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString
            End If
        End If

        ' On prépare l'exécution de requete SQL pour alimenter le control lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS
        strSql = "SELECT DOS_EMETTEUR AS MANDAT_ICS " & _
                  "FROM NO_EMETTEUR, DOMICILIATION_SOCIETE " & _
                  "WHERE  DOMICILIATION_SOCIETE.SOC_CODE=" & gintSocieteSelectionne.ToString() & _
                  " AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE" & _
                  " AND  NO_EMETTEUR.APPL_CODE='B2B' " & _
                  "GROUP BY DOS_EMETTEUR;"
        ' On envoie notre requete pour récupérer notre datatable
        Info = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        'Datasource du control
        With lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.Properties
            .ValueMember = "MANDAT_ICS"
            .DisplayMember = "MANDAT_ICS"
            .DataSource = Info
        End With

        'Si notre control a déjà une valeur définie, on la conserve
        If Not IsNothing(varValue) Then
            'Valeur (Value member=ICS)
            lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue = varValue
        Else
            'Première valeur
            lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.ItemIndex = 0
        End If

        ' This cache key adds the creditor identifier to the one built in the group method. For
        ' example, company 12, group "G1" and identifier "X" give "B2B12|G1X". The label text set
        ' here replaces the one the group method wrote.
        strKeySearchB2B = "B2B" & CStr(gintSocieteSelectionne) & "|" & cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text & Convert.ToString(lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue)
        If IsEmpty(gstrDataGridLastIntituleGroupe_B2B, True) = False AndAlso DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso DataGridDictionaryDatatablesMontantBackup.ContainsKey(strKeySearchB2B) Then
            Recherche.SDD_B2B_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        Else
            Recherche.SDD_B2B_Groupes_txtReinitialiser.Text = " "
        End If

    End Sub
    ''' <summary>
    ''' A forced refresh clears the search and rebuilds both lists with the flag before the plain
    ''' calls run.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_B2B_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionEuroPrel_B2BEncoursGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionEuroPrel_B2BEncoursCodeDest(False, blnForcerRafraichissementPanel)
        End If

        ' à mettre obligatoirement avant le rafraichissement des données
        MAJcboselectionEuroPrel_B2BEncoursGroupe()
        MAJcboselectionEuroPrel_B2BEncoursCodeDest()
    End Sub
    ''' <summary>
    ''' This is the group combo of the running panel, with "TOUS" first as in the automatic
    ''' generation panel.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrel_B2BEncoursGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim Table As New DataTable
        Dim TableTemp As New DataTable
        Dim TableDataview As DataView
        Dim Col As DataColumn
        Dim i As Integer
        Dim TemporaryRow As DataRow = Nothing
        Dim TemporaryRowTemp As DataRow = Nothing
        Dim lngindexDefaut As Integer
        Dim blnReloadDonnees As Boolean = False
        Dim strSQLQuery As String

        'On initialise le compteur à 0
        i = 0

        'On remet le combo de la liste de recherche des groupes à la position par défaut
        lngindexDefaut = 0

        'On prépare la table qui contiendra les GRP
        Col = New DataColumn()
        'On prépare la requete SQL pour récuperer les GRP
        strSQLQuery = "SELECT Repere_Destinataire.DEST_REPERE AS Dest_REPERE " & _
                     "FROM Repere_Destinataire " & _
                     "GROUP BY Repere_Destinataire.DEST_REPERE;"
        'On prépare les données qui seront insérées dans la colonne GRP
        Table = BaseDeDonnees.RecupererDonneesBase(strSQLQuery, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        'On construit la colonne dans le datatable en définissant les propriétés de la colonne
        Col.DataType = System.Type.GetType("System.String")
        Col.ColumnName = "DEST_REPERE"
        'Ajout de la colonne GRP qui vient d'être créée, contenant les données correspondantes
        TableTemp.Columns.Add(Col)
        ' Rows are copied by position, so the alias spelling in the query does not reach this
        ' table.
        For Each TemporaryRow In Table.Rows
            'On créer une nouvelle ligne pour la table temporaire TableTemp
            TemporaryRowTemp = TableTemp.NewRow()
            'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
            TemporaryRowTemp(0) = TemporaryRow(0)
            'On attache la nouvelle ligne à la table TableTemp
            TableTemp.Rows.Add(TemporaryRowTemp)
        Next

        'Au dessus de la liste on ajoute "TOUS" (Toutes les RIB APS 000-999)
        'On définit la ligne temporaire pour insérer dans la table temporaire
        TemporaryRow = TableTemp.NewRow()
        'On construit la colonne avec les données voulues à partir de la table Table créée plus haut
        TemporaryRow(0) = "TOUS"
        'Insertion de la ligne à la première position
        TableTemp.Rows.InsertAt(TemporaryRow, 0)


        'On créer une vue sur la table afin de trier les enregistrements
        TableDataview = New DataView(TableTemp)
        'Tri les enregistrements par ordre alphabétique sur le champ GRP
        TableDataview.Sort = "DEST_REPERE"

        'Nb : on ne veut pas refaire un refresh du combo des groupes à chaque changement de groupe, car on a baisse les performances sinon
        'On refait le rafraichissement seulement si on y est obligé !
        'Sécurité premier passage, on force le rafraichissement
        If blnForcerRafraichissementPanel = False Then
            'On regarde s'il est vraiment necessaire de renouveler l'affichage 
            If cboselectionEuroPrel_B2BEncoursGroupe.Items.Count > 0 And cboselectionEuroPrel_B2BEncoursGroupe.Items.Count = TableDataview.Table.Rows.Count Then
                'Pour chaque item on regarde s'il est le même que dans le datatable
                For Each rowView As DataRowView In cboselectionEuroPrel_B2BEncoursGroupe.Items
                    'Si pas le même on reloadera les données
                    If TableDataview.Find(rowView.Item(0)) = -1 Then blnReloadDonnees = True : Exit For
                Next
            Else
                blnReloadDonnees = True
            End If
        Else
            blnReloadDonnees = True
        End If


        'On régarde si le rafraichissement des données du combo est necessaire ou pas
        If blnReloadDonnees = True Then

            'On cherche dans la table temporaire la première occurence du groupe sélectionné
            Dim intRowToSelect As Integer
            If blnForcerRafraichissementPanel = True Then
                intRowToSelect = 0
            Else
                intRowToSelect = IndexDansTableDeLaVue(TableDataview, cboselectionEuroPrel_B2BEncoursGroupe.SelectedValue)
            End If

            'Les données à afficher
            cboselectionEuroPrel_B2BEncoursGroupe.ValueMember = "Dest_REPERE"
            cboselectionEuroPrel_B2BEncoursGroupe.DisplayMember = "Dest_REPERE"
            'On garde notre table de base, on trie seulement l'affichage
            cboselectionEuroPrel_B2BEncoursGroupe.DataSource = TableTemp

            'On sélectionne le groupe ou se trouve la remise affectée
            If blnDropDownCombo = True And cboselectionEuroPrel_B2BEncoursGroupe.Items.Count > 0 Then
                If intRowToSelect <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrel_B2BEncoursGroupe.SelectedIndex = intRowToSelect
                Else
                    'Remise au début, car les index ne sont pas les mêmes 
                    cboselectionEuroPrel_B2BEncoursGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrel_B2BEncoursGroupe.Items.Count > 0 Then
                ' Without the drop-down flag the first row, "TOUS", is selected.
                cboselectionEuroPrel_B2BEncoursGroupe.SelectedIndex = 0
            End If


        End If

    End Sub
    ''' <summary>
    ''' Returns the index, in the view's table, of the row the sorted view finds for the value, or -1.
    ''' </summary>
    Private Function IndexDansTableDeLaVue(ByVal vue As DataView, ByVal valeur As Object) As Integer
        Dim intPosition As Integer = vue.Find(valeur)
        If intPosition = -1 Then Return -1
        Return vue.Table.Rows.IndexOf(vue(intPosition).Row)
    End Function

#End Region

End Module
