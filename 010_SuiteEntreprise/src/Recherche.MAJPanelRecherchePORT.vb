' Fills the search-panel combo boxes for the portfolio screens from the database, limited to the
' company in gintSocieteSelectionne. For pending bills, meaning EFFET rows whose REE_NUM is null,
' it fills two due-date combos, a category combo and a fixed three-choice acceptance combo. For
' the in-progress screen it enables or disables controls depending on which selection check box is
' ticked. It then fills the client combo and the bank-account combo, and copies the chosen
' account's bank details into four text boxes. Every filler follows the same steps: query, copy
' into a fresh typed DataTable, sort a DataView, and compare it with what the combo already shows.
' The combo is rebound only on a forced refresh or when the contents differ. The account combo is
' bound before MAJRIB runs, because MAJRIB reads its SelectedValue.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules

Partial Module Recherche
#Region "PARTIE INITIALISATION DES OBJETS DU PANEL RECHERCHE"
#Region "OBJETS RECHERCHE POUR PORTEFEUILLE"
#Region "GROUPE SELECTION"

#End Region
#End Region
#Region "OBJETS RECHERCHE POUR PORTEFEUILLE"
#Region "GROUPE SELECTION"
    'Filtres

#End Region
#End Region
#End Region

#Region "PARTIE MISE À JOUR DES DONNÉES DU PANEL RECHERCHE"

