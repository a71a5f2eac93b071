' Builds, in code, a read-only grid that lists servers and places it in a panel of the main form.
' The module-level WithEvents fields hold the grid, its view and its columns, so these objects
' outlive the builder and the rest of the module can reach them. CreerGrilleTRANS_SERVEUR creates
' every object first. It then configures them between BeginInit and EndInit while the host panel's
' layout is suspended, and only then adds the grid to the panel. It reads gfrmMainForm, its
' kpFrame2_62 panel and its cmsGCFrame2 menu directly, so all of them must exist before it runs.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraCharts
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Partial Module DataGrid1

    ''' <summary>
    ''' Module-level WithEvents fields keep each control alive after its builder returns and let
    ''' Handles clauses elsewhere in the module attach to their events; the BoiteEnvoi group and its
    ''' image-combo editors are declared here but are not assigned by the builder below.
    ''' </summary>
    Friend WithEvents gcFrame2TransmissionBoiteEnvoi As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TransmissionBoiteEnvoi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleBANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleSociete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleLIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleMontantTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleDateRemise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame2GrilleSynchronise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ''' <summary>
    ''' These fields make up the server grid: the control, its single view and four columns, all
    ''' assigned by CreerGrilleTRANS_SERVEUR; calling it a second time replaces these references
    ''' with new objects and adds another grid to the panel.
    ''' </summary>
    Friend WithEvents gcFrame2TransmissionServeurs As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TransmissionServeurs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransmissionServeursFrame2GrilleID_SEVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionServeursFrame2GrilleNOM_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionServeursFrame2GrilleCODE_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionServeursFrame2GrilleTYPE_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates the server grid from scratch each time it is called; if gfrmMainForm or its
    ''' kpFrame2_62 panel is not yet created, the first access to them throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub CreerGrilleTRANS_SERVEUR()
        gcFrame2TransmissionServeurs = New DevExpress.XtraGrid.GridControl
        gvFrame2TransmissionServeurs = New DevExpress.XtraGrid.Views.Grid.GridView
        colTransmissionServeursFrame2GrilleID_SEVEUR = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionServeursFrame2GrilleNOM_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionServeursFrame2GrilleCODE_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers the grid's and view's internal updates so the property assignments
        ' below are applied as one batch at EndInit; SuspendLayout on the host panel likewise
        ' holds back layout passes until ResumeLayout.
        CType(gcFrame2TransmissionServeurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TransmissionServeurs, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_62.SuspendLayout()
        gcFrame2TransmissionServeurs.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock Fill the grid takes the panel's whole client area, so the Location and Size
        ' set below are only its starting bounds until docking is applied.
        gcFrame2TransmissionServeurs.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2TransmissionServeurs.Location = New System.Drawing.Point(0, 0)
        ' The view is wired in both directions: it is set as MainView, registered in
        ' ViewCollection, and its GridControl property points back at this grid.
        gcFrame2TransmissionServeurs.MainView = gvFrame2TransmissionServeurs
        gcFrame2TransmissionServeurs.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TransmissionServeurs.Name = "gcFrame2TransmissionServeurs"
        gcFrame2TransmissionServeurs.Size = New System.Drawing.Size(1029, 316)
        gcFrame2TransmissionServeurs.TabIndex = 6
        gcFrame2TransmissionServeurs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TransmissionServeurs})
        '
        'gvFrame2TransmissionServeurs
        '
        gvFrame2TransmissionServeurs.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This array sets the order of the view's column collection; the order shown on screen
        ' comes from each column's VisibleIndex instead.
        gvFrame2TransmissionServeurs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionServeursFrame2GrilleID_SEVEUR, colTransmissionServeursFrame2GrilleNOM_SERVEUR, colTransmissionServeursFrame2GrilleCODE_BANQUE, colTransmissionServeursFrame2GrilleTYPE_SERVEUR})
        gvFrame2TransmissionServeurs.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2TransmissionServeurs.GridControl = gcFrame2TransmissionServeurs
        gvFrame2TransmissionServeurs.Name = "gvFrame2TransmissionServeurs"
        gvFrame2TransmissionServeurs.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2TransmissionServeurs.OptionsBehavior.AllowIncrementalSearch = True
        gvFrame2TransmissionServeurs.OptionsBehavior.Editable = False
        gvFrame2TransmissionServeurs.OptionsLayout.LayoutVersion = "1"
        ' With focused-cell appearance off, the focused cell gets no separate highlight beyond the
        ' cell focus rectangle chosen above.
        gvFrame2TransmissionServeurs.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2TransmissionServeurs.OptionsSelection.MultiSelect = True
        gvFrame2TransmissionServeurs.OptionsView.ShowGroupPanel = False
        gvFrame2TransmissionServeurs.OptionsView.ShowIndicator = False
        gvFrame2TransmissionServeurs.OptionsCustomization.AllowFilter = False
        gvFrame2TransmissionServeurs.PaintStyleName = "Skin"
        ' Rows start out sorted by server name in ascending order; because filtering is disabled
        ' and the group panel is hidden, users get no filter or drag-to-group interface on this
        ' view.
        gvFrame2TransmissionServeurs.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionServeursFrame2GrilleNOM_SERVEUR, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2TransmissionServeurs.ViewCaption = "Portefeuille"

        'Colonne du GridControle
        colTransmissionServeursFrame2GrilleID_SEVEUR.Caption = "ID_SEVEUR"
        ' The ID column binds ID_SEVEUR but is never given Visible or a VisibleIndex, so it stays
        ' out of the displayed columns; with caption, focus, moving, sizing and the customization
        ' form all turned off, the user has no way to show it.
        colTransmissionServeursFrame2GrilleID_SEVEUR.FieldName = "ID_SEVEUR"
        colTransmissionServeursFrame2GrilleID_SEVEUR.Name = "colTransmissionServeursFrame2GrilleID_SEVEUR"
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.AllowEdit = False
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.AllowFocus = False
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.AllowMove = False
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.AllowSize = False
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.FixedWidth = True
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.ReadOnly = True
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.ShowCaption = False
        colTransmissionServeursFrame2GrilleID_SEVEUR.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionServeursFrame2GrilleID_SEVEUR.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        'Colonne du GridControle
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.AppearanceCell.Options.UseTextOptions = True
        ' The name column comes first on screen (VisibleIndex 0) and is left-aligned; its width of
        ' 658 plus 53 for the bank code and 318 for the type adds up to 1029, the grid's starting
        ' width, so the three visible columns exactly fill it until docking resizes it.
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.Caption = "Nom du serveur"
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.FieldName = "NOM_SERVEUR"
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.Name = "colTransmissionServeursFrame2GrilleNOM_SERVEUR"
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.OptionsColumn.AllowEdit = False
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.Visible = True
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.VisibleIndex = 0
        colTransmissionServeursFrame2GrilleNOM_SERVEUR.Width = 658

        'Colonne du GridControle
        colTransmissionServeursFrame2GrilleCODE_BANQUE.Caption = "Code banque"
        colTransmissionServeursFrame2GrilleCODE_BANQUE.FieldName = "CODE_BANQUE"
        colTransmissionServeursFrame2GrilleCODE_BANQUE.Name = "colTransmissionServeursFrame2GrilleCODE_BANQUE"
        colTransmissionServeursFrame2GrilleCODE_BANQUE.OptionsColumn.AllowEdit = False
        colTransmissionServeursFrame2GrilleCODE_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionServeursFrame2GrilleCODE_BANQUE.Visible = True
        colTransmissionServeursFrame2GrilleCODE_BANQUE.VisibleIndex = 1
        colTransmissionServeursFrame2GrilleCODE_BANQUE.Width = 53

        'Colonne du GridControle
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.Caption = "Type du serveur"
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.FieldName = "TYPE_SERVEUR"
        ' MinWidth 85 keeps the type column from being narrowed below 85 pixels, whether the user
        ' resizes it or the view shrinks columns to fit.
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.MinWidth = 85
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.Name = "colTransmissionServeursFrame2GrilleTYPE_SERVEUR"
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.OptionsColumn.AllowEdit = False
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.Visible = True
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.VisibleIndex = 2
        colTransmissionServeursFrame2GrilleTYPE_SERVEUR.Width = 318

        ' The grid is added to the panel before EndInit, so the deferred initialization runs with
        ' the grid already parented; ResumeLayout(True) then performs the layout pass held back
        ' since SuspendLayout, which applies the Fill docking.
        gfrmMainForm.kpFrame2_62.Controls.Add(gcFrame2TransmissionServeurs)
        CType(gcFrame2TransmissionServeurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TransmissionServeurs, System.ComponentModel.ISupportInitialize).EndInit()
        gfrmMainForm.kpFrame2_62.ResumeLayout(True)

    End Sub

End Module
