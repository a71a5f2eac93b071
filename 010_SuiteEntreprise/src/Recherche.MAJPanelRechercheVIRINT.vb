' Refreshes the combo boxes and check boxes of the transfer search panels from the database. Each
' MAJcbo method follows the same path: it runs a grouped query, copies the rows into a one- or
' two-column table, and adds a sentinel row ("TOUS" or "Aucun groupe"). It then builds a sorted
' DataView that is used only for lookups. The combo is rebound only when forced or when its
' current items no longer match that view, after which a selection is restored by position.
' Several RechercheMAJPanel entry points, when forced, call RechercheInitRecherche and a forced
' refresh, then an unforced refresh that changes nothing if the data is unchanged.
Imports System.Linq
Imports System.Data.SqlClient

Imports ADODB

Imports TurboDLL
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports Newtonsoft.Json

Partial Module Recherche

    ''' <summary>
    ''' Fills the combo of beneficiaries of the selected company that have a domiciliation of type
    ''' '1' and a country in the European list. When blnForcerRafraichissementPanel is True, the
    ''' combo is always rebound and the first row is selected. Otherwise it is rebound only if its
    ''' items differ from the fresh data, and the current text is used to restore the selection when
    ''' blnDropDownCombo is True.
    ''' </summary>
    Private Sub MAJcboselectionVirEuroEncoursCodeBenef(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim dtbDATATABLE As New DataTable
        Dim dtbDATATABLE_COMBO As New DataTable
        Dim dcoDATACOLUMN As DataColumn
        Dim dvwDATAVIEW As DataView
        Dim X As Integer
        Dim drwDATAROW, drwDATAROW_VIDE As DataRow
        Dim blnRafraichissementCombo As Boolean
        Dim idxIndex As Integer

        blnRafraichissementCombo = False
        X = 0
        drwDATAROW = Nothing
        drwDATAROW_VIDE = Nothing
        '///C'est parti

        '///Récupère le code des bénéficiaires ayant des virements EURO en cours 14/10/2010
        Dim strSQL As String = "SELECT first(Beneficiaire.BENEF_CODE) AS BENEF_CODE, Beneficiaire.ID_BENEF AS ID_BENEF " & _
        "FROM Beneficiaire, Domiciliation_Beneficiaire, SOCIETE_Beneficiaire " & _
        "WHERE Beneficiaire.ID_BENEF=SOCIETE_Beneficiaire.ID_BENEF AND Domiciliation_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " AND Domiciliation_Beneficiaire.DOB_TYPE='1' AND BENEF_CODEPAYS In (" & gstrListePaysEuropeens & ")" & _
        " GROUP BY Beneficiaire.ID_BENEF ORDER BY first(Beneficiaire.BENEF_CODE);"

        ' The company code and the country list are concatenated straight into the SQL, so
        ' gstrListePaysEuropeens must already be a list that is valid inside IN (...). Grouping on
        ' ID_BENEF with first() collapses the repeated rows that the three-table join yields when
        ' a beneficiary has several matching domiciliations, so each beneficiary gives one row.
        dtbDATATABLE = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Builds the two typed columns of the combo table, string BENEF_CODE then double ID_BENEF,
        ' in the same order as the query so rows can be copied by position.
        For X = 0 To 1
            dcoDATACOLUMN = New DataColumn()
            Select Case X
                Case 0
                    dcoDATACOLUMN.DataType = Type.GetType("System.String")
                    dcoDATACOLUMN.ColumnName = "BENEF_CODE"
                Case 1
                    dcoDATACOLUMN.DataType = Type.GetType("System.Double")
                    dcoDATACOLUMN.ColumnName = "ID_BENEF"
            End Select
            'Build the Data Table
            dtbDATATABLE_COMBO.Columns.Add(dcoDATACOLUMN)
        Next

        'Récupère les données
        For Each drwDATAROW In dtbDATATABLE.Rows

            drwDATAROW_VIDE = dtbDATATABLE_COMBO.NewRow

            ' Copying by position relies on the query returning BENEF_CODE in column 0 and
            ' ID_BENEF in column 1.
            drwDATAROW_VIDE.Item(0) = drwDATAROW.Item(0)
            drwDATAROW_VIDE.Item(1) = drwDATAROW.Item(1)

            dtbDATATABLE_COMBO.Rows.Add(drwDATAROW_VIDE)
        Next

        ' The "TOUS" row carries the value -1 and is inserted at table position 0, so it is the
        ' first item the combo shows.
        drwDATAROW = dtbDATATABLE_COMBO.NewRow
        drwDATAROW.Item(0) = "TOUS"
        drwDATAROW.Item(1) = -1
        dtbDATATABLE_COMBO.Rows.InsertAt(drwDATAROW, 0)

        '///On met les données en DataView
        dvwDATAVIEW = New DataView(dtbDATATABLE_COMBO)
        ' Sorting on BENEF_CODE makes Find search by code. The combo itself is bound to the
        ' unsorted table, so "TOUS" stays first there even though it sorts among the codes in the
        ' view.
        dvwDATAVIEW.Sort = "BENEF_CODE"

        If blnForcerRafraichissementPanel = False Then
            ' No rebind happens when the combo already holds as many items as the new table,
            ' sentinel included, and every item's code is found in the view. Example: the combo
            ' shows TOUS plus 3 codes and the query returns the same 3; the counts are 4 and 4,
            ' all codes are found, and the combo and its selection are left untouched. A different
            ' count or an unknown code forces a rebind.
            If (cboselectionVirEuroEncoursCodeBenef.Items.Count > 0) And (cboselectionVirEuroEncoursCodeBenef.Items.Count = dvwDATAVIEW.Table.Rows.Count) Then
                'Assuming the count match
                For Each Row As DataRowView In cboselectionVirEuroEncoursCodeBenef.Items
                    ' Find returns -1 when the key is absent from the sorted column, which is
                    ' enough to mark the combo as stale.
                    If dvwDATAVIEW.Find(Row.Item(0)) = -1 Then
                        blnRafraichissementCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichissementCombo = True
            End If
        Else
            blnRafraichissementCombo = True
        End If

        If blnRafraichissementCombo = True Then

            ' The current text is looked up while the old items are still bound, before DataSource
            ' is replaced. Find gives a position in the sorted view, or -1 when the text is not
            ' among the new codes.
            If blnForcerRafraichissementPanel Then
                idxIndex = 0
            Else
                'previous selected index
                idxIndex = dvwDATAVIEW.Find(cboselectionVirEuroEncoursCodeBenef.Text)
            End If

            ' With these members set, the combo displays codes and SelectedValue returns ID_BENEF,
            ' which is -1 for "TOUS".
            cboselectionVirEuroEncoursCodeBenef.ValueMember = "ID_BENEF"
            cboselectionVirEuroEncoursCodeBenef.DisplayMember = "BENEF_CODE"
            cboselectionVirEuroEncoursCodeBenef.DataSource = dtbDATATABLE_COMBO

            If blnDropDownCombo And cboselectionVirEuroEncoursCodeBenef.Items.Count > 0 Then
                ' The view position is turned back into the table row index with Rows.IndexOf,
                ' because the combo follows table order (TOUS first, then query order) while the
                ' view is sorted by code.
                If (idxIndex <> -1) And Not blnForcerRafraichissementPanel Then
                    'set the listvalue to the previously selected index
                    cboselectionVirEuroEncoursCodeBenef.SelectedIndex = dtbDATATABLE_COMBO.Rows.IndexOf(dvwDATAVIEW(idxIndex).Row)
                Else
                    'No item selected
                    cboselectionVirEuroEncoursCodeBenef.SelectedIndex = 0
                End If
            ElseIf cboselectionVirEuroEncoursCodeBenef.Items.Count > 0 Then
                ' Outside drop-down mode, any rebind resets the selection to the first item,
                ' "TOUS".
                cboselectionVirEuroEncoursCodeBenef.SelectedIndex = 0
            End If
        Else
            '///Do Nothing
        End If

    End Sub
    ''' <summary>
    ''' Entry point for the pending-transfers panel. It always passes False for drop-down mode, so
    ''' whenever a rebind occurs the first item, "TOUS", is selected.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIRINT_VIREMENT_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        MAJcbosearchVirIntEnAttentePourLaDate(False, blnForcerRafraichissementPanel)
    End Sub

    ''' <summary>
    ''' Fills the date combo with the distinct execution values of the selected company's transfers
    ''' whose REV_NUM is null. "TOUS" is the first item and the lookup view is sorted in descending
    ''' order.
    ''' </summary>
    Private Sub MAJcbosearchVirIntEnAttentePourLaDate(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim dtbDATATABLE As New DataTable
        Dim dtbDATATABLE_COMBO As New DataTable
        Dim dcoDATACOLUMN As DataColumn
        Dim dvwDATAVIEW As DataView
        Dim X As Integer
        Dim drwDATAROW, drwDATAROW_VIDE As DataRow
        Dim blnRafraichissementCombo As Boolean
        Dim idxIndex As Integer
        Dim strVirintExecution As String

        blnRafraichissementCombo = False
        X = 0
        drwDATAROW = Nothing
        drwDATAROW_VIDE = Nothing

        dcoDATACOLUMN = New DataColumn()
        '///C'est parti

        Dim strSQL As String = "SELECT VIREMENT.VIR_EXECUTION AS VIR_EXECUTION " & _
             "FROM VIREMENT WHERE VIREMENT.REV_NUM IS NULL AND VIREMENT.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY VIREMENT.VIR_EXECUTION;"

        ' The grouping is on the full VIR_EXECUTION value; the shortening happens only later,
        ' while the rows are copied.
        dtbDATATABLE = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)


        dcoDATACOLUMN.DataType = Type.GetType("System.String")
        dcoDATACOLUMN.ColumnName = "VIRINT_EXECUTION"
        'Build the Data Table
        dtbDATATABLE_COMBO.Columns.Add(dcoDATACOLUMN)

        'Récupère les données dans la copie de la table des intitulés de la zone modifiée
        For Each drwDATAROW In dtbDATATABLE.Rows

            ' A null execution value is shown as the label "Non renseignée" instead of an empty
            ' entry.
            If drwDATAROW.Item(0) Is DBNull.Value Then
                drwDATAROW_VIDE = dtbDATATABLE_COMBO.NewRow
                drwDATAROW_VIDE.Item(0) = "Non renseignée"
                dtbDATATABLE_COMBO.Rows.Add(drwDATAROW_VIDE)
            Else
                ' Left converts the value to text and keeps its first 10 characters, so a
                ' 19-character value keeps only its first 10. Distinct values that share those 10
                ' characters therefore produce repeated combo entries.
                strVirintExecution = Left(drwDATAROW.Item(0), 10)
                drwDATAROW_VIDE = dtbDATATABLE_COMBO.NewRow
                drwDATAROW_VIDE.Item(0) = strVirintExecution
                dtbDATATABLE_COMBO.Rows.Add(drwDATAROW_VIDE)
            End If
        Next

        drwDATAROW = dtbDATATABLE_COMBO.NewRow
        drwDATAROW.Item(0) = "TOUS"
        ' The only column is the text itself, so "TOUS" needs no separate value. Inserting it at
        ' position 0 keeps it at the top of the combo.
        dtbDATATABLE_COMBO.Rows.InsertAt(drwDATAROW, 0)

        '///On met les données en DataView
        dvwDATAVIEW = New DataView(dtbDATATABLE_COMBO)
        ' The descending order affects only Find lookups; the combo lists rows in table order.
        dvwDATAVIEW.Sort = "VIRINT_EXECUTION DESC"

        If blnForcerRafraichissementPanel = False Then
            ' Same rebind test as the beneficiary combo: a matching count with every item found
            ' leaves the combo untouched.
            If (cbosearchVirIntEnAttentePourLaDate.Items.Count > 0) And (cbosearchVirIntEnAttentePourLaDate.Items.Count = dvwDATAVIEW.Table.Rows.Count) Then
                'Assuming the count match
                For Each Row As DataRowView In cbosearchVirIntEnAttentePourLaDate.Items
                    If dvwDATAVIEW.Find(Row.Item(0)) = -1 Then
                        blnRafraichissementCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichissementCombo = True
            End If
        Else
            blnRafraichissementCombo = True
        End If

        If blnRafraichissementCombo = True Then

            ' The previous selection is located with IndexDansTableDeLaVue, which receives the
            ' view and the current SelectedValue. This lookup runs before the data source is
            ' replaced.
            If blnForcerRafraichissementPanel Then
                idxIndex = 0
            Else
                'previous selected index
                idxIndex = IndexDansTableDeLaVue(dvwDATAVIEW, cbosearchVirIntEnAttentePourLaDate.SelectedValue)
            End If

            ' Value and display use the same column, so SelectedValue is the shown text, for
            ' example "TOUS" or "Non renseignée".
            cbosearchVirIntEnAttentePourLaDate.ValueMember = "VIRINT_EXECUTION"
            cbosearchVirIntEnAttentePourLaDate.DisplayMember = "VIRINT_EXECUTION"
            cbosearchVirIntEnAttentePourLaDate.DataSource = dtbDATATABLE_COMBO

            ' The earlier position is restored only when blnDropDownCombo is True. The panel
            ' wrapper passes False, so its rebinds always land on index 0.
            If blnDropDownCombo And cbosearchVirIntEnAttentePourLaDate.Items.Count > 0 Then
                If (idxIndex <> -1) And Not blnForcerRafraichissementPanel Then
                    'set the listvalue to the previously selected index
                    cbosearchVirIntEnAttentePourLaDate.SelectedIndex = idxIndex
                Else
                    'No item selected
                    cbosearchVirIntEnAttentePourLaDate.SelectedIndex = 0
                End If
            ElseIf cbosearchVirIntEnAttentePourLaDate.Items.Count > 0 Then
                cbosearchVirIntEnAttentePourLaDate.SelectedIndex = 0
            End If

        Else
            '///Do Nothing
        End If

    End Sub

    ''' <summary>
    ''' When not forced, this only checks whether any group name exists in REPERE_BENEFICIAIRE and
    ''' sets the enabled state of the group check box and combo. When forced, it only calls
    ''' RechercheInitRecherche. The combo contents are filled by
    ''' MAJcbosearchVirIntBeneficiairesPourLeGroupe.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIRINT_BENEFICIAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim dtbDATATABLE As DataTable
        Dim strSQL As String

        If Not blnForcerRafraichissementPanel Then

            dtbDATATABLE = New DataTable
            strSQL = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE FROM REPERE_BENEFICIAIRE GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
            dtbDATATABLE = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

            ' With no group names the group filter cannot be used, so both controls are disabled
            ' before leaving early.
            If dtbDATATABLE.Rows.Count = 0 Then
                cesearchVirIntBeneficiairesPourLeGroupe.Enabled = False
                cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = False
                Exit Sub
            Else
                cesearchVirIntBeneficiairesPourLeGroupe.Enabled = True

                ' The combo is usable only while the check box is ticked; the check box itself
                ' stays enabled as long as groups exist.
                If cesearchVirIntBeneficiairesPourLeGroupe.Checked = False Then
                    cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = False
                Else
                    cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = True
                End If

            End If

        Else

            RechercheInitRecherche()

        End If

    End Sub

    ''' <summary>
    ''' The whole refresh runs only while the group check box is ticked; otherwise the combo is
    ''' simply disabled. Here the forcing flag is named blnForcerRafraichissementCombo.
    ''' </summary>
    Private Sub MAJcbosearchVirIntBeneficiairesPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementCombo As Boolean = False)

        If cesearchVirIntBeneficiairesPourLeGroupe.Checked = True Then

            cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = True

            Dim dtbDATATABLE As New DataTable
            Dim dtbDATATABLE_COMBO As New DataTable
            Dim dcoDATACOLUMN As DataColumn
            Dim dvwDATAVIEW As DataView
            Dim X As Integer
            Dim drwDATAROW, drwDATAROW_VIDE As DataRow
            Dim blnRafraichissementCombo As Boolean
            Dim idxIndex As Integer

            blnRafraichissementCombo = False
            X = 0
            drwDATAROW = Nothing
            drwDATAROW_VIDE = Nothing

            dcoDATACOLUMN = New DataColumn()
            '///C'est parti

            Dim strSQL As String = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE FROM REPERE_BENEFICIAIRE GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            ' Reads the distinct group names; unlike the transfer queries, this one is not
            ' filtered by company.
            dtbDATATABLE = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)


            dcoDATACOLUMN.DataType = Type.GetType("System.String")
            dcoDATACOLUMN.ColumnName = "REPERE"
            'Build the Data Table
            dtbDATATABLE_COMBO.Columns.Add(dcoDATACOLUMN)

            'Récupère les données dans la copie de la table des intitulés de la zone modifiée
            For Each drwDATAROW In dtbDATATABLE.Rows
                drwDATAROW_VIDE = dtbDATATABLE_COMBO.NewRow
                drwDATAROW_VIDE.Item(0) = drwDATAROW.Item(0)
                dtbDATATABLE_COMBO.Rows.Add(drwDATAROW_VIDE)
            Next

            ' This combo has no "TOUS" row. When no group exists, a single "Aucun groupe" row is
            ' added so the combo still has one item to select.
            If dtbDATATABLE.Rows.Count = 0 Then
                drwDATAROW = dtbDATATABLE_COMBO.NewRow
                drwDATAROW.Item(0) = "Aucun groupe"
                dtbDATATABLE_COMBO.Rows.Add(drwDATAROW)
            End If

            '///On met les données en DataView
            dvwDATAVIEW = New DataView(dtbDATATABLE_COMBO)
            dvwDATAVIEW.Sort = "REPERE"

            If blnForcerRafraichissementCombo = False Then
                ' Same rebind test as the other combos, compared on REPERE.
                If (cbosearchVirIntBeneficiairesPourLeGroupe.Items.Count > 0) And (cbosearchVirIntBeneficiairesPourLeGroupe.Items.Count = dvwDATAVIEW.Table.Rows.Count) Then
                    'Assuming the count match
                    For Each Row As DataRowView In cbosearchVirIntBeneficiairesPourLeGroupe.Items
                        If dvwDATAVIEW.Find(Row.Item(0)) = -1 Then
                            blnRafraichissementCombo = True
                            Exit For
                        End If
                    Next
                Else
                    blnRafraichissementCombo = True
                End If
            Else
                blnRafraichissementCombo = True
            End If

            If blnRafraichissementCombo = True Then

                ' When forced, position 0 is the target. Otherwise the current SelectedValue is
                ' looked up in the sorted view, giving -1 if that group no longer exists.
                If blnForcerRafraichissementCombo Then
                    idxIndex = 0
                Else
                    'previous selected index
                    idxIndex = dvwDATAVIEW.Find(cbosearchVirIntBeneficiairesPourLeGroupe.SelectedValue)
                End If

                cbosearchVirIntBeneficiairesPourLeGroupe.ValueMember = "REPERE"
                cbosearchVirIntBeneficiairesPourLeGroupe.DisplayMember = "REPERE"
                cbosearchVirIntBeneficiairesPourLeGroupe.DataSource = dtbDATATABLE_COMBO

                If blnDropDownCombo And cbosearchVirIntBeneficiairesPourLeGroupe.Items.Count > 0 Then
                    ' A found position is applied only in drop-down mode; a -1 result or forcing
                    ' falls back to the first item.
                    If (idxIndex <> -1) And Not blnForcerRafraichissementCombo Then
                        'set the listvalue to the previously selected index
                        cbosearchVirIntBeneficiairesPourLeGroupe.SelectedIndex = idxIndex
                    Else
                        'No item selected
                        cbosearchVirIntBeneficiairesPourLeGroupe.SelectedIndex = 0
                    End If
                ElseIf cbosearchVirIntBeneficiairesPourLeGroupe.Items.Count > 0 Then
                    ' Without drop-down mode a rebind always selects the first item.
                    cbosearchVirIntBeneficiairesPourLeGroupe.SelectedIndex = 0
                Else
                    '///Do Nothing
                End If

            Else
                '///Do Nothing
            End If

        Else
            cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Entry point for the beneficiary-group panel. Forcing first calls RechercheInitRecherche; the
    ''' group combo is then refreshed once with drop-down mode off, passing on the name of the group
    ''' to select.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIRINT_GROUPE_BENEF(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
        End If

        MAJcboselectionVirIntGroupeDeBenefSelectionnezUnGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

    End Sub

    ''' <summary>
    ''' Fills the group-selection combo with the distinct group names and, when at least one group
    ''' exists, enables the delete, modify and add-to-group toolbar buttons. A non-empty
    ''' strNomDuGroupeASelectionner decides which group is selected after a rebind, taking priority
    ''' over the current selection.
    ''' </summary>
    Private Sub MAJcboselectionVirIntGroupeDeBenefSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        Dim dtbDATATABLE As New DataTable
        Dim dtbDATATABLE_COMBO As New DataTable
        Dim dcoDATACOLUMN As DataColumn
        Dim dvwDATAVIEW As DataView
        Dim X As Integer
        Dim drwDATAROW, drwDATAROW_VIDE As DataRow
        Dim blnRafraichissementCombo As Boolean
        Dim idxIndex As Integer

        blnRafraichissementCombo = False
        X = 0
        drwDATAROW = Nothing
        drwDATAROW_VIDE = Nothing

        dcoDATACOLUMN = New DataColumn()
        '///C'est parti

        Dim strSQL As String = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE FROM Repere_Beneficiaire GROUP BY Repere_Beneficiaire.BENEF_REPERE;"

        dtbDATATABLE = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        dcoDATACOLUMN.DataType = Type.GetType("System.String")
        dcoDATACOLUMN.ColumnName = "BENEF_REPERE"
        'Build the Data Table
        dtbDATATABLE_COMBO.Columns.Add(dcoDATACOLUMN)

        'Récupère les données dans la copie de la table des intitulés de la zone modifiée
        For Each drwDATAROW In dtbDATATABLE.Rows
            drwDATAROW_VIDE = dtbDATATABLE_COMBO.NewRow
            drwDATAROW_VIDE.Item(0) = drwDATAROW.Item(0)
            dtbDATATABLE_COMBO.Rows.Add(drwDATAROW_VIDE)
        Next

        ' With no groups, "Aucun groupe" becomes the only item and the toolbar buttons are not
        ' changed here; they are enabled only when at least one group was read.
        If dtbDATATABLE_COMBO.Rows.Count = 0 Then
            drwDATAROW = dtbDATATABLE_COMBO.NewRow
            drwDATAROW.Item(0) = "Aucun groupe"
            dtbDATATABLE_COMBO.Rows.InsertAt(drwDATAROW, 0)
        Else
            'We enable some toolbar buttons
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesSupprimerLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesModifierLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesAjouterAuGroupe, True)
        End If

        '///On met les données en DataView
        dvwDATAVIEW = New DataView(dtbDATATABLE_COMBO)
        dvwDATAVIEW.Sort = "BENEF_REPERE"

        If blnForcerRafraichissementPanel = False Then
            If (cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0) And (cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Items.Count = dvwDATAVIEW.Table.Rows.Count) Then
                'Assuming the count match
                For Each Row As DataRowView In cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Items
                    If dvwDATAVIEW.Find(Row.Item(0)) = -1 Then
                        blnRafraichissementCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichissementCombo = True
            End If
        Else
            blnRafraichissementCombo = True
        End If

        If blnRafraichissementCombo = True Then

            ' The target position is chosen in this order: 0 when forced, then the requested
            ' name's position in the sorted view, then the current SelectedValue's position. In
            ' VB, comparing a String with Nothing treats Nothing as an empty string, so an empty
            ' name counts as no name.
            If blnForcerRafraichissementPanel Then
                idxIndex = 0
            ElseIf strNomDuGroupeASelectionner <> Nothing Then
                'previous selected index
                idxIndex = dvwDATAVIEW.Find(strNomDuGroupeASelectionner)
            Else
                'previous selected index
                idxIndex = dvwDATAVIEW.Find(cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectedValue)
            End If

            cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.DataSource = dtbDATATABLE_COMBO

            If blnDropDownCombo And cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                If (idxIndex <> -1) And Not blnForcerRafraichissementPanel Then
                    'set the listvalue to the previously selected index
                    cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = idxIndex
                Else
                    'No item selected
                    cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Items.Count > 0 Then
                ' The panel wrapper reaches this branch because it passes False for drop-down
                ' mode. A requested group that is found gets selected; otherwise the first item
                ' is. Example: the view holds "A", "B", "C" and "B" is requested; Find gives 1, so
                ' SelectedIndex becomes 1. An absent name gives -1, so index 0 is selected.
                If (strNomDuGroupeASelectionner <> Nothing) And (idxIndex <> -1) Then
                    'we select the correct group
                    cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = idxIndex
                Else
                    cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectedIndex = 0

                End If

            End If

        Else
            '///Do Nothing
        End If

    End Sub

    ''' <summary>
    ''' When forced, the combo is refreshed with forcing after RechercheInitRecherche. The unforced
    ''' call that follows always runs, but right after a forced refresh it finds every item and
    ''' changes nothing.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIRINT_VIREMENTS_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
            MAJcboselectionVirIntVirGroupesSelectionnezUnGroupe(False, blnForcerRafraichissementPanel)
        End If

        MAJcboselectionVirIntVirGroupesSelectionnezUnGroupe(False, False)
    End Sub

    ''' <summary>
    ''' Fills the group combo of the grouped-transfers panel, using the same rebind and selection
    ''' rules as the group-selection combo but with no toolbar changes and no requested name.
    ''' </summary>
    Private Sub MAJcboselectionVirIntVirGroupesSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtbDATATABLE As New DataTable
        Dim dtbDATATABLE_COMBO As New DataTable
        Dim dcoDATACOLUMN As DataColumn
        Dim dvwDATAVIEW As DataView
        Dim X As Integer
        Dim drwDATAROW, drwDATAROW_VIDE As DataRow
        Dim blnRafraichissementCombo As Boolean
        Dim idxIndex As Integer

        blnRafraichissementCombo = False
        X = 0
        drwDATAROW = Nothing
        drwDATAROW_VIDE = Nothing

        dcoDATACOLUMN = New DataColumn()
        '///C'est parti

        Dim strSQL As String = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE FROM Repere_Beneficiaire GROUP BY Repere_Beneficiaire.BENEF_REPERE;"

        dtbDATATABLE = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        dcoDATACOLUMN.DataType = Type.GetType("System.String")
        dcoDATACOLUMN.ColumnName = "BENEF_REPERE"
        'Build the Data Table
        dtbDATATABLE_COMBO.Columns.Add(dcoDATACOLUMN)

        'Récupère les données dans la copie de la table des intitulés de la zone modifiée
        For Each drwDATAROW In dtbDATATABLE.Rows

            drwDATAROW_VIDE = dtbDATATABLE_COMBO.NewRow
            ' Group names are cut to their first 10 characters, so a longer name appears shortened
            ' and SelectedValue holds the shortened text. Two names with the same first 10
            ' characters give repeated items.
            drwDATAROW_VIDE.Item(0) = Left(drwDATAROW.Item(0), 10)

            dtbDATATABLE_COMBO.Rows.Add(drwDATAROW_VIDE)

        Next

        ' An empty query result leaves "Aucun groupe" as the only item.
        If dtbDATATABLE.Rows.Count = 0 Then
            drwDATAROW = dtbDATATABLE_COMBO.NewRow
            drwDATAROW.Item(0) = "Aucun groupe"
            dtbDATATABLE_COMBO.Rows.InsertAt(drwDATAROW, 0)
        End If

        '///On met les données en DataView
        dvwDATAVIEW = New DataView(dtbDATATABLE_COMBO)
        dvwDATAVIEW.Sort = "BENEF_REPERE"

        ' Same rebind test, compared on the possibly shortened BENEF_REPERE.
        If blnForcerRafraichissementPanel = False Then
            If (cboselectionVirIntVirGroupesSelectionnezUnGroupe.Items.Count > 0) And (cboselectionVirIntVirGroupesSelectionnezUnGroupe.Items.Count = dvwDATAVIEW.Table.Rows.Count) Then
                'Assuming the count match
                For Each Row As DataRowView In cboselectionVirIntVirGroupesSelectionnezUnGroupe.Items
                    If dvwDATAVIEW.Find(Row.Item(0)) = -1 Then
                        blnRafraichissementCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRafraichissementCombo = True
            End If
        Else
            blnRafraichissementCombo = True
        End If

        If blnRafraichissementCombo = True Then

            If blnForcerRafraichissementPanel Then
                idxIndex = 0
            Else
                'previous selected index
                idxIndex = dvwDATAVIEW.Find(cboselectionVirIntVirGroupesSelectionnezUnGroupe.SelectedValue)
            End If

            cboselectionVirIntVirGroupesSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionVirIntVirGroupesSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionVirIntVirGroupesSelectionnezUnGroupe.DataSource = dtbDATATABLE_COMBO

            If blnDropDownCombo And cboselectionVirIntVirGroupesSelectionnezUnGroupe.Items.Count > 0 Then
                If (idxIndex <> -1) And Not blnForcerRafraichissementPanel Then
                    'set the listvalue to the previously selected index
                    cboselectionVirIntVirGroupesSelectionnezUnGroupe.SelectedIndex = idxIndex
                Else
                    'No item selected
                    cboselectionVirIntVirGroupesSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionVirIntVirGroupesSelectionnezUnGroupe.Items.Count > 0 Then
                cboselectionVirIntVirGroupesSelectionnezUnGroupe.SelectedIndex = 0
            End If

        Else
            '///Do Nothing
        End If

    End Sub

    ''' <summary>
    ''' Entry point for the transfers-in-progress panel. When forced, RechercheInitRecherche and
    ''' forced refreshes of the currency, group and beneficiary combos run first. Then the profile
    ''' rule sets the two check boxes, and unforced refreshes of the same three combos run on every
    ''' call.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheVIRINT_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()

            MAJcboselectionVirIntEncoursPourLaDevise(False, blnForcerRafraichissementPanel)
            MAJcboselectionVirIntEncoursPourLeGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionVirIntEncoursCodeBeneficiaire(False, blnForcerRafraichissementPanel)
        End If

        ' Both settings are stored encrypted and are decrypted before being compared with "oui".
        ' When profiles are managed, the current user's profile is found through RecupIndexProfils
        ' from gstrNomUtilisateurProfilEnCours, and an INTERDIRE_HISTORIQUE of "oui" disables both
        ' "remis" check boxes.
        If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
            If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                ceselectionVirIntEncoursRemisEtExecutes.Enabled = False
                ceselectionVirIntEncoursRemisEtNonExecutes.Enabled = False
            Else
                ceselectionVirIntEncoursRemisEtExecutes.Enabled = True
                ceselectionVirIntEncoursRemisEtNonExecutes.Enabled = True
            End If
        Else
            ' With profile management off, both check boxes are always enabled.
            ceselectionVirIntEncoursRemisEtExecutes.Enabled = True
            ceselectionVirIntEncoursRemisEtNonExecutes.Enabled = True
        End If

        '///récupére toutes les devises pour le contrôle
        MAJcboselectionVirIntEncoursPourLaDevise(False, False)
        ' These unforced refreshes run after any forced refresh above, so combos that were just
        ' rebuilt are found to match and stay as they are.
        MAJcboselectionVirIntEncoursPourLeGroupe(False, False)
        MAJcboselectionVirIntEncoursCodeBeneficiaire(False, False)

    End Sub

End Module
