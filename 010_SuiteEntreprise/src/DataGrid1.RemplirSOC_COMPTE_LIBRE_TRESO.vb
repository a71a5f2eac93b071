' Refreshes the main grids of the company and treasury screens, plus two helpers for overdraft
' lookup and grid layout info. The free-account routine runs its own SQL query, binds the result
' to the grid, updates the status bar and stores the focused row's code in
' gintIdElementSelectionne. The treasury routines call their loading helpers first, then update
' details, filters or the status bar. Several of them show a modal FormAttenteUtilisateur3 between
' those two steps. The overdraft lookup fills the module-level DataTableDecouvert on its first
' call and reuses it on every later call.
Imports TurboDLL
Imports TurboDLL.Formulaire
Imports TurboDLL.General

Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports TurboDLL.Dossier.FormatageEcritures
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraPrinting
Imports DevExpress.Export
Imports DevExpress.XtraExport
Imports System.Drawing.Printing
Imports DevExpress.XtraNavBar
Imports TurboDLL.AccesDll
Imports DevExpress
Imports System.Drawing
Imports System.Drawing.Imaging
Imports SuiteEntreprise.SauvegardeDispositionDLL
Imports TurboDLL.Dossier.Securisation
Imports DevExpress.XtraTreeList
Imports System.Drawing.Drawing2D
Imports TurboDLL.Trésorerie

Partial Module DataGrid1


#Region "Datagrid principal contrôles de la société : comptes pipots, libres, etc"

    ''' <summary>
    ''' Recherche des comptes libres de la société
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSOC_COMPTE_LIBRE()
        Dim dataTable As DataTable

        ' Selects the company's domiciliations with DOS_TYPE '3', limited to the selected company
        ' and sorted by title. The company code is concatenated into the SQL text.
        dataTable = RecupererDonneesBase("SELECT DOS_CODE, DOS_INTITULE FROM DOMICILIATION_SOCIETE " _
                                              & "WHERE DOS_TYPE = '3' " _
                                              & "AND SOC_CODE = " & gintSocieteSelectionne _
                                              & " ORDER BY DOS_INTITULE ASC", ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        gcFrame2SocieteComptesPipot.DataSource = dataTable

        ' The status bar shows the row count followed by the translated words, for example "4
        ' compte(s) libre(s)". It is skipped when no table came back.
        If Not IsNothing(dataTable) Then
            StatusBarChangerTexte(dataTable.Rows.Count & " " & Traduire("compte(s)") & " " & Traduire("libre(s)"), Nothing, Nothing, False, False)
        End If

        ' Only when rows exist is the first visible row focused and its DOS_CODE stored. On an
        ' empty or missing result, gintIdElementSelectionne keeps its previous value.
        If Not IsNothing(dataTable) AndAlso dataTable.Rows.Count > 0 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SocieteComptesPipot)
            gintIdElementSelectionne = gvFrame2SocieteComptesPipot.GetFocusedRowCellValue("DOS_CODE")
        End If
    End Sub
#End Region

#Region "Datagrid principal contrôles de la trésorerie: le rapprochement bancaire"

    ''' <summary>
    ''' Remplit la datagrid principal de la trésorerie: le rapprochement bancaire
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridTRESO_RAPPROCHEMENT(ByVal strRequeteSQL As String)

        ' The non-modal wait form stays visible while the reconciliation data and details load.
        ' DoEvents then lets the UI process pending messages from the closed form before the modal
        ' dialog opens.
        Dim FormAttente As New FormAttenteInfinieUtilisateur
        FormAttente.Show()
        LoadRapprochementBancaire(0)
        DetailMAJDetail()
        FormAttente.Close()
        Application.DoEvents()

        ' Using disposes the dialog once ShowDialog returns. The grid only gets focus after that.
        Using FormAttente3 As New FormAttenteUtilisateur3(Nothing, False)
            FormAttente3.ShowDialog()
        End Using

        gcFrame2TresoRapprochementEcrPrev.Focus()

    End Sub

#End Region

