' Fills the search-panel combo boxes of the transfer screens from database lookups, and rebinds a
' combo only when the fetched labels differ from what it already shows. Each combo filler runs its
' SQL through RecupererDonneesBase and copies the result into a second DataTable with fixed column
' types. Some fillers add a placeholder row such as "TOUS", "Aucun type" or "Aucun groupe". A
' filler then compares the new labels with the combo's current DataRowView items through a sorted
' DataView. It rebinds the combo to the new table and picks an index only when the item count
' differs, a label is missing or the refresh is forced. The RechercheMAJPanelRecherche methods are
' the panel entry points; all but the pending-transfer one call RechercheInitRecherche on a forced
' refresh before passing the flag down to their fillers.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraPrinting


Partial Module Recherche

#Region " Controles "

    ''' <summary>
    ''' Group label combo of the pending-transfer search.
    ''' RechercheMAJPanelRechercheVIR_BENEFICIAIRES enables it only when labels exist and the
    ''' checkbox is checked, while MAJcbosearchVirementBeneficiairesPourLeGroupe enables it whenever
    ''' the box is checked.
    ''' </summary>
    Friend WithEvents cbosearchVirementBeneficiairesPourLeGroupe As KryptonComboBox
    ''' <summary>
    ''' Checkbox that gates the group combo above; it is itself disabled when REPERE_BENEFICIAIRE
    ''' returns no label.
    ''' </summary>
    Friend WithEvents cesearchVirementBeneficiairesPourLeGroupe As DevExpress.XtraEditors.CheckEdit

#End Region

#Region " Combo Box "

#Region " Port en cours "