#Region "Recherche Pour Portefeuille"

    ''' <summary>
    ''' Refreshes the pending-bills panel. A forced refresh first resets all search values, then the
    ''' panel is re-initialised, then the four combos are filled in order. Each filler gets False
    ''' for blnDropDownCombo whatever the caller passed, so a rebound combo ends on its first item.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePORT_PORTEFEUILLE( _
        Optional ByVal blnDropDownCombo As Boolean = False, _
        Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        ' Only a forced refresh resets values to their defaults; otherwise the current search
        ' values stay and the fillers below compare against them.
        If blnForcerRafraichissementPanel = True Then
            'ON REINITIALISE TOUTES LES VALEURS AUX VALEURS PAR DEFAUT
            Call RechercheInitRecherche()
        Else

        End If

        ' Runs on every call, forced or not, before any combo is touched.
        Call RechercheInitRecherchePORT_PORTEFEUILLE(True)

        '''''''' LE GROUPE SELECTION  ''''''''''
        Call MAJkcSearchPortEnAttenteJusquaLEcheanceDu(False, blnForcerRafraichissementPanel)
        ' Both due-date combos run the same query, so after a rebind they list the same dates.
        Call MAJkcSearchPortEnAttenteAEcheanceDu(False, blnForcerRafraichissementPanel)
        Call MAJkcSearchPortEnAttentePourLaCategorie(False, blnForcerRafraichissementPanel)
        Call MAJkcSearchPortEnAttentePourLAcceptation(False, blnForcerRafraichissementPanel)
        ''''''''''''''''''''''''''''''''''''''''''

    End Sub
    '' REMPLISSAGE DU COMBOBOX QUI PERMET DE DEFINIR QUE LA LISTE DES EFFET EN ATTENTE TOUJOURS DEVANT AVOIR UN REGLEMENT SOUHAITE PAR LE CLIENT
    Private Sub MAJkcSearchPortEnAttenteJusquaLEcheanceDu( _
        Optional ByVal blnDropDownCombo As Boolean = False, _
        Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'Mise à jour avec les dates d'échues non remises
        Dim datatable As New DataTable
        ' The output table has a single String column, so a real date and the label "Effet à vue"
        ' can sit in the same column.
        Dim datatableSortie As New DataTable
        Dim datacolumn As DataColumn
        Dim datarow As DataRow = Nothing
        Dim datarowStock As DataRow = Nothing
        Dim dataview As DataView
        Dim ix As Integer
        Dim strSql As String
        Dim blnForceFullComboBox As Boolean = False
        Dim intIndexComboBox As Integer = 0

        ix = 0
        datacolumn = New DataColumn
        ' GROUP BY gives one row per distinct due date. All bills with a null due date fall into
        ' one group, so at most one "Effet à vue" entry is produced. The company code is
        ' concatenated straight into the SQL as a number.
        strSql = "SELECT Effet.EFF_ECHEANCE AS EFF_ECHEANCE FROM EFFET WHERE Effet.REE_NUM IS NULL AND EFFET.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Effet.EFF_ECHEANCE ORDER BY Effet.EFF_ECHEANCE;"
        datatable = BaseDeDonnees.RecupererDonneesBase(strSql, ModulePortefeuille.BDD)
        datacolumn.DataType = Type.GetType("System.String")
        datacolumn.ColumnName = "EFF_ECHEANCE"
        datatableSortie.Columns.Add(datacolumn)
        For Each datarow In datatable.Rows
            ' A null due date becomes the text label instead of a date.
            If datarow(0) Is DBNull.Value Then
                datarowStock = datatableSortie.NewRow
                datarowStock(0) = "Effet à vue"
                datatableSortie.Rows.Add(datarowStock)
            Else
                datarowStock = datatableSortie.NewRow
                ' Keeps the first ten characters of the value's text form. If that text is a date
                ' followed by a time, only the date part remains.
                datarowStock(0) = Left(datarow(0), 10)
                datatableSortie.Rows.Add(datarowStock)
            End If
        Next
        dataview = New DataView(datatableSortie)
        ' Find below needs a sort key, and it searches on this column. Sorting the view leaves the
        ' order of datatableSortie, which the combo is bound to, unchanged.
        dataview.Sort = "EFF_ECHEANCE DESC"

        ' The combo is rebound in three cases: a forced refresh, a different item count (including
        ' an empty combo), or a current item that is missing from the fresh data. If none applies,
        ' the existing binding and the user's selection are kept.
        If blnForcerRafraichissementPanel = False Then
            If kcSearchPortEnAttenteJusquaLEcheanceDu.Items.Count > 0 And kcSearchPortEnAttenteJusquaLEcheanceDu.Items.Count = dataview.Table.Rows.Count Then
                For Each drvItem As DataRowView In kcSearchPortEnAttenteJusquaLEcheanceDu.Items
                    ' Find returns -1 when the key is absent from the sorted view; one missing
                    ' item is enough to force a rebind.
                    If dataview.Find(drvItem.Item(0)) = -1 Then
                        blnForceFullComboBox = True
                        Exit For
                    End If
                Next
            Else
                blnForceFullComboBox = True
            End If
        Else
            blnForceFullComboBox = True
        End If

        If blnForceFullComboBox = True Then
            If blnForcerRafraichissementPanel = True Then
                intIndexComboBox = 0 'IL FAUT LAISSER PAR DEFAUT LA DATE LA PLUS RECENTE (DUREE LE PLUS COURT) POUR PERMETTRE LA REMONTEE D'ARGENT AU PLUS TOT
            Else
                ' Without a forced refresh, the position of the current value in the sorted view
                ' is kept. It is -1 if that value is no longer present.
                intIndexComboBox = dataview.Find(kcSearchPortEnAttenteJusquaLEcheanceDu.SelectedValue)
            End If

            ' ValueMember and DisplayMember are set before DataSource, so the new binding uses
            ' them right away.
            kcSearchPortEnAttenteJusquaLEcheanceDu.ValueMember = "EFF_ECHEANCE"
            kcSearchPortEnAttenteJusquaLEcheanceDu.DisplayMember = "EFF_ECHEANCE"
            kcSearchPortEnAttenteJusquaLEcheanceDu.DataSource = datatableSortie

            ' The remembered position is applied only when the caller asked for it, it was found,
            ' and the refresh was not forced. In every other case a non-empty combo ends on index
            ' 0.
            If blnDropDownCombo = True And kcSearchPortEnAttenteJusquaLEcheanceDu.Items.Count > 0 Then
                If intIndexComboBox <> -1 And Not blnForcerRafraichissementPanel Then
                    kcSearchPortEnAttenteJusquaLEcheanceDu.SelectedIndex = intIndexComboBox
                Else
                    kcSearchPortEnAttenteJusquaLEcheanceDu.SelectedIndex = 0
                End If
            Else
                If kcSearchPortEnAttenteJusquaLEcheanceDu.Items.Count > 0 Then
                    kcSearchPortEnAttenteJusquaLEcheanceDu.SelectedIndex = 0
                Else

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Does the same as the "jusqu'à l'échéance du" filler, with an identical query and rebuild,
    ''' but for the "à échéance du" combo.
    ''' </summary>
    Private Sub MAJkcSearchPortEnAttenteAEcheanceDu( _
       Optional ByVal blnDropDownCombo As Boolean = False, _
       Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'Mise à jour avec les dates d'échues non remises
        Dim datatable As New DataTable
        Dim datatableSortie As New DataTable
        Dim datacolumn As DataColumn
        Dim datarow As DataRow = Nothing
        Dim datarowStock As DataRow = Nothing
        Dim dataview As DataView
        Dim ix As Integer
        Dim strSql As String
        Dim blnForceFullComboBox As Boolean = False
        Dim intIndexComboBox As Integer = 0

        ix = 0
        datacolumn = New DataColumn
        strSql = "SELECT Effet.EFF_ECHEANCE AS EFF_ECHEANCE FROM EFFET WHERE Effet.REE_NUM IS NULL AND EFFET.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Effet.EFF_ECHEANCE ORDER BY Effet.EFF_ECHEANCE;"
        datatable = BaseDeDonnees.RecupererDonneesBase(strSql, ModulePortefeuille.BDD)
        datacolumn.DataType = Type.GetType("System.String")
        datacolumn.ColumnName = "EFF_ECHEANCE"
        datatableSortie.Columns.Add(datacolumn)
        For Each datarow In datatable.Rows
            If datarow(0) Is DBNull.Value Then
                datarowStock = datatableSortie.NewRow
                datarowStock(0) = "Effet à vue"
                datatableSortie.Rows.Add(datarowStock)
            Else
                datarowStock = datatableSortie.NewRow
                datarowStock(0) = Left(datarow(0), 10)
                datatableSortie.Rows.Add(datarowStock)
            End If
        Next
        dataview = New DataView(datatableSortie)
        dataview.Sort = "EFF_ECHEANCE DESC"

        If blnForcerRafraichissementPanel = False Then
            ' Same rebind test as above: a count mismatch or any missing item triggers a rebind;
            ' otherwise the binding is left untouched.
            If kcSearchPortEnAttenteAEcheanceDu.Items.Count > 0 And kcSearchPortEnAttenteAEcheanceDu.Items.Count = dataview.Table.Rows.Count Then
                For Each drvItem As DataRowView In kcSearchPortEnAttenteAEcheanceDu.Items
                    If dataview.Find(drvItem.Item(0)) = -1 Then
                        blnForceFullComboBox = True
                        Exit For
                    End If
                Next
            Else
                blnForceFullComboBox = True
            End If
        Else
            blnForceFullComboBox = True
        End If

        If blnForceFullComboBox = True Then
            If blnForcerRafraichissementPanel = True Then
                intIndexComboBox = 0 'IL FAUT LAISSER PAR DEFAUT LA DATE LA PLUS RECENTE (DUREE LE PLUS COURT) POUR PERMETTRE LA REMONTEE D'ARGENT AU PLUS TOT
            Else
                intIndexComboBox = dataview.Find(kcSearchPortEnAttenteAEcheanceDu.SelectedValue)
            End If

            kcSearchPortEnAttenteAEcheanceDu.ValueMember = "EFF_ECHEANCE"
            kcSearchPortEnAttenteAEcheanceDu.DisplayMember = "EFF_ECHEANCE"
            kcSearchPortEnAttenteAEcheanceDu.DataSource = datatableSortie

            ' Callers in this file pass False, so after a rebind this combo is set to its first
            ' row.
            If blnDropDownCombo = True And kcSearchPortEnAttenteAEcheanceDu.Items.Count > 0 Then
                If intIndexComboBox <> -1 And Not blnForcerRafraichissementPanel Then
                    kcSearchPortEnAttenteAEcheanceDu.SelectedIndex = intIndexComboBox
                Else
                    kcSearchPortEnAttenteAEcheanceDu.SelectedIndex = 0
                End If
            Else
                If kcSearchPortEnAttenteAEcheanceDu.Items.Count > 0 Then
                    kcSearchPortEnAttenteAEcheanceDu.SelectedIndex = 0
                Else

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the category combo with the distinct categories of pending bills for the company.
    ''' </summary>
    Private Sub MAJkcSearchPortEnAttentePourLaCategorie( _
        Optional ByVal blnDropDownCombo As Boolean = False, _
        Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim datatable As New DataTable
        Dim datatableSortie As New DataTable
        Dim datacolumn As DataColumn
        Dim datarow As DataRow = Nothing
        Dim datarowStock As DataRow = Nothing
        Dim dataview As DataView
        Dim ix As Integer
        Dim strSql As String
        Dim blnForceFullComboBox As Boolean = False
        Dim intIndexComboBox As Integer = 0

        ix = 0
        datacolumn = New DataColumn
        ' The test EFF_CATEGORIE<>'' drops empty categories, and under SQL rules it also drops
        ' null ones, since a comparison with NULL is never true.
        strSql = "SELECT Effet.EFF_CATEGORIE AS EFF_CATEGORIE FROM EFFET WHERE Effet.REE_NUM IS NULL AND Effet.EFF_CATEGORIE<>'' AND Effet.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Effet.EFF_CATEGORIE  ORDER BY Effet.EFF_CATEGORIE;"
        datatable = BaseDeDonnees.RecupererDonneesBase(strSql, ModulePortefeuille.BDD)

        ' With no category at all, both the combo and its check box are disabled and the method
        ' returns, leaving the old binding in place. When categories exist, only the check box is
        ' re-enabled here.
        If datatable.Rows.Count = 0 Then
            kcSearchPortEnAttentePourLaCategorie.Enabled = False
            ceSearchPortEnAttentePourLaCategorie.Enabled = False
            Exit Sub
        Else
            ceSearchPortEnAttentePourLaCategorie.Enabled = True
        End If
        datacolumn.DataType = Type.GetType("System.String")
        datacolumn.ColumnName = "EFF_CATEGORIE"
        datatableSortie.Columns.Add(datacolumn)

        For Each datarow In datatable.Rows
            datarowStock = datatableSortie.NewRow
            datarowStock(0) = datarow(0)
            datatableSortie.Rows.Add(datarowStock)
        Next
        dataview = New DataView(datatableSortie)
        ' Ascending sort on the category, the key used by Find in the comparison below.
        dataview.Sort = "EFF_CATEGORIE"

        If blnForcerRafraichissementPanel = False Then
            If kcSearchPortEnAttentePourLaCategorie.Items.Count > 0 And kcSearchPortEnAttentePourLaCategorie.Items.Count = dataview.Table.Rows.Count Then
                For Each drvItem As DataRowView In kcSearchPortEnAttentePourLaCategorie.Items
                    If dataview.Find(drvItem.Item(0)) = -1 Then
                        blnForceFullComboBox = True
                        Exit For
                    End If
                Next
            Else
                blnForceFullComboBox = True
            End If
        Else
            blnForceFullComboBox = True
        End If

        If blnForceFullComboBox = True Then
            If blnForcerRafraichissementPanel = True Then
                intIndexComboBox = 0
            Else
                ' The SelectedValue is a category string, matching the sort key of the view.
                intIndexComboBox = dataview.Find(kcSearchPortEnAttentePourLaCategorie.SelectedValue)
            End If

            kcSearchPortEnAttentePourLaCategorie.ValueMember = "EFF_CATEGORIE"
            kcSearchPortEnAttentePourLaCategorie.DisplayMember = "EFF_CATEGORIE"
            kcSearchPortEnAttentePourLaCategorie.DataSource = datatableSortie

            If blnDropDownCombo = True And kcSearchPortEnAttentePourLaCategorie.Items.Count > 0 Then
                If intIndexComboBox <> -1 And Not blnForcerRafraichissementPanel Then
                    kcSearchPortEnAttentePourLaCategorie.SelectedIndex = intIndexComboBox
                Else
                    kcSearchPortEnAttentePourLaCategorie.SelectedIndex = 0
                End If
            Else
                If kcSearchPortEnAttentePourLaCategorie.Items.Count > 0 Then
                    kcSearchPortEnAttentePourLaCategorie.SelectedIndex = 0
                Else

                End If
            End If
        End If

    End Sub
    '' REMPLISSAGE DU COMBO BOX QUI PERMET DE DEFINIR SI LA LISTE DEBUTE PAR LES EFFETS MOBILISABLES AUJOURD'HUI OU BIEN SI LA LISTE EST CONSTITUEE DES EFFETS ACCEPTES SEULEMENT PAR LE CLIENT ET NON ENCORE EN ETAT MOBILISE EN BASE
    Private Sub MAJkcSearchPortEnAttentePourLAcceptation( _
        Optional ByVal blnDropDownCombo As Boolean = False, _
        Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' The three fixed choices are added only when the combo is empty or the refresh is forced.
        ' Any data binding is cleared first so that items can be added directly, and the first
        ' choice is selected.
        If kcSearchPortEnAttentePourLAcceptation.Items.Count = 0 Or blnForcerRafraichissementPanel Then
            kcSearchPortEnAttentePourLAcceptation.DataSource = Nothing
            kcSearchPortEnAttentePourLAcceptation.Items.AddRange(New Object() {"Effets mobilisables", "Effets acceptés seuls", "Effets en attente seuls"})
            kcSearchPortEnAttentePourLAcceptation.SelectedIndex = 0
        Else

        End If
    End Sub
#End Region

#Region "Recherche Pour Clients"

    ''' <summary>
    ''' On a forced refresh, resets all search values to their defaults; otherwise the call changes
    ''' nothing.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePORT_CLIENTS( _
        Optional ByVal blnDropDownCombo As Boolean = False, _
        Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        If blnForcerRafraichissementPanel = True Then
            'ON REINITIALISE TOUTES LES VALEURS AUX VALEURS PAR DEFAUT
            Call RechercheInitRecherche()
        Else

        End If

    End Sub

#End Region

#Region "Recherche Pour Risque Client"

    ''' <summary>
    ''' Like the clients panel, it only resets values on a forced refresh.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePORT_RISQUE_CLIENT( _
        Optional ByVal blnDropDownCombo As Boolean = False, _
        Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        If blnForcerRafraichissementPanel = True Then
            'ON REINITIALISE TOUTES LES VALEURS AUX VALEURS PAR DEFAUT
            Call RechercheInitRecherche()
        Else

        End If

    End Sub

#End Region

#Region "Recherche Pour Portefeuille en cours"

    ''' <summary>
    ''' Refreshes the in-progress panel: enabled states first, then the client, bank-account and
    ''' remittance-type combos, in that order.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePORT_EN_COURS( _
        Optional ByVal blnDropDownCombo As Boolean = False, _
        Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        ' The flag stays False for the whole refresh and is set back to True only on the last
        ' line. An exception in between would leave it False.
        blnActiverEvenementsRecherche = False

        If blnForcerRafraichissementPanel = True Then
            'ON REINITIALISE TOUTES LES VALEURS AUX VALEURS PAR DEFAUT
            Call RechercheInitRecherche()
        Else

        End If

        ' Selection by client code disables the bank and RIB fields, and enables the client combo
        ' plus the three status check boxes.
        If ceselectionPortEncoursCodeClient.Checked = True Then
            cboselectionPortEncoursCompteBancaire.Enabled = False
            cboselectionPortEncoursTypeRemise.Enabled = False
            teselectionPortEncoursCodeBanque.Enabled = False
            teselectionPortEncoursCodeAgence.Enabled = False
            teselectionPortEncoursNumCompte.Enabled = False
            teselectionPortEncoursCleRib.Enabled = False
            'On debloque le code client
            cboselectionPortEncoursCodeClient.Enabled = True
            ceselectionPortEncoursNonRemis.Enabled = True
            ceselectionPortEncoursRemisEtNonEchus.Enabled = True
            ceselectionPortEncoursRemisEtEchus.Enabled = True
        Else

        End If

        ' Selection by bank account does the opposite. Because this block runs second, it wins if
        ' both boxes are ticked. If neither is ticked, the enabled states stay as they were.
        If ceselectionPortEncoursCompteBancaire.Checked = True Then
            cboselectionPortEncoursCodeClient.Enabled = False
            ceselectionPortEncoursNonRemis.Enabled = False
            ceselectionPortEncoursRemisEtNonEchus.Enabled = False
            ceselectionPortEncoursRemisEtEchus.Enabled = False
            'on bloque le code client
            cboselectionPortEncoursCompteBancaire.Enabled = False
            ' The account combo is disabled and then enabled again on the next line, so it ends up
            ' enabled.
            cboselectionPortEncoursCompteBancaire.Enabled = True
            cboselectionPortEncoursTypeRemise.Enabled = True
            teselectionPortEncoursCodeBanque.Enabled = True
            teselectionPortEncoursCodeAgence.Enabled = True
            teselectionPortEncoursNumCompte.Enabled = True
            teselectionPortEncoursCleRib.Enabled = True
        Else

        End If

        '''''''' LE GROUPE SELECTION  ''''''''''
        Call MAJcboselectionPortEncoursCodeClient(False, blnForcerRafraichissementPanel)
        ' The account filler also refreshes the RIB text boxes through MAJRIB.
        Call MAJcboselectionPortEncoursCompteBancaire(False, blnForcerRafraichissementPanel)
        Call MAJcboselectionPortEncoursTypeRemise(False, blnForcerRafraichissementPanel)
        ''''''''''''''''''''''''''''''''''''''''''

        blnActiverEvenementsRecherche = True


    End Sub

    ''' <summary>
    ''' Fills the client combo with the company's clients, showing CLI_CODE and using ID_CLIENT as
    ''' the value, with a leading "TOUS" entry.
    ''' </summary>
    Private Sub MAJcboselectionPortEncoursCodeClient( _
                Optional ByVal blnDropDownCombo As Boolean = False, _
                Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim datatable As New DataTable
        Dim datatableSortie As New DataTable
        Dim datacolumn As DataColumn
        Dim datarow As DataRow = Nothing
        Dim datarowStock As DataRow = Nothing
        Dim dataview As DataView
        Dim ix As Integer
        Dim strSql As String
        Dim blnForceFullComboBox As Boolean = False
        Dim intIndexComboBox As Integer = 0

        ix = 0
        datacolumn = New DataColumn
        strSql = "SELECT Client.CLI_CODE AS CLI_CODE, Client.ID_CLIENT AS ID_CLIENT " & _
                 "FROM Client,Societe_Client " & _
                 "WHERE Client.ID_CLIENT=Societe_Client.ID_CLIENT AND Societe_Client.SOC_CODE=" & gintSocieteSelectionne & " " & _
                 "ORDER BY Client.CLI_CODE;"
        datatable = BaseDeDonnees.RecupererDonneesBase(strSql, ModulePortefeuille.BDD)

        ' Builds a String CLI_CODE column and a Double ID_CLIENT column, so the value member is
        ' numeric.
        For ix = 0 To 1
            datacolumn = New DataColumn
            Select Case ix
                Case 0
                    datacolumn.DataType = Type.GetType("System.String")
                    datacolumn.ColumnName = "CLI_CODE"
                Case 1
                    datacolumn.DataType = Type.GetType("System.Double")
                    datacolumn.ColumnName = "ID_CLIENT"
            End Select


            datatableSortie.Columns.Add(datacolumn)

        Next

        For Each datarow In datatable.Rows
            datarowStock = datatableSortie.NewRow
            datarowStock(0) = datarow(0)
            datarowStock(1) = datarow(1)

            datatableSortie.Rows.Add(datarowStock)
        Next

        ' The "TOUS" row goes in at position 0 with ID -1. The string "-1" is converted to Double
        ' by the typed column. A rebind that selects index 0 therefore selects "TOUS".
        datarow = datatableSortie.NewRow
        datarow(0) = "TOUS"
        datarow(1) = "-1"
        datatableSortie.Rows.InsertAt(datarow, 0)


        dataview = New DataView(datatableSortie)
        ' The view is sorted by client code to check the shown codes against the fresh data. The
        ' count compared below includes the "TOUS" row on both sides.
        dataview.Sort = "CLI_CODE"

        If blnForcerRafraichissementPanel = False Then
            If cboselectionPortEncoursCodeClient.Items.Count > 0 And cboselectionPortEncoursCodeClient.Items.Count = dataview.Table.Rows.Count Then
                For Each drvItem As DataRowView In cboselectionPortEncoursCodeClient.Items
                    If dataview.Find(drvItem.Item(0)) = -1 Then
                        blnForceFullComboBox = True
                        Exit For
                    End If
                Next
            Else
                blnForceFullComboBox = True
            End If
        Else
            blnForceFullComboBox = True
        End If

        If blnForceFullComboBox = True Then
            If blnForcerRafraichissementPanel = True Then
                intIndexComboBox = 0
            Else
                ' The view is re-sorted by ID because SelectedValue holds an ID_CLIENT (the
                ' ValueMember), not a code.
                dataview.Sort = "ID_CLIENT"
                intIndexComboBox = IndexDansTableDeLaVue(dataview, cboselectionPortEncoursCodeClient.SelectedValue)
            End If

            ' The combo displays the code but returns the numeric ID as its value. With "TOUS"
            ' selected, the value is -1.
            cboselectionPortEncoursCodeClient.ValueMember = "ID_CLIENT"
            cboselectionPortEncoursCodeClient.DisplayMember = "CLI_CODE"
            cboselectionPortEncoursCodeClient.DataSource = datatableSortie

            If blnDropDownCombo = True And cboselectionPortEncoursCodeClient.Items.Count > 0 Then
                If intIndexComboBox <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionPortEncoursCodeClient.SelectedIndex = intIndexComboBox
                Else
                    cboselectionPortEncoursCodeClient.SelectedIndex = 0
                End If
            Else
                If cboselectionPortEncoursCodeClient.Items.Count > 0 Then
                    cboselectionPortEncoursCodeClient.SelectedIndex = 0
                Else

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the bank-account combo with the company's accounts, showing the account label and
    ''' using DOS_CODE as the value, then refreshes the RIB fields.
    ''' </summary>
    Private Sub MAJcboselectionPortEncoursCompteBancaire( _
                Optional ByVal blnDropDownCombo As Boolean = False, _
                Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim datatable As New DataTable
        Dim datatableSortie As New DataTable
        Dim datacolumn As DataColumn
        Dim datarow As DataRow = Nothing
        Dim datarowStock As DataRow = Nothing
        Dim dataview As DataView
        Dim ix As Integer
        Dim strSql As String
        Dim blnForceFullComboBox As Boolean = False
        Dim intIndexComboBox As Integer = 0

        ix = 0
        datacolumn = New DataColumn
        ' The filter on NO_EMETTEUR.APPL_CODE sits in WHERE. Accounts with no matching NO_EMETTEUR
        ' row have a null APPL_CODE, so the LEFT JOIN keeps only accounts linked to 'TPFW'.
        strSql = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_CODE AS DOS_CODE " & _
                 "FROM DOMICILIATION_SOCIETE LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " & _
                 "WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & gintSocieteSelectionne & " AND NO_EMETTEUR.APPL_CODE='TPFW' " & _
                 "ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        ' This query reads the company database, while the client and bill queries read the
        ' portfolio database.
        datatable = BaseDeDonnees.RecupererDonneesBase(strSql, ModuleSociete.BDD)

        For ix = 0 To 1
            datacolumn = New DataColumn
            Select Case ix
                Case 0
                    datacolumn.DataType = Type.GetType("System.String")
                    datacolumn.ColumnName = "DOS_INTITULE"
                Case 1
                    datacolumn.DataType = Type.GetType("System.Double")
                    datacolumn.ColumnName = "DOS_CODE"
            End Select


            datatableSortie.Columns.Add(datacolumn)

        Next

        For Each datarow In datatable.Rows
            datarowStock = datatableSortie.NewRow
            datarowStock(0) = datarow(0)
            datarowStock(1) = datarow(1)

            datatableSortie.Rows.Add(datarowStock)
        Next

        ' With no account, a single "Aucun compte" row with code -1 is added. The combo is then
        ' never empty, and MAJRIB queries with code -1.
        If datatable.Rows.Count = 0 Then
            datarowStock = datatableSortie.NewRow
            datarowStock(0) = "Aucun compte"
            datarowStock(1) = -1
            datatableSortie.Rows.Add(datarowStock)
        End If

        dataview = New DataView(datatableSortie)
        ' Sorted by label, which is the value compared in the rebind test just below.
        dataview.Sort = "DOS_INTITULE"



        If blnForcerRafraichissementPanel = False Then
            If cboselectionPortEncoursCompteBancaire.Items.Count > 0 And cboselectionPortEncoursCompteBancaire.Items.Count = dataview.Table.Rows.Count Then
                For Each drvItem As DataRowView In cboselectionPortEncoursCompteBancaire.Items
                    If dataview.Find(drvItem.Item(0)) = -1 Then
                        blnForceFullComboBox = True
                        Exit For
                    End If
                Next
            Else
                blnForceFullComboBox = True
            End If
        Else
            blnForceFullComboBox = True
        End If

        If blnForceFullComboBox = True Then
            If blnForcerRafraichissementPanel = True Then
                intIndexComboBox = 0
            Else
                intIndexComboBox = dataview.Find(cboselectionPortEncoursCompteBancaire.SelectedValue)
            End If

            ' The value member is the numeric DOS_CODE, which MAJRIB converts with CDbl.
            cboselectionPortEncoursCompteBancaire.ValueMember = "DOS_CODE"
            cboselectionPortEncoursCompteBancaire.DisplayMember = "DOS_INTITULE"
            cboselectionPortEncoursCompteBancaire.DataSource = datatableSortie

            If blnDropDownCombo = True And cboselectionPortEncoursCompteBancaire.Items.Count > 0 Then
                If intIndexComboBox <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionPortEncoursCompteBancaire.SelectedIndex = intIndexComboBox
                Else
                    cboselectionPortEncoursCompteBancaire.SelectedIndex = 0
                End If
            Else
                If cboselectionPortEncoursCompteBancaire.Items.Count > 0 Then
                    cboselectionPortEncoursCompteBancaire.SelectedIndex = 0
                Else

                End If
            End If
        End If

        ' Runs on every call, even when the combo was not rebound, so the four RIB boxes always
        ' follow the current selection.
        Call MAJRIB()

    End Sub


    ''' <summary>
    ''' Loads the bank code, branch code, account number and RIB key of the selected account into
    ''' the four read-back text boxes.
    ''' </summary>
    Private Sub MAJRIB()
        Dim datatable As New DataTable
        Dim datarow As DataRow = Nothing
        Dim strSql As String
        ' CDbl on the selected value turns a whole-number code such as 12 into the text "12",
        ' which goes straight into the SQL. An empty selection converts to 0. This LEFT JOIN has
        ' no APPL_CODE filter, so one account can return several rows. Only the first four columns
        ' are read below.
        strSql = "SELECT DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, NO_EMETTEUR.APPL_CODE, DOMICILIATION_SOCIETE.DOS_CODE " & _
                 "FROM DOMICILIATION_SOCIETE LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " & _
                 "WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & gintSocieteSelectionne & " AND DOMICILIATION_SOCIETE.DOS_CODE=" & CDbl(cboselectionPortEncoursCompteBancaire.SelectedValue).ToString & _
                 " ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        ' Reads the company database, the same source as the account combo.
        datatable = BaseDeDonnees.RecupererDonneesBase(strSql, ModuleSociete.BDD)
        ' With no matching row, the four fields are cleared. With several
        ' rows, the last one read fills them.
        If datatable.Rows.Count <> 0 Then
            For Each datarow In datatable.Rows
                ' Each row overwrites all four boxes in turn.
                teselectionPortEncoursCodeBanque.Text = datarow(0)
                teselectionPortEncoursCodeAgence.Text = datarow(1)
                teselectionPortEncoursNumCompte.Text = datarow(2)
                teselectionPortEncoursCleRib.Text = datarow(3)
            Next

        Else
            ' With no row found, the four boxes are emptied.
            teselectionPortEncoursCodeBanque.Text = String.Empty
            teselectionPortEncoursCodeAgence.Text = String.Empty
            teselectionPortEncoursNumCompte.Text = String.Empty
            teselectionPortEncoursCleRib.Text = String.Empty
        End If
    End Sub


#End Region

#End Region

End Module
