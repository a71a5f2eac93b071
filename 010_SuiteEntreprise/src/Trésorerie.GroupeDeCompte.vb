' Loads account groups and their member accounts into shared DataViews, lets the user create,
' edit, delete and pick the pivot account of a group through dialogs, and prepares data for
' balancing transfers and for the pivot file header. The module field dvNomGroupe holds the list
' of groups and dvGroupeDeCompte holds the accounts that belong to groups; the load routines
' rebuild these views, and UpdateFiltreGroupeDeCompte narrows the account view to the group
' focused in the main grid. Most public routines return at once unless
' General.gstrNoeudSelectionne matches their screen, so calling them from another screen does
' nothing. The edit routines open a dialog, refresh the main grid and then put the focus back on a
' row.
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports SuiteEntreprise.Pivot

Partial Module Trésorerie
#Region "KONPILO"
    Property DosCodeSelectionne() As String
        Get
            Return strDosCodeSelectionne
        End Get
        Set(ByVal value As String)
            strDosCodeSelectionne = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only here, and nothing in this file assigns the four blnRegroupement flags, so these
    ''' properties only expose values set by other code.
    ''' </summary>
    ReadOnly Property RegroupementParCompteAfficherNbEcriture() As Boolean
        Get
            Return blnRegroupementCompteAfficherNbEcriture
        End Get
    End Property
    ReadOnly Property RegroupementParCompteAfficherMontant() As Boolean
        Get
            Return blnRegroupementCompteAfficherMontant
        End Get
    End Property
    ReadOnly Property RegroupementParOperationAfficherNbEcriture() As Boolean
        Get
            Return blnRegroupementOperationAfficherNbEcriture
        End Get
    End Property
    ReadOnly Property RegroupementParOperationAfficherMontant() As Boolean
        Get
            Return blnRegroupementOperationAfficherMontant
        End Get
    End Property

#End Region