#Region "Datagrid principal contrôles de la trésorerie: groupe de comptes"

    ''' <summary>
    ''' Remplit la datagrid principal de la trésorerie: les groupes de comptes
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridTRESO_GROUPE_DE_COMPTE(ByVal strRequeteSQL As String)

        LoadNomDeGroupe()
        LoadGroupeDeCompte()
        DetailMAJDetail()
        ' Takes the first column of the first row of DataViewGroupeDeCompte, or -1 when the view
        ' is missing or empty. So a view whose first row starts with 12 selects 12.
        gintIdElementSelectionne = If(DataViewGroupeDeCompte Is Nothing OrElse DataViewGroupeDeCompte.Count = 0, -1, DataViewGroupeDeCompte(0)(0))

    End Sub

#End Region

#Region "Datagrid principal contrôles de la trésorerie: virements d'équilibrage"

    ''' <summary>
    ''' Remplit la datagrid principal de la trésorerie: les virements d'équilibrages
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridTRESO_VIREMENTS_EQUILIBRAGE(ByVal strRequeteSQL As String)

        ' Loads the transfers, shows the modal dialog, and only after it closes refreshes the
        ' transfer details.
        LoadVirementsEquilibrage()

        Using FormAttente3 As New FormAttenteUtilisateur3(Nothing, False)
            FormAttente3.ShowDialog()
        End Using

        UpdateDetailsVirementEquilibrage()


    End Sub

#End Region

#Region "Datagrid principal contrôles de la trésorerie: historique des virements d'équilibrage"

    ''' <summary>
    ''' Remplit la datagrid principal de la trésorerie: les historiques des virements d'équilibrages
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridTRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE()

        LoadHistoriqueVirementsEquilibrage()
        UpdateStatusBarHistoriqueVirementEquilibrage()

    End Sub

#End Region

#Region "Datagrid principal contrôles de la trésorerie: placement des excédents"

    ''' <summary>
    ''' Remplit la datagrid principal de la trésorerie: les placements des excédents
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridTRESO_PLACEMENT_EXCEDENT()

        Using FormAttente3 As New FormAttenteUtilisateur3(Nothing, False)
            FormAttente3.ShowDialog()
        End Using

        UpdateFiltrePlacementExcedent()

    End Sub

#End Region

#Region "Datagrid principal contrôles de la trésorerie: historique des placements des excédents"

    ''' <summary>
    ''' Remplit la datagrid principal de la trésorerie: les historiques des placements des excédents
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()

        LoadHistoriquePlacementExcedent()
        UpdateFiltreHistoriquePlacementExcedent()

    End Sub

#End Region

#Region "Récupération des montants maximum de chaque compte"


    ''' <summary>
    ''' Recherche le montant de découvert autorisé pour la ligne bancaire récupérée 
    ''' </summary>
    ''' <param name="intIDCompte">Identifiant unique de la ligne bancaire du domiciliation</param>
    ''' <returns>Montant du découvert</returns>
    Private Function DataGridReleveTableauTreso_Recup_Authorisation_Decouvert(intIDCompte As Integer) As Decimal
        Dim decDecouvert As Decimal = 0
        Dim drRes() As DataRow


        ' The overdraft table for all domiciliations is queried once, with no company filter.
        ' Every later call filters this cached copy.
        If IsNothing(DataTableDecouvert) Then
            DataTableDecouvert = RecupererDonneesBase("SELECT DOS_CODE, DOS_MONTANT_DECOUVERT FROM DOMICILIATION_SOCIETE;", ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        ' If no row matches the account code, the overdraft stays 0.
        drRes = General.SelectionTable(DataTableDecouvert, "DOS_CODE=" & intIDCompte, "")
        If drRes.Length > 0 Then
            decDecouvert = TurboDLL.General.TransformeCDec(drRes(0)("DOS_MONTANT_DECOUVERT"), 0)
        End If

        ' Returns the authorised overdraft as a negative amount. A stored DOS_MONTANT_DECOUVERT of
        ' 1500 gives -1500, and a missing or unconvertible value gives 0.
        Return decDecouvert * -1

    End Function

#End Region


    ''' <summary>
    ''' Reads the GridView's non-public instance field "fViewInfo" through reflection. If the field
    ''' does not exist, GetField returns Nothing and the following GetValue call throws.
    ''' </summary>
    Public Function GetGridViewInfo(ByVal view As GridView) As GridViewInfo
        Dim pi As System.Reflection.FieldInfo = GetType(GridView).GetField("fViewInfo", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
        Return CType(pi.GetValue(view), GridViewInfo)
    End Function

End Module