#Region " Remise "

    ''' <summary>
    ''' Loads TYPE_REMISE from the BPEURO base and rebinds cboselectionPortEncoursTypeRemise only
    ''' when its labels changed or blnForcerRafraichissementPanel is set; otherwise the combo, its
    ''' binding and its current selection are left exactly as they were.
    ''' </summary>
    Private Sub MAJcboselectionPortEncoursTypeRemise(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tabCombo As New DataTable
        Dim tabCombo2 As New DataTable
        Dim dc As DataColumn
        Dim myDataRow As DataRow = Nothing
        Dim myDataRow2 As DataRow = Nothing
        Dim intRow As Integer
        Dim intColumn As Integer
        Dim intSelection As Integer
        Dim strSql As String
        Dim dvTriview As DataView
        Dim blnRemplir As Boolean

        blnRemplir = False

        'Spécification de la requete
        strSql = "SELECT TYR_LIBELLE, TYR_CODE " & _
                 "FROM TYPE_REMISE;"

        'On récupère les données 
        tabCombo = RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.BPEURO, True)

        'Insert des colonnes dans le tableau
        intColumn = 0
        ' Builds a string label column and a Double code column, so every copied code is held as a
        ' Double whatever numeric type the query returns, which matters for the Object.Equals
        ' search further down.
        Do While intColumn <= 1
            dc = New DataColumn
            Select Case intColumn
                Case 0
                    dc.DataType = System.Type.GetType("System.String")
                    dc.ColumnName = "TYR_LIBELLE"
                Case 1
                    dc.DataType = System.Type.GetType("System.Double")
                    dc.ColumnName = "TYR_CODE"
            End Select
            tabCombo2.Columns.Add(dc)
            intColumn = intColumn + 1
        Loop

        'Insert des lignes dans le tableau
        For Each myDataRow In tabCombo.Rows
            myDataRow2 = tabCombo2.NewRow
            myDataRow2.Item(0) = myDataRow.Item(0)
            myDataRow2.Item(1) = myDataRow.Item(1)
            tabCombo2.Rows.Add(myDataRow2)
        Next

        'Si il n'y a pas de ligne dans le table
        If tabCombo.Rows.Count = 0 Then
            'Insert de ligne ""
            myDataRow2 = tabCombo2.NewRow
            ' An empty TYPE_REMISE gives a single "Aucun type" row with code -1, so the combo is
            ' never left without an item.
            myDataRow2.Item(0) = "Aucun type"
            myDataRow2.Item(1) = -1
            tabCombo2.Rows.Add(myDataRow2)
        End If

        'Remplissage des combos à partir du tableau
        dvTriview = New DataView(tabCombo2)
        ' The view is sorted on the label only so that Find can look labels up; the combo itself
        ' is bound to tabCombo2 in query order, not to this view.
        dvTriview.Sort = "TYR_LIBELLE"

        'On vérifie si il y a une nécessité de remplir le combo
        If Not blnForcerRafraichissementPanel Then
            ' With equal counts, every current item's label must still be found in the new view.
            ' Example: the combo shows A, B and the query gives A, C; the counts match but B is
            ' not found, so the combo is refilled. Only labels are compared, so a changed code
            ' under an unchanged label keeps the old binding. And evaluates both sides.
            If (cboselectionPortEncoursTypeRemise.Items.Count > 0 And cboselectionPortEncoursTypeRemise.Items.Count = dvTriview.Table.Rows.Count) Then
                ' The items are DataRowView objects because an earlier call bound the combo to a
                ' DataTable.
                For Each Lignetable As DataRowView In cboselectionPortEncoursTypeRemise.Items
                    If dvTriview.Find(Lignetable.Item(0)) = -1 Then
                        blnRemplir = True
                        Exit For
                    End If
                Next
            Else
                blnRemplir = True
            End If
        Else
            blnRemplir = True
        End If

        ' On a forced refresh the previous choice is dropped; otherwise the previous SelectedValue
        ' is searched among the new codes, by position in tabCombo2, before the rebind replaces
        ' it.
        If blnRemplir Then
            'Selection du dernier element du combo
            If blnForcerRafraichissementPanel Then
                intSelection = 0
            Else
                intSelection = -1
                ' Object.Equals compares type and value, so only a Double SelectedValue can match
                ' a code here; with no earlier binding nothing matches and intSelection stays -1.
                For intRow = 0 To tabCombo2.Rows.Count - 1
                    If Object.Equals(tabCombo2.Rows(intRow).Item(1), cboselectionPortEncoursTypeRemise.SelectedValue) Then
                        intSelection = intRow
                        Exit For
                    End If
                Next
            End If

            'Remplissage de la combo
            cboselectionPortEncoursTypeRemise.DataSource = tabCombo2
            ' ValueMember makes SelectedValue return TYR_CODE, the value the next call's search
            ' compares against.
            cboselectionPortEncoursTypeRemise.ValueMember = "TYR_CODE"
            cboselectionPortEncoursTypeRemise.DisplayMember = "TYR_LIBELLE"

            'Selection du dernier element de la combo si elle existe.
            If blnDropDownCombo = True And cboselectionPortEncoursTypeRemise.Items.Count > 0 Then
                ' The search leaves -1 when the previous value is not in the new rows, and the
                ' selection then falls back to row 0.
                If intSelection <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionPortEncoursTypeRemise.SelectedIndex = intSelection
                Else
                    cboselectionPortEncoursTypeRemise.SelectedIndex = 0
                End If
            ElseIf cboselectionPortEncoursTypeRemise.Items.Count > 0 Then
                ' Without blnDropDownCombo a refill always lands on row 0, and the index found
                ' above is not used.
                cboselectionPortEncoursTypeRemise.SelectedIndex = 0
            End If
        End If
    End Sub

#End Region

#End Region

#Region " Virement en attente "

#Region " Date d'exécution "

    ''' <summary>
    ''' Refreshes only the execution-date combo, with drop-down selection off; the forced flag is
    ''' passed through without calling RechercheInitRecherche, and this method's own
    ''' blnDropDownCombo is ignored.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIR_VIREMENT_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        MAJcbosearchVirementEnAttenteDateExecution(False, blnForcerRafraichissementPanel)


    End Sub

    ''' <summary>
    ''' Lists the distinct execution dates of transfers whose REV_NUM is NULL for the company in
    ''' gintSocieteSelectionne, the value being concatenated into the SQL, and rebinds the combo
    ''' only when these labels differ from its items.
    ''' </summary>
    Private Sub MAJcbosearchVirementEnAttenteDateExecution(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tabCombo As New DataTable
        Dim tabCombo2 As New DataTable
        Dim dc As DataColumn
        Dim intRow As Integer
        Dim intColumn As Integer
        Dim intSelection As Integer
        Dim strSql As String
        Dim myDataRow As DataRow = Nothing
        Dim myDataRow2 As DataRow = Nothing
        Dim dvTriview As DataView
        Dim blnRemplir As Boolean

        blnRemplir = False

        'Spécification de la requete
        strSql = "SELECT VIREMENT.VIR_EXECUTION AS VIR_EXECUTION FROM VIREMENT " & _
                 "WHERE VIREMENT.REV_NUM IS NULL " & _
                 "AND VIREMENT.SOC_CODE=" & gintSocieteSelectionne & " " & _
                 "GROUP BY VIREMENT.VIR_EXECUTION;"

        'On récupère les données 
        tabCombo = RecupererDonneesBase(strSql, ListeModule.ModuleVirement.BDD, True)

        'Insert des colonnes dans le tableau
        dc = New DataColumn
        ' The column is text, so truncated values, "Non renseignée" and "TOUS" can share it, and
        ' the sort below is a string sort.
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "VIR_EXECUTION"
        tabCombo2.Columns.Add(dc)

        'Insert des lignes dans le tableau
        For Each myDataRow In tabCombo.Rows
            ' A NULL date becomes "Non renseignée"; any other value keeps only the first ten
            ' characters of its text. Two grouped values that share those ten characters give two
            ' identical rows.
            If myDataRow(0) Is System.DBNull.Value Then
                myDataRow2 = tabCombo2.NewRow
                myDataRow2(0) = "Non renseignée"
                tabCombo2.Rows.Add(myDataRow2)
            Else
                myDataRow2 = tabCombo2.NewRow
                myDataRow2(0) = Microsoft.VisualBasic.Left(myDataRow(0), 10)
                tabCombo2.Rows.Add(myDataRow2)
            End If
        Next

        'On ajoute la ligne tous
        myDataRow = tabCombo2.NewRow
        ' "TOUS" is always inserted at table index 0, so it is row 0 of the combo even when no
        ' transfer is pending, and it counts in the refill check.
        myDataRow(0) = "TOUS"
        tabCombo2.Rows.InsertAt(myDataRow, 0)


        'Remplissage des combos à partir du tableau
        dvTriview = New DataView(tabCombo2)
        ' The descending sort serves only the Find lookups of the refill check; the combo shows
        ' table order.
        dvTriview.Sort = "VIR_EXECUTION DESC"

        'On vérifie si il y une nécéssité de remplir le combo
        If Not blnForcerRafraichissementPanel Then
            ' The same label comparison as the other fillers: a count change or a missing label
            ' forces a rebind.
            If (cbosearchVirementEnAttenteDateExecution.Items.Count > 0 And cbosearchVirementEnAttenteDateExecution.Items.Count = dvTriview.Table.Rows.Count) Then
                For Each Lignetable As DataRowView In cbosearchVirementEnAttenteDateExecution.Items
                    If dvTriview.Find(Lignetable.Item(0)) = -1 Then
                        blnRemplir = True
                        Exit For
                    End If
                Next
            Else
                blnRemplir = True
            End If
        Else
            blnRemplir = True
        End If

        If blnRemplir Then
            'Selection du dernier element du combo
            If blnForcerRafraichissementPanel Then
                intSelection = 0
            Else
                ' The previous SelectedValue is mapped to an index by IndexDansTableDeLaVue before
                ' the rebind replaces it; a result of -1 falls back to row 0 when the drop-down
                ' flag is set.
                intSelection = IndexDansTableDeLaVue(dvTriview, cbosearchVirementEnAttenteDateExecution.SelectedValue)
            End If

            'Remplissage de la combo
            cbosearchVirementEnAttenteDateExecution.ValueMember = "VIR_EXECUTION"
            cbosearchVirementEnAttenteDateExecution.DisplayMember = "VIR_EXECUTION"
            cbosearchVirementEnAttenteDateExecution.DataSource = tabCombo2
            'Selection du dernier element de la combo si elle existe.
            If blnDropDownCombo = True And cbosearchVirementEnAttenteDateExecution.Items.Count > 0 Then
                If intSelection <> -1 And Not blnForcerRafraichissementPanel Then
                    cbosearchVirementEnAttenteDateExecution.SelectedIndex = intSelection
                Else
                    cbosearchVirementEnAttenteDateExecution.SelectedIndex = 0
                End If
            ElseIf cbosearchVirementEnAttenteDateExecution.Items.Count > 0 Then
                ' Without the drop-down flag a refill selects row 0, which is "TOUS".
                cbosearchVirementEnAttenteDateExecution.SelectedIndex = 0
            End If
        End If

    End Sub

#End Region

#Region " Bénéficiaires pour le groupe "

    ''' <summary>
    ''' Sets the enabled state of the group checkbox and its combo from whether REPERE_BENEFICIAIRE
    ''' holds any label, without filling the combo; a forced refresh skips the query and only calls
    ''' RechercheInitRecherche.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIR_BENEFICIAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim strSql As String
        Dim tabCombo As New DataTable

        'Si le ctrl n'est pas forcé
        If Not blnForcerRafraichissementPanel Then
            'Spécification de la requete
            strSql = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE " & _
                     "FROM REPERE_BENEFICIAIRE " & _
                     "GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            'On récupère les données 
            tabCombo = RecupererDonneesBase(strSql, ListeModule.ModuleVirement.BDD, True)

            'Si il n'y a pas de ligne dans le tableau on passent le control en enabled false
            If tabCombo.Rows.Count = 0 Then
                ' No labels: both controls are disabled, whatever the checkbox state.
                cesearchVirementBeneficiairesPourLeGroupe.Enabled = False
                cbosearchVirementBeneficiairesPourLeGroupe.Enabled = False
            Else
                cesearchVirementBeneficiairesPourLeGroupe.Enabled = True

                ' With labels, the combo follows the checkbox, the same rule
                ' MAJcbosearchVirementBeneficiairesPourLeGroupe applies.
                If cesearchVirementBeneficiairesPourLeGroupe.Checked = False Then
                    cbosearchVirementBeneficiairesPourLeGroupe.Enabled = False
                Else
                    cbosearchVirementBeneficiairesPourLeGroupe.Enabled = True
                End If
            End If
        Else
            RechercheInitRecherche()
        End If
    End Sub

    ''' <summary>
    ''' Fills the group combo only while the checkbox is checked, enabling the combo first; an
    ''' unchecked box just disables it. blnForcerRafraichissementCombo plays the part of the panel
    ''' flag in the other fillers.
    ''' </summary>
    Private Sub MAJcbosearchVirementBeneficiairesPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementCombo As Boolean = False)
        If cesearchVirementBeneficiairesPourLeGroupe.Checked = True Then
            'On affiche la combo
            cbosearchVirementBeneficiairesPourLeGroupe.Enabled = True

            Dim tabCombo As New DataTable
            Dim tabCombo2 As New DataTable
            Dim dc As DataColumn
            Dim myDataRow As DataRow = Nothing
            Dim myDataRow2 As DataRow = Nothing
            Dim strSql As String
            Dim dvTriview As DataView
            Dim blnRemplir As Boolean
            Dim intColumn As Integer
            Dim intSelection As Integer

            blnRemplir = False
            intSelection = 0
            intColumn = 0

            'Spécification de la requete
            strSql = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE " & _
                     "FROM REPERE_BENEFICIAIRE " & _
                     "GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            'On récupère les données 
            tabCombo = RecupererDonneesBase(strSql, ListeModule.ModuleVirement.BDD, True)

            'Insert des colonnes dans le tableau
            dc = New DataColumn
            ' A single text column named REPERE, matching the alias in the query and the members
            ' bound below.
            dc.DataType = System.Type.GetType("System.String")
            dc.ColumnName = "REPERE"
            tabCombo2.Columns.Add(dc)

            'Insert des lignes dans le tableau
            For Each myDataRow In tabCombo.Rows
                myDataRow2 = tabCombo2.NewRow
                myDataRow2(0) = myDataRow.Item(0)
                tabCombo2.Rows.Add(myDataRow2)
            Next

            'Si il n'y a pas de ligne dans le table
            If tabCombo.Rows.Count = 0 Then
                'Insert de ligne ""
                myDataRow = tabCombo2.NewRow
                ' With no label, "Aucun groupe" becomes the only item and so the only possible
                ' SelectedValue.
                myDataRow.Item(0) = "Aucun groupe"
                tabCombo2.Rows.Add(myDataRow)
            End If

            'Remplissage des combos à partir du tableau
            dvTriview = New DataView(tabCombo2)
            dvTriview.Sort = "REPERE"

            'On vérifie si il y a une nécessité de remplir le combo
            If Not blnForcerRafraichissementCombo Then
                ' A count change or a label missing from the new view forces a rebind; otherwise
                ' the combo keeps its items and selection.
                If (cbosearchVirementBeneficiairesPourLeGroupe.Items.Count > 0 And cbosearchVirementBeneficiairesPourLeGroupe.Items.Count = dvTriview.Table.Rows.Count) Then
                    For Each Lignetable As DataRowView In cbosearchVirementBeneficiairesPourLeGroupe.Items
                        If dvTriview.Find(Lignetable.Item(0)) = -1 Then
                            blnRemplir = True
                            Exit For
                        End If
                    Next
                Else
                    blnRemplir = True
                End If
            Else
                blnRemplir = True
            End If

            If blnRemplir Then
                'Selection du dernier element du combo
                If blnForcerRafraichissementCombo Then
                    intSelection = 0
                Else
                    ' Find gives the position of the previous value in the label-sorted view, or
                    ' -1 when that label is gone.
                    intSelection = dvTriview.Find(cbosearchVirementBeneficiairesPourLeGroupe.SelectedValue)
                End If

                'Remplissage de la combo
                cbosearchVirementBeneficiairesPourLeGroupe.ValueMember = "REPERE"
                cbosearchVirementBeneficiairesPourLeGroupe.DisplayMember = "REPERE"
                ' Members are set before DataSource, as in the other group fillers.
                cbosearchVirementBeneficiairesPourLeGroupe.DataSource = tabCombo2

                'Selection du dernier element de la combo si elle existe.
                If blnDropDownCombo = True And cbosearchVirementBeneficiairesPourLeGroupe.Items.Count > 0 Then
                    If intSelection <> -1 And Not blnForcerRafraichissementCombo Then
                        cbosearchVirementBeneficiairesPourLeGroupe.SelectedIndex = intSelection
                    Else
                        cbosearchVirementBeneficiairesPourLeGroupe.SelectedIndex = 0
                    End If
                ElseIf cbosearchVirementBeneficiairesPourLeGroupe.Items.Count > 0 Then
                    cbosearchVirementBeneficiairesPourLeGroupe.SelectedIndex = 0
                End If
            End If
        Else
            ' Unchecked: the combo is only disabled, and its existing DataSource and items stay
            ' for when the box is checked again.
            cbosearchVirementBeneficiairesPourLeGroupe.Enabled = False
        End If
    End Sub

#End Region

#End Region

#Region " Gestion des groupe de bénéficiaires "

#Region " ComboBox Sélectionnez un groupe "

    ''' <summary>
    ''' A forced refresh runs RechercheInitRecherche first; the combo filler then always runs, with
    ''' drop-down selection off and the requested group name passed on.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIR_GROUPE_BENEF(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
        End If

        MAJcboselectionVirementGroupeDeBenefSelectionnezUnGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)
    End Sub

    ''' <summary>
    ''' Fills the group selector from REPERE_BENEFICIAIRE. When it refills and
    ''' strNomDuGroupeASelectionner is found, it selects that group, so a caller can land on a group
    ''' it has just created or renamed. It also switches on the toolbar buttons that need an
    ''' existing group.
    ''' </summary>
    Private Sub MAJcboselectionVirementGroupeDeBenefSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        Dim tabCombo As New DataTable
        Dim tabCombo2 As New DataTable
        Dim dc As DataColumn
        Dim intRow As Integer
        Dim intColumn As Integer
        Dim intSelection As Integer
        Dim strSql As String
        Dim myDataRow As DataRow = Nothing
        Dim myDataRow2 As DataRow = Nothing
        Dim dvTriview As DataView
        Dim blnRemplir As Boolean

        blnRemplir = False
        intColumn = 0
        intRow = 0

        'Spécification de la requete
        strSql = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " & _
                 "FROM Repere_Beneficiaire " & _
                 "GROUP BY Repere_Beneficiaire.BENEF_REPERE;"

        'On récupère les données 
        tabCombo = RecupererDonneesBase(strSql, ListeModule.ModuleVirement.BDD, True)

        'Insert des colonnes dans le tableau
        dc = New DataColumn
        ' Single text column BENEF_REPERE, the sort key and both members of the combo.
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "BENEF_REPERE"
        tabCombo2.Columns.Add(dc)

        'Insert des lignes dans le tableau
        For Each myDataRow In tabCombo.Rows
            myDataRow2 = tabCombo2.NewRow
            myDataRow2(0) = myDataRow.Item(0)
            tabCombo2.Rows.Add(myDataRow2)
        Next

        'Si il n'y a pas de ligne dans le table
        If tabCombo2.Rows.Count = 0 Then
            'Insert de ligne ""
            myDataRow2 = tabCombo2.NewRow
            ' With no group, the placeholder is the only row and the toolbar buttons are not
            ' touched, so they keep whatever state they already had.
            myDataRow2(0) = "Aucun groupe"
            tabCombo2.Rows.InsertAt(myDataRow2, 0)
        Else
            ' At least one group exists, so delete, modify and add-to-group are enabled; this
            ' method never disables them.
            ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeGroupe, True)
            ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesModifierLeGroupe, True)
            ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterAuGroupe, True)
        End If

        'Remplissage des combos à partir du tableau
        dvTriview = New DataView(tabCombo2)
        dvTriview.Sort = "BENEF_REPERE"

        'On vérifie si il y une nécéssité de remplir le combo
        If Not blnForcerRafraichissementPanel Then
            ' Example: after group B is renamed C, the combo holds A, B and the new rows are A, C;
            ' B is not found, so the combo is refilled and C can be selected. With unchanged
            ' labels no refill happens and the requested name is not applied.
            If (cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 And cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Items.Count = dvTriview.Table.Rows.Count) Then
                For Each Lignetable As DataRowView In cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Items
                    If dvTriview.Find(Lignetable.Item(0)) = -1 Then
                        blnRemplir = True
                        Exit For
                    End If
                Next
            Else
                blnRemplir = True
            End If
        Else
            blnRemplir = True
        End If

        If blnRemplir Then
            'Selection du dernier element du combo
            If blnForcerRafraichissementPanel Then
                intSelection = 0
            ElseIf strNomDuGroupeASelectionner <> Nothing Then
                ' Reached only for a non-empty name, since <> Nothing on a String treats Nothing
                ' and an empty string alike; Find returns the name's position in the sorted view
                ' or -1.
                intSelection = dvTriview.Find(strNomDuGroupeASelectionner)
            Else
                ' Without a requested name, the previous SelectedValue is looked up before the
                ' rebind.
                intSelection = dvTriview.Find(cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectedValue)
            End If

            'Remplissage de la combo
            cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.DataSource = tabCombo2

            'Selection du dernier element de la combo si elle existe.
            If blnDropDownCombo = True And cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                If intSelection <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = intSelection
                Else
                    cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                ' Unlike the other fillers, the path without the drop-down flag still applies a
                ' requested name that was found; a forced refresh has set intSelection to 0, so it
                ' selects row 0 either way.
                If strNomDuGroupeASelectionner <> Nothing And intSelection <> -1 Then
                    cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = intSelection
                Else
                    cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

