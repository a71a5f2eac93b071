' Builds, in code, a read-only grid of accounting entries for the files-to-integrate statement
' frame, and docks it into panel kpFrame3_51 of the main form. The entry routine runs three detail
' builders in a fixed order, and this grid builder is the last of them. The builder creates the
' grid, its view and its two columns first. It then sets their properties between
' BeginInit/EndInit and SuspendLayout/ResumeLayout, so that the grid settles only once it is fully
' configured and parented. The module also declares WithEvents fields for a parapheur
' action-history panel, but nothing is assigned to them here.
Imports SuiteEntreprise.Formats.Validation.TypesValidation
Imports ADODB
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports SuiteEntreprise.Controles.Extensions
Imports SuiteEntreprise.Formats.CFONB
Imports SuiteEntreprise.Formats.Validation
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports SuiteEntreprise.Formats.Validation.ValidationCritere
Imports SuiteEntreprise.Formats.Validation.ValidationOption
Imports SuiteEntreprise.TableauxBordCritere
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports SuiteEntreprise.Formats.Validation.TFormatDetail
Imports SuiteEntreprise.Formats.Validation.Formulas
Imports SuiteEntreprise.Relation
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraVerticalGrid
Imports SuiteEntreprise.Formats.Differentiels
Imports SuiteEntreprise.ParamComptables.General
Imports SuiteEntreprise.ImpressionDispatch

Partial Module Details

#Region "Frames Releve FICHIERS_A_INTEGRER"

