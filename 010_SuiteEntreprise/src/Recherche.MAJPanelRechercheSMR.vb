Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionFichierXML


Partial Module Recherche


#Region "Categorie - SMR - DESTINATAIRES"

    ''' <summary>
    ''' When forced, only RechercheInitRecherche runs, and the enabled state of the checkbox and
    ''' group combo is left as it was. Otherwise that state comes from whether any recipient marker
    ''' exists in the database.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSMR_DESTINATAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If Not blnForcerRafraichissementPanel Then

            Dim DataREPERE As New System.Data.DataTable
            Dim strRequeteREPERE As String = "SELECT REPERE_DESTINATAIRE.Dest_REPERE AS REPERE FROM REPERE_DESTINATAIRE GROUP BY REPERE_DESTINATAIRE.Dest_REPERE;"
            ' GROUP BY returns one row per distinct Dest_REPERE; only the row count is used here,
            ' to decide whether the group filter can be offered at all.
            DataREPERE = BaseDeDonnees.RecupererDonneesBase(strRequeteREPERE, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' With no marker, both the "for the group" checkbox and the group combo are disabled,
            ' whatever the checkbox state. With at least one marker, the checkbox is enabled and
            ' the combo follows its checked state, so the combo is usable only while the checkbox
            ' is ticked.
            If DataREPERE.Rows.Count = 0 Then
                cesearchSMRDestinatairesCePourLeGroupe.Enabled = False
                cbosearchSMRDestinatairesGroupe.Enabled = False
            Else
                cesearchSMRDestinatairesCePourLeGroupe.Enabled = True
                If Not cesearchSMRDestinatairesCePourLeGroupe.Checked Then
                    cbosearchSMRDestinatairesGroupe.Enabled = False
                Else
                    cbosearchSMRDestinatairesGroupe.Enabled = True
                End If
            End If

        Else
            RechercheInitRecherche()
        End If
    End Sub

    ''' <summary>
    ''' Fills the recipients group combo only while the "for the group" checkbox is checked; when it
    ''' is unchecked, it just disables the combo and leaves its items alone.
    ''' blnForcerRafraichissementCombo forces a rebind with the first entry selected, and
    ''' blnDropDownCombo lets a non-forced rebind keep the previous position when it is still found.
    ''' </summary>
    Private Sub MAJcbosearchSMRDESTINATAIRESGroupe(Optional ByVal blnDropDownCombo As Boolean = False, _
                                       Optional ByVal blnForcerRafraichissementCombo As Boolean = False)
        If cesearchSMRDestinatairesCePourLeGroupe.Checked Then
            cbosearchSMRDestinatairesGroupe.Enabled = True

            Dim blnRafraichirCombo As Boolean
            Dim DataColonneDestinatairesREPERE As System.Data.DataColumn
            Dim DataDestinatairesREPERE As New System.Data.DataTable
            Dim DataScindee As New System.Data.DataTable
            Dim rowREPERE As System.Data.DataRow = Nothing
            Dim newrowREPERE As System.Data.DataRow = Nothing
            Dim ViewREPERE As System.Data.DataView

            Dim intIndice As Integer
            Dim intComptage As Integer

            blnRafraichirCombo = False
            intComptage = 0
            intIndice = 0

            DataColonneDestinatairesREPERE = New System.Data.DataColumn

            'On remplis les données dans un datatable (DataDestinatairesREPERE)
            Dim strRequeteREPERE As String = "SELECT REPERE_DESTINATAIRE.Dest_REPERE AS REPERE FROM REPERE_DESTINATAIRE GROUP BY REPERE_DESTINATAIRE.Dest_REPERE;"
            ' The markers are read again at each call rather than reused, so the combo reflects
            ' the database at the moment of the call.
            DataDestinatairesREPERE = BaseDeDonnees.RecupererDonneesBase(strRequeteREPERE, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' The target table has its own String column named REPERE, so the combo binds to a
            ' fixed shape; each value is taken from the first column of the query row and stored
            ' as text by the typed column.
            DataColonneDestinatairesREPERE.DataType = System.Type.GetType("System.String")
            DataColonneDestinatairesREPERE.ColumnName = "REPERE"
            DataScindee.Columns.Add(DataColonneDestinatairesREPERE)

            For Each rowREPERE In DataDestinatairesREPERE.Rows
                newrowREPERE = DataScindee.NewRow
                newrowREPERE(0) = rowREPERE(0)
                DataScindee.Rows.Add(newrowREPERE)
            Next

            ' An empty query still yields one selectable row, the "Aucun groupe" placeholder, so
            ' the combo never binds to an empty table.
            If DataDestinatairesREPERE.Rows.Count = 0 Then
                rowREPERE = DataScindee.NewRow
                rowREPERE(0) = "Aucun groupe"
                DataScindee.Rows.Add(rowREPERE)
            End If

            ' DataView.Find needs Sort to be set; it searches the sort column and returns the
            ' row's position in the sorted view, or -1 when the key is absent.
            ViewREPERE = New System.Data.DataView(DataScindee)
            ViewREPERE.Sort = "REPERE"

            ' The combo is rebound when forced, when it is empty, when its item count differs from
            ' the new table, or when any current item is missing from the new data. Example: items
            ' A,B and a query returning A,C give equal counts, but B is not found, so the combo is
            ' rebound. A query returning B,A finds both, so the existing binding and selection are
            ' kept.
            If Not blnForcerRafraichissementCombo Then
                If ((cbosearchSMRDestinatairesGroupe.Items.Count > 0) And (cbosearchSMRDestinatairesGroupe.Items.Count = ViewREPERE.Table.Rows.Count)) Then
                    For Each oItem As DataRowView In cbosearchSMRDestinatairesGroupe.Items
                        If ViewREPERE.Find(oItem(0)) = -1 Then
                            blnRafraichirCombo = True
                            Exit For
                        End If
                    Next
                Else
                    blnRafraichirCombo = True
                End If
            Else
                blnRafraichirCombo = True
            End If

            If blnRafraichirCombo Then
                Dim intIndiceSuivant As Integer
                If blnForcerRafraichissementCombo Then
                    intIndiceSuivant = 0
                Else
                    ' The selected value is looked up before DataSource is replaced, because
                    ' rebinding resets the selection.
                    intIndiceSuivant = ViewREPERE.Find(cbosearchSMRDestinatairesGroupe.SelectedValue)
                End If

                cbosearchSMRDestinatairesGroupe.ValueMember = "REPERE"
                cbosearchSMRDestinatairesGroupe.DisplayMember = "REPERE"
                cbosearchSMRDestinatairesGroupe.DataSource = DataScindee
                ' Only the drop-down path tries to restore the earlier position; when that
                ' position was not found, or the refresh was forced, entry 0 is chosen. Outside
                ' the drop-down path, a rebind always selects entry 0.
                If (blnDropDownCombo = True) And (cbosearchSMRDestinatairesGroupe.Items.Count > 0) Then
                    If intIndiceSuivant <> -1 And blnForcerRafraichissementCombo = False Then
                        cbosearchSMRDestinatairesGroupe.SelectedIndex = intIndiceSuivant
                    Else
                        cbosearchSMRDestinatairesGroupe.SelectedIndex = 0
                    End If
                Else
                    If cbosearchSMRDestinatairesGroupe.Items.Count > 0 Then
                        cbosearchSMRDestinatairesGroupe.SelectedIndex = 0
                    End If
                End If
            End If
        Else
            cbosearchSMRDestinatairesGroupe.Enabled = False
        End If
    End Sub

#End Region


#Region "Categorie - SMR - GROUPE_Dest"

    ''' <summary>
    ''' Resets the general search first when forced, then always refreshes the group combo;
    ''' strNomDuGroupeASelectionner lets the caller land on a named group.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSMR_GROUPE_Dest(Optional ByVal blnDropDownCombo As Boolean = False, _
                                                   Optional ByVal blnForcerRafraichissementPanel As Boolean = False, _
                                                   Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()

        End If
        ' blnDropDownCombo is passed as False whatever the caller gave, so selection follows the
        ' non-drop-down branch: the named group when it is found, otherwise the first entry.
        MAJcboselectionSMRGroupesDeDestPourLeGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

    End Sub

    ''' <summary>
    ''' Uses the same fill-and-compare pattern as the recipients combo, with the column named
    ''' Dest_REPERE. It also enables the toolbar group buttons and can select a group by name.
    ''' </summary>
    Private Sub MAJcboselectionSMRGroupesDeDestPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, _
                                       Optional ByVal blnForcerRafraichissementPanel As Boolean = False, _
                                       Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        'quand on demande de forcer le rafraichissement du panel: on effectue le rafraichissement dans tous les cas

        Dim blnRafraichirCombo As Boolean
        Dim DataColonneREPERE As System.Data.DataColumn
        Dim Data As New System.Data.DataTable
        Dim DataScindee As New System.Data.DataTable
        Dim rowREPERE As System.Data.DataRow = Nothing
        Dim newrowREPERE As System.Data.DataRow = Nothing
        Dim ViewREPERE As System.Data.DataView

        Dim intIndice As Integer
        Dim intComptage As Integer

        blnRafraichirCombo = False
        intComptage = 0
        intIndice = 0

        DataColonneREPERE = New System.Data.DataColumn

        'On remplis les données dans un datatable (Data)
        Dim strRequeteDest As String = "SELECT Repere_DESTINATAIRE.Dest_REPERE AS Dest_REPERE FROM Repere_DESTINATAIRE GROUP BY Repere_DESTINATAIRE.Dest_REPERE;"
        ' The same distinct-marker query as the other group combos, so all these combos list the
        ' same set of groups.
        Data = BaseDeDonnees.RecupererDonneesBase(strRequeteDest, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        DataColonneREPERE.DataType = System.Type.GetType("System.String")
        DataColonneREPERE.ColumnName = "Dest_REPERE"
        DataScindee.Columns.Add(DataColonneREPERE)

        For Each rowREPERE In Data.Rows
            newrowREPERE = DataScindee.NewRow
            newrowREPERE(0) = rowREPERE(0)
            DataScindee.Rows.Add(newrowREPERE)
        Next

        ' When groups exist, the delete, modify and add-to-group toolbar buttons are enabled. This
        ' routine never disables them, so with no group their state stays whatever it was before
        ' the call.
        If DataScindee.Rows.Count = 0 Then
            rowREPERE = DataScindee.NewRow
            rowREPERE(0) = "Aucun groupe"
            DataScindee.Rows.InsertAt(rowREPERE, 0)
        Else
            'Résultat de la requete supérieur à 0: on active les boutons de la barre d'outil.
            Toolbar1.ToolbarActiverBouton((Toolbar1.bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeGroupe), True)
            Toolbar1.ToolbarActiverBouton((Toolbar1.bbiBarreDOutilSMRGroupesDeDestinatairesModifierLeGroupe), True)
            Toolbar1.ToolbarActiverBouton((Toolbar1.bbiBarreDOutilSMRGroupesDeDestinatairesAjouterAuGroupe), True)
        End If

        ViewREPERE = New System.Data.DataView(DataScindee)
        ViewREPERE.Sort = "Dest_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If ((cboselectionSMRGroupesDeDestPourLeGroupe.Items.Count > 0) And (cboselectionSMRGroupesDeDestPourLeGroupe.Items.Count = ViewREPERE.Table.Rows.Count)) Then
                For Each oItem As DataRowView In cboselectionSMRGroupesDeDestPourLeGroupe.Items
                    If ViewREPERE.Find(oItem(0)) = -1 Then
                        blnRafraichirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichirCombo = True
            End If
        Else
            blnRafraichirCombo = True
        End If

        If blnRafraichirCombo Then
            Dim intIndiceSuivant As Integer
            If blnForcerRafraichissementPanel Then
                intIndiceSuivant = 0
            Else
                ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty
                ' string, so both a missing name and an empty name fall back to the combo's
                ' current value. A non-empty name takes precedence over the current selection.
                If strNomDuGroupeASelectionner <> Nothing Then
                    intIndiceSuivant = ViewREPERE.Find(strNomDuGroupeASelectionner)
                Else
                    intIndiceSuivant = ViewREPERE.Find(cboselectionSMRGroupesDeDestPourLeGroupe.SelectedValue)
                End If
            End If

            cboselectionSMRGroupesDeDestPourLeGroupe.ValueMember = "Dest_REPERE"
            cboselectionSMRGroupesDeDestPourLeGroupe.DisplayMember = "Dest_REPERE"
            cboselectionSMRGroupesDeDestPourLeGroupe.DataSource = DataScindee
            ' On the drop-down path, a forced refresh or a position of -1 selects entry 0;
            ' otherwise the position found above is applied.
            If (blnDropDownCombo = True) And (cboselectionSMRGroupesDeDestPourLeGroupe.Items.Count > 0) Then
                If intIndiceSuivant <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionSMRGroupesDeDestPourLeGroupe.SelectedIndex = intIndiceSuivant
                Else
                    cboselectionSMRGroupesDeDestPourLeGroupe.SelectedIndex = 0
                End If
            Else
                If cboselectionSMRGroupesDeDestPourLeGroupe.Items.Count > 0 Then
                    ' A name that Find does not locate gives -1, which falls back to index 0
                    ' instead of being assigned as an index.
                    If strNomDuGroupeASelectionner <> Nothing And (intIndiceSuivant <> -1) Then
                        cboselectionSMRGroupesDeDestPourLeGroupe.SelectedIndex = intIndiceSuivant
                    Else
                        cboselectionSMRGroupesDeDestPourLeGroupe.SelectedIndex = 0
                    End If
                End If
            End If
        End If
    End Sub

#End Region


#Region "Categorie - SMR - GENERATION_AUTOMATIQUE"

    ''' <summary>
    ''' A forced refresh resets the search and refills both combos in forced mode, then the
    ''' unconditional calls below run again with default arguments. On that second pass the month
    ''' combo already has items and re-anchors on its selected month, and the group combo usually
    ''' finds its items unchanged and keeps them.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSMR_GENERATION_AUTOMATIQUE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            ' The forced flag makes the month combo re-anchor on next month, and makes the group
            ' combo rebind and select its first entry, "TOUS".
            MAJcboselectionSMRGenerationAutoMois(False, blnForcerRafraichissementPanel)
            MAJcboselectionSMRGenerationAutoGroupe(False, blnForcerRafraichissementPanel)

        End If
        MAJcboselectionSMRGenerationAutoMois()
        MAJcboselectionSMRGenerationAutoGroupe()
    End Sub

    ''' <summary>
    ''' Builds 48 consecutive month labels and selects entry 24, so the anchor month sits in the
    ''' middle with two years on each side. On first fill or when forced, the anchor is next month
    ''' counted from today; otherwise it is the month currently selected, so repeated calls keep the
    ''' user's choice centred.
    ''' </summary>
    Private Sub MAJcboselectionSMRGenerationAutoMois(Optional ByVal blnDropDownCombo As Boolean = False, _
                                       Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        Dim intComptage As Integer = 0
        Dim blnRafraichirCombo As Boolean = False
        Dim Data As New System.Data.DataTable
        Dim DataColonneCHANTIER As New System.Data.DataColumn()
        Dim row As System.Data.DataRow = Nothing
        Dim dtDate As Date

        If cboselectionSMRGenerationAutoMois.Items.Count = 0 Or blnForcerRafraichissementPanel Then
            dtDate = Today.AddMonths(1) 'mois en cours + 1
            blnRafraichirCombo = True
        Else
            ' SelectedValue holds the formatted "MMMM yyyy" text, which is converted to a Date
            ' here so it can be shifted by months and years.
            dtDate = cboselectionSMRGenerationAutoMois.SelectedValue
        End If

        ' Example: with anchor month M of year Y, entry 0 is month M of Y-2, entry 24 is month M
        ' of Y, and entry 47 is month M-1 of Y+2. That last entry becomes December of Y+1 when M
        ' is January.
        dtDate = dtDate.AddYears(-2)  '= mois en cours + 1 - 2 ans

        DataColonneCHANTIER.DataType = System.Type.GetType("System.String")
        DataColonneCHANTIER.ColumnName = "DATE"
        Data.Columns.Add(DataColonneCHANTIER)

        'Ajout des 48 mois:

        For intComptage = 0 To 47
            row = Data.NewRow
            ' Format with "MMMM yyyy" writes the full month name in the current culture and a
            ' four-digit year; this text is both the value and the displayed label.
            row(0) = Format(dtDate, "MMMM yyyy")
            Data.Rows.Add(row)
            dtDate = dtDate.AddMonths(1)
        Next

        cboselectionSMRGenerationAutoMois.ValueMember = "DATE"
        cboselectionSMRGenerationAutoMois.DisplayMember = "DATE"
        cboselectionSMRGenerationAutoMois.DataSource = Data
        ' Index 24 is the anchor month because entry 0 starts exactly two years earlier; this
        ' selection is applied whatever the other arguments are.
        cboselectionSMRGenerationAutoMois.SelectedIndex = 24
    End Sub

    ''' <summary>
    ''' Group combo for automatic generation: distinct markers plus a leading "TOUS" row, rebound
    ''' only when forced or when the items changed.
    ''' </summary>
    Private Sub MAJcboselectionSMRGenerationAutoGroupe(Optional ByVal blnDropDownCombo As Boolean = False, _
                                       Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'quand on demande de forcer le rafraichissement du panel: on effectue le rafraichissement dans tous les cas

        Dim blnRafraichirCombo As Boolean
        Dim DataColonneREPERE As System.Data.DataColumn
        Dim Data As New System.Data.DataTable
        Dim DataScindee As New System.Data.DataTable
        Dim rowREPERE As System.Data.DataRow = Nothing
        Dim newrowREPERE As System.Data.DataRow = Nothing
        Dim ViewREPERE As System.Data.DataView

        Dim intIndice As Integer
        Dim intComptage As Integer

        blnRafraichirCombo = False
        intComptage = 0
        intIndice = 0

        DataColonneREPERE = New System.Data.DataColumn

        'On remplis les données dans un datatable (Data)
        Dim strRequeteDest As String = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        Data = BaseDeDonnees.RecupererDonneesBase(strRequeteDest, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        DataColonneREPERE.DataType = System.Type.GetType("System.String")
        DataColonneREPERE.ColumnName = "DEST_REPERE"
        DataScindee.Columns.Add(DataColonneREPERE)

        For Each rowREPERE In Data.Rows
            newrowREPERE = DataScindee.NewRow
            newrowREPERE(0) = rowREPERE(0)
            DataScindee.Rows.Add(newrowREPERE)
        Next

        ' "TOUS" is inserted at table position 0 even when groups exist, so the combo always has
        ' at least one entry, and a rebind outside the drop-down path selects it.
        rowREPERE = DataScindee.NewRow
        rowREPERE(0) = "TOUS"
        DataScindee.Rows.InsertAt(rowREPERE, 0)

        ViewREPERE = New System.Data.DataView(DataScindee)
        ' The sorted view places "TOUS" in alphabetical order among the markers, while the bound
        ' table keeps it first. The item comparison below only needs membership, so that order
        ' does not affect it.
        ViewREPERE.Sort = "DEST_REPERE"

        If Not blnForcerRafraichissementPanel Then
            ' The table count includes the "TOUS" row, so the combo's count is compared with the
            ' number of markers plus one.
            If ((cboselectionSMRGenerationAutoGroupe.Items.Count > 0) And (cboselectionSMRGenerationAutoGroupe.Items.Count = ViewREPERE.Table.Rows.Count)) Then
                For Each oItem As DataRowView In cboselectionSMRGenerationAutoGroupe.Items
                    If ViewREPERE.Find(oItem(0)) = -1 Then
                        blnRafraichirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichirCombo = True
            End If
        Else
            blnRafraichirCombo = True
        End If

        If blnRafraichirCombo Then
            Dim intIndiceSuivant As Integer
            If blnForcerRafraichissementPanel Then
                intIndiceSuivant = 0
            Else
                ' The position to restore comes from IndexDansTableDeLaVue on the current selected
                ' value; it is only applied on the drop-down path, and -1 falls back to entry 0.
                intIndiceSuivant = IndexDansTableDeLaVue(ViewREPERE, cboselectionSMRGenerationAutoGroupe.SelectedValue)
            End If

            cboselectionSMRGenerationAutoGroupe.ValueMember = "DEST_REPERE"
            cboselectionSMRGenerationAutoGroupe.DisplayMember = "DEST_REPERE"
            cboselectionSMRGenerationAutoGroupe.DataSource = DataScindee
            If (blnDropDownCombo = True) And (cboselectionSMRGenerationAutoGroupe.Items.Count > 0) Then
                If intIndiceSuivant <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionSMRGenerationAutoGroupe.SelectedIndex = intIndiceSuivant
                Else
                    cboselectionSMRGenerationAutoGroupe.SelectedIndex = 0
                End If
            Else
                If cboselectionSMRGenerationAutoGroupe.Items.Count > 0 Then
                    cboselectionSMRGenerationAutoGroupe.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

#End Region


#Region "Categorie - SMR - GROUPES"

    ''' <summary>
    ''' Follows the same reset-then-refill sequence as the automatic generation panel, with a single
    ''' combo: the forced call rebinds and selects the first group, then the default call usually
    ''' finds the items unchanged.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSMR_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            MAJcboselectionSMRDREGroupesSelectionnezUnGroupe(False, blnForcerRafraichissementPanel)
        End If
        MAJcboselectionSMRDREGroupesSelectionnezUnGroupe()
    End Sub

    ''' <summary>
    ''' Fills the group selection combo, then records its text for the grid and shows a notice when
    ''' amounts for the selected company and group are held in the grid's backup dictionary.
    ''' </summary>
    Private Sub MAJcboselectionSMRDREGroupesSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, _
                                       Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnRafraichirCombo As Boolean
        Dim DataColonneREPERE As System.Data.DataColumn
        Dim Data As New System.Data.DataTable
        Dim DataScindee As New System.Data.DataTable
        Dim rowREPERE As System.Data.DataRow = Nothing
        Dim newrowREPERE As System.Data.DataRow = Nothing
        Dim ViewREPERE As System.Data.DataView

        Dim intIndice As Integer
        Dim intComptage As Integer

        blnRafraichirCombo = False
        intComptage = 0
        intIndice = 0

        DataColonneREPERE = New System.Data.DataColumn

        'On remplis les données dans un datatable (Data)
        Dim strRequeteDest As String = "SELECT Repere_DESTINATAIRE.Dest_REPERE AS Dest_REPERE FROM Repere_DESTINATAIRE GROUP BY Repere_DESTINATAIRE.Dest_REPERE;"
        Data = BaseDeDonnees.RecupererDonneesBase(strRequeteDest, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        DataColonneREPERE.DataType = System.Type.GetType("System.String")
        DataColonneREPERE.ColumnName = "Dest_REPERE"
        DataScindee.Columns.Add(DataColonneREPERE)

        For Each rowREPERE In Data.Rows
            newrowREPERE = DataScindee.NewRow
            newrowREPERE(0) = rowREPERE(0)
            DataScindee.Rows.Add(newrowREPERE)
        Next

        ' The placeholder is added only when the query is empty, so unlike the "TOUS" combos there
        ' is no catch-all entry when groups exist.
        If Data.Rows.Count = 0 Then
            rowREPERE = DataScindee.NewRow
            rowREPERE(0) = "Aucun groupe"
            DataScindee.Rows.InsertAt(rowREPERE, 0)
        End If

        ViewREPERE = New System.Data.DataView(DataScindee)
        ViewREPERE.Sort = "Dest_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If ((cboselectionSMRDREGroupesSelectionnezUnGroupe.Items.Count > 0) And (cboselectionSMRDREGroupesSelectionnezUnGroupe.Items.Count = ViewREPERE.Table.Rows.Count)) Then
                For Each oItem As DataRowView In cboselectionSMRDREGroupesSelectionnezUnGroupe.Items
                    If ViewREPERE.Find(oItem(0)) = -1 Then
                        blnRafraichirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichirCombo = True
            End If
        Else
            blnRafraichirCombo = True
        End If

        If blnRafraichirCombo Then
            Dim intIndiceSuivant As Integer
            If blnForcerRafraichissementPanel Then
                intIndiceSuivant = 0
            Else
                intIndiceSuivant = ViewREPERE.Find(cboselectionSMRDREGroupesSelectionnezUnGroupe.SelectedValue)
            End If

            cboselectionSMRDREGroupesSelectionnezUnGroupe.ValueMember = "Dest_REPERE"
            cboselectionSMRDREGroupesSelectionnezUnGroupe.DisplayMember = "Dest_REPERE"
            cboselectionSMRDREGroupesSelectionnezUnGroupe.DataSource = DataScindee
            If (blnDropDownCombo = True) And (cboselectionSMRDREGroupesSelectionnezUnGroupe.Items.Count > 0) Then
                If intIndiceSuivant <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionSMRDREGroupesSelectionnezUnGroupe.SelectedIndex = intIndiceSuivant
                Else
                    cboselectionSMRDREGroupesSelectionnezUnGroupe.SelectedIndex = 0
                End If
            Else
                If cboselectionSMRDREGroupesSelectionnezUnGroupe.Items.Count > 0 Then
                    cboselectionSMRDREGroupesSelectionnezUnGroupe.SelectedIndex = 0
                End If
            End If
        End If
        ' The text is read after any rebind and selection, so the grid gets the group now shown,
        ' or "Aucun groupe" when no group exists.
        DataGrid1.gstrDataGridLastIntituleGroupe_SMR = cboselectionSMRDREGroupesSelectionnezUnGroupe.Text

        ' The cache key joins "SMR", the selected company and the group text. For company 3 and
        ' group "ABC", the key is "SMR3|ABC". The message only shows when amounts are cached under
        ' that exact key.
        Dim strCleBackup As String = "SMR" & General.gintSocieteSelectionne & "|" & cboselectionSMRDREGroupesSelectionnezUnGroupe.Text
        ' AndAlso stops before ContainsKey when the text is empty or the dictionary is Nothing, so
        ' the lookup never runs on a missing dictionary. The notice appears only for an exact key
        ' match, which includes the selected company.
        If Not TurboDLL.General.IsEmpty(DataGrid1.gstrDataGridLastIntituleGroupe_SMR, True) _
            AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing _
                AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strCleBackup) Then
            SMR_Groupes_txtReinitialiser.Text = _
                "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        Else
            SMR_Groupes_txtReinitialiser.Text = " "
        End If
    End Sub

#End Region


#Region "Categorie - Recherche - EN_COURS"

    ''' <summary>
    ''' Follows the reset-then-refill pattern with two combos, plus the history checkboxes driven by
    ''' the current user's profile. The unconditional refills run after the checkbox state is set.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSMR_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            ' The forced calls run before the profile check; the group combo is rebound with its
            ' first entry, "TOUS", selected.
            MAJcboselectionSMREncoursGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionSMREncoursCodeDest(False, blnForcerRafraichissementPanel)
        End If

        ' The two Remis checkboxes are disabled only when profile management is on and the current
        ' user's profile has INTERDIRE_HISTORIQUE set. Both settings are stored encoded and are
        ' passed through DeCrypter before being compared with "oui". AndAlso skips the profile
        ' lookup entirely when profile management is off.
        If (TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui") AndAlso (TurboDLL.General.DeCrypter(ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui") Then
            ceselectionSMREncoursRemisEtExecutes.Enabled = False
            ceselectionSMREncoursRemisEtNonExecutes.Enabled = False
        Else
            ceselectionSMREncoursRemisEtExecutes.Enabled = True
            ceselectionSMREncoursRemisEtNonExecutes.Enabled = True

        End If
        MAJcboselectionSMREncoursGroupe()
        MAJcboselectionSMREncoursCodeDest()


    End Sub

    ''' <summary>
    ''' Group combo of the in-progress panel, with the same logic as the automatic generation group
    ''' combo. It lists the markers plus a leading "TOUS" row, and rebinds only when forced or when
    ''' the items changed. On the drop-down path it restores the position through
    ''' IndexDansTableDeLaVue.
    ''' </summary>
    Private Sub MAJcboselectionSMREncoursGroupe(Optional ByVal blnDropDownCombo As Boolean = False, _
                                       Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'quand on demande de forcer le rafraichissement du panel: on effectue le rafraichissement dans tous les cas

        Dim blnRafraichirCombo As Boolean
        Dim DataColonneREPERE As System.Data.DataColumn
        Dim Data As New System.Data.DataTable
        Dim DataScindee As New System.Data.DataTable
        Dim rowREPERE As System.Data.DataRow = Nothing
        Dim newrowREPERE As System.Data.DataRow = Nothing
        Dim ViewREPERE As System.Data.DataView

        Dim intIndice As Integer
        Dim intComptage As Integer

        blnRafraichirCombo = False
        intComptage = 0
        intIndice = 0

        DataColonneREPERE = New System.Data.DataColumn

        'On remplis les données dans un datatable (Data)
        Dim strRequeteDest As String = "SELECT Repere_DESTINATAIRE.Dest_REPERE AS Dest_REPERE FROM Repere_DESTINATAIRE GROUP BY Repere_DESTINATAIRE.Dest_REPERE;"
        Data = BaseDeDonnees.RecupererDonneesBase(strRequeteDest, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        DataColonneREPERE.DataType = System.Type.GetType("System.String")
        DataColonneREPERE.ColumnName = "Dest_REPERE"
        DataScindee.Columns.Add(DataColonneREPERE)

        For Each rowREPERE In Data.Rows
            newrowREPERE = DataScindee.NewRow
            newrowREPERE(0) = rowREPERE(0)
            DataScindee.Rows.Add(newrowREPERE)
        Next

        ' Inserting "TOUS" unconditionally means an empty marker query still produces a one-entry
        ' combo, with no "Aucun groupe" row.
        rowREPERE = DataScindee.NewRow
        rowREPERE(0) = "TOUS"
        DataScindee.Rows.InsertAt(rowREPERE, 0)

        ViewREPERE = New System.Data.DataView(DataScindee)
        ViewREPERE.Sort = "Dest_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If ((cboselectionSMREncoursGroupe.Items.Count > 0) And (cboselectionSMREncoursGroupe.Items.Count = ViewREPERE.Table.Rows.Count)) Then
                For Each oItem As DataRowView In cboselectionSMREncoursGroupe.Items
                    If ViewREPERE.Find(oItem(0)) = -1 Then
                        blnRafraichirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichirCombo = True
            End If
        Else
            blnRafraichirCombo = True
        End If

        If blnRafraichirCombo Then
            Dim intIndiceSuivant As Integer
            If blnForcerRafraichissementPanel Then
                intIndiceSuivant = 0
            Else
                intIndiceSuivant = IndexDansTableDeLaVue(ViewREPERE, cboselectionSMREncoursGroupe.SelectedValue)
            End If

            cboselectionSMREncoursGroupe.ValueMember = "Dest_REPERE"
            cboselectionSMREncoursGroupe.DisplayMember = "Dest_REPERE"
            cboselectionSMREncoursGroupe.DataSource = DataScindee
            If (blnDropDownCombo = True) And (cboselectionSMREncoursGroupe.Items.Count > 0) Then
                If intIndiceSuivant <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionSMREncoursGroupe.SelectedIndex = intIndiceSuivant
                Else
                    cboselectionSMREncoursGroupe.SelectedIndex = 0
                End If
            Else
                If cboselectionSMREncoursGroupe.Items.Count > 0 Then
                    cboselectionSMREncoursGroupe.SelectedIndex = 0
                End If
            End If
        End If
    End Sub


#End Region

End Module