#End Region

#End Region

#Region " Panel Virements en cours "

#Region " Sélectionner le(s) virement(s) copié(s) "


#Region " Sélectionnez un groupe "

    ''' <summary>
    ''' A forced refresh runs RechercheInitRecherche and a forced refill. The unforced call that
    ''' follows runs in every case and queries again, rebinding only if the labels changed between
    ''' the two queries.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIR_VIREMENTS_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'Lors du changement de langeur, on ne relance pas la requete
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            MAJcboselectionVirementVirGroupesSelectionnezUnGroupe(False, blnForcerRafraichissementPanel)
        End If

        MAJcboselectionVirementVirGroupesSelectionnezUnGroupe(False, False)
    End Sub

    ''' <summary>
    ''' Group selector of the in-progress transfers panel. It follows the group-management filler
    ''' but cuts labels to ten characters and handles neither toolbar buttons nor a requested name.
    ''' </summary>
    Private Sub MAJcboselectionVirementVirGroupesSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tabCombo As New DataTable
        Dim tabCombo2 As New DataTable
        Dim dc As DataColumn
        Dim intRow As Integer
        Dim intColumn As Integer
        Dim intSelection As Integer
        Dim strSql As String
        Dim myDataRow As DataRow = Nothing
        Dim myDataRow2 As DataRow = Nothing
        Dim dvTriview As DataView
        Dim blnRemplir As Boolean

        blnRemplir = False
        intColumn = 0
        intRow = 0

        'Spécification de la requete
        strSql = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " & _
                 "FROM Repere_Beneficiaire " & _
                 "GROUP BY Repere_Beneficiaire.BENEF_REPERE;"

        'On récupère les données 
        tabCombo = RecupererDonneesBase(strSql, ListeModule.ModuleVirement.BDD, True)

        'Insert des colonnes dans le tableau
        dc = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "BENEF_REPERE"
        tabCombo2.Columns.Add(dc)

        'Insert des lignes dans le tableau
        For Each myDataRow In tabCombo.Rows
            myDataRow2 = tabCombo2.NewRow
            ' Only the first ten characters of each label are kept, so longer names show shortened
            ' and two names sharing those characters give identical rows; the refill check
            ' compares these shortened labels.
            myDataRow2(0) = Microsoft.VisualBasic.Left(myDataRow(0), 10)
            tabCombo2.Rows.Add(myDataRow2)
        Next

        'Si il n'y a pas de ligne dans le table
        If tabCombo.Rows.Count = 0 Then
            'Insert de ligne ""
            myDataRow = tabCombo2.NewRow
            ' The placeholder goes in only when the query returned nothing, so it is then the only
            ' row.
            myDataRow.Item(0) = "Aucun groupe"
            tabCombo2.Rows.InsertAt(myDataRow, 0)
        End If

        'Remplissage des combos à partir du tableau
        dvTriview = New DataView(tabCombo2)
        dvTriview.Sort = "BENEF_REPERE"

        'On vérifie si il y une nécéssité de remplir le combo
        If Not blnForcerRafraichissementPanel Then
            If (cboselectionVirementVirGroupesSelectionnezUnGroupe.Items.Count > 0 And cboselectionVirementVirGroupesSelectionnezUnGroupe.Items.Count = dvTriview.Table.Rows.Count) Then
                For Each Lignetable As DataRowView In cboselectionVirementVirGroupesSelectionnezUnGroupe.Items
                    If dvTriview.Find(Lignetable.Item(0)) = -1 Then
                        blnRemplir = True
                        Exit For
                    End If
                Next
            Else
                blnRemplir = True
            End If
        Else
            blnRemplir = True
        End If

        If blnRemplir Then
            'Selection du dernier element du combo
            If blnForcerRafraichissementPanel Then
                intSelection = 0
            Else
                ' Find locates the previous value among the shortened labels, or returns -1 when
                ' it is gone.
                intSelection = dvTriview.Find(cboselectionVirementVirGroupesSelectionnezUnGroupe.SelectedValue)
            End If

            'Remplissage de la combo
            cboselectionVirementVirGroupesSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirementVirGroupesSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirementVirGroupesSelectionnezUnGroupe.DataSource = tabCombo2

            'Selection du dernier element de la combo si elle existe.
            If blnDropDownCombo = True And cboselectionVirementVirGroupesSelectionnezUnGroupe.Items.Count > 0 Then
                If intSelection <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionVirementVirGroupesSelectionnezUnGroupe.SelectedIndex = intSelection
                Else
                    cboselectionVirementVirGroupesSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirementVirGroupesSelectionnezUnGroupe.Items.Count > 0 Then
                ' A refill without the drop-down flag selects row 0.
                cboselectionVirementVirGroupesSelectionnezUnGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