#Region "Création des controles"


    ''' <summary>
    ''' Runs the three builders for this frame one after another; the accounting-entries grid is
    ''' built and attached last.
    ''' </summary>
    Public Sub CreerDetailREL_FICHIERS_A_INTEGRER()
        CreerDetailREL_FICHIERS_A_INTEGRER_RELEVE()
        CreerDetailREL_FICHIERS_A_INTEGRER_RELEVE_LCR()
        CreerDetailREL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES()
    End Sub

    ''' <summary>
    ''' Each call creates new grid, view and column instances and reassigns the module fields to
    ''' them, so handlers bound through WithEvents follow the newest objects.
    ''' </summary>
    Public Sub CreerDetailREL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES()
        '
        'Grille
        '
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables = New DevExpress.XtraGrid.GridControl
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables = New DevExpress.XtraGrid.Views.Grid.GridView
        ' The columns are created before any configuration so they already exist when the view's
        ' AddRange below receives them.
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE = New GridColumn
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE = New GridColumn
        ' BeginInit defers initialization-dependent processing until the matching EndInit, so
        ' setting properties in any order causes no intermediate updates.
        DirectCast(gcFrame3ReleveFichiersAIntegrerEcrituresComptables, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame3ReleveFichiersAIntegrerEcrituresComptables, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended while docking, size and views are set, and it is resumed only after
        ' the grid is added to its panel.
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.SuspendLayout()
        '
        'GridControl
        '
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Dock = DockStyle.Fill
        ' Because Dock is Fill, the parent panel's client area decides the final position and
        ' size; these values only apply before docking takes effect.
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Location = New System.Drawing.Point(0, 0)
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.MainView = gvFrame3ReleveFichiersAIntegrerEcrituresComptables
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Name = "gcFrame3ReleveFichiersAIntegrerEcrituresComptables"
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.Size = New System.Drawing.Size(989, 310)
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.TabIndex = 11
        ' MainView must also belong to ViewCollection, so the view is registered here as well as
        ' being set as the main view.
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.ViewCollection.AddRange(New BaseView() {gvFrame3ReleveFichiersAIntegrerEcrituresComptables})
        '
        'GridView
        '
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.BorderStyle = BorderStyles.NoBorder
        ' The order given to AddRange does not decide the display; VisibleIndex does, so
        ' Intégrable (index 0) appears left of the entry count (index 1).
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.Columns.AddRange(New GridColumn() {colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE, colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE})
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.FocusRectStyle = DrawFocusRectStyle.CellFocus
        ' Links the view back to its grid, matching the MainView assignment above.
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.GridControl = gcFrame3ReleveFichiersAIntegrerEcrituresComptables
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.Name = "gvFrame3ReleveFichiersAIntegrerEcrituresComptables"
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsBehavior.AllowIncrementalSearch = True
        ' With the view not editable and AllowEdit off on both columns, cells cannot be edited,
        ' yet MultiSelect still lets the user select several rows.
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsBehavior.Editable = False
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsCustomization.AllowFilter = False
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsLayout.LayoutVersion = "1"
        ' Turning off focused-cell appearance means only the focus rectangle set by CellFocus
        ' marks the current cell.
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsSelection.MultiSelect = True
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsView.ShowGroupPanel = False
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.OptionsView.ShowIndicator = False
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.PaintStyleName = "Skin"
        gvFrame3ReleveFichiersAIntegrerEcrituresComptables.ViewCaption = "Portefeuille"
        '
        'colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE
        '
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.AppearanceCell.Options.UseTextOptions = True
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.AppearanceHeader.Options.UseTextOptions = True
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.Caption = "Nbre écritures"
        ' Because UnboundType is set, the column is unbound: its values come from the grid's
        ' unbound-data mechanism, keyed by this FieldName, and are not read from a bound field.
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.FieldName = "NB_ECRITURE"
        ' With MinWidth equal to Width (95), the user cannot make the column narrower than its
        ' initial width.
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.MinWidth = 95
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.Name = "colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE"
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.OptionsColumn.AllowEdit = False
        ' Integer typing makes sorting and filtering numeric, so 10 sorts after 9 and not between
        ' 1 and 2.
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.Visible = True
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.VisibleIndex = 1
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE.Width = 95
        '
        'colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE
        '
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.AppearanceCell.Options.UseTextOptions = True
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.AppearanceHeader.Options.UseTextOptions = True
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.Caption = "Intégrable"
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.FieldName = "IS_INTEGRABLE"
        ' MinWidth 65 against Width 69 leaves only 4 pixels by which the user can narrow the
        ' column.
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.MinWidth = 65
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.Name = "colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE"
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.OptionsColumn.AllowEdit = False
        ' String typing shows the integrable flag as text, not as a check box.
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.Visible = True
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.VisibleIndex = 0
        colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE.Width = 69
        '
        'RÉFÉRENCEMENT DES CONTRÔLES SUR FRAME3 (ONGLET)
        '
        gfrmMainForm.kpFrame3_51.Controls.Add(gcFrame3ReleveFichiersAIntegrerEcrituresComptables)
        ' EndInit runs only after the grid has been parented, so initialization completes in its
        ' final container.
        DirectCast(gcFrame3ReleveFichiersAIntegrerEcrituresComptables, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame3ReleveFichiersAIntegrerEcrituresComptables, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout at once, which applies the Fill docking
        ' inside kpFrame3_51.
        gcFrame3ReleveFichiersAIntegrerEcrituresComptables.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' WithEvents lets event procedures attach to these columns with Handles clauses and keeps them
    ''' attached when the builder reassigns the fields.
    ''' </summary>
    Friend WithEvents colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleNB_ECRITURE As GridColumn
    Friend WithEvents colReleveFichiersAIntegrerEcrituresComptablesFrame3GrilleIS_INTEGRABLE As GridColumn

#End Region

#End Region

#Region "Controles Parapheur Autre Module / Historique d'actions"

    ''' <summary>
    ''' Fields for the parapheur history panel: a layout control with a root group and general and
    ''' action subgroups, labels for type, module, workstation, date/time and profiles, and a memo
    ''' for the label text. Nothing is assigned to them here, so they hold Nothing until assigned.
    ''' </summary>
    Friend WithEvents lcFrame3ParapheurHistorique As LayoutControl
    Friend WithEvents lblFrame3ParapheurHistoriqueType As LabelControl
    Friend WithEvents lblFrame3ParapheurHistoriqueModuleImpacte As LabelControl
    Friend WithEvents lblFrame3ParapheurHistoriquePosteUtilise As LabelControl
    Friend WithEvents lblFrame3ParapheurHistoriqueDateHeure As LabelControl
    Friend WithEvents lblFrame3ParapheurHistoriqueProfils As LabelControl
    Friend WithEvents lcgFrame3ParapheurHistorique As LayoutControlGroup
    Friend WithEvents lcgFrame3ParapheurHistoriqueGeneral As LayoutControlGroup
    Friend WithEvents lciFrame3ParapheurHistoriqueModuleImpacte As LayoutControlItem
    Friend WithEvents lciFrame3ParapheurHistoriquePosteUtilise As LayoutControlItem
    Friend WithEvents lciFrame3ParapheurHistoriqueDateHeure As LayoutControlItem
    Friend WithEvents lciFrame3ParapheurHistoriqueProfils As LayoutControlItem
    Friend WithEvents lcgFrame3ParapheurHistoriqueAction As LayoutControlGroup
    Friend WithEvents lciFrame3ParapheurHistoriqueType As LayoutControlItem
    ''' <summary>
    ''' The empty space item takes up the free room in the layout so the other items keep their
    ''' sizes.
    ''' </summary>
    Friend WithEvents esiFrame3ParapheurHistorique1 As EmptySpaceItem
    Friend WithEvents pcFrame3ParapheurHistorique As PanelControl
    ''' <summary>
    ''' A MemoEdit holds multi-line text, so a long label wraps instead of being truncated on one
    ''' line.
    ''' </summary>
    Friend WithEvents meFrame3ParapheurHistoriqueLibelle As MemoEdit
    Friend WithEvents lciFrame3ParapheurHistoriqueLibelle As LayoutControlItem

#End Region

End Module
