' Fills the transfer form's pick lists and moves items between paired grids. The company and
' module combos come from queries scoped to the current company, and RecupererElements loads the
' source entities for the selected module into DataTable1. It then rebuilds the module tables
' DataTableModuleOrigine and DataTableModuleDest. The move methods copy ID, CODE and RS (and IBAN
' and CODE_PAYS for modules) from the rows selected in one grid into the opposite side's
' DataTable, then delete those rows from the source view. Copying always happens before deletion,
' and after each move btnValider is enabled or disabled according to how many rows the moves leave
' in place.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads cboSociete2 with the other companies that have a domiciliation tied to an issuer
    ''' number of the current module's application code, headed by an "all companies" entry.
    ''' </summary>
    Private Sub RemplirComboSociete2()

        Dim objNewRow As System.Data.DataRow
        Dim strRequete As String

        '
        'Remplissage de la combobox des SOCIETES
        '
        Dim STRAPPL_CODE As String = ""

        ' Turns the selected module into the APPL_CODE value stored in no_emetteur, so that the
        ' query keeps only companies set up for the same kind of flow.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                STRAPPL_CODE = "TPFW"

            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule
                STRAPPL_CODE = "GTAW"

            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule
                STRAPPL_CODE = "GTVW"

            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                STRAPPL_CODE = "VIREUR"

            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                STRAPPL_CODE = "VIRINT"

            Case TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule
                STRAPPL_CODE = "RFT"

            Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                STRAPPL_CODE = "SCT"

            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                STRAPPL_CODE = "SDD"

            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                STRAPPL_CODE = "B2B"

            Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                STRAPPL_CODE = "SMR"

        End Select

        ' The combo is unbound first, so that either early exit below leaves it empty rather than
        ' still showing a stale list.
        cboSociete2.DataSource = Nothing

        ' The three-way join can give one company several rows, one per domiciliation and issuer
        ' number. GROUP BY SOC_NOM with FIRST() collapses them to one row per name, and the
        ' currently selected company is left out.
        strRequete = "SELECT FIRST(societe.SOC_CODE) AS SOC_CODE, " _
                     & " FIRST(societe.SOC_NOM) AS SOC_NOM " _
                     & " FROM domiciliation_societe, " _
                     & " no_emetteur, societe " _
                     & " WHERE domiciliation_societe.SOC_CODE = societe.SOC_CODE " _
                     & " AND SOCIETE.SOC_CODE <> " & General.gintSocieteSelectionne _
                     & " AND no_emetteur.DOS_CODE = domiciliation_societe.DOS_CODE " _
                     & " AND no_emetteur.APPL_CODE = '" & STRAPPL_CODE & "' " _
                     & " GROUP BY societe.SOC_NOM " _
                     & " ORDER BY societe.SOC_NOM;"

        objTableSocietes = Nothing

        objTableSocietes = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' A failed read (Nothing) and an empty result are treated alike: no sentinel row is added
        ' and the combo stays unbound.
        If objTableSocietes Is Nothing Then
            Exit Sub
        End If

        If objTableSocietes.Rows.Count = 0 Then
            Exit Sub
        End If

        '
        'Introduction de la ligne TOUTES SOCIETES
        '
        objNewRow = objTableSocietes.NewRow()
        ' SOC_CODE -1 is the value that stands for "all companies", so any code reading
        ' SelectedValue must treat -1 as no company filter.
        objNewRow.Item("SOC_CODE") = -1
        objNewRow.Item("SOC_NOM") = "--- TOUTES SOCIETES ---"
        ' The row is inserted at index 0 rather than appended, so it shows first no matter how
        ' ORDER BY sorted the company names.
        objTableSocietes.Rows.InsertAt(objNewRow, 0)

        ' The binding is done only after the sentinel row exists, so the combo's first item is the
        ' "all companies" entry.
        cboSociete2.DataSource = objTableSocietes
        cboSociete2.DisplayMember = "SOC_NOM"
        cboSociete2.ValueMember = "SOC_CODE"

    End Sub

    ''' <summary>
    ''' Binds cboModules to DataTableModules, then appends the SEPA and international modules for
    ''' which the current company has issuer numbers.
    ''' </summary>
    Private Sub RemplirComboModules()
        ' The binding comes before the rows are added. A bound DataTable shows later Rows.Add
        ' calls, so the appended modules still appear in the list.
        cboModules.Properties.DataSource = DataTableModules
        cboModules.Properties.ValueMember = "ValeurModule"
        cboModules.Properties.DisplayMember = "NomModule"


        ' Lists every application code reachable through the current company's domiciliations.
        ' Each code is tested below with DataTable.Select.
        Dim strRequete As String = "SELECT DISTINCT(E.APPL_CODE), DS.SOC_CODE, DS.DOS_CODE " _
                               & " FROM domiciliation_societe as DS, " _
                               & " no_emetteur as E " _
                               & " WHERE DS.SOC_CODE = " & General.gintSocieteSelectionne _
                               & " AND E.DOS_CODE = DS.DOS_CODE;"

        Dim tableNoEmetteurs As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' If the read fails, the combo keeps only the rows DataTableModules already held.
        If tableNoEmetteurs Is Nothing Then
            Exit Sub
        End If

        ' Each block adds the module only when the company has at least one issuer number with
        ' that code and the module is not the one already open. For example, a company with SCT
        ' and SDD codes working in the SDD module gets only a "Virement SEPA" row.
        If tableNoEmetteurs.Select("APPL_CODE = 'SCT'").Length > 0 And TurboDLL.General.gstrModuleSelectionne IsNot TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule Then
            Dim newRow As DataRow = DataTableModules.NewRow
            newRow("ValeurModule") = TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule()
            newRow("NomModule") = "Virement SEPA"
            DataTableModules.Rows.Add(newRow)
        End If

        If tableNoEmetteurs.Select("APPL_CODE = 'SDD'").Length > 0 And TurboDLL.General.gstrModuleSelectionne IsNot TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule Then
            Dim newRow As DataRow = DataTableModules.NewRow
            newRow("ValeurModule") = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule()
            newRow("NomModule") = "Prélèvement SEPA"
            DataTableModules.Rows.Add(newRow)
        End If

        If tableNoEmetteurs.Select("APPL_CODE = 'B2B'").Length > 0 And TurboDLL.General.gstrModuleSelectionne IsNot TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            Dim newRow As DataRow = DataTableModules.NewRow
            newRow("ValeurModule") = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule()
            newRow("NomModule") = "Prélèvement SEPA B2B"
            DataTableModules.Rows.Add(newRow)
        End If

        If tableNoEmetteurs.Select("APPL_CODE = 'SMR'").Length > 0 And TurboDLL.General.gstrModuleSelectionne IsNot TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule Then
            Dim newRow As DataRow = DataTableModules.NewRow
            newRow("ValeurModule") = TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule()
            newRow("NomModule") = "Règlement SEPAmail"
            DataTableModules.Rows.Add(newRow)
        End If

        If tableNoEmetteurs.Select("APPL_CODE = 'VIRINT'").Length > 0 And TurboDLL.General.gstrModuleSelectionne IsNot TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
            Dim newRow As DataRow = DataTableModules.NewRow
            newRow("ValeurModule") = TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule()
            newRow("NomModule") = "Virement International"
            DataTableModules.Rows.Add(newRow)
        End If
    End Sub


    ''' ------------------------------------------------------- ''
    ''' --------- GESTION DU Label "GRID VIDE" -------------- ''
    ''' ----------------------------------------------------- ''

    Private Sub AfficherPanelGroupeVide1()
        ' Lays the "empty grid" label across the top of the first grid: at y 27, 20 pixels tall
        ' and as wide as GridControl1. Anchoring it left and right makes it stretch when the form
        ' is resized.
        lblGroupeVideDataGrid1.Location = New System.Drawing.Point(0, 27)
        lblGroupeVideDataGrid1.Size = New System.Drawing.Size(GridControl1.Width, 20)
        lblGroupeVideDataGrid1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        lblGroupeVideDataGrid1.Show()
    End Sub
    Private Sub AfficherPanelGroupeVide2()
        lblGroupeVideDataGrid2.Location = New System.Drawing.Point(0, 27)
        lblGroupeVideDataGrid2.Size = New System.Drawing.Size(GridControl2.Width, 20)
        lblGroupeVideDataGrid2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        lblGroupeVideDataGrid2.Show()
        ' With the destination grid empty there is nothing to validate, so the validate button is
        ' turned off together with showing the label.
        btnValider.Enabled = False
    End Sub

    ''' ------------------------------------------------- ''
    ''' ------- GESTION DES BOUTONS "SELECTION" --------- ''
    ''' ------------------------------------------------- ''

    Private Sub AjouterElement()
        Dim intPos As Integer
        Dim objNewRow As DataRow
        Dim objLigneClient As DataRow

        ' Moves the single selected row from the left grid (GridView1) to the right-hand table
        ' DataTable2, then focuses the new row on the right.
        objLigneClient = DataGrid1.DataGridRecupererLigneSelectionnee(GridView1)
        ' When no row is selected the method does nothing and neither grid changes.
        If objLigneClient Is Nothing Then
            Exit Sub
        Else
            intPos = 0
            objNewRow = DataTable2.NewRow
            ' ID is converted with CInt, so a non-numeric ID throws here, before any row has been
            ' added to DataTable2.
            objNewRow.Item("ID") = CInt(objLigneClient.Item("ID"))
            objNewRow.Item("CODE") = objLigneClient.Item("CODE")
            objNewRow.Item("RS") = objLigneClient.Item("RS")
            DataTable2.Rows.Add(objNewRow)
            If DataTable2.Rows.Count = 0 Then
                AfficherPanelGroupeVide2()
            Else
                lblGroupeVideDataGrid2.Hide()
                btnValider.Enabled = True
                ' The position of the row in DataTable2 is a data-source index. GetRowHandle turns
                ' it into the view's row handle, which differs when GridView2 is sorted or
                ' filtered.
                Dim intIndice As Integer = DataTable2.Rows.IndexOf(objNewRow)
                Dim rowHandle As Integer = GridView2.GetRowHandle(intIndice)
                SelectionnerLigneOuCellule(GridView2, rowHandle)
            End If
            ' The source row is deleted only after its values are copied into objNewRow, so the
            ' copy does not depend on the deleted row.
            GridView1.DeleteSelectedRows()
        End If
    End Sub

    ''' <summary>
    ''' Multi-selection version of AjouterElement: every selected row of GridView1 is copied into
    ''' DataTable2, and the selected rows are then deleted from GridView1.
    ''' </summary>
    Private Sub AddMultiElems()
        Dim objLignes As DataRow
        Dim objNewRow As DataRow
        ' The selected row handles are read once, before any change, so that the copy loop works
        ' on a fixed list.
        Dim selected_rows() As Integer = GridView1.GetSelectedRows
        For Each valIntRow As Integer In selected_rows
            objLignes = GridView1.GetDataRow(valIntRow)
            objNewRow = DataTable2.NewRow
            objNewRow.Item("ID") = CInt(objLignes.Item("ID"))
            objNewRow.Item("CODE") = objLignes.Item("CODE")
            objNewRow.Item("RS") = objLignes.Item("RS")
            DataTable2.Rows.Add(objNewRow)
        Next
        btnValider.Enabled = True
        ' Focuses row handle 0 of the source view. SelectionnerLigneOuCellule does this only while
        ' some row is still selected.
        SelectionnerLigneOuCellule(GridView1, 0)
        ' Deletion comes after the loop because GetDataRow needs the source rows to still exist
        ' while they are being copied.
        GridView1.DeleteSelectedRows()
    End Sub

    ''' <summary>
    ''' Reverse of AddMultiElems: the rows selected in GridView2 are copied back into DataTable1 and
    ''' then deleted from GridView2.
    ''' </summary>
    Private Sub DeleteMultiElems()
        Dim objLignes As DataRow
        Dim objNewRow As DataRow
        Dim selected_rows() As Integer = GridView2.GetSelectedRows
        For Each valIntRow As Integer In selected_rows
            objLignes = GridView2.GetDataRow(valIntRow)
            objNewRow = DataTable1.NewRow
            objNewRow.Item("ID") = CInt(objLignes.Item("ID"))
            objNewRow.Item("CODE") = objLignes.Item("CODE")
            objNewRow.Item("RS") = objLignes.Item("RS")
            DataTable1.Rows.Add(objNewRow)
        Next
        btnValider.Enabled = True
        SelectionnerLigneOuCellule(GridView2, 0)
        GridView2.DeleteSelectedRows()
        ' The value set above is overwritten here. Validate stays enabled only while GridView2
        ' still has rows; for example, removing the last two of two rows disables it.
        btnValider.Enabled = GridView2.RowCount <> 0
    End Sub

    ''' <summary>
    ''' Moves the rows selected in GridView4 into DataTableModuleDest, carrying the IBAN and country
    ''' fields, then deletes them from GridView4.
    ''' </summary>
    Private Sub AjouterElementModules()
        Dim objNewRow As DataRow = Nothing
        Dim obj As DataRow
        Dim selected_rows() As Integer = GridView4.GetSelectedRows
        For Each valIntRow As Integer In selected_rows
            obj = GridView4.GetDataRow(valIntRow)

            Dim objnewRow2 As DataRow = DataTableModuleDest.NewRow

            'Ajout 20/01/2016 validation module sans banque destinataire
            objnewRow2.Item("ID") = CInt(obj.Item("ID"))
            objnewRow2.Item("CODE") = obj.Item("CODE")
            objnewRow2.Item("RS") = obj.Item("RS")
            ' Spaces are removed from the IBAN during the copy, so "FR76 3000 1000" is stored as
            ' "FR7630001000".
            objnewRow2.Item("IBAN") = obj.Item("IBAN").ToString.Replace(" ", "")
            objnewRow2.Item("CODE_PAYS") = obj.Item("CODE_PAYS")
            DataTableModuleDest.Rows.Add(objnewRow2)
        Next

        ' DataTableModuleOrigine's count is read before DeleteSelectedRows runs. Only when that
        ' table is non-empty is validate enabled and row 0 of GridView3 focused.
        If DataTableModuleOrigine.Rows.Count <> 0 Then
            btnValider.Enabled = True
            SelectionnerLigneOuCellule(GridView3, 0)
        End If

        GridView4.DeleteSelectedRows()
    End Sub

    ''' <summary>
    ''' Focuses a row by handle and, if a column name is given, also selects that cell. The default
    ''' empty name means focus only.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal GridView As DevExpress.XtraGrid.Views.Grid.GridView, _
                                           intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        ' Views with no selected rows are left as they are, so callers may pass handle 0 without
        ' checking whether the grid is empty.
        If GridView.SelectedRowsCount = 0 Then
            Exit Sub
        End If
        GridView.FocusedRowHandle = intRowHandleGVPP
        If Not strNomColumnPP = "" Then
            GridView.SelectCell(intRowHandleGVPP, GridView.Columns(strNomColumnPP))
        End If
    End Sub

    ''' <summary>
    ''' Moves the single selected row of GridView2 back into DataTable1 and focuses it in GridView1.
    ''' </summary>
    Private Sub SupprimerElement()

        Dim intPos As Integer
        Dim objLigneClient As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(GridView2)

        If objLigneClient Is Nothing Then
            Exit Sub
        End If

        intPos = 0
        Dim objNewRow As DataRow = DataTable1.NewRow

        ' The values are copied by column position 0 to 2 rather than by name. This relies on ID,
        ' CODE and RS being the first three columns, in that order, in both tables.
        objNewRow.Item(0) = CInt(objLigneClient.Item(0))
        objNewRow.Item(1) = objLigneClient.Item(1)
        objNewRow.Item(2) = objLigneClient.Item(2)
        ' Deleting before Rows.Add is safe here because the values have already been copied into
        ' objNewRow.
        GridView2.DeleteSelectedRows()
        DataTable1.Rows.Add(objNewRow)

        If DataTable1.Rows.Count = 0 Then
            AfficherPanelGroupeVide1()

        Else
            lblGroupeVideDataGrid1.Hide()
            ' Validate follows what is left on the right. Once GridView2 is empty it is disabled.
            btnValider.Enabled = GridView2.RowCount <> 0
            Dim intIndice As Integer = DataTable1.Rows.IndexOf(objNewRow)
            Dim rowHandle As Integer = GridView1.GetRowHandle(intIndice)
            SelectionnerLigneOuCellule(GridView1, rowHandle)
        End If

    End Sub

    ''' <summary>
    ''' Reverse of AjouterElementModules: the rows selected in GridView3 are copied back into
    ''' DataTableModuleOrigine with spaces stripped from the IBAN, then deleted.
    ''' </summary>
    Private Sub SupprimerElementModules()
        Dim objNewRow As DataRow = Nothing
        Dim selected_rows() As Integer = GridView3.GetSelectedRows
        Dim obj As DataRow
        For Each valIntRow As Integer In selected_rows
            obj = GridView3.GetDataRow(valIntRow)
            Dim objnewRow2 As DataRow = DataTableModuleOrigine.NewRow

            objnewRow2.Item("ID") = CInt(obj.Item("ID"))
            objnewRow2.Item("CODE") = obj.Item("CODE")
            objnewRow2.Item("RS") = obj.Item("RS")
            objnewRow2.Item("IBAN") = obj.Item("IBAN").ToString.Replace(" ", "")
            objnewRow2.Item("CODE_PAYS") = obj.Item("CODE_PAYS")
            DataTableModuleOrigine.Rows.Add(objnewRow2)
        Next

        GridView3.DeleteSelectedRows()


        ' The button depends on DataTableModuleDest: validating a module needs at least one row
        ' left in the destination table.
        If DataTableModuleDest.Rows.Count <> 0 Then
            'on active le bouton permettant de valider le module.
            btnValider.Enabled = True

        Else
            btnValider.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the query for the tiers type of the selected module and loads the result into
    ''' DataTable1, then rebuilds both module tables.
    ''' </summary>
    Private Sub RecupererElements()

        Dim strRequete As String = ""

        Select Case TurboDLL.General.gstrModuleSelectionne

            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule

                ' Every branch aliases its columns to ID, CODE and RS, so DataTable1 has the same
                ' shape whatever the module. The move methods depend on this shape.
                strRequete = "SELECT CLIENT.ID_CLIENT AS ID, " _
                    & " CLIENT.CLI_CODE AS CODE, " _
                    & " CLIENT.CLI_RS AS RS " _
                    & " FROM CLIENT, SOCIETE_CLIENT " _
                    & " WHERE (SOCIETE_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT) " _
                    & " AND (SOCIETE_CLIENT.SOC_CODE=" & General.gintSocieteSelectionne & ") " _
                    & " ORDER BY CLIENT.CLI_CODE;"

            ' The debit and SEPAmail modules share the DESTINATAIRE tables and are limited to the
            ' current company through SOCIETE_DESTINATAIRE.
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule

                strRequete = "SELECT DESTINATAIRE.ID_DEST AS ID, " _
                    & " DESTINATAIRE.DEST_CODE AS CODE, " _
                    & " DESTINATAIRE.DEST_RS AS RS " _
                    & " FROM DESTINATAIRE, SOCIETE_DESTINATAIRE " _
                    & " WHERE (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) " _
                    & " AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & General.gintSocieteSelectionne & ") " _
                    & " ORDER BY DESTINATAIRE.DEST_CODE;"

            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule

                strRequete = "SELECT BENEFICIAIRE.ID_BENEF AS ID, " _
                    & " BENEFICIAIRE.BENEF_CODE AS CODE, " _
                    & " BENEFICIAIRE.BENEF_RS AS RS " _
                    & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE " _
                    & " WHERE (SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF) " _
                    & " AND (SOCIETE_BENEFICIAIRE.SOC_CODE=" & General.gintSocieteSelectionne & ") " _
                    & " ORDER BY BENEFICIAIRE.BENEF_CODE;"

            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule

                ' Keeps only beneficiaries with a type '1' domiciliation at a bank that has a
                ' non-empty BIC, where both the bank and the beneficiary countries are in
                ' gstrListePaysEuropeens. DISTINCT stops a beneficiary with several matching
                ' domiciliations from appearing more than once.
                strRequete = "SELECT DISTINCT BENEFICIAIRE.ID_BENEF AS ID, " _
                    & " BENEFICIAIRE.BENEF_CODE AS CODE, " _
                    & " BENEFICIAIRE.BENEF_RS AS RS " _
                    & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE " _
                    & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & General.gintSocieteSelectionne _
                    & " AND BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " _
                    & " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                    & " AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                    & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                    & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                    & " AND BANQUE.BQE_CODEPAYS IN " _
                    & " (" & General.gstrListePaysEuropeens & ")" _
                    & " AND BENEFICIAIRE.BENEF_CODEPAYS IN " _
                    & " (" & General.gstrListePaysEuropeens & ")" _
                    & " ORDER BY BENEFICIAIRE.BENEF_CODE;"


            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule, _
                 TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule

                ' The international, SEPA credit transfer and MT101 modules share one beneficiary
                ' query with no bank or country filter.
                strRequete = "SELECT BENEFICIAIRE.ID_BENEF AS ID, " _
                    & " BENEFICIAIRE.BENEF_CODE AS CODE, " _
                    & " BENEFICIAIRE.BENEF_RS AS RS " _
                    & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE " _
                    & " WHERE (SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " _
                    & " AND (SOCIETE_BENEFICIAIRE.SOC_CODE = " & General.gintSocieteSelectionne & ") " _
                    & " ORDER BY BENEFICIAIRE.BENEF_CODE;"

        End Select

        DataTable1 = Nothing
        ' VIREUR, VIRINT and MT101 read from the database returned by ModuleVIRINT.BDD(). Every
        ' other module passes its own module value as the database argument.
        If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule Or _
           TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule Or _
           TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule Then

            ' 11/2014 - RBT011) Pour MT 101 affichage des donneurs d'ordre aussi (prend le BDD de VIR INT)
            DataTable1 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTable1 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.General.gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)
        End If

        ' The order matters: remplirDataTableModuleDroite clones DataTableModuleOrigine, so the
        ' left table must be built first.
        remplirDataTableModuleGauche()
        remplirDataTableModuleDroite()

    End Sub

    ''' <summary>
    ''' Rebuilds DataTableModuleOrigine from the DataView behind DataGrid1's view. Module-specific
    ''' column names are mapped onto the five shared columns ID, CODE, RS, IBAN and CODE_PAYS.
    ''' </summary>
    Private Sub remplirDataTableModuleGauche()
        Dim intPos As Integer
        Dim mDataView As DataView
        Dim ObjetRow As DataRow
        Dim StrIbanBenef As String
        Dim strIBAN As String

        ' Columns.Add with only a name creates String columns, so IDs are stored here as text
        ' rather than as integers.
        DataTableModuleOrigine = New DataTable
        With DataTableModuleOrigine.Columns
            .Add("ID")
            .Add("CODE")
            .Add("RS")
            .Add("IBAN")
            .Add("CODE_PAYS")
        End With

        Try

            Dim viewTiers As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
            ' CType throws if the view's DataSource is not a DataView. The Catch below then logs
            ' the error and the table stays with only the rows added so far.
            mDataView = CType(viewTiers.DataSource, DataView)

            For intPos = 0 To mDataView.Count - 1
                ObjetRow = DataTableModuleOrigine.NewRow

                Select Case TurboDLL.General.gstrModuleSelectionne

                    ' SEPA credit transfer and international transfer read beneficiary fields and
                    ' the beneficiary domiciliation IBAN.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule,
                    TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule

                        ObjetRow.Item("ID") = mDataView.Item(intPos).Item("ID_BENEF")
                        ObjetRow.Item("CODE") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("BENEF_CODE"), False, True)
                        ObjetRow.Item("RS") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("BENEF_RS"), False, True)
                        ObjetRow.Item("IBAN") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("DOB_IBAN"), False, True)
                        ObjetRow.Item("CODE_PAYS") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("BENEF_CODEPAYS"), False, True)

                    ' The SEPA direct debit, B2B and SEPAmail modules read the DESTINATAIRE fields
                    ' and their domiciliation IBAN.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, _
                         TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, _
                         TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                        ObjetRow.Item("ID") = mDataView.Item(intPos).Item("ID_DEST")
                        ObjetRow.Item("CODE") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("DEST_CODE"), False, True)
                        ObjetRow.Item("RS") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("DEST_RS"), False, True)
                        ObjetRow.Item("IBAN") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("DOD_IBAN"), False, True)
                        ObjetRow.Item("CODE_PAYS") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("DEST_CODEPAYS"), False, True)

                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                        ObjetRow.Item("ID") = mDataView.Item(intPos).Item("ID_CLIENT")
                        ObjetRow.Item("CODE") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("CLI_CODE"), False, True)
                        ObjetRow.Item("RS") = TurboDLL.General.TransformeCStr(mDataView.Item(intPos).Item("CLI_RS"), False, True)
                        ' The portfolio module has no stored IBAN. One is built from the account
                        ' number in DOC_CB after its spaces are removed.
                        strIBAN = mDataView.Item(intPos).Item("DOC_CB").ToString.Replace(" ", "")

                        ' GeneralControlerIban receives the French form with "00" in place of the
                        ' check digits, and its result is put between "FR" and the account number.
                        ' For example, DOC_CB "12 34" gives "FR" & result & "1234".
                        StrIbanBenef = "FR" & TurboDLL.General.GeneralControlerIban("FR00" & strIBAN) & strIBAN
                        ObjetRow.Item("IBAN") = TurboDLL.General.TransformeCStr(StrIbanBenef, False, True)

                        ObjetRow.Item("CODE_PAYS") = "FR"

                End Select

                ' A row is added for every view row. For modules not listed above, such as
                ' Virement, VIREUR or MT101, none of its fields are set.
                DataTableModuleOrigine.Rows.Add(ObjetRow)
            Next
        Catch ex As Exception

            ' Any exception stops the loop, and only a severity-2 log entry is written. Rows added
            ' before the failure stay in the table.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors du ramplissage de la GRID gauche de l'onglet 'module', dans COPIE VERS...")

        End Try

    End Sub

    ''' <summary>
    ''' Clone copies only the schema, so the destination table starts empty with the same five
    ''' columns as the origin table.
    ''' </summary>
    Private Sub remplirDataTableModuleDroite()
        DataTableModuleDest = DataTableModuleOrigine.Clone
    End Sub


End Class
