' Refreshes the search panel controls for the SDD modes of the Recherche module: destination
' groups, automatic generation, groups and in-progress. Each panel entry point calls
' RechercheInitRecherche when a forced refresh is asked, then delegates to per-control methods.
' Those methods query the SEPADebitDirect or Societe database through
' BaseDeDonnees.RecupererDonneesBase, copy the rows into a one-column DataTable and rebind a combo
' or lookup. The group combos share one pattern. A sorted DataView is built over the new table and
' compared with the items already bound, and the combo is rebound only when the count differs, an
' item is missing or a refresh is forced; the selection is then restored or reset. The groups mode
' also writes the chosen group text to DataGrid1 and shows a notice when the grid holds cached
' amounts for the current company, group and ICS.
Imports System.Data.SqlClient
Imports TurboDLL

Partial Module Recherche

#Region "Variables globales au module "


#Region "Variables globales communes à plusieurs modes de recherche"

#End Region

#Region "Variables globales mode recherche : SDD - Groupes de dest"
#End Region

#Region "Variables globales mode recherche : SDD - Generation automatique"

#End Region

#Region "Variables globales mode recherche : SDD - Groupes"

#End Region

#Region "Variables globales mode recherche : SDD - En cours"

#End Region

#End Region

#Region "Maj UI modes Recherche : SDD - Groupes de dest"
    ''' <summary>
    ''' Fills the group combo of the destination search from the distinct DEST_REPERE values, but
    ''' only while cesearchEuroPrelDestinatairesPourLeGroupe is checked; otherwise the combo is only
    ''' disabled.
    ''' </summary>
    Private Sub MAJcbosearchEuroPrelDestinatairesGroupe(Optional ByVal blnDropDownCombo As Boolean = False _
                                                       , Optional ByVal blnForcerRafraichissementCombo As Boolean = False)

        If cesearchEuroPrelDestinatairesPourLeGroupe.Checked Then
            cbosearchEuroPrelDestinatairesGroupe.Enabled = True

            Dim blnMAJ As Boolean
            Dim dcColonne As DataColumn
            Dim dtDonnees As New DataTable
            Dim dtCombo As New DataTable
            Dim dvCombo As DataView
            Dim drDonnees As DataRow = Nothing
            Dim drCombo As DataRow = Nothing

            blnMAJ = False
            dcColonne = New DataColumn

            ' GROUP BY on the single column yields each group name once, aliased REPERE to match
            ' the combo table column and the sort key used below.
            Dim strSQL As String = "SELECT REPERE_DESTINATAIRE.DEST_REPERE AS REPERE FROM REPERE_DESTINATAIRE GROUP BY REPERE_DESTINATAIRE.DEST_REPERE;"
            dtDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

            dcColonne.DataType = System.Type.GetType("System.String")
            dcColonne.ColumnName = "REPERE"
            dtCombo.Columns.Add(dcColonne)

            ' Rows are copied into a new string-typed table, so the combo always binds to a string
            ' column named REPERE whatever type the query returns.
            For Each drDonnees In dtDonnees.Rows
                drCombo = dtCombo.NewRow
                drCombo(0) = drDonnees(0)
                dtCombo.Rows.Add(drCombo)
            Next

            ' With no group in the database the combo still gets one row holding the placeholder
            ' text, so Items.Count is not zero after binding and SelectedIndex 0 is valid.
            If dtDonnees.Rows.Count = 0 Then
                drCombo = dtCombo.NewRow
                drCombo(0) = "Aucun groupe"
                dtCombo.Rows.Add(drCombo)
            End If

            ' The sorted view exists for DataView.Find, which searches on the sort key; the combo
            ' itself is bound to the unsorted table.
            dvCombo = New DataView(dtCombo)
            dvCombo.Sort = "REPERE"

            ' Rebuild decision: a forced refresh always rebuilds. Otherwise the combo is rebound
            ' only if it is empty, holds a different number of rows, or holds a value the new view
            ' cannot find. Example: the combo holds A and B and the database now returns A and C;
            ' both counts are 2, B is not found, so blnMAJ becomes True.
            If Not blnForcerRafraichissementCombo Then
                If cbosearchEuroPrelDestinatairesGroupe.Items.Count > 0 And cbosearchEuroPrelDestinatairesGroupe.Items.Count = dvCombo.Table.Rows.Count Then
                    For Each drvElement As DataRowView In cbosearchEuroPrelDestinatairesGroupe.Items
                        If dvCombo.Find(drvElement(0)) = -1 Then
                            blnMAJ = True
                            Exit For
                        End If
                    Next
                Else
                    blnMAJ = True
                End If
            Else
                blnMAJ = True
            End If

            ' intIndex is looked up before DataSource is replaced, because rebinding changes the
            ' current SelectedValue.
            If blnMAJ Then
                Dim intIndex As Integer
                If blnForcerRafraichissementCombo Then
                    intIndex = 0
                Else
                    intIndex = dvCombo.Find(cbosearchEuroPrelDestinatairesGroupe.SelectedValue)
                End If

                cbosearchEuroPrelDestinatairesGroupe.ValueMember = "REPERE"
                cbosearchEuroPrelDestinatairesGroupe.DisplayMember = "REPERE"
                cbosearchEuroPrelDestinatairesGroupe.DataSource = dtCombo

                ' Only when blnDropDownCombo is True is the previous selection kept; every other
                ' call path selects the first row after a rebind.
                If blnDropDownCombo And cbosearchEuroPrelDestinatairesGroupe.Items.Count > 0 Then
                    If Not intIndex = -1 And Not blnForcerRafraichissementCombo Then
                        cbosearchEuroPrelDestinatairesGroupe.SelectedIndex = intIndex
                    Else
                        cbosearchEuroPrelDestinatairesGroupe.SelectedIndex = 0
                    End If
                ElseIf cbosearchEuroPrelDestinatairesGroupe.Items.Count > 0 Then
                    cbosearchEuroPrelDestinatairesGroupe.SelectedIndex = 0
                End If
            End If
        Else
            ' When unchecked, the combo is disabled but keeps its last items and selection.
            cbosearchEuroPrelDestinatairesGroupe.Enabled = False
        End If

    End Sub

    'RAFRAICHIR RECHERCHE - MAJ LE PANEL RECHERCHE - SDD - GROUPES DE DEST. 
    Private Sub RechercheMAJPanelRechercheSDD_GROUPE_Dest(Optional ByVal blnDropDownCombo As Boolean = False _
                                                         , Optional ByVal blnForcerRafraichissementPanel As Boolean = False _
                                                         , Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        ' A forced refresh resets the search panel first; the group combo below then receives the
        ' same force flag and returns to its first row.
        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
        End If

        'LES DESTINATAIRES DU GROUPES
        MAJcboselectionEuroPrelGroupesDeDestPourLeGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

    End Sub

    ''' <summary>
    ''' Rebuilds the group combo of the destination-groups mode and enables the delete, modify and
    ''' add-to-group toolbar buttons when at least one group exists; strNomDuGroupeASelectionner
    ''' lets a caller select a given group after the rebuild.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrelGroupesDeDestPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False _
                                                                , Optional ByVal blnForcerRafraichissementPanel As Boolean = False _
                                                                , Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        Dim blnMAJ As Boolean
        Dim dcColonne As DataColumn
        Dim dtDonnees As New DataTable
        Dim dtCombo As New DataTable
        Dim dvCombo As DataView
        Dim drDonnees As DataRow = Nothing
        Dim drCombo As DataRow = Nothing

        blnMAJ = False
        dcColonne = New DataColumn

        Dim strSQL As String = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        dtDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        dcColonne.DataType = System.Type.GetType("System.String")
        dcColonne.ColumnName = "DEST_REPERE"
        dtCombo.Columns.Add(dcColonne)

        For Each drDonnees In dtDonnees.Rows
            drCombo = dtCombo.NewRow
            drCombo(0) = drDonnees(0)
            dtCombo.Rows.Add(drCombo)
        Next

        ' The placeholder goes in only when no group was read; this method only ever enables the
        ' toolbar buttons, it never disables them.
        If dtCombo.Rows.Count = 0 Then
            drDonnees = dtCombo.NewRow
            drDonnees(0) = "Aucun groupe"
            dtCombo.Rows.InsertAt(drDonnees, 0)
        Else
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterAuGroupe, True)
        End If

        dvCombo = New DataView(dtCombo)
        dvCombo.Sort = "DEST_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If cboselectionEuroPrelGroupesDeDestGroupe.Items.Count > 0 And cboselectionEuroPrelGroupesDeDestGroupe.Items.Count = dvCombo.Table.Rows.Count Then
                For Each drvElement As DataRowView In cboselectionEuroPrelGroupesDeDestGroupe.Items
                    If dvCombo.Find(drvElement(0)) = -1 Then
                        blnMAJ = True
                        Exit For
                    End If
                Next
            Else
                blnMAJ = True
            End If
        Else
            blnMAJ = True
        End If

        ' Selection priority on rebuild: a forced refresh takes row 0, then an explicit group
        ' name, then the combo's current value.
        If blnMAJ Then
            Dim intIndex As Integer
            If blnForcerRafraichissementPanel Then
                intIndex = 0
            ElseIf strNomDuGroupeASelectionner <> Nothing Then
                intIndex = dvCombo.Find(strNomDuGroupeASelectionner)
            Else
                intIndex = dvCombo.Find(cboselectionEuroPrelGroupesDeDestGroupe.SelectedValue)
            End If
            ' Find returns a position in the sorted view; IndexOf maps it back to the row's
            ' position in dtCombo, the order the combo is bound in. Example: table rows B, A give
            ' view A, B; B is at 1 in the view and 0 in the table. A -1 from Find is kept so the
            ' fallback below picks row 0.
            If Not blnForcerRafraichissementPanel And Not intIndex = -1 Then
                intIndex = dtCombo.Rows.IndexOf(dvCombo(intIndex).Row)
            End If

            cboselectionEuroPrelGroupesDeDestGroupe.ValueMember = "DEST_REPERE"
            cboselectionEuroPrelGroupesDeDestGroupe.DisplayMember = "DEST_REPERE"
            cboselectionEuroPrelGroupesDeDestGroupe.DataSource = dtCombo

            If blnDropDownCombo And cboselectionEuroPrelGroupesDeDestGroupe.Items.Count > 0 Then
                If Not intIndex = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrelGroupesDeDestGroupe.SelectedIndex = intIndex
                Else
                    cboselectionEuroPrelGroupesDeDestGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrelGroupesDeDestGroupe.Items.Count > 0 Then
                ' Without drop-down, a group name that was given and found is selected; no name,
                ' or a name absent from the list, falls back to the first row.
                If Not strNomDuGroupeASelectionner = Nothing And Not intIndex = -1 Then
                    cboselectionEuroPrelGroupesDeDestGroupe.SelectedIndex = intIndex
                Else
                    cboselectionEuroPrelGroupesDeDestGroupe.SelectedIndex = 0
                End If
            End If
        End If

    End Sub
#End Region

#Region "Maj UI modes Recherche : SDD - Generation automatique"
    ''' <summary>
    ''' When forced, both combos are first rebuilt with the force flag, which resets the month to
    ''' next month and the group to row 0. They are then run again unforced. That second pass starts
    ''' from the selection just made, so the month list is rebuilt around the same month and the
    ''' group list is found unchanged. The ICS lookup is refreshed last on every call.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_GENERATION_AUTOMATIQUE(Optional ByVal blnDropDownCombo As Boolean = False _
                                                                     , Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionEuroPrelGenerationAutoMois(False, blnForcerRafraichissementPanel)
            MAJcboselectionEuroPrelGenerationAutoGroupe(False, blnForcerRafraichissementPanel)
        End If
        
        MAJcboselectionEuroPrelGenerationAutoMois(False, False)
        MAJcboselectionEuroPrelGenerationAutoGroupe(False, False)
        MAJlueselectionEuroPrelGenerationAutoICS()
    End Sub

    ''' <summary>
    ''' Fills the month combo with 48 formatted months around a base month and selects index 24,
    ''' which is the base month itself.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrelGenerationAutoMois(Optional ByVal blnDropDownCombo As Boolean = False _
                                                          , Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim dcColonne As DataColumn
        Dim dtMois As DataTable
        Dim dteMois As Date
        Dim intCompteur As Integer = 0

        dtMois = New DataTable
        dcColonne = New DataColumn
        Dim drMois As DataRow = Nothing

        ' The base month is next month when the combo is empty or a refresh is forced; otherwise
        ' it is the selected entry parsed back into a Date, so repeated refreshes keep the same
        ' month selected.
        If cboselectionEuroPrelGenerationAutoMois.Items.Count = 0 Or blnForcerRafraichissementPanel Then
            dteMois = Today.AddMonths(1)
        Else
            dteMois = CDate(cboselectionEuroPrelGenerationAutoMois.SelectedValue)
        End If

        ' Going back two years and then adding 48 months gives a window of 24 months before the
        ' base and 23 after. Example: with base month M, row 0 is M minus 24 months, row 24 is M
        ' and row 47 is M plus 23.
        dteMois = dteMois.AddYears(-2)

        dcColonne.DataType = System.Type.GetType("System.String")
        dcColonne.ColumnName = "DATE"
        dtMois.Columns.Add(dcColonne)

        For intCompteur = 0 To 47
            drMois = dtMois.NewRow
            ' Each row holds the month name and four-digit year as text; the combo value is this
            ' string, not a Date.
            drMois(0) = Format(dteMois, "MMMM yyyy")
            dtMois.Rows.Add(drMois)
            dteMois = dteMois.AddMonths(1)
        Next

        cboselectionEuroPrelGenerationAutoMois.ValueMember = "DATE"
        cboselectionEuroPrelGenerationAutoMois.DisplayMember = "DATE"
        cboselectionEuroPrelGenerationAutoMois.DataSource = dtMois
        ' Index 24 is the base month computed above, whatever the flags were.
        cboselectionEuroPrelGenerationAutoMois.SelectedIndex = 24

    End Sub

    ''' <summary>
    ''' Builds the group combo for automatic generation. It uses the same distinct DEST_REPERE query
    ''' and rebuild check as the other group combos, but always inserts a TOUS row first and adds no
    ''' placeholder for an empty result.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrelGenerationAutoGroupe(Optional ByVal blnDropDownCombo As Boolean = False _
                                                            , Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnMAJ As Boolean
        Dim dcColonne As DataColumn
        Dim dtDonnees As New DataTable
        Dim dtCombo As New DataTable
        Dim dvCombo As DataView
        Dim drDonnees As DataRow = Nothing
        Dim drCombo As DataRow = Nothing

        blnMAJ = False
        dcColonne = New DataColumn

        Dim strSQL As String = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        dtDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        dcColonne.DataType = System.Type.GetType("System.String")
        dcColonne.ColumnName = "DEST_REPERE"
        dtCombo.Columns.Add(dcColonne)

        For Each drDonnees In dtDonnees.Rows
            drCombo = dtCombo.NewRow
            drCombo(0) = drDonnees(0)
            dtCombo.Rows.Add(drCombo)
        Next

        ' TOUS is inserted at position 0 of the table, so it is the row chosen whenever the
        ' selection falls back to index 0. It also counts in the row comparison below, so a combo
        ' bound earlier with the same groups still matches.
        drDonnees = dtCombo.NewRow
        drDonnees(0) = "TOUS"
        dtCombo.Rows.InsertAt(drDonnees, 0)

        dvCombo = New DataView(dtCombo)
        dvCombo.Sort = "DEST_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If cboselectionEuroPrelGenerationAutoGroupe.Items.Count > 0 And cboselectionEuroPrelGenerationAutoGroupe.Items.Count = dvCombo.Table.Rows.Count Then
                For Each drvElement As DataRowView In cboselectionEuroPrelGenerationAutoGroupe.Items
                    If dvCombo.Find(drvElement(0)) = -1 Then
                        blnMAJ = True
                        Exit For
                    End If
                Next
            Else
                blnMAJ = True
            End If
        Else
            blnMAJ = True
        End If

        If blnMAJ Then
            Dim intIndex As Integer
            If blnForcerRafraichissementPanel Then
                intIndex = 0
            Else
                ' The helper receives the sorted view and the current value; its result becomes
                ' the combo index only on the drop-down path.
                intIndex = IndexDansTableDeLaVue(dvCombo, cboselectionEuroPrelGenerationAutoGroupe.SelectedValue)
            End If

            cboselectionEuroPrelGenerationAutoGroupe.ValueMember = "DEST_REPERE"
            cboselectionEuroPrelGenerationAutoGroupe.DisplayMember = "DEST_REPERE"
            cboselectionEuroPrelGenerationAutoGroupe.DataSource = dtCombo

            If blnDropDownCombo And cboselectionEuroPrelGenerationAutoGroupe.Items.Count > 0 Then
                If Not intIndex = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrelGenerationAutoGroupe.SelectedIndex = intIndex
                Else
                    cboselectionEuroPrelGenerationAutoGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrelGenerationAutoGroupe.Items.Count > 0 Then
                cboselectionEuroPrelGenerationAutoGroupe.SelectedIndex = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reloads the ICS lookup with the issuer numbers of the selected company, keeping the
    ''' previously chosen ICS when there was one.
    ''' </summary>
    Private Sub MAJlueselectionEuroPrelGenerationAutoICS()

        Dim dtICS As DataTable
        Dim strICS As String
        Dim strSQL As String = Nothing

        dtICS = Nothing
        strICS = Nothing

        ' The current value is captured before the DataSource is replaced; a blank or
        ' whitespace-only value counts as none.
        If Not IsNothing(lueselectionEuroPrelGenerationAutoICS.EditValue) AndAlso Trim(lueselectionEuroPrelGenerationAutoICS.EditValue.ToString) <> "" Then
            strICS = lueselectionEuroPrelGenerationAutoICS.EditValue.ToString
        End If

        ' The query joins NO_EMETTEUR to DOMICILIATION_SOCIETE on DOS_CODE and keeps rows of the
        ' selected company whose APPL_CODE is SDD. It groups on DOS_EMETTEUR, so each issuer
        ' number appears once.
        strSQL = "SELECT DOS_EMETTEUR AS MANDAT_ICS FROM NO_EMETTEUR, DOMICILIATION_SOCIETE WHERE  DOMICILIATION_SOCIETE.SOC_CODE=" & General.gintSocieteSelectionne.ToString & " AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='SDD' GROUP BY DOS_EMETTEUR;"
        dtICS = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        lueselectionEuroPrelGenerationAutoICS.Properties.ValueMember = "MANDAT_ICS"
        lueselectionEuroPrelGenerationAutoICS.Properties.DisplayMember = "MANDAT_ICS"
        lueselectionEuroPrelGenerationAutoICS.Properties.DataSource = dtICS

        ' A captured value is written back as EditValue; otherwise the first row is chosen, so the
        ' lookup is filled whenever the company has at least one issuer number.
        If Not IsNothing(strICS) Then
            lueselectionEuroPrelGenerationAutoICS.EditValue = strICS
        Else
            lueselectionEuroPrelGenerationAutoICS.ItemIndex = 0
        End If

    End Sub
#End Region

#Region "Maj UI modes Recherche : SDD - Groupes"
    ''' <summary>
    ''' Order matters: the group combo runs before the ICS lookup, and both end by updating the
    ''' cache notice, so the notice finally shown reflects the ICS value left by the lookup refresh.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False _
                                                                 , Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionEuroPrelEuroPrelGroupesGroupe(False, blnForcerRafraichissementPanel)
        End If

        MAJcboselectionEuroPrelEuroPrelGroupesGroupe(False, False)
        MAJlueselectionEuroPrelEuroPrelGroupesICS()
    End Sub

    ''' <summary>
    ''' Rebuilds the group combo for the groups mode, then records its text in DataGrid1 and updates
    ''' the notice that tells whether the grid holds cached amounts for this company, group and ICS.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrelEuroPrelGroupesGroupe(Optional ByVal blnDropDownCombo As Boolean = False _
                                                             , Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnMAJ As Boolean
        Dim dcColonne As DataColumn
        Dim dtDonnees As New DataTable
        Dim dtCombo As New DataTable
        Dim dvCombo As DataView
        Dim drDonnees As DataRow = Nothing
        Dim drCombo As DataRow = Nothing

        blnMAJ = False
        dcColonne = New DataColumn

        Dim strSQL As String = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        dtDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        dcColonne.DataType = System.Type.GetType("System.String")
        dcColonne.ColumnName = "DEST_REPERE"
        dtCombo.Columns.Add(dcColonne)

        For Each drDonnees In dtDonnees.Rows
            drCombo = dtCombo.NewRow
            drCombo(0) = drDonnees(0)
            dtCombo.Rows.Add(drCombo)
        Next

        ' Unlike the automatic-generation combo there is no TOUS row; an empty result gives a
        ' single placeholder row.
        If dtDonnees.Rows.Count = 0 Then
            drDonnees = dtCombo.NewRow
            drDonnees(0) = "Aucun groupe"
            dtCombo.Rows.InsertAt(drDonnees, 0)
        End If

        dvCombo = New DataView(dtCombo)
        dvCombo.Sort = "DEST_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If cboselectionEuroPrelEuroPrelGroupesGroupe.Items.Count > 0 And cboselectionEuroPrelEuroPrelGroupesGroupe.Items.Count = dvCombo.Table.Rows.Count Then
                For Each drvElement As DataRowView In cboselectionEuroPrelEuroPrelGroupesGroupe.Items
                    If dvCombo.Find(drvElement(0)) = -1 Then
                        blnMAJ = True
                        Exit For
                    End If
                Next
            Else
                blnMAJ = True
            End If
        Else
            blnMAJ = True
        End If

        If blnMAJ Then
            Dim intIndex As Integer
            If blnForcerRafraichissementPanel Then
                intIndex = 0
            Else
                intIndex = dvCombo.Find(cboselectionEuroPrelEuroPrelGroupesGroupe.SelectedValue)
            End If

            cboselectionEuroPrelEuroPrelGroupesGroupe.ValueMember = "Dest_REPERE"
            cboselectionEuroPrelEuroPrelGroupesGroupe.DisplayMember = "Dest_REPERE"
            cboselectionEuroPrelEuroPrelGroupesGroupe.DataSource = dtCombo

            If blnDropDownCombo And cboselectionEuroPrelEuroPrelGroupesGroupe.Items.Count > 0 Then
                If Not intIndex = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrelEuroPrelGroupesGroupe.SelectedIndex = intIndex
                Else
                    cboselectionEuroPrelEuroPrelGroupesGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrelEuroPrelGroupesGroupe.Items.Count > 0 Then
                cboselectionEuroPrelEuroPrelGroupesGroupe.SelectedIndex = 0
            End If
        End If

        ' The group text is stored even when it is the placeholder; the cache notice below
        ' requires this stored value to be non-empty.
        DataGrid1.gstrDataGridLastIntituleGroupe_SDD = cboselectionEuroPrelEuroPrelGroupesGroupe.Text

        ' The notice is only updated when an ICS value is set; otherwise the label keeps its
        ' previous text.
        If lueselectionEuroPrelEuroPrelGroupesICS IsNot Nothing AndAlso lueselectionEuroPrelEuroPrelGroupesICS.EditValue IsNot Nothing AndAlso cboselectionEuroPrelEuroPrelGroupesGroupe IsNot Nothing Then
            ' The cache key is "SDD", the company code, "|", the group text and the ICS. Example:
            ' company 3, group "G1" and ICS "X" give "SDD3|G1X". The notice
            ' appears only when a group name is recorded and the grid holds a backup under this
            ' key.
            Dim strCle As String = "SDD" & CStr(General.gintSocieteSelectionne) & "|" & cboselectionEuroPrelEuroPrelGroupesGroupe.Text & lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString
            If Not TurboDLL.General.IsEmpty(DataGrid1.gstrDataGridLastIntituleGroupe_SDD, True) AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strCle) Then
                SDD_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
            Else
                SDD_Groupes_txtReinitialiser.Text = " "
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the ICS lookup of the groups mode with the same query and value-keeping rule as
    ''' the automatic-generation lookup, then recomputes the cache notice.
    ''' </summary>
    Private Sub MAJlueselectionEuroPrelEuroPrelGroupesICS()

        Dim dtICS As DataTable
        Dim strICS As String
        Dim strSQL As String = Nothing

        dtICS = Nothing
        strICS = Nothing

        If Not IsNothing(lueselectionEuroPrelEuroPrelGroupesICS.EditValue) AndAlso Trim(lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString) <> "" Then
            strICS = lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString
        End If

        strSQL = "SELECT DOS_EMETTEUR AS MANDAT_ICS FROM NO_EMETTEUR, DOMICILIATION_SOCIETE WHERE  DOMICILIATION_SOCIETE.SOC_CODE=" & General.gintSocieteSelectionne.ToString & " AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='SDD' GROUP BY DOS_EMETTEUR;"
        dtICS = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        lueselectionEuroPrelEuroPrelGroupesICS.Properties.ValueMember = "MANDAT_ICS"
        lueselectionEuroPrelEuroPrelGroupesICS.Properties.DisplayMember = "MANDAT_ICS"
        lueselectionEuroPrelEuroPrelGroupesICS.Properties.DataSource = dtICS

        If Not IsNothing(strICS) Then
            lueselectionEuroPrelEuroPrelGroupesICS.EditValue = strICS
        Else
            lueselectionEuroPrelEuroPrelGroupesICS.ItemIndex = 0
        End If

        ' Same key and test as in the group combo method; running them here uses the ICS value
        ' after the lookup has been rebound and its selection restored or reset.
        If lueselectionEuroPrelEuroPrelGroupesICS IsNot Nothing AndAlso lueselectionEuroPrelEuroPrelGroupesICS.EditValue IsNot Nothing Then
            Dim strCle As String = "SDD" & CStr(General.gintSocieteSelectionne) & "|" & cboselectionEuroPrelEuroPrelGroupesGroupe.Text & lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString
            If Not TurboDLL.General.IsEmpty(DataGrid1.gstrDataGridLastIntituleGroupe_SDD, True) AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strCle) Then
                SDD_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
            Else
                SDD_Groupes_txtReinitialiser.Text = " "
            End If
        End If

    End Sub
#End Region

#Region "Maj UI modes Recherche : SDD - En cours"
    ''' <summary>
    ''' After an optional forced reset, the two history checkboxes are enabled or disabled from the
    ''' profile settings, then both combos are refreshed without force.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False _
                                                                 , Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionEuroPrelEncoursGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionEuroPrelEncoursCodeDest(False, blnForcerRafraichissementPanel)
        End If


        ' Config values pass through DeCrypter before being compared with oui. The checkboxes are
        ' disabled only when profile management is on and the current user's profile forbids
        ' history; in every other case both are enabled.
        If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then

            ' The current user's profile is located by index from the profile name held in
            ' TurboDLL.General, and its INTERDIRE_HISTORIQUE flag is read.
            If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                ceselectionEuroPrelEncoursRemisEtExecutes.Enabled = False
                ceselectionEuroPrelEncoursRemisEtNonExecutes.Enabled = False
            Else
                ceselectionEuroPrelEncoursRemisEtExecutes.Enabled = True
                ceselectionEuroPrelEncoursRemisEtNonExecutes.Enabled = True
            End If

        Else
            ceselectionEuroPrelEncoursRemisEtExecutes.Enabled = True
            ceselectionEuroPrelEncoursRemisEtNonExecutes.Enabled = True
        End If

        ' These unforced calls run on every refresh, including right after the forced calls above.
        MAJcboselectionEuroPrelEncoursGroupe(False, False)
        MAJcboselectionEuroPrelEncoursCodeDest(False, False)
    End Sub

#End Region
End Module