#Region "Groupe de compte"
#Region "Chargement"
    ''' <summary>
    ''' Rebuilds dvNomGroupe from every GROUPE_EQUILIBRAGE row and adds three computed columns: the
    ''' pivot account's label, its formatted account number and the number of member accounts.
    ''' dvNomGroupe is replaced even when the group screen is not selected, but the status bar and
    ''' the grid binding are updated only when it is.
    ''' </summary>
    Public Sub LoadNomDeGroupe()
        Dim drRow1, drRow2 As DataRow
        Dim dtGroupe As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        dtGroupe.Columns.Add("DOS_INTITULE")
        dtGroupe.Columns.Add("DOS_BBAN_IBAN")
        dtGroupe.Columns.Add("NB_COMPTE", System.Type.GetType("System.Int32"))
        For Each drRow1 In dtGroupe.Rows
            ' A pivot code that is DBNull, empty or whitespace skips the lookup, so DOS_INTITULE
            ' and DOS_BBAN_IBAN stay DBNull for that group.
            If Not IsDBNull(drRow1.Item("DOS_CPT_PIVOT")) Then
                If Not drRow1.Item("DOS_CPT_PIVOT").ToString.Trim.Length <= 0 Then
                    ' The pivot code is appended without quotes, so it is compared as a number
                    ' against DOS_CODE. If no row is found, the two display columns stay empty.
                    drRow2 = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOS_INTITULE, DOS_RIB, DOS_IBAN,DOS_CODEPAYS FROM VIR_EQUI WHERE DOS_CODE = " & drRow1.Item("DOS_CPT_PIVOT").ToString, AccesModules.ListeModule.ModuleReleve.BDD(), Nothing, True, -1, Nothing, Nothing)
                    If drRow2 IsNot Nothing Then
                        drRow1.Item("DOS_INTITULE") = drRow2.Item("DOS_INTITULE").ToString
                        ' The IBAN wins when present and is formatted in mode 0. Otherwise the RIB
                        ' is formatted in mode 2 with the country code. In that case DOS_RIB and
                        ' DOS_CODEPAYS must not be DBNull, since CStr throws on DBNull.
                        If Not drRow2.Item("DOS_IBAN").ToString = "" Then
                            drRow1.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(drRow2.Item("DOS_IBAN").ToString, 0, "")
                        Else
                            drRow1.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(CStr(drRow2.Item("DOS_RIB")), 2, CStr(drRow2.Item("DOS_CODEPAYS")))
                        End If
                    End If
                End If
            End If
            ' The member count runs for every group, whether or not it has a pivot account. For
            ' example, a group whose ID appears in three VIR_EQUI rows gets NB_COMPTE = 3, and a
            ' missing result row gives 0.
            Dim drRecup As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(DOS_CODE) FROM VIR_EQUI WHERE ID_GROUPE = " & drRow1.Item("ID").ToString, AccesModules.ListeModule.ModuleReleve.BDD(), Nothing, True, -1, Nothing, Nothing)
            If drRecup Is Nothing Then
                drRow1.Item("NB_COMPTE") = 0
            Else
                drRow1.Item("NB_COMPTE") = TurboDLL.General.TransformeCInt(drRecup.Item(0), 0D)
            End If
        Next
        ' An empty RowFilter keeps all rows, CurrentRows hides deleted ones, and the view sorts by
        ' GROUP_NAME whatever order the query returned.
        dvNomGroupe = New DataView(dtGroupe, "", "GROUP_NAME ASC", DataViewRowState.CurrentRows)
        If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE Then
            StatusBar.StatusBarChangerTexte(dvNomGroupe.Count & " " & TurboDLL.General.Traduire("groupe(s) de compte"), Nothing, Nothing, False, False)
            DataGrid1.gcFrame2TresorerieGroupeCompte.DataSource = dvNomGroupe
        End If
    End Sub
    ''' <summary>
    ''' Syncs the account tables first, then loads only the slave accounts ('E') joined to their
    ''' group. Each row is enriched with its formatted number, agency and currency, which costs two
    ''' extra field queries per account. The view is not filtered here; UpdateFiltreGroupeDeCompte
    ''' applies the group filter afterwards.
    ''' </summary>
    Public Sub LoadGroupeDeCompte()
        If General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE Then Exit Sub
        CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        ' Returns before any query when the detail grid does not exist, so dvGroupeDeCompte keeps
        ' its previous content.
        If Details.gcFrame3TresoGroupeDeCompte Is Nothing Then Exit Sub
        ' The comma join with the 'E' condition leaves pivot accounts out of the detail list.
        ' Every account row still carries the group columns, including ID_GROUPE, which the filter
        ' uses.
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI, GROUPE_EQUILIBRAGE WHERE VIR_EQUI.ID_GROUPE=GROUPE_EQUILIBRAGE.ID AND VIR_EQUI.DOS_PIVOT_ESCLAVE = 'E' AND VIR_EQUI.ID_GROUPE IS NOT NULL ORDER BY DOS_INTITULE", AccesModules.ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dt IsNot Nothing Then
            Dim drRow As DataRow
            dt.Columns.Add("DOS_IBAN_BBAN")
            dt.Columns.Add("DOS_AGENCE")
            dt.Columns.Add("DOS_DEVISE")
            For Each drRow In dt.Rows
                If drRow.Item("DOS_IBAN").ToString <> "" Then
                    drRow.Item("DOS_IBAN_BBAN") = General.GeneralFormaterIbanBban(drRow.Item("DOS_IBAN").ToString, 0, "")
                Else
                    drRow.Item("DOS_IBAN_BBAN") = General.GeneralFormaterIbanBban(CStr(drRow.Item("DOS_RIB")), 2, CStr(drRow.Item("DOS_CODEPAYS")))
                End If
                ' DOS_AGENCE and DOS_DEVISE are read from DOMICILIATION_SOCIETE in the company
                ' database, not from VIR_EQUI, using the same unquoted DOS_CODE.
                drRow.Item("DOS_AGENCE") = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_AGENCE", "DOS_CODE = " & drRow.Item("DOS_CODE").ToString, "", Nothing)
                drRow.Item("DOS_DEVISE") = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_DEVISE", "DOS_CODE = " & drRow.Item("DOS_CODE").ToString, "", Nothing)
            Next
            dvGroupeDeCompte = New DataView(dt)
            Details.gcFrame3TresoGroupeDeCompte.DataSource = dvGroupeDeCompte
        End If
        ' When the query returns Nothing, the grid keeps its old data source, so this row count
        ' reflects the previous data.
        If Details.gvFrame3TresoGroupeDeCompte.RowCount = 0 Then
            DataGrid1.DataGridAfficherPanelAucunElements(True, Details.gcFrame3TresoGroupeDeCompte, "Aucun élément sélectionné.", True)
        Else
            DataGrid1.DataGridAfficherPanelAucunElements(False, Details.gcFrame3TresoGroupeDeCompte, "Aucun élément sélectionné.", True)
        End If
        DataGrid1.DataGridGestionBoutonsToolbar()
    End Sub
    Public Sub UpdateFiltreGroupeDeCompte()
        If General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE Then Exit Sub
        ' A negative focused handle means no data row is focused. In that case, or when no account
        ' view has been loaded yet, the current filter is left as it is.
        If Not DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle < 0 AndAlso Not dvGroupeDeCompte Is Nothing Then
            ' For example, a focused group with ID 7 gives the filter "ID_GROUPE = 7", so the
            ' detail grid shows only that group's slave accounts.
            dvGroupeDeCompte.RowFilter = "ID_GROUPE = " & DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString
            Details.gvFrame3TresoGroupeDeCompte.RefreshData()
        End If
    End Sub
