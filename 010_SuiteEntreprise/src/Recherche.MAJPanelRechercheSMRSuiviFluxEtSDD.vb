' Refreshes the filter controls of several search panels: SEPAmail flow tracking, additional
' information, SDD recipients and pending SDD debits. Each panel routine calls the fillers for its
' own controls. Most combo fillers follow one pattern: query the database for the selected
' company, copy the rows into a new table with typed columns, and insert a "TOUS" row at the top.
' If the combo already shows the same values, the filler exits without rebinding. Otherwise it
' rebinds the combo and picks an item. gintSocieteSelectionne filters most queries, and
' blnActiverEvenementsRecherche silences search events while controls are filled. A forced refresh
' first calls RechercheInitRecherche.
Imports System.Data.SqlClient

Partial Module Recherche

#Region "Déclarations des contrôles"
    ''' <summary>
    ''' Controls of the SEPAmail flow-tracking panel: recipient combos, the group filter, the
    ''' from/to date editors with their enabling checkboxes, and the month combo. They are declared
    ''' WithEvents so their handlers can react to user changes.
    ''' </summary>
    Friend WithEvents cboselectionSMREncoursCodeDest As ComponentFactory.Krypton.Toolkit.KryptonComboBox, SMR_SuiviFlux_PourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox, SMR_SuiviFlux_PourLeDestinataire As ComponentFactory.Krypton.Toolkit.KryptonComboBox, SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo As DevExpress.XtraEditors.CheckEdit, SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom As ControlUtil.DateEditSuite, SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo As ControlUtil.DateEditSuite, SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois As ComponentFactory.Krypton.Toolkit.KryptonComboBox

    ''' <summary>
    ''' Controls of the additional-information panel: a memo that shows the access path and the
    ''' information-type combo.
    ''' </summary>
    Friend WithEvents meselectionSMRInfoComplCheminAcces As DevExpress.XtraEditors.MemoEdit, cboselectionSMRInfoComplTypeInformations As ComponentFactory.Krypton.Toolkit.KryptonComboBox

    'Debit_Direct Recherche
    Friend WithEvents cboselectionEuroPrelEnAttenteDateExecution As ComponentFactory.Krypton.Toolkit.KryptonComboBox, lueselectionEuroPrelEnAttenteICS As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Group filter for the SDD recipients panel, and the checkbox that enables it.
    ''' </summary>
    Friend WithEvents cbosearchEuroPrelDestinatairesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox, cesearchEuroPrelDestinatairesPourLeGroupe As DevExpress.XtraEditors.CheckEdit
#End Region

