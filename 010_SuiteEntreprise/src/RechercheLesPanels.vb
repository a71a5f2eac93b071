' Fills the search-panel combo boxes of the transfer screens from database queries and rebinds
' each combo only when its list has changed. Each MAJcbo routine runs one query through
' BaseDeDonnees.RecupererDonneesBase, copies the rows into a new one- or two-column DataTable, and
' adds an extra row such as "TOUS" or "Aucun groupe". It then compares that table with the combo's
' current items through a sorted DataView. The RechercheMAJPanel routines are the entry points,
' and most of them call RechercheInitRecherche on a forced refresh before rebinding with the
' selection reset to the first row; a normal call leaves an unchanged combo and its selection
' untouched. Queries filtered by company read the shared gintSocieteSelectionne, so it must be set
' before those routines run.
Imports System.Text.RegularExpressions
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees.DonneesTdbComptable
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Module Recherche

#Region "Tous les remplissages de combos à l'initialisation du programme"


    '02/07/2012 - Interface graphique VIREMENTS - Ajout d'un groupe de bénéficiaires
    Private Sub MAJcboselectionVirementEncoursCodeBenef(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Loads the beneficiary codes linked to the selected company into a two-column table
        ' (BENEF_CODE text, ID_BENEF number) and puts a "TOUS" row with ID -1 on top. It rebinds
        ' cboselectionVirementEncoursCodeBenef only when that list differs from what the combo
        ' holds. Despite its name, blnTableauIdentique ends up True when the combo must be rebound
        ' and stays False when the list is unchanged, in which case the combo and its selection
        ' are left alone.
        Dim blnTableauIdentique As Boolean = False '21/01/13
        Dim dt As New DataTable
        Dim dtTableAConvertir As New DataTable '21/01/13
        Dim NewCol As DataColumn
        Dim dv As DataView
        Dim strcommande As String
        Dim intCompteur As Integer = 0
        Dim DRresult As DataRow = Nothing, DRweb_col As DataRow = Nothing
        'Remplir la listbox
        blnTableauIdentique = False
        intCompteur = 0

        ' The join keeps only beneficiaries attached to gintSocieteSelectionne through
        ' SOCIETE_Beneficiaire, sorted by code.
        strcommande = "SELECT " _
          & "Beneficiaire.BENEF_CODE AS BENEF_CODE, " _
          & "Beneficiaire.ID_BENEF AS ID_BENEF " _
          & "FROM Beneficiaire, SOCIETE_Beneficiaire " _
          & "WHERE Beneficiaire.ID_BENEF=SOCIETE_Beneficiaire.ID_BENEF " _
          & "AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne _
          & " ORDER BY Beneficiaire.BENEF_CODE;"

        dt = BaseDeDonnees.RecupererDonneesBase(strcommande, AccesModules.ListeModule.ModuleVirement.BDD)

        ' Builds the target schema column by column: index 0 becomes the String column BENEF_CODE
        ' shown in the list, and index 1 becomes the Double column ID_BENEF used as the combo
        ' value.
        For intCompteur = 0 To 1
            NewCol = New DataColumn()
            Select Case intCompteur
                Case 0
                    NewCol.DataType = Type.GetType("System.String")
                    NewCol.ColumnName = "BENEF_CODE"
                Case 1
                    NewCol.DataType = Type.GetType("System.Double")
                    NewCol.ColumnName = "ID_BENEF"
            End Select
            dtTableAConvertir.Columns.Add(NewCol)
        Next
        ' Copies the query rows by position, so the SELECT must keep BENEF_CODE first and ID_BENEF
        ' second.
        For Each DRresult In dt.Rows
            DRweb_col = dtTableAConvertir.NewRow
            DRweb_col(0) = DRresult(0) 'code benef
            DRweb_col(1) = DRresult(1) 'ID_BENEF
            dtTableAConvertir.Rows.Add(DRweb_col)
        Next
        ' The "TOUS" row is inserted at table position 0, so after binding it is the first entry,
        ' and -1 is the value the combo returns when it is selected.
        DRresult = dtTableAConvertir.NewRow
        DRresult(0) = "TOUS"
        DRresult(1) = -1
        dtTableAConvertir.Rows.InsertAt(DRresult, 0)

        ' The view sorted on BENEF_CODE is used only for dv.Find lookups by code; the combo itself
        ' is bound to the unsorted table.
        dv = New DataView(dtTableAConvertir)
        dv.Sort = "BENEF_CODE"

        ' Change test: a forced refresh always rebinds. Otherwise the combo is rebound when it is
        ' empty, when its item count differs from the new row count, or when any current code is
        ' missing from the new list. Example: the combo shows TOUS, A, B and the query now returns
        ' A, B, C, so 4 rows against 3 items triggers a rebind; if the query returned A, C, the
        ' counts match at 3 but Find("B") gives -1, and the combo is still rebound.
        If Not blnForcerRafraichissementPanel Then
            If cboselectionVirementEncoursCodeBenef.Items.Count > 0 And cboselectionVirementEncoursCodeBenef.Items.Count = dv.Table.Rows.Count Then
                For Each drv As DataRowView In cboselectionVirementEncoursCodeBenef.Items
                    ' Find searches the view's sort key, here BENEF_CODE, and returns -1 when the
                    ' code is absent; the first miss is enough to force a rebind, so the loop
                    ' stops there.
                    If dv.Find(drv.Item(0)) = -1 Then
                        blnTableauIdentique = True
                        Exit For
                    End If
                Next
            Else
                blnTableauIdentique = True
            End If
        Else
            blnTableauIdentique = True
        End If

        If blnTableauIdentique Then
            Dim i As Integer

            ' On a normal rebind, the previous selection is located by its ID_BENEF value through
            ' IndexLigneDansTable before DataSource is replaced, since the rebind swaps the
            ' combo's items.
            If blnForcerRafraichissementPanel Then i = 0 Else i = IndexLigneDansTable(dtTableAConvertir, "ID_BENEF", cboselectionVirementEncoursCodeBenef.SelectedValue)

            cboselectionVirementEncoursCodeBenef.ValueMember = "ID_BENEF"
            cboselectionVirementEncoursCodeBenef.DisplayMember = "BENEF_CODE"
            cboselectionVirementEncoursCodeBenef.DataSource = dtTableAConvertir
            ' The saved index is restored only when blnDropDownCombo is True and the call is not
            ' forced; every other rebind, including all forced ones, lands on index 0, the "TOUS"
            ' row.
            If blnDropDownCombo And cboselectionVirementEncoursCodeBenef.Items.Count > 0 Then
                If i <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionVirementEncoursCodeBenef.SelectedIndex = i
                Else
                    cboselectionVirementEncoursCodeBenef.SelectedIndex = 0
                End If
            ElseIf cboselectionVirementEncoursCodeBenef.Items.Count > 0 Then
                cboselectionVirementEncoursCodeBenef.SelectedIndex = 0
            End If
        End If
    End Sub

#Region "Virements"

    '02/04/13 - Interface graphique VIREMENTS
    Private Sub RechercheMAJPanelRechercheVIREUR_VIREMENT_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Always passes False as the drop-down flag whatever this routine received, so a rebind of
        ' cbosearchVirEuroEnAttente lands on index 0; a forced refresh here does not call
        ' RechercheInitRecherche.
        MAJcbosearchVirEuroEnAttente(False, blnForcerRafraichissementPanel)
    End Sub

    '24/04/13 - Virement SEPA à exécuter et virements transmis à la banque en attente des statuts
    'Application du module VIREUR En cours pour le module VIREMENT
    Private Sub MAJcbosearchVirEuroEnAttente(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Lists the distinct execution dates of pending transfers for the selected company,
        ' meaning rows with no REV_NUM and VIR_MODULE 1, plus a "TOUS" entry on top, and rebinds
        ' cbosearchVirEuroEnAttente only when that list has changed. The single String column
        ' VIREUR_EXECUTION serves as both the shown text and the value.
        Dim blnTableauIdentique As Boolean = False '21/01/13
        Dim dt As New DataTable
        Dim dtTableAConvertir As New DataTable '21/01/13
        Dim NewCol As DataColumn
        Dim dv As DataView
        Dim strcommande As String
        Dim intCompteur As Integer = 0
        Dim DRresult As DataRow = Nothing, DRweb_col As DataRow = Nothing
        'Remplir la listbox
        blnTableauIdentique = False
        intCompteur = 0

        NewCol = New DataColumn()

        ' GROUP BY on VIR_EXECUTION returns each execution value once, with all NULL dates falling
        ' into one group.
        strcommande = "SELECT VIREMENT.VIR_EXECUTION AS VIR_EXECUTION FROM VIREMENT" _
            & " WHERE VIREMENT.REV_NUM IS NULL" _
            & " AND VIREMENT.SOC_CODE=" & gintSocieteSelectionne _
            & " AND VIR_MODULE=1 GROUP BY VIREMENT.VIR_EXECUTION;"

        dt = BaseDeDonnees.RecupererDonneesBase(strcommande, AccesModules.ListeModule.ModuleVIREUR.BDD)

        NewCol.DataType = Type.GetType("System.String")
        NewCol.ColumnName = "VIREUR_EXECUTION"
        dtTableAConvertir.Columns.Add(NewCol)

        For Each DRresult In dt.Rows
            ' A NULL execution date is shown as "Non renseignée". Any other value is cut to the
            ' first 10 characters of its string form, so a date-and-time value keeps only its
            ' leading part, and two values sharing those 10 characters give two identical rows.
            If DRresult(0) Is DBNull.Value Then
                DRweb_col = dtTableAConvertir.NewRow
                DRweb_col(0) = "Non renseignée"
                dtTableAConvertir.Rows.Add(DRweb_col)
            Else
                DRweb_col = dtTableAConvertir.NewRow
                DRweb_col(0) = Left(DRresult(0), 10)
                dtTableAConvertir.Rows.Add(DRweb_col)
            End If
        Next
        '13/06/2013 - Possibilité d'exécuter tous les virements à la même date
        DRresult = dtTableAConvertir.NewRow
        ' "TOUS" goes in at table position 0, ahead of the dates, so it is the first combo entry
        ' even though the view below sorts descending.
        DRresult(0) = "TOUS"
        dtTableAConvertir.Rows.InsertAt(DRresult, 0)

        dv = New DataView(dtTableAConvertir)
        ' The descending sort only shapes the view used by dv.Find; the combo is bound to the
        ' table in insertion order.
        dv.Sort = "VIREUR_EXECUTION DESC"

        If Not blnForcerRafraichissementPanel Then
            ' Same change test as the other combos: rebind when forced, when the combo is empty,
            ' when the counts differ, or when one of its current texts is no longer among the new
            ' values.
            If cbosearchVirEuroEnAttente.Items.Count > 0 And cbosearchVirEuroEnAttente.Items.Count = dv.Table.Rows.Count Then
                For Each drv As DataRowView In cbosearchVirEuroEnAttente.Items
                    If dv.Find(drv.Item(0)) = -1 Then
                        blnTableauIdentique = True
                        Exit For
                    End If
                Next
            Else
                blnTableauIdentique = True
            End If
        Else
            blnTableauIdentique = True
        End If

        If blnTableauIdentique Then
            Dim i As Integer

            ' dv.Find looks up the current SelectedValue on the VIREUR_EXECUTION key and returns
            ' its position in the descending view, or -1 when that date has gone.
            If blnForcerRafraichissementPanel Then i = 0 Else i = dv.Find(cbosearchVirEuroEnAttente.SelectedValue)

            cbosearchVirEuroEnAttente.ValueMember = "VIREUR_EXECUTION"
            cbosearchVirEuroEnAttente.DisplayMember = "VIREUR_EXECUTION"
            cbosearchVirEuroEnAttente.DataSource = dtTableAConvertir
            ' With blnDropDownCombo False, as RechercheMAJPanelRechercheVIREUR_VIREMENT_EN_ATTENTE
            ' passes it, the combo is set to index 0 ("TOUS") whenever it is rebound here.
            If blnDropDownCombo And cbosearchVirEuroEnAttente.Items.Count > 0 Then
                If i <> -1 And Not blnForcerRafraichissementPanel Then
                    cbosearchVirEuroEnAttente.SelectedIndex = i
                Else
                    cbosearchVirEuroEnAttente.SelectedIndex = 0
                End If
            ElseIf cbosearchVirEuroEnAttente.Items.Count > 0 Then
                cbosearchVirEuroEnAttente.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets which controls of the beneficiary-search panel are usable. The group checkbox
    ''' cesearchVirEuroBeneficiairesPourLeGroupe is enabled only when at least one beneficiary group
    ''' exists, and the group combo only when that checkbox is also checked. A forced refresh skips
    ''' the query and just calls RechercheInitRecherche, and blnDropDownCombo is not read.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIREUR_BENEFICIAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        If Not blnForcerRafraichissementPanel Then
            Dim dt As New DataTable
            Dim commande As String

            commande = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE FROM REPERE_BENEFICIAIRE GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            dt = BaseDeDonnees.RecupererDonneesBase(commande, AccesModules.ListeModule.ModuleVIREUR.BDD)

            ' With no group, both the checkbox and the combo are disabled whatever the checkbox's
            ' checked state; only the row count of the query is used, not the names.
            If dt.Rows.Count = 0 Then
                cesearchVirEuroBeneficiairesPourLeGroupe.Enabled = False
                cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = False
            Else
                cesearchVirEuroBeneficiairesPourLeGroupe.Enabled = True
                If cesearchVirEuroBeneficiairesPourLeGroupe.Checked = False Then
                    cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = False
                Else
                    cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = True
                End If
            End If
        Else
            RechercheInitRecherche()
        End If

    End Sub

    'Searches the beneficiaries for a beneficiary
    Private Sub MAJcbosearchVirEuroBeneficiairesPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementCombo As Boolean = False)
        ' Fills cbosearchVirEuroBeneficiairesPourLeGroupe with the distinct group names when the
        ' group checkbox is checked, and disables the combo otherwise. The names go into a
        ' one-column REPERE table, and the combo is rebound only when the list has changed or a
        ' refresh is forced.
        Dim blnTableauIdentique As Boolean = False '21/01/13

        'La recherche par benefciaire est disponible uniquement si au moins un groupe de benefciaires a été créé
        If cesearchVirEuroBeneficiairesPourLeGroupe.Checked Then

            cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = True

            Dim dt As New DataTable
            Dim dtTableAConvertir As New DataTable '21/01/13
            Dim NewCol As DataColumn
            Dim dv As DataView
            Dim strcommande As String
            Dim intCompteur As Integer = 0

            Dim DRresult As DataRow = Nothing, DRweb_col As DataRow = Nothing
            'Remplir la listBox

            blnTableauIdentique = False
            intCompteur = 0

            NewCol = New DataColumn()

            strcommande = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE FROM REPERE_BENEFICIAIRE GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            dt = BaseDeDonnees.RecupererDonneesBase(strcommande, AccesModules.ListeModule.ModuleVIREUR.BDD)

            NewCol.DataType = Type.GetType("System.String")
            NewCol.ColumnName = "REPERE"
            dtTableAConvertir.Columns.Add(NewCol)
            For Each DRresult In dt.Rows
                DRweb_col = dtTableAConvertir.NewRow
                DRweb_col(0) = DRresult(0)
                dtTableAConvertir.Rows.Add(DRweb_col)
            Next

            'Remplir la listbox
            If dt.Rows.Count = 0 Then
                ' With no group, "Aucun groupe" is added as the only row, so the combo is never
                ' bound to an empty table.
                DRresult = dtTableAConvertir.NewRow
                DRresult(0) = "Aucun groupe"
                dtTableAConvertir.Rows.Add(DRresult)
            End If

            dv = New DataView(dtTableAConvertir)
            dv.Sort = "REPERE"

            If Not blnForcerRafraichissementCombo Then
                ' Rebinds only when forced, when the combo is empty, when the counts differ, or
                ' when a current item is missing from the new list; otherwise the bound table and
                ' selection stay as they are.
                If cbosearchVirEuroBeneficiairesPourLeGroupe.Items.Count > 0 And cbosearchVirEuroBeneficiairesPourLeGroupe.Items.Count = dv.Table.Rows.Count Then
                    For Each drv As DataRowView In cbosearchVirEuroBeneficiairesPourLeGroupe.Items
                        If dv.Find(drv.Item(0)) = -1 Then
                            blnTableauIdentique = True
                            Exit For
                        End If
                    Next
                Else
                    blnTableauIdentique = True
                End If
            Else
                blnTableauIdentique = True
            End If

            If blnTableauIdentique Then
                Dim i As Integer
                ' When not forced, the current SelectedValue is looked up by REPERE in the sorted
                ' view before the rebind, and -1 means that group no longer exists.
                If blnForcerRafraichissementCombo Then i = 0 Else i = dv.Find(cbosearchVirEuroBeneficiairesPourLeGroupe.SelectedValue)

                '21/01/13
                cbosearchVirEuroBeneficiairesPourLeGroupe.ValueMember = "REPERE"
                cbosearchVirEuroBeneficiairesPourLeGroupe.DisplayMember = "REPERE"
                cbosearchVirEuroBeneficiairesPourLeGroupe.DataSource = dtTableAConvertir
                ' Only a drop-down, non-forced call restores that index; otherwise the first row
                ' is selected.
                If blnDropDownCombo And cbosearchVirEuroBeneficiairesPourLeGroupe.Items.Count > 0 Then
                    If i <> -1 And Not blnForcerRafraichissementCombo Then
                        cbosearchVirEuroBeneficiairesPourLeGroupe.SelectedIndex = i
                    Else
                        cbosearchVirEuroBeneficiairesPourLeGroupe.SelectedIndex = 0
                    End If
                ElseIf cbosearchVirEuroBeneficiairesPourLeGroupe.Items.Count > 0 Then
                    cbosearchVirEuroBeneficiairesPourLeGroupe.SelectedIndex = 0
                End If
            End If

        Else
            cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' On a forced refresh, the search state is reset with RechercheInitRecherche before the group
    ''' combo is reloaded. strNomDuGroupeASelectionner is passed through so a given group can be
    ''' preselected, while blnDropDownCombo is always sent as False.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIREUR_GROUPE_BENEF(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        If blnForcerRafraichissementPanel Then RechercheInitRecherche()
        MAJcboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)
    End Sub

    '02/04/13 - Interface graphique VIREMENTS - Ajout d'un groupe de bénéficiaires
    Private Sub MAJcboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        ' Fills cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe with the distinct group names
        ' and, when at least one exists, enables the toolbar buttons to delete, modify and add to
        ' a group. After a rebind in a non-drop-down call, the requested group name is selected
        ' when given and found, otherwise the first row.
        Dim blnTableauIdentique As Boolean = False '21/01/13
        Dim dt As New DataTable, dtTableAConvertir As New DataTable '21/01/13
        Dim NewCol As DataColumn
        Dim dv As DataView
        Dim strcommande As String
        Dim intCompteur As Integer = 0
        Dim DRresult As DataRow = Nothing, DRweb_col As DataRow = Nothing
        'Remplir la listbox
        blnTableauIdentique = False
        intCompteur = 0

        NewCol = New DataColumn()
        '15/04/2014 - Interface graphique VIREMENT EN COURS, lorsqu'uen date d'exécution du virement n'est pas renseignée, Virement Euro affiche le groupe d'1 seul benef ou le 1er benef injecté dans l'ydu groupe

        strcommande = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " _
         & "FROM Repere_Beneficiaire " _
         & "GROUP BY Repere_Beneficiaire.BENEF_REPERE;" '17/03/2013
        ' This query has no company filter, so every group in Repere_Beneficiaire is listed.
        dt = BaseDeDonnees.RecupererDonneesBase(strcommande, AccesModules.ListeModule.ModuleVIREUR.BDD)

        NewCol.DataType = Type.GetType("System.String")
        NewCol.ColumnName = "BENEF_REPERE"
        dtTableAConvertir.Columns.Add(NewCol)

        For Each DRresult In dt.Rows
            DRweb_col = dtTableAConvertir.NewRow
            DRweb_col(0) = DRresult(0)
            dtTableAConvertir.Rows.Add(DRweb_col)
        Next

        '13/06/2013 - Avertissement lorsqu'il n'existe pas de groupe - Remplissage du combobox
        If dtTableAConvertir.Rows.Count = 0 Then
            ' With no group, the table gets the single row "Aucun groupe", and the toolbar buttons
            ' keep whatever state they had, since this routine only enables them.
            DRresult = dtTableAConvertir.NewRow
            DRresult(0) = "Aucun groupe"

            dtTableAConvertir.Rows.InsertAt(DRresult, 0)
        Else
            '16/08/2013 - Interface graphique VIREMENT - Possibilité d'ajouter un groupe sans avoir à faire de recherche au préalable
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesSupprimerLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesModifierLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterAuGroupe, True)
        End If

        dv = New DataView(dtTableAConvertir)
        dv.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 And cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Items.Count = dv.Table.Rows.Count Then
                For Each drv As DataRowView In cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Items
                    If dv.Find(drv.Item(0)) = -1 Then
                        blnTableauIdentique = True
                        Exit For
                    End If
                Next
            Else
                blnTableauIdentique = True
            End If
        Else
            blnTableauIdentique = True
        End If

        If blnTableauIdentique Then
            Dim i As Integer
            ' Order of choice for the index: a forced refresh gives 0; otherwise a non-empty
            ' strNomDuGroupeASelectionner is looked up, else the current SelectedValue. VB treats
            ' an empty String as equal to Nothing, so an empty name counts as no name.
            If blnForcerRafraichissementPanel Then
                i = 0
            ElseIf Not (strNomDuGroupeASelectionner = Nothing) Then
                ' Find returns -1 when the requested group is not in the new list, and the
                ' selection then falls back to index 0.
                i = dv.Find(strNomDuGroupeASelectionner)
            Else
                i = dv.Find(cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectedValue)
            End If

            cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.DataSource = dtTableAConvertir
            If blnDropDownCombo And cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                If i <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = i
                Else
                    cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                ' In the non-drop-down path, a named group that Find located is selected at its
                ' found position; for example, passing a name that exists selects that group
                ' rather than row 0, while an unknown name gives row 0.
                If Not (strNomDuGroupeASelectionner = Nothing) And Not (i = -1) Then
                    cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = i
                Else
                    cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    'Permet de resélectionner le 1er groupe dans la liste déroulante
    Private Sub RechercheMAJPanelRechercheVIREUR_VIREMENTS_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'RAZ des variables
        If blnForcerRafraichissementPanel Then
            ' On a forced refresh, the search state is reset and the combo is rebound with its
            ' selection at row 0. The unconditional call below then finds the list unchanged and
            ' leaves it alone unless the groups changed in between.
            RechercheInitRecherche()
            'RAZ listtbox
            MAJcboselectionVirEuroVirGroupesSelectionnezUnGroupe(False, blnForcerRafraichissementPanel)
        End If

        ' This normal call runs every time and rebinds only when the stored groups differ from the
        ' combo's items.
        MAJcboselectionVirEuroVirGroupesSelectionnezUnGroupe(False, False) 'Concerne l'onglet Virement Euro > panel de recherche > radiogroup 'Virements groupés'
    End Sub

    '16/04/2014 - Interface graphique ' Selection des groupes dans la liste déroulante
    Private Sub MAJcboselectionVirEuroVirGroupesSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Follows the same steps as the group combo above, but for
        ' cboselectionVirEuroVirGroupesSelectionnezUnGroupe and without toolbar buttons or a
        ' requested name. It lists the distinct group names, shows "Aucun groupe" when there are
        ' none, and rebinds only on change or a forced refresh. The result is index 0 unless a
        ' non-forced drop-down call restores the previous position.
        Dim blnTableauIdentique As Boolean = False '21/01/13

        Dim dt As New DataTable
        Dim dtTableAConvertir As New DataTable '21/01/13
        Dim NewCol As DataColumn
        Dim dv As DataView
        Dim strcommande As String
        Dim intCompteur As Integer = 0
        Dim DRresult As DataRow = Nothing, DRweb_col As DataRow = Nothing
        'Remplir la listbox
        blnTableauIdentique = False
        intCompteur = 0

        NewCol = New DataColumn()
        '15/04/2014 - Interface graphique VIREMENT EN COURS, lorsqu'uen date d'exécution du virement n'est pas renseignée, Virement Euro affiche le groupe d'1 seul benef ou le 1er benef injecté dans l'ydu groupe

        strcommande = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " _
         & "FROM Repere_Beneficiaire " _
         & "GROUP BY Repere_Beneficiaire.BENEF_REPERE;" '17/03/2013
        dt = BaseDeDonnees.RecupererDonneesBase(strcommande, AccesModules.ListeModule.ModuleVIREUR.BDD)

        NewCol.DataType = Type.GetType("System.String")
        NewCol.ColumnName = "BENEF_REPERE"
        dtTableAConvertir.Columns.Add(NewCol)

        For Each DRresult In dt.Rows
            DRweb_col = dtTableAConvertir.NewRow
            ' Group names are cut to their first 10 characters here, so two names that differ only
            ' after the tenth character appear as two identical rows.
            DRweb_col(0) = Left(DRresult(0), 10)
            dtTableAConvertir.Rows.Add(DRweb_col)
        Next

        '13/06/2013 - Avertissement lorsqu'il n'existe pas de groupe - Remplissage du combobox
        If dt.Rows.Count = 0 Then
            ' The test is on the query result, and "Aucun groupe" is inserted at position 0, which
            ' is the only position when the table is empty.
            DRresult = dtTableAConvertir.NewRow
            DRresult(0) = "Aucun groupe"

            dtTableAConvertir.Rows.InsertAt(DRresult, 0)
        End If

        dv = New DataView(dtTableAConvertir)
        dv.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Items.Count > 0 And cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Items.Count = dv.Table.Rows.Count Then
                For Each drv As DataRowView In cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Items
                    If dv.Find(drv.Item(0)) = -1 Then
                        blnTableauIdentique = True
                        Exit For
                    End If
                Next
            Else
                blnTableauIdentique = True
            End If
        Else
            blnTableauIdentique = True
        End If

        If blnTableauIdentique Then
            Dim i As Integer

            ' i is the view position of the current SelectedValue, read before the rebind replaces
            ' the items.
            If blnForcerRafraichissementPanel Then i = 0 Else i = dv.Find(cboselectionVirEuroVirGroupesSelectionnezUnGroupe.SelectedValue)

            cboselectionVirEuroVirGroupesSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirEuroVirGroupesSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirEuroVirGroupesSelectionnezUnGroupe.DataSource = dtTableAConvertir
            If blnDropDownCombo And cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Items.Count > 0 Then
                If i <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionVirEuroVirGroupesSelectionnezUnGroupe.SelectedIndex = i
                Else
                    cboselectionVirEuroVirGroupesSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Items.Count > 0 Then
                cboselectionVirEuroVirGroupesSelectionnezUnGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

    '15/01/2014 - Interface graphique Virements en cours
    Private Sub RechercheMAJPanelRechercheVIREUR_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        'RAZ des variables
        If blnForcerRafraichissementPanel Then
            ' A forced refresh resets the search state and rebinds both the group combo and the
            ' beneficiary-code combo to their first row. The two unconditional calls below then
            ' re-check them against the database without forcing.
            RechercheInitRecherche()
            'RAZ listtbox
            MAJcboselectionVirEuroEncoursPourLeGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionVirEuroEncoursCodeBenef(False, blnForcerRafraichissementPanel)
        End If

        ' Run on every call, these keep the group combo's current selection when its list is
        ' unchanged and rebind it only when groups were added, removed or renamed.
        MAJcboselectionVirEuroEncoursPourLeGroupe(False, False)
        MAJcboselectionVirEuroEncoursCodeBenef(False, False)

    End Sub

    '02/04/13 - Interface graphique VIREMENTS - Ajout d'un groupe de bénéficiaires
    Private Sub MAJcboselectionVirEuroEncoursPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Fills cboselectionVirEuroEncoursPourLeGroupe with every distinct group name, with "TOUS"
        ' always inserted at position 0, so the combo has at least that row and needs no "Aucun
        ' groupe" entry.
        Dim blnTableauIdentique As Boolean = False '21/01/13
        Dim dt As New DataTable
        Dim dtTableAConvertir As New DataTable '21/01/13
        Dim NewCol As DataColumn
        Dim dv As DataView
        Dim strcommande As String
        Dim intCompteur As Integer = 0
        Dim DRresult As DataRow = Nothing, DRweb_col As DataRow = Nothing
        'Remplir la listbox
        blnTableauIdentique = False
        intCompteur = 0

        NewCol = New DataColumn()
        '15/04/2014 - Interface graphique VIREMENT EN COURS, lorsqu'uen date d'exécution du virement n'est pas renseignée, Virement Euro affiche le groupe d'1 seul benef ou le 1er benef injecté dans l'ydu groupe
        strcommande = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " _
         & "FROM Repere_Beneficiaire " _
         & "GROUP BY Repere_Beneficiaire.BENEF_REPERE;" '17/03/2013
        dt = BaseDeDonnees.RecupererDonneesBase(strcommande, AccesModules.ListeModule.ModuleVIREUR.BDD)

        '16/08/2013 - Possibilité d'afficher tous les groupes de bénéficiaires
        NewCol.DataType = Type.GetType("System.String")
        NewCol.ColumnName = "BENEF_REPERE"
        dtTableAConvertir.Columns.Add(NewCol)

        For Each DRresult In dt.Rows
            DRweb_col = dtTableAConvertir.NewRow
            DRweb_col(0) = DRresult(0)
            dtTableAConvertir.Rows.Add(DRweb_col)
        Next
        ' Because "TOUS" is always present, the change test compares the combo's count against the
        ' number of groups plus one; for example, 2 groups give 3 rows, and no group still gives
        ' 1.
        DRresult = dtTableAConvertir.NewRow
        DRresult(0) = "TOUS"
        dtTableAConvertir.Rows.InsertAt(DRresult, 0)

        dv = New DataView(dtTableAConvertir)
        dv.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then
            If cboselectionVirEuroEncoursPourLeGroupe.Items.Count > 0 And cboselectionVirEuroEncoursPourLeGroupe.Items.Count = dv.Table.Rows.Count Then
                For Each drv As DataRowView In cboselectionVirEuroEncoursPourLeGroupe.Items
                    If dv.Find(drv.Item(0)) = -1 Then
                        blnTableauIdentique = True
                        Exit For
                    End If
                Next
            Else
                blnTableauIdentique = True
            End If
        Else
            blnTableauIdentique = True
        End If

        If blnTableauIdentique Then
            Dim i As Integer

            ' Find searches the BENEF_REPERE key of the sorted view, so the current group, or
            ' "TOUS", is located by name, and -1 means it was removed.
            If blnForcerRafraichissementPanel Then i = 0 Else i = dv.Find(cboselectionVirEuroEncoursPourLeGroupe.SelectedValue)

            cboselectionVirEuroEncoursPourLeGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirEuroEncoursPourLeGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirEuroEncoursPourLeGroupe.DataSource = dtTableAConvertir
            ' When called with blnDropDownCombo False, as
            ' RechercheMAJPanelRechercheVIREUR_EN_COURS does, a rebind always selects index 0,
            ' which is "TOUS".
            If blnDropDownCombo And cboselectionVirEuroEncoursPourLeGroupe.Items.Count > 0 Then
                If i <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionVirEuroEncoursPourLeGroupe.SelectedIndex = i
                Else
                    cboselectionVirEuroEncoursPourLeGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirEuroEncoursPourLeGroupe.Items.Count > 0 Then
                cboselectionVirEuroEncoursPourLeGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

#End Region

#End Region

End Module