#End Region

#Region "Modification, création, suppression"
    Public Sub SelectionDuComptePivot()
        If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE Then
            If DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle < 0 Then Exit Sub
            ' The dialog receives the focused group's ID as text, and the Using block disposes it
            ' once it is closed.
            Using frm As New FormParametrageComptePivot(DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString)
                frm.ShowDialog()
            End Using
        End If
    End Sub
    Public Sub CreerUnGroupeDeCompte()
        ' Snapshots every group ID and the focused ID before the dialog opens, so that after the
        ' refresh a new row can be spotted as an ID that was not there before.
        Dim lstIdAvant As New List(Of String)
        Dim strIdFocus As String = ""
        For i As Integer = 0 To DataGrid1.gvFrame2TresorerieGroupeCompte.DataRowCount - 1
            lstIdAvant.Add(DataGrid1.gvFrame2TresorerieGroupeCompte.GetDataRow(i).Item("ID").ToString)
        Next
        If DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle >= 0 Then strIdFocus = DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString
        ' Passes -1 in place of a group ID, which sets this call apart from
        ' SelectionDesComptesPourCeGroupe, where the focused group's real ID is passed.
        Using frm As New FormSelectionCompteGroupe(CStr(-1))
            frm.ShowDialog()
        End Using
        DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        ' After the refresh, focus moves to the new group by ID, or back to the previously
        ' focused group when none was created.
        Dim intLigne As Integer = -1
        ' For example, with IDs {3, 5} before the dialog, ID 5 focused, and rows 3, 5, 8 after the
        ' refresh, the loop stops at index 2 (ID 8). With no new row it ends on the index of ID 5.
        ' If nothing was focused and nothing was created, intLigne stays -1 and the focus is left
        ' alone.
        For i As Integer = 0 To DataGrid1.gvFrame2TresorerieGroupeCompte.DataRowCount - 1
            Dim strId As String = DataGrid1.gvFrame2TresorerieGroupeCompte.GetDataRow(i).Item("ID").ToString
            If Not lstIdAvant.Contains(strId) Then
                intLigne = i
                Exit For
            End If
            If strId = strIdFocus Then intLigne = i
        Next
        If intLigne >= 0 Then DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle = intLigne
    End Sub
    Public Sub TresorerieAjouterGroupe(ByVal strNomGroupe As String)
        ' Single quotes are doubled before the name goes into the SQL literal, so the name L'Est
        ' is stored as the literal 'L''Est'.
        BaseDeDonnees.ExecuterRequete("INSERT INTO GROUPE_EQUILIBRAGE (GROUP_NAME) VALUES ('" & Replace(strNomGroupe, "'", "''") & "')", AccesModules.ListeModule.ModuleTresorerie.BDD(), True, Nothing, True, -1, Nothing)
    End Sub
    Public Sub SelectionDesComptesPourCeGroupe()
        If DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle < 0 Then Exit Sub
        ' The focused handle is saved before the dialog and reapplied after the refresh. Focus and
        ' selection are therefore restored by row position, not by group ID, so a reordered grid
        ' can land on another group.
        Dim NumOldRow As Integer = DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle
        Using frm As New FormSelectionCompteGroupe(DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString)
            frm.ShowDialog()
        End Using
        DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle = NumOldRow
        DataGrid1.gvFrame2TresorerieGroupeCompte.ClearSelection()
        DataGrid1.gvFrame2TresorerieGroupeCompte.SelectRow(NumOldRow)

    End Sub
    Public Sub SupprimerGroupeDeCompteSelectionne()
        If General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE Then Exit Sub
        If DataGrid1.gvFrame2TresorerieGroupeCompte.FocusedRowHandle < 0 Then Exit Sub
        ' Nothing is deleted unless message 64161 is answered Yes.
        If Alerte1.AlerteAfficherMessage(64161, "", "", "") <> MsgBoxResult.Yes Then Exit Sub

        ' Algo
        '-----
        ' suppression dans GROUPE_EQUILIBRAGE
        ' suppression ou raz de la clé étrangère dans VIR_EQUI
        ' suppression dans VIR_EQUI_HISTO
        Dim lstrRequetes As New List(Of String)
        ' Builds six statements for the focused group. Member accounts are detached by setting
        ' ID_GROUPE to NULL rather than deleted, while history, fund history and portfolio rows
        ' are deleted.
        lstrRequetes.Add("DELETE FROM GROUPE_EQUILIBRAGE WHERE ID = " & DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString)
        lstrRequetes.Add("UPDATE VIR_EQUI SET ID_GROUPE = NULL WHERE ID_GROUPE = " & DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString)
        lstrRequetes.Add("DELETE FROM VIR_EQUI_HISTO WHERE ID_GROUPE = " & DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString)
        ' This statement must run before the PORTEFEUILLE_SOLUTION delete below, because its
        ' subquery reads PORTEFEUILLE_SOLUTION to find the funds linked to the group. Swapping the
        ' two would leave that history behind.
        lstrRequetes.Add("DELETE FROM HISTORIQUE_PORTEFEUILLE WHERE ID_SICAV IN (SELECT ID_SICAV FROM PORTEFEUILLE_SOLUTION WHERE ID_GROUPE = " & DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString & ")")
        lstrRequetes.Add("DELETE FROM HISTO_SICAV WHERE ID_GROUPE = " & DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString)
        lstrRequetes.Add("DELETE FROM PORTEFEUILLE_SOLUTION WHERE ID_GROUPE = " & DataGrid1.gvFrame2TresorerieGroupeCompte.GetFocusedDataRow.Item("ID").ToString)
        ' All six statements go to ExecuterTransaction in one call against the statement database.
        ' The grids are not refreshed here, so the panel check below uses the detail grid's
        ' current rows.
        BaseDeDonnees.ExecuterTransaction(lstrRequetes.ToArray, AccesModules.ListeModule.ModuleReleve.BDD())
        If Details.gvFrame3TresoGroupeDeCompte.RowCount = 0 Then
            DataGrid1.DataGridAfficherPanelAucunElements(True, Details.gcFrame3TresoGroupeDeCompte, "Aucun élément sélectionné.", True)
        Else
            DataGrid1.DataGridAfficherPanelAucunElements(False, Details.gcFrame3TresoGroupeDeCompte, "Aucun élément sélectionné.", True)
        End If
    End Sub