#Region "Code de chaque Panel"

    ''' <summary>
    ''' Gestion du panel de recherche : SMR_SUIVI_FLUX
    ''' </summary>
    ''' <param name="blnDropDownCombo"></param>
    ''' <param name="blnForcerRafraichissementPanel"></param>
    ''' <remarks></remarks>
    Private Sub RechercheMAJPanelRechercheSMR_SUIVI_FLUX(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        ' A forced refresh resets the search, rebinds both combos unconditionally so they come
        ' back on "TOUS", then fills the month list and the date defaults.
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            MAJcboselectionSMRSuiviFluxGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionSMRSuiviFluxCodeDest(False, blnForcerRafraichissementPanel)
            SMRSuiviFluxMAJCboPourLeMois()
            SMR_SuiviFlux_ProfondeurDanalyse_cboDuFromTo()
        End If
        ' These calls also run after a forced pass. The combos then find the same values they were
        ' just given and exit early. The month list keeps its own entries, and the date defaults
        ' apply only while both dates are empty, so this second pass leaves the forced state
        ' unchanged.
        MAJcboselectionSMRSuiviFluxGroupe(False, False)
        MAJcboselectionSMRSuiviFluxCodeDest(False, False)
        SMRSuiviFluxMAJCboPourLeMois()
        SMR_SuiviFlux_ProfondeurDanalyse_cboDuFromTo()
    End Sub

    ' Information complémentaire
    Private Sub RechercheMAJPanelRechercheSMR_INFORMATIONS_COMPLEMENTAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Both branches show the same path. The forced branch adds a search reset and exits, so
        ' the same work is not repeated below.
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            MAJcboselectionSMRInfoComplTypeInformations(False, blnForcerRafraichissementPanel)
            ' The memo displays the path held in TurboDLL.General.gstrCheminAFB, which is
            ' rewritten on every refresh.
            meselectionSMRInfoComplCheminAcces.Text = TurboDLL.General.gstrCheminAFB
            Exit Sub
        End If
        ' The flag can only be False here because the forced case has already exited, so the type
        ' list is filled only if it is still empty.
        MAJcboselectionSMRInfoComplTypeInformations(False, blnForcerRafraichissementPanel)
        meselectionSMRInfoComplCheminAcces.Text = TurboDLL.General.gstrCheminAFB
    End Sub

#End Region

#Region "Code des Combos Recherche"

    ''' <summary>
    ''' Refreshes the recipient-code combo of the SMR in-progress panel. It binds codes for display
    ''' and ID_Dest as the value, and only rebinds when the list of codes has changed or a refresh
    ''' is forced.
    ''' </summary>
    Private Sub MAJcboselectionSMREncoursCodeDest(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtbPourMAJCombo As New DataTable, dtbPourMAJComboSansSav As New DataTable, dvPourMAJ As DataView
        Dim dtcColonneDeType As DataColumn
        Dim drwLigneDeType, nouvelleLigne As DataRow
        Dim strSql As String
        Dim blnSortir As Boolean = False
        Dim intIndexColumn As Integer = 0

        blnSortir = False
        intIndexColumn = 0

        '// Notre combo va afficher le code, il faut récupérer son Where
        strSql = "SELECT first(DESTINATAIRE.Dest_CODE) AS Dest_CODE, DESTINATAIRE.ID_Dest AS ID_Dest" & _
                " FROM DESTINATAIRE, Domiciliation_DESTINATAIRE, SOCIETE_DESTINATAIRE" & _
                " WHERE DESTINATAIRE.ID_Dest=SOCIETE_DESTINATAIRE.ID_Dest" & _
                  " AND Domiciliation_DESTINATAIRE.ID_Dest=DESTINATAIRE.ID_Dest" & _
                  " AND SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & _
                " GROUP BY DESTINATAIRE.ID_Dest" & _
                " ORDER BY first(DESTINATAIRE.Dest_CODE);"

        ' The query returns one row per ID_Dest, using the Access-style FIRST aggregate for the
        ' code. Joining on Domiciliation_DESTINATAIRE keeps only recipients that have at least one
        ' domiciliation and belong to the selected company.
        dtbPourMAJCombo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        intIndexColumn = 0
        ' Builds the two typed columns in index order. The copy loop below fills rows by position,
        ' so column 0 must be Dest_CODE and column 1 must be ID_Dest.
        Do While intIndexColumn <= 1
            'On créer une colonne de type dataColumn
            dtcColonneDeType = New DataColumn
            Select Case intIndexColumn
                Case 0
                    dtcColonneDeType.DataType = Type.GetType("System.String") '// Type de la colonne
                    dtcColonneDeType.ColumnName = "Dest_CODE" '// Nom de la colonne qui permettra de la repérer
                Case 1
                    dtcColonneDeType.DataType = Type.GetType("System.Double") '// Type de la colonne
                    dtcColonneDeType.ColumnName = "ID_Dest" '// Nom de la colonne qui permettra de la repérer
            End Select
            dtbPourMAJComboSansSav.Columns.Add(dtcColonneDeType) '// Ajout de la colonne à notre datatable
            intIndexColumn = intIndexColumn + 1
        Loop

        ' Copies each query row into the typed table, so the combo binds to fixed String and
        ' Double columns whatever types the source returns.
        For Each drwLigneDeType In dtbPourMAJCombo.Rows
            nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
            nouvelleLigne.Item(0) = drwLigneDeType.Item(0)   'Dest_CODE
            nouvelleLigne.Item(1) = drwLigneDeType.Item(1)   'ID_Dest
            '// Si Index Row = 0, INSERT
            dtbPourMAJComboSansSav.Rows.Add(nouvelleLigne)
        Next

        ' The "TOUS" row uses -1 as its ID_Dest. Inserting it at position 0 puts it first in the
        ' bound table, because the combo binds to the table and not to the sorted view.
        nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
        nouvelleLigne.Item(0) = "TOUS"
        nouvelleLigne.Item(1) = -1
        dtbPourMAJComboSansSav.Rows.InsertAt(nouvelleLigne, 0)

        'On trie la table via une vue
        dvPourMAJ = New DataView(dtbPourMAJComboSansSav)
        ' The sorted view is used only for Find, which needs a sort key. It looks up existing
        ' combo codes by Dest_CODE and has no effect on the displayed order.
        dvPourMAJ.Sort = "Dest_CODE"

        If Not blnForcerRafraichissementPanel Then
            ' Rebinding is skipped only when the combo already has items, the counts match, and
            ' every displayed code exists in the new data. For example, 5 items against 5 rows
            ' with all codes found means the combo is left untouched and keeps its selection. A
            ' missing code, or 5 items against 6 rows, forces a rebind.
            If (cboselectionSMREncoursCodeDest.Items.Count > 0 And cboselectionSMREncoursCodeDest.Items.Count = dvPourMAJ.Table.Rows.Count) Then
                For Each drvLigneDeType As DataRowView In cboselectionSMREncoursCodeDest.Items
                    If dvPourMAJ.Find(drvLigneDeType(0)) = -1 Then
                        blnSortir = True
                        Exit For
                    End If
                Next
                If Not blnSortir Then Exit Sub
            Else
                blnSortir = True
            End If
        Else
            blnSortir = True
        End If

        If blnSortir Then
            Dim intItemSlelectionne As Integer
            ' When not forced, the current ID_Dest is located in the new table. For example, a
            ' selected 42.0 stored at row 3 gives index 3, and a recipient no longer present gives
            ' -1.
            If blnForcerRafraichissementPanel Then intItemSlelectionne = 0 Else intItemSlelectionne = IndexLigneDansTable(dtbPourMAJComboSansSav, "ID_Dest", cboselectionSMREncoursCodeDest.SelectedValue)
            cboselectionSMREncoursCodeDest.ValueMember = "ID_Dest"
            cboselectionSMREncoursCodeDest.DisplayMember = "Dest_CODE"
            cboselectionSMREncoursCodeDest.DataSource = dtbPourMAJComboSansSav
            '// On sélectionne l'item
            If blnDropDownCombo And cboselectionSMREncoursCodeDest.Items.Count > 0 Then
                If intItemSlelectionne <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionSMREncoursCodeDest.SelectedIndex = intItemSlelectionne
                Else
                    cboselectionSMREncoursCodeDest.SelectedIndex = 0
                End If
            ElseIf cboselectionSMREncoursCodeDest.Items.Count > 0 Then
                cboselectionSMREncoursCodeDest.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Position, in table order, of the first row whose column holds the given value, or -1.
    ''' </summary>
    Private Function IndexLigneDansTable(ByVal dtbSource As DataTable, ByVal strColonne As String, ByVal objValeur As Object) As Integer
        ' Linear scan in table order, which matches the combo's item order because the combo binds
        ' to this same table. Object.Equals requires matching runtime types, so a boxed Double
        ' 42.0 matches an ID_Dest cell of 42.0, while a boxed Integer 42 would not. A Nothing
        ' value matches no DBNull cell and yields -1.
        For intIndex As Integer = 0 To dtbSource.Rows.Count - 1
            If Object.Equals(dtbSource.Rows(intIndex)(strColonne), objValeur) Then Return intIndex
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Ajout des mois pour le suivi des flux SEPAmail
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SMRSuiviFluxMAJCboPourLeMois()
        ' The month list is built once. Once it has items, later refreshes leave it and its
        ' selection alone.
        If Not SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois Is Nothing Then
            If SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Items.Count > 0 Then Exit Sub

            ' Search events are turned off while the items and selection are set, so the selection
            ' change does not start a search. They are turned back on at the end.
            blnActiverEvenementsRecherche = False

            Dim dteDernierMois As Date = Date.Now()
            Dim lstMois As New List(Of String)
            ' Produces 51 entries in "MM/yyyy" form, starting with the current month at index 0
            ' and going back 50 months.
            For x As Integer = 0 To 50
                Dim strMois As String = Format(dteDernierMois.AddMonths(-x), "MM/yyyy")
                lstMois.Add(strMois)
            Next
            SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Items.AddRange(lstMois.ToArray())

            SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.SelectedIndex = 0

            blnActiverEvenementsRecherche = True
        End If
    End Sub

    ''' <summary>
    ''' Ajout du dernier du mois pour le suivi des flux SEPAmail
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SMR_SuiviFlux_ProfondeurDanalyse_cboDuFromTo()
        ' Nothing is done if both date editors are missing.
        If SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo Is Nothing AndAlso SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom Is Nothing Then Exit Sub
        ' Defaults apply only when search events are active and both dates are empty, so any date
        ' the user has entered is kept. The month routine restores the events flag just before
        ' this call in the panel routine.
        If blnActiverEvenementsRecherche AndAlso TurboDLL.General.IsEmpty(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Text, True) AndAlso TurboDLL.General.IsEmpty(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Text, True) Then
            ' By default the "from" bound is used and the "to" bound is not.
            SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Checked = True
            SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Checked = False

            ' The default window runs from three months ago to one month ahead of the current
            ' date.
            SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.EditValue = Date.Now.AddMonths(-3)
            SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.EditValue = Date.Now.AddMonths(1)
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the group combo of the flow-tracking panel. The repère text serves as both display
    ''' and value, so the "TOUS" row's value is the text "TOUS".
    ''' </summary>
    Private Sub MAJcboselectionSMRSuiviFluxGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtbPourMAJCombo As New DataTable, dtbPourMAJComboSansSav As New DataTable, dvPourMAJ As DataView
        Dim dtcColonneDeType As DataColumn
        Dim drwLigneDeType, nouvelleLigne As DataRow
        Dim strSql As String
        Dim blnSortir As Boolean = False
        Dim intIndexColumn As Integer = 0

        blnSortir = False
        intIndexColumn = 0

        '// Notre combo va afficher le code, il faut récupérer son Where
        strSql = "SELECT Repere_DESTINATAIRE.Dest_REPERE AS Dest_REPERE" & _
                 " FROM Repere_DESTINATAIRE" & _
                 " GROUP BY Repere_DESTINATAIRE.Dest_REPERE;"

        ' GROUP BY returns each distinct repère once. This query has no company filter, unlike the
        ' recipient queries.
        dtbPourMAJCombo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        'On créer une colonne de type dataColumn
        dtcColonneDeType = New DataColumn
        dtcColonneDeType.DataType = Type.GetType("System.String") '// Type de la colonne
        dtcColonneDeType.ColumnName = "Dest_REPERE" '// Nom de la colonne qui permettra de la repérer
        dtbPourMAJComboSansSav.Columns.Add(dtcColonneDeType) '// Ajout de la colonne à notre datatable

        For Each drwLigneDeType In dtbPourMAJCombo.Rows
            nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
            nouvelleLigne.Item(0) = drwLigneDeType.Item(0)   'Dest_REPERE
            '// Si Index Row = 0, INSERT
            dtbPourMAJComboSansSav.Rows.Add(nouvelleLigne)
        Next

        ' "TOUS" goes first in the bound table. Its value is the same text, since the group combo
        ' has no separate ID column.
        nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
        nouvelleLigne.Item(0) = "TOUS"
        dtbPourMAJComboSansSav.Rows.InsertAt(nouvelleLigne, 0)

        'On trie la table via une vue
        dvPourMAJ = New DataView(dtbPourMAJComboSansSav)
        dvPourMAJ.Sort = "Dest_REPERE"

        If Not blnForcerRafraichissementPanel Then
            ' Same change test as the other combos: equal counts and every displayed repère found
            ' in the sorted view means no rebind.
            If (SMR_SuiviFlux_PourLeGroupe.Items.Count > 0 And SMR_SuiviFlux_PourLeGroupe.Items.Count = dvPourMAJ.Table.Rows.Count) Then
                For Each drvLigneDeType As DataRowView In SMR_SuiviFlux_PourLeGroupe.Items
                    If dvPourMAJ.Find(drvLigneDeType(0)) = -1 Then
                        blnSortir = True
                        Exit For
                    End If
                Next
                If Not blnSortir Then Exit Sub
            Else
                blnSortir = True
            End If
        Else
            blnSortir = True
        End If

        If blnSortir Then
            Dim intItemSlelectionne As Integer
            ' When not forced, the previously selected repère is looked up by its text in the new
            ' table.
            If blnForcerRafraichissementPanel Then intItemSlelectionne = 0 Else intItemSlelectionne = IndexLigneDansTable(dtbPourMAJComboSansSav, "Dest_REPERE", SMR_SuiviFlux_PourLeGroupe.SelectedValue)
            SMR_SuiviFlux_PourLeGroupe.ValueMember = "Dest_REPERE"
            SMR_SuiviFlux_PourLeGroupe.DisplayMember = "Dest_REPERE"
            SMR_SuiviFlux_PourLeGroupe.DataSource = dtbPourMAJComboSansSav
            '// On sélectionne l'item
            If blnDropDownCombo And SMR_SuiviFlux_PourLeGroupe.Items.Count > 0 Then
                If intItemSlelectionne <> -1 And Not blnForcerRafraichissementPanel Then
                    SMR_SuiviFlux_PourLeGroupe.SelectedIndex = intItemSlelectionne
                Else
                    SMR_SuiviFlux_PourLeGroupe.SelectedIndex = 0
                End If
            ElseIf SMR_SuiviFlux_PourLeGroupe.Items.Count > 0 Then
                SMR_SuiviFlux_PourLeGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the recipient combo of the flow-tracking panel. It uses the same company-filtered
    ''' query and typed table as the SMR in-progress code combo, with ID_Dest as the value and -1
    ''' for "TOUS".
    ''' </summary>
    Private Sub MAJcboselectionSMRSuiviFluxCodeDest(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtbPourMAJCombo As New DataTable, dtbPourMAJComboSansSav As New DataTable, dvPourMAJ As DataView
        Dim dtcColonneDeType As DataColumn
        Dim drwLigneDeType, nouvelleLigne As DataRow
        Dim strSql As String
        Dim blnSortir As Boolean = False
        Dim intIndexColumn As Integer = 0

        blnSortir = False
        intIndexColumn = 0

        '// Notre combo va afficher le code, il faut récupérer son Where
        strSql = "SELECT first(DESTINATAIRE.Dest_CODE) AS Dest_CODE, DESTINATAIRE.ID_Dest AS ID_Dest" & _
                " FROM DESTINATAIRE, Domiciliation_DESTINATAIRE, SOCIETE_DESTINATAIRE" & _
                " WHERE DESTINATAIRE.ID_Dest=SOCIETE_DESTINATAIRE.ID_Dest" & _
                  " AND Domiciliation_DESTINATAIRE.ID_Dest=DESTINATAIRE.ID_Dest" & _
                  " AND SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & _
                " GROUP BY DESTINATAIRE.ID_Dest" & _
                " ORDER BY first(DESTINATAIRE.Dest_CODE);"

        dtbPourMAJCombo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        intIndexColumn = 0
        Do While intIndexColumn <= 1
            'On créer une colonne de type dataColumn
            dtcColonneDeType = New DataColumn
            Select Case intIndexColumn
                Case 0
                    dtcColonneDeType.DataType = Type.GetType("System.String") '// Type de la colonne
                    dtcColonneDeType.ColumnName = "Dest_CODE" '// Nom de la colonne qui permettra de la repérer
                Case 1
                    dtcColonneDeType.DataType = Type.GetType("System.Double") '// Type de la colonne
                    dtcColonneDeType.ColumnName = "ID_Dest" '// Nom de la colonne qui permettra de la repérer
            End Select
            dtbPourMAJComboSansSav.Columns.Add(dtcColonneDeType) '// Ajout de la colonne à notre datatable
            intIndexColumn = intIndexColumn + 1
        Loop

        For Each drwLigneDeType In dtbPourMAJCombo.Rows
            nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
            nouvelleLigne.Item(0) = drwLigneDeType.Item(0)   'Dest_CODE
            nouvelleLigne.Item(1) = drwLigneDeType.Item(1)   'ID_Dest
            '// Si Index Row = 0, INSERT
            dtbPourMAJComboSansSav.Rows.Add(nouvelleLigne)
        Next

        nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
        nouvelleLigne.Item(0) = "TOUS"
        nouvelleLigne.Item(1) = -1
        dtbPourMAJComboSansSav.Rows.InsertAt(nouvelleLigne, 0)

        'On trie la table via une vue
        dvPourMAJ = New DataView(dtbPourMAJComboSansSav)
        ' The view only serves Find on Dest_CODE, to decide whether the displayed codes still
        ' match the data.
        dvPourMAJ.Sort = "Dest_CODE"

        If Not blnForcerRafraichissementPanel Then
            If (SMR_SuiviFlux_PourLeDestinataire.Items.Count > 0 And SMR_SuiviFlux_PourLeDestinataire.Items.Count = dvPourMAJ.Table.Rows.Count) Then
                For Each drvLigneDeType As DataRowView In SMR_SuiviFlux_PourLeDestinataire.Items
                    If dvPourMAJ.Find(drvLigneDeType(0)) = -1 Then
                        blnSortir = True
                        Exit For
                    End If
                Next
                If Not blnSortir Then Exit Sub
            Else
                blnSortir = True
            End If
        Else
            blnSortir = True
        End If

        If blnSortir Then
            Dim intItemSlelectionne As Integer
            ' With blnDropDownCombo False, as the panel routine passes, this index is computed but
            ' the selection below falls back to index 0.
            If blnForcerRafraichissementPanel Then intItemSlelectionne = 0 Else intItemSlelectionne = IndexLigneDansTable(dtbPourMAJComboSansSav, "ID_Dest", SMR_SuiviFlux_PourLeDestinataire.SelectedValue)
            SMR_SuiviFlux_PourLeDestinataire.ValueMember = "ID_Dest"
            SMR_SuiviFlux_PourLeDestinataire.DisplayMember = "Dest_CODE"
            SMR_SuiviFlux_PourLeDestinataire.DataSource = dtbPourMAJComboSansSav
            '// On sélectionne l'item
            If blnDropDownCombo And SMR_SuiviFlux_PourLeDestinataire.Items.Count > 0 Then
                If intItemSlelectionne <> -1 And Not blnForcerRafraichissementPanel Then
                    SMR_SuiviFlux_PourLeDestinataire.SelectedIndex = intItemSlelectionne
                Else
                    SMR_SuiviFlux_PourLeDestinataire.SelectedIndex = 0
                End If
            ElseIf SMR_SuiviFlux_PourLeDestinataire.Items.Count > 0 Then
                SMR_SuiviFlux_PourLeDestinataire.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unless a refresh is forced, the group filter is enabled or disabled according to whether any
    ''' group repère exists in the debit-direct database. A forced refresh only resets the search.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_DESTINATAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If Not blnForcerRafraichissementPanel Then
            Dim dtbSourceRepereGroupeDestinataires As New DataTable
            Dim strSql As String

            strSql = "SELECT REPERE_DESTINATAIRE.DEST_REPERE AS REPERE" & _
                     " FROM REPERE_DESTINATAIRE" & _
                     " GROUP BY REPERE_DESTINATAIRE.DEST_REPERE;"

            dtbSourceRepereGroupeDestinataires = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' With no repère at all, both the checkbox and the group combo are disabled. Otherwise
            ' the checkbox is enabled and the combo follows its checked state.
            If dtbSourceRepereGroupeDestinataires.Rows.Count = 0 Then
                cesearchEuroPrelDestinatairesPourLeGroupe.Enabled = False
                cbosearchEuroPrelDestinatairesGroupe.Enabled = False
            Else
                cesearchEuroPrelDestinatairesPourLeGroupe.Enabled = True
                If Not cesearchEuroPrelDestinatairesPourLeGroupe.Checked Then cbosearchEuroPrelDestinatairesGroupe.Enabled = False Else cbosearchEuroPrelDestinatairesGroupe.Enabled = True
            End If
            Exit Sub
        End If
        RechercheInitRecherche()
    End Sub

    ''' <summary>
    ''' Gestion du panel de recherche : SDD_EN_ATTENTE
    ''' </summary>
    ''' <param name="blnDropDownCombo"></param>
    ''' <param name="blnForcerRafraichissementPanel"></param>
    ''' <remarks></remarks>
    Private Sub RechercheMAJPanelRechercheSDD_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' The drop-down flag is not passed on, so this combo always lands on its first item after
        ' a rebind. The ICS list is rebuilt on every call.
        MAJcboselectionEuroPrelEnAttenteDateExecution(False, blnForcerRafraichissementPanel)
        MAJlueselectionEuroPrelEnAttenteICS()
    End Sub

    ''' <summary>
    ''' Mise à jour du combo dates d'exécution SDD
    ''' </summary>
    ''' <param name="blnDropDownCombo"></param>
    ''' <param name="blnForcerRafraichissementPanel"></param>
    ''' <remarks></remarks>
    Private Sub MAJcboselectionEuroPrelEnAttenteDateExecution(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Refreshes the execution-date combo of pending SDD debits. The date text is both display
        ' and value, and the list is sorted newest first in the change-test view.
        Dim dtbPourMAJCombo As New DataTable, dtbPourMAJComboSansSav As New DataTable, dvPourMAJ As DataView
        Dim dtcColonneDeType As DataColumn
        Dim drwLigneDeType, nouvelleLigne As DataRow
        Dim strSql As String
        Dim blnSortir As Boolean = False
        Dim intIndexColumn As Integer = 0

        blnSortir = False
        intIndexColumn = 0

        '// Notre combo va afficher le code, il faut récupérer son Where
        strSql = "SELECT DEBIT_DIRECT.DD_EXECUTION AS DD_EXECUTION" & _
                 " FROM DEBIT_DIRECT" & _
                 " WHERE DEBIT_DIRECT.REDD_NUM IS NULL" & _
                   " AND DEBIT_DIRECT.SOC_CODE=" & gintSocieteSelectionne & _
                 " GROUP BY DEBIT_DIRECT.DD_EXECUTION;"

        dtbPourMAJCombo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        'On créer une colonne de type dataColumn
        dtcColonneDeType = New DataColumn
        dtcColonneDeType.DataType = Type.GetType("System.String") '// Type de la colonne
        dtcColonneDeType.ColumnName = "DD_EXECUTION" '// Nom de la colonne qui permettra de la repérer
        dtbPourMAJComboSansSav.Columns.Add(dtcColonneDeType) '// Ajout de la colonne à notre datatable

        For Each drwLigneDeType In dtbPourMAJCombo.Rows
            ' A missing execution date is shown as "Non renseignée" so the null group can still be
            ' selected.
            If drwLigneDeType.Item(0) Is System.DBNull.Value Then
                nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
                nouvelleLigne.Item(0) = "Non renseignée"
                dtbPourMAJComboSansSav.Rows.Add(nouvelleLigne)
            Else
                nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
                ' Keeps the first 10 characters of the value's string form. For example,
                ' "dd/MM/yyyy" followed by a time keeps only the date part.
                nouvelleLigne.Item(0) = Left(CStr(drwLigneDeType.Item(0)), 10)   'DD_EXECUTION
                dtbPourMAJComboSansSav.Rows.Add(nouvelleLigne)
            End If
        Next

        nouvelleLigne = dtbPourMAJComboSansSav.NewRow()
        nouvelleLigne.Item(0) = "TOUS"
        dtbPourMAJComboSansSav.Rows.InsertAt(nouvelleLigne, 0)

        'On trie la table via une vue
        dvPourMAJ = New DataView(dtbPourMAJComboSansSav)
        ' The sort is textual because the column is String. It matters only for Find in the change
        ' test below.
        dvPourMAJ.Sort = "DD_EXECUTION DESC"

        If Not blnForcerRafraichissementPanel Then
            ' The combo is left as it is when its dates already match the new list one for one,
            ' which keeps the user's selection.
            If (cboselectionEuroPrelEnAttenteDateExecution.Items.Count > 0 And cboselectionEuroPrelEnAttenteDateExecution.Items.Count = dvPourMAJ.Table.Rows.Count) Then
                For Each drvLigneDeType As DataRowView In cboselectionEuroPrelEnAttenteDateExecution.Items
                    If dvPourMAJ.Find(drvLigneDeType(0)) = -1 Then
                        blnSortir = True
                        Exit For
                    End If
                Next
                If Not blnSortir Then Exit Sub
            Else
                blnSortir = True
            End If
        Else
            blnSortir = True
        End If

        If blnSortir Then
            Dim intItemSlelectionne As Integer
            ' A preserved index only applies with a drop-down refresh. The panel routine passes
            ' False, so a rebind selects "TOUS".
            If blnForcerRafraichissementPanel Then intItemSlelectionne = 0 Else intItemSlelectionne = IndexLigneDansTable(dtbPourMAJComboSansSav, "DD_EXECUTION", cboselectionEuroPrelEnAttenteDateExecution.SelectedValue)
            cboselectionEuroPrelEnAttenteDateExecution.ValueMember = "DD_EXECUTION"
            cboselectionEuroPrelEnAttenteDateExecution.DisplayMember = "DD_EXECUTION"
            cboselectionEuroPrelEnAttenteDateExecution.DataSource = dtbPourMAJComboSansSav
            '// On sélectionne l'item
            If blnDropDownCombo And cboselectionEuroPrelEnAttenteDateExecution.Items.Count > 0 Then
                If intItemSlelectionne <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrelEnAttenteDateExecution.SelectedIndex = intItemSlelectionne
                Else
                    cboselectionEuroPrelEnAttenteDateExecution.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrelEnAttenteDateExecution.Items.Count > 0 Then
                cboselectionEuroPrelEnAttenteDateExecution.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the ICS lookup on every call from the creditor identifiers of the selected
    ''' company's domiciliations for the SDD application. The previous choice is restored when there
    ''' was one.
    ''' </summary>
    Private Sub MAJlueselectionEuroPrelEnAttenteICS()
        Dim drwVide As DataRow
        Dim dtbSourcelueselectionEuroPrelEnAttenteICS As DataTable = Nothing
        Dim strSql As String = Nothing
        Dim strDernierEuroPrelEnAttenteICS As String = Nothing

        ' The current value is saved before the data source is replaced, so it can be put back
        ' afterwards. An empty or blank value counts as no choice.
        If Not IsNothing(lueselectionEuroPrelEnAttenteICS.EditValue) AndAlso Trim(lueselectionEuroPrelEnAttenteICS.EditValue.ToString) <> "" Then
            strDernierEuroPrelEnAttenteICS = lueselectionEuroPrelEnAttenteICS.EditValue.ToString
        End If
        'En fonction du domaine 96 associé à la société sélectionnée dans Société - Domiciliation sociétés
        strSql = "SELECT DOS_EMETTEUR AS MANDAT_ICS" & _
                 " FROM NO_EMETTEUR, DOMICILIATION_SOCIETE" & _
                 " WHERE  DOMICILIATION_SOCIETE.SOC_CODE=" & gintSocieteSelectionne.ToString & _
                 " AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE" & _
                 " AND  NO_EMETTEUR.APPL_CODE='SDD'" & _
                 " GROUP BY DOS_EMETTEUR" & _
                 " ORDER BY DOS_EMETTEUR;"

        ' The data is read from the company database, not the debit-direct one. GROUP BY with
        ' ORDER BY gives each ICS once, in ascending order.
        dtbSourcelueselectionEuroPrelEnAttenteICS = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        lueselectionEuroPrelEnAttenteICS.Properties.ValueMember = "MANDAT_ICS"
        lueselectionEuroPrelEnAttenteICS.Properties.DisplayMember = "MANDAT_ICS"
        ' The "Tous" row is inserted into the same table instance after binding, so the lookup
        ' sees it at index 0. Its text is "Tous", not the "TOUS" used by the combos above.
        lueselectionEuroPrelEnAttenteICS.Properties.DataSource = dtbSourcelueselectionEuroPrelEnAttenteICS
        ' Pour gérer le tous
        drwVide = dtbSourcelueselectionEuroPrelEnAttenteICS.NewRow()
        drwVide("MANDAT_ICS") = "Tous"
        dtbSourcelueselectionEuroPrelEnAttenteICS.Rows.InsertAt(drwVide, 0)

        ' With a saved value the lookup is set back to that text. Otherwise index 0 ("Tous") is
        ' selected.
        If Not IsNothing(strDernierEuroPrelEnAttenteICS) Then
            lueselectionEuroPrelEnAttenteICS.EditValue = strDernierEuroPrelEnAttenteICS
        Else
            lueselectionEuroPrelEnAttenteICS.ItemIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Mise à jour du combo "concernant" (informations complémentaires) 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MAJcboselectionSMRInfoComplTypeInformations(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        ' The list is fixed, so it is built only once. Later calls exit as soon as the combo holds
        ' items.
        If cboselectionSMRInfoComplTypeInformations.Items.Count > 0 Then Exit Sub

        cboselectionSMRInfoComplTypeInformations.Items.Clear()

        Dim dtbSourceInformationsComplementaires As New DataTable
        Dim drwVide, drwLigneSEPAInfosNatifs, drwLigneCAMT054 As DataRow
        ' Columns added by name alone are String columns, which is why the "TOUS" code below is
        ' the text "-1".
        With dtbSourceInformationsComplementaires.Columns
            .Add("INFO_CODE_OPERATION")
            .Add("INFO_LIBELLE_OPERATION")
        End With

        ' Value and display members are set before the data source is assigned at the end. The
        ' combo therefore binds on codes and shows labels from the first binding.
        cboselectionSMRInfoComplTypeInformations.ValueMember = "INFO_CODE_OPERATION"
        cboselectionSMRInfoComplTypeInformations.DisplayMember = "INFO_LIBELLE_OPERATION"

        ' "TOUS" is added first so it appears at the top of the list.
        drwVide = dtbSourceInformationsComplementaires.NewRow()
        drwVide("INFO_LIBELLE_OPERATION") = "TOUS"
        drwVide("INFO_CODE_OPERATION") = "-1"
        dtbSourceInformationsComplementaires.Rows.Add(drwVide)

        ' Three SEPAmail entries use the name itself as the code and a "SEPAmail - " prefix for
        ' the label. With the two entries that follow, the list holds six rows.
        For Each strCodeOperation As String In "Enrôlements;ActivationReports;Acknowledgements".Split(";"c)
            drwLigneSEPAInfosNatifs = dtbSourceInformationsComplementaires.NewRow()
            drwLigneSEPAInfosNatifs("INFO_CODE_OPERATION") = strCodeOperation
            drwLigneSEPAInfosNatifs("INFO_LIBELLE_OPERATION") = "SEPAmail - " & strCodeOperation
            dtbSourceInformationsComplementaires.Rows.Add(drwLigneSEPAInfosNatifs)
        Next

        ' Received transfers use the code CAMT054_VRE with a plain label.
        drwLigneCAMT054 = dtbSourceInformationsComplementaires.NewRow()
        drwLigneCAMT054("INFO_CODE_OPERATION") = "CAMT054_VRE"
        drwLigneCAMT054("INFO_LIBELLE_OPERATION") = "Virements Reçus"
        dtbSourceInformationsComplementaires.Rows.Add(drwLigneCAMT054)

        ' Payment status reports use the code PSR and close the list.
        Dim drwPaymentStatusReport As DataRow = dtbSourceInformationsComplementaires.NewRow()
        drwPaymentStatusReport("INFO_CODE_OPERATION") = "PSR"
        drwPaymentStatusReport("INFO_LIBELLE_OPERATION") = "Payment Status Reports"
        dtbSourceInformationsComplementaires.Rows.Add(drwPaymentStatusReport)

        cboselectionSMRInfoComplTypeInformations.DataSource = dtbSourceInformationsComplementaires
    End Sub

#End Region

End Module