#End Region

#End Region

#Region " Panel de virements en cours "

    ''' <summary>
    ''' A forced refresh initialises the search and force-refills the group and beneficiary-code
    ''' combos. The two unforced calls after it run in every case, so a forced refresh calls each
    ''' filler twice.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIR_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        'Lors du changement de langeur, on ne relance pas la requete pour les combos Bénéficiaire pour le groupe et Sélectionnez un groupe
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            MAJcboselectionVirementEncoursPourLeGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionVirementEncoursCodeBenef(False, blnForcerRafraichissementPanel)
        End If

        MAJcboselectionVirementEncoursPourLeGroupe(False, False)
        MAJcboselectionVirementEncoursCodeBenef(False, False)
    End Sub

    ''' <summary>
    ''' Group filter of the in-progress transfers panel: the labels are always preceded by "TOUS",
    ''' so an empty REPERE_BENEFICIAIRE leaves "TOUS" as the only item.
    ''' </summary>
    Private Sub MAJcboselectionVirementEncoursPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim tabCombo As New DataTable
        Dim tabCombo2 As New DataTable
        Dim dc As DataColumn
        Dim intRow As Integer
        Dim intColumn As Integer
        Dim intSelection As Integer
        Dim strSql As String
        Dim myDataRow As DataRow = Nothing
        Dim myDataRow2 As DataRow = Nothing
        Dim dvTriview As DataView
        Dim blnRemplir As Boolean

        blnRemplir = False
        intColumn = 0
        intRow = 0

        'Spécification de la requete
        strSql = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " & _
                 "FROM Repere_Beneficiaire " & _
                 "GROUP BY Repere_Beneficiaire.BENEF_REPERE;"

        'On récupère les données 
        tabCombo = RecupererDonneesBase(strSql, ListeModule.ModuleVirement.BDD, True)

        'Insert des colonnes dans le tableau
        dc = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "BENEF_REPERE"
        tabCombo2.Columns.Add(dc)

        'Insert des lignes dans le tableau
        For Each myDataRow In tabCombo.Rows
            myDataRow2 = tabCombo2.NewRow
            myDataRow2(0) = myDataRow.Item(0)
            tabCombo2.Rows.Add(myDataRow2)
        Next

        ' "TOUS" is inserted at table index 0 in every case, and the view used for the check sorts
        ' it with the labels.
        myDataRow2 = tabCombo2.NewRow
        myDataRow2(0) = "TOUS"
        tabCombo2.Rows.InsertAt(myDataRow2, 0)

        'Remplissage des combos à partir du tableau
        dvTriview = New DataView(tabCombo2)
        dvTriview.Sort = "BENEF_REPERE"

        'On vérifie si il y une nécéssité de remplir le combo
        If Not blnForcerRafraichissementPanel Then
            ' Example: the combo holds TOUS, A, B (3 items) and the query now returns A, B, C,
            ' giving a 4-row table; the counts differ, so the combo is rebound.
            If (cboselectionVirementEncoursPourLeGroupe.Items.Count > 0 And cboselectionVirementEncoursPourLeGroupe.Items.Count = dvTriview.Table.Rows.Count) Then
                For Each Lignetable As DataRowView In cboselectionVirementEncoursPourLeGroupe.Items
                    If dvTriview.Find(Lignetable.Item(0)) = -1 Then
                        blnRemplir = True
                        Exit For
                    End If
                Next
            Else
                blnRemplir = True
            End If
        Else
            blnRemplir = True
        End If

        If blnRemplir Then
            'Selection du dernier element du combo
            If blnForcerRafraichissementPanel Then
                intSelection = 0
            Else
                ' IndexDansTableDeLaVue turns the previous SelectedValue into an index before the
                ' rebind replaces it.
                intSelection = IndexDansTableDeLaVue(dvTriview, cboselectionVirementEncoursPourLeGroupe.SelectedValue)
            End If

            'Remplissage de la combo
            cboselectionVirementEncoursPourLeGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirementEncoursPourLeGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirementEncoursPourLeGroupe.DataSource = tabCombo2

            'Selection du dernier element de la combo si elle existe.
            If blnDropDownCombo = True And cboselectionVirementEncoursPourLeGroupe.Items.Count > 0 Then
                If intSelection <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionVirementEncoursPourLeGroupe.SelectedIndex = intSelection
                Else
                    cboselectionVirementEncoursPourLeGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirementEncoursPourLeGroupe.Items.Count > 0 Then
                ' A refill without the drop-down flag resets the filter to row 0, which is "TOUS".
                cboselectionVirementEncoursPourLeGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

#End Region

#End Region

#End Region

End Module