#End Region

#Region "Accesseurs"
    ''' <summary>
    ''' The setter lets other code replace dvGroupeDeCompte. UpdateFiltreGroupeDeCompte then filters
    ''' whatever view was assigned.
    ''' </summary>
    Public Property DataViewGroupeDeCompte() As DataView
        Get
            Return dvGroupeDeCompte
        End Get
        Set(ByVal value As DataView)
            dvGroupeDeCompte = value
        End Set
    End Property
    Public ReadOnly Property DataViewNomGroupe() As DataView
        Get
            Return dvNomGroupe
        End Get
    End Property
#End Region
#End Region

#Region "Virements de placement/equilibrage"
    ''' <summary>
    ''' The order matters: the account view is loaded and the ini options are applied to the search
    ''' controls before UpdateFiltreVirementsEquilibrage runs, since the filter works on that view
    ''' and those settings. LastRowHandle is reset to 0 first.
    ''' </summary>
    Public Sub LoadVirementsEquilibrage()
        If General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE Then Exit Sub

        '----- Paramétrage -----'
        LastRowHandle = 0

        '----- Chargement -----'
        CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        LoadCompteAvecGroupe()
        LoadCheckBoxValueVirementsEquilibrage()

        '----- Filtrage -----'
        UpdateFiltreVirementsEquilibrage()
    End Sub

    ''' <summary>
    ''' Fills the group lookup of the balancing, excess placement or placement history screen. A
    ''' pseudo-row with ID -1 is put first and selected as the default, meaning all groups.
    ''' </summary>
    Public Sub LoadListeDeGroupeDeCompte()
        If General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE AndAlso
           General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT AndAlso
           General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT Then Exit Sub

        Dim dt As DataTable
        Dim drNew As DataRow
        dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE ORDER BY GROUP_NAME ASC", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dt IsNot Nothing Then
            ' When the current screen's lookup does not exist, the routine exits before
            ' dvNomGroupe is touched.
            If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE AndAlso Recherche.lueSelectionTresorerieVirementsEquilibrageGroupe Is Nothing Then Exit Sub
            If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT AndAlso Recherche.lueSelectionTresoreriePlacementExcedentGroupe Is Nothing Then Exit Sub
            If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT AndAlso Recherche.lueSelectionTresorerieHistoriquePlacementGroupe Is Nothing Then Exit Sub
            Select Case General.gstrNoeudSelectionne
                Case AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                    drNew = dt.NewRow()
                    drNew.Item("ID") = -1
                    drNew.Item("GROUP_NAME") = "-TOUS-"
                    ' The new view has no sort, so the inserted row stays at index 0 while the
                    ' query's GROUP_NAME order is kept for the others. A GROUP_NAME sort would
                    ' move it. Count is always at least 1 after the insert.
                    dt.Rows.InsertAt(drNew, 0)
                    dvNomGroupe = New DataView(dt)
                    Recherche.lueSelectionTresorerieVirementsEquilibrageGroupe.Properties.DataSource = dvNomGroupe
                    If dvNomGroupe.Count > 0 Then
                        Recherche.lueSelectionTresorerieVirementsEquilibrageGroupe.EditValue = dvNomGroupe(0).Item("ID")
                    End If
                Case AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                    drNew = dt.NewRow()
                    drNew.Item("ID") = -1
                    drNew.Item("GROUP_NAME") = "-TOUS-"
                    dt.Rows.InsertAt(drNew, 0)
                    dvNomGroupe = New DataView(dt)
                    Recherche.lueSelectionTresoreriePlacementExcedentGroupe.Properties.DataSource = dvNomGroupe
                    If dvNomGroupe.Count > 0 Then
                        Recherche.lueSelectionTresoreriePlacementExcedentGroupe.EditValue = dvNomGroupe(0).Item("ID")
                    End If
                Case AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                    drNew = dt.NewRow()
                    drNew.Item("ID") = -1
                    ' The history screen uses a different label for the same ID -1 row.
                    drNew.Item("GROUP_NAME") = "-- TOUS --"
                    dt.Rows.InsertAt(drNew, 0)
                    dvNomGroupe = New DataView(dt)
                    Recherche.lueSelectionTresorerieHistoriquePlacementGroupe.Properties.DataSource = dvNomGroupe
                    If dvNomGroupe.Count > 0 Then
                        Recherche.lueSelectionTresorerieHistoriquePlacementGroupe.EditValue = dvNomGroupe(0).Item("ID")
                    End If
            End Select
        End If
    End Sub

    Private Sub LoadCheckBoxValueVirementsEquilibrage()
        If Recherche.cbeTresorerieVirementsEquilibrageTypeDeGroupe Is Nothing Then Exit Sub
        If Recherche.ceTresorerieVirementsEquilibrageAvecOperation Is Nothing Then Exit Sub
        If Recherche.ceTresorerieVirementsEquilibrageCompteSousPiedCompte Is Nothing Then Exit Sub
        Dim GestionIni As GestionFichierIni
        Dim strCheminCompletDuFichierIni As String
        ' Reads RalreRex.ini from the application directory, section TRESORERIE. The routine
        ' returns first if any of the three search controls is missing.
        strCheminCompletDuFichierIni = My.Application.Info.DirectoryPath & "\" & "RalreRex.ini"

        GestionIni = New GestionFichierIni(strCheminCompletDuFichierIni)

        ' Lecture du fichier pour le type de groupe de compte
        '----------------------------------------------------
        strTypeDeGroupe = GestionIni.LireINI("TRESORERIE", "TYPE_GROUPE", "-TOUS-")
        Recherche.cbeTresorerieVirementsEquilibrageTypeDeGroupe.EditValue = strTypeDeGroupe

        ' Lecture du fichier pour l'affichage du groupe de compte (CHECKBOX) - Avec les opé non autorisées pour équilibrage
        '----------------------------------------------------------------------------------------------------------------------
        blnGroupeAvecOperation = CBool(GestionIni.LireINI("TRESORERIE", "GROUPE_AVEC_OPERATION", CStr(False)))
        Recherche.ceTresorerieVirementsEquilibrageAvecOperation.Checked = blnGroupeAvecOperation

        ' Lecture du fichier pour l'affichage du groupe de compte (CHECKBOX) - Avec le solde des comptes rattachés au pied de compte
        '----------------------------------------------------------------------------------------------------------------------------
        blnGroupeAvecSoldeSousPiedCompte = CBool(GestionIni.LireINI("TRESORERIE", "GROUPE_AVEC_SOLDE_SOUS_PIED_COMPTE", CStr(False)))
        Recherche.ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Checked = blnGroupeAvecSoldeSousPiedCompte
    End Sub

    ''' <summary>
    ''' Loads every account that has a group, both pivot and slave, unlike the 'E' filter in
    ''' LoadGroupeDeCompte. It adds the formatted number, agency, currency and allowed operations,
    ''' then sorts by DOS_CODE. The view is stored in dvGroupeDeCompte but not bound to a grid here.
    ''' </summary>
    Private Sub LoadCompteAvecGroupe()
        If General.gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE Then Exit Sub
        Dim drRow As DataRow
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE ID_GROUPE IS NOT NULL ORDER BY DOS_INTITULE", AccesModules.ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)

        If dt IsNot Nothing Then
            dt.Columns.Add("DOS_IBAN_BBAN")
            dt.Columns.Add("DOS_AGENCE")
            dt.Columns.Add("DOS_DEVISE")
            dt.Columns.Add("OPE_AUTORISE")
            For Each drRow In dt.Rows
                If drRow.Item("DOS_IBAN").ToString <> "" Then
                    drRow.Item("DOS_IBAN_BBAN") = General.GeneralFormaterIbanBban(drRow.Item("DOS_IBAN").ToString, 0, "")
                Else
                    ' Rows without an IBAN must have non-null DOS_RIB and DOS_CODEPAYS, since CStr
                    ' throws on DBNull.
                    drRow.Item("DOS_IBAN_BBAN") = General.GeneralFormaterIbanBban(CStr(drRow.Item("DOS_RIB")), 2, CStr(drRow.Item("DOS_CODEPAYS")))
                End If
                drRow.Item("DOS_AGENCE") = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_AGENCE", "DOS_CODE = " & drRow.Item("DOS_CODE").ToString, "", Nothing)
                drRow.Item("DOS_DEVISE") = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_DEVISE", "DOS_CODE = " & drRow.Item("DOS_CODE").ToString, "", Nothing)
                ' Adds a third lookup per account, on top of the agency and currency queries, so
                ' loading time grows with the number of grouped accounts.
                drRow.Item("OPE_AUTORISE") = General.RecupererOperationAutoriseeFormatee(CStr(drRow.Item("DOS_CODE")))
            Next
            dvGroupeDeCompte = New DataView(dt)
            dvGroupeDeCompte.Sort = "DOS_CODE ASC"
        End If
    End Sub

    ''' <summary>
    ''' Repeats the pivot enrichment of LoadNomDeGroupe without NB_COMPTE and without touching
    ''' dvNomGroupe or any control. The thread object therefore gets its own view, sorted by
    ''' GROUP_NAME.
    ''' </summary>
    Public Function InitialisationThreadVirementsEquilibrage() As ThreadVirementsEquilibrage
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        Dim dvDataViewNomGroupe As DataView
        dt.Columns.Add("DOS_INTITULE")
        dt.Columns.Add("DOS_BBAN_IBAN")
        For Each drRow As DataRow In dt.Rows
            If Not IsDBNull(drRow.Item("DOS_CPT_PIVOT")) Then
                If Not drRow.Item("DOS_CPT_PIVOT").ToString.Trim.Length <= 0 Then
                    Dim drRecup As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOS_INTITULE, DOS_RIB, DOS_IBAN,DOS_CODEPAYS FROM VIR_EQUI WHERE DOS_CODE = " & drRow.Item("DOS_CPT_PIVOT").ToString, AccesModules.ListeModule.ModuleReleve.BDD(), Nothing, True, -1, Nothing, Nothing)
                    If drRecup IsNot Nothing Then
                        drRow.Item("DOS_INTITULE") = drRecup.Item("DOS_INTITULE").ToString
                        If Not drRecup.Item("DOS_IBAN").ToString = "" Then
                            drRow.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(drRecup.Item("DOS_IBAN").ToString, 0, "")
                        Else
                            drRow.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(CStr(drRecup.Item("DOS_RIB")), 2, CStr(drRecup.Item("DOS_CODEPAYS")))
                        End If
                    End If
                End If
            End If
        Next
        dvDataViewNomGroupe = New DataView(dt, "", "GROUP_NAME ASC", DataViewRowState.CurrentRows)
        Return New ThreadVirementsEquilibrage(dvDataViewNomGroupe)
    End Function

    ''' <summary>
    ''' ByRef lets the routine replace the caller's variable with a new Fichier. The header gets the
    ''' current time, the issuing company found through the account's DOS_CODE, and a fixed message
    ''' identifier.
    ''' </summary>
    Public Sub InitialisationFichierPivot(ByVal strDosCode As String, ByRef FichierPivot As Pivot.Fichier)
        FichierPivot = New Pivot.Fichier()
        FichierPivot.Entete.DateDeCreation = Now
        With FichierPivot.Entete.OrganisationEmetteur
            ' The subquery maps the account to its SOC_CODE. strDosCode is inserted unquoted, so
            ' it must be a numeric code, and the subquery must return at most one row for the
            ' comparison to work.
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SOCIETE WHERE SOC_CODE = (SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & strDosCode & ")", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
            ' When no company is found, the organisation fields keep their default values.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                Dim drRowSoc As DataRow = dt.Rows(0)
                .Nom = drRowSoc.Item("SOC_NOM").ToString
                .Pays = drRowSoc.Item("SOC_CODEPAYS").ToString
                .Ville = drRowSoc.Item("SOC_VILLE").ToString
                .SIRET = drRowSoc.Item("SOC_SIRET").ToString
                .ChampAdresse1 = drRowSoc.Item("SOC_AD1").ToString
                .ChampAdresse2 = drRowSoc.Item("SOC_AD2").ToString
                .CodePostal = drRowSoc.Item("SOC_CP").ToString
                .SIRET = drRowSoc.Item("SOC_SIRET").ToString
            End If
        End With
        ' The issuer name is copied after the With block, so it is set even when no company row
        ' was found.
        FichierPivot.Entete.NomEmetteur = FichierPivot.Entete.OrganisationEmetteur.Nom
        FichierPivot.Entete.IdentificationDuMessage = "VIR EQUI"
    End Sub

#End Region

End Module
