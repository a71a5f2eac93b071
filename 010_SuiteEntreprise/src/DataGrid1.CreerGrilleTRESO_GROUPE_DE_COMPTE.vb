' Builds the read-only DevExpress grid that lists treasury account groups at runtime and docks it
' inside the kpFrame2_TRESOGROUPECOMPTE container of gfrmMainForm.
' CreerGrilleTRESO_GROUPE_DE_COMPTE creates the control, its view, the columns and two repository
' editors. It does all configuration between BeginInit/EndInit and SuspendLayout/ResumeLayout. Its
' columns bind to the fields GROUP_NAME, TYPE_EQUI, DOS_CODE_PIVOT, DOS_INTITULE, DOS_BBAN_IBAN
' and NB_COMPTE. No DataSource is assigned here, so rows appear only once other code supplies one
' with those fields, and every grid field stays Nothing until this method has run.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Environment

Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.BandedGrid

Imports Microsoft.VisualBasic
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraBars
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit

Partial Friend Module DataGrid1


#Region "Déclarations"


    'TRESO frame2 rapproche Ecriture avec prévision
    Friend WithEvents gvFrame2TresoRapprochementEcrRel As GridView 'Grille des rapprochements
    Friend WithEvents gcFrame2TresoRapprochementEcrPrev As GridControl
    Friend WithEvents gvFrame2TresoRapprochementEcrPrev As GridView 'Grille Ecriture
    Friend WithEvents colTresoRapprochementEcrRelFrame2_DateValeur As GridColumn
    Friend WithEvents colTresoRapprochementEcrRelFrame2_Libelle As GridColumn
    Friend WithEvents colTresoRapprochementEcrRelFrame2_Montant As GridColumn
    Friend WithEvents colTresoRapprochementEcrRelFrame2_Rappro As GridColumn
    Friend WithEvents colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation As GridColumn
    Friend WithEvents colTresoRapprochementEcrRelFrame2_Auto As GridColumn
    Friend WithEvents colTresoRapprochementEcrRelFrame2_DosCode As GridColumn
    Friend WithEvents colTresoRapprochementEcrRelFrame2_CodeOpe As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_CodeOpe As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_DateValeur As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_Libelle As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_Montant As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_Rappro As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_Auto As GridColumn
    Friend WithEvents colTresoRapprochementEcrPrevFrame2_DosCode As GridColumn

#Region "Groupe de compte"

    ''' <summary>
    ''' Must run once before any code touches the group-of-accounts fields. Calling it again
    ''' replaces every field with fresh objects and adds another grid to the same container.
    ''' </summary>
    Private Sub CreerGrilleTRESO_GROUPE_DE_COMPTE()
        gcFrame2TresorerieGroupeCompte = New DevExpress.XtraGrid.GridControl()
        gvFrame2TresorerieGroupeCompte = New DevExpress.XtraGrid.Views.Grid.GridView()
        colGroupeDeCompteNomGroupe = New DevExpress.XtraGrid.Columns.GridColumn()
        colGroupeDeCompteTypeEqui = New DevExpress.XtraGrid.Columns.GridColumn()
        riceFrame2TresorerieGroupeCompteTypeGroupe = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        colGroupeDeCompteDosCodePivot = New DevExpress.XtraGrid.Columns.GridColumn()
        colGroupeDeCompteDosIntitulePivot = New DevExpress.XtraGrid.Columns.GridColumn()
        colGroupeDeCompteDosBbanIban = New DevExpress.XtraGrid.Columns.GridColumn()
        rilueFrame2TresorerieGroupeCompteTypeCompte = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        colGroupeDeCompteNbCompte = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit defers the control's and editors' internal updates while dozens of properties
        ' change. Each call is paired with an EndInit further down.
        DirectCast(gcFrame2TresorerieGroupeCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2TresorerieGroupeCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(riceFrame2TresorerieGroupeCompteTypeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(rilueFrame2TresorerieGroupeCompteTypeCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host container is frozen so that adding the docked grid does not trigger
        ' intermediate layout passes.
        gfrmMainForm.kpFrame2_TRESOGROUPECOMPTE.SuspendLayout()
        ' With Dock Fill the container sizes the grid, so the Location and Size below act only as
        ' initial values.
        gcFrame2TresorerieGroupeCompte.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2TresorerieGroupeCompte.Location = New System.Drawing.Point(0, 0)
        ' The view becomes the one the control displays; it is also added to ViewCollection and
        ' linked back through GridControl, so the control and view point at each other.
        gcFrame2TresorerieGroupeCompte.MainView = gvFrame2TresorerieGroupeCompte
        gcFrame2TresorerieGroupeCompte.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TresorerieGroupeCompte.Name = "gcFrame2TresorerieGroupeCompte"
        ' Registering both editors with the grid lets columns refer to them through ColumnEdit; an
        ' editor not in this collection would not belong to this grid.
        gcFrame2TresorerieGroupeCompte.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {rilueFrame2TresorerieGroupeCompteTypeCompte, riceFrame2TresorerieGroupeCompteTypeGroupe})
        gcFrame2TresorerieGroupeCompte.Size = New System.Drawing.Size(1019, 257)
        gcFrame2TresorerieGroupeCompte.TabIndex = 7
        gcFrame2TresorerieGroupeCompte.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TresorerieGroupeCompte})
        ' The grid shares cmsGCFrame2 from the main form as its right-click menu, so that menu's
        ' items act on whichever grid opens it.
        gcFrame2TresorerieGroupeCompte.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        '
        'gvFrame2TresorerieGroupeCompte
        '
        gvFrame2TresorerieGroupeCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' DOS_CODE_PIVOT is added to the column set but never made visible, so its value stays
        ' bound to each row without showing on screen.
        gvFrame2TresorerieGroupeCompte.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colGroupeDeCompteNomGroupe, colGroupeDeCompteTypeEqui, colGroupeDeCompteDosCodePivot, colGroupeDeCompteDosIntitulePivot, colGroupeDeCompteDosBbanIban, colGroupeDeCompteNbCompte})
        gvFrame2TresorerieGroupeCompte.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        gvFrame2TresorerieGroupeCompte.GridControl = gcFrame2TresorerieGroupeCompte
        gvFrame2TresorerieGroupeCompte.Name = "gvFrame2TresorerieGroupeCompte"
        gvFrame2TresorerieGroupeCompte.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2TresorerieGroupeCompte.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only. The per-column AllowEdit False settings
        ' below still keep those columns locked if this switch is turned back on.
        gvFrame2TresorerieGroupeCompte.OptionsBehavior.Editable = False
        gvFrame2TresorerieGroupeCompte.OptionsCustomization.AllowFilter = False
        ' DevExpress compares this value when a saved layout is restored. Raising it marks earlier
        ' saved layouts as from an older version.
        gvFrame2TresorerieGroupeCompte.OptionsLayout.LayoutVersion = "1"
        gvFrame2TresorerieGroupeCompte.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several groups at once, so code reading the selection
        ' must handle more than one row.
        gvFrame2TresorerieGroupeCompte.OptionsSelection.MultiSelect = True
        gvFrame2TresorerieGroupeCompte.OptionsView.ShowGroupPanel = False
        gvFrame2TresorerieGroupeCompte.OptionsView.ShowIndicator = False
        gvFrame2TresorerieGroupeCompte.PaintStyleName = "Skin"
        gvFrame2TresorerieGroupeCompte.ViewCaption = "Portefeuille"
        gvFrame2TresorerieGroupeCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        '
        'colGroupeDeCompteNomGroupe
        '
        colGroupeDeCompteNomGroupe.Caption = "Nom du groupe"
        ' The GROUP_NAME column is first at index 0 and is the widest after the two
        ' account-description columns.
        colGroupeDeCompteNomGroupe.FieldName = "GROUP_NAME"
        colGroupeDeCompteNomGroupe.Name = "colGroupeDeCompteNomGroupe"
        colGroupeDeCompteNomGroupe.OptionsColumn.AllowEdit = False
        colGroupeDeCompteNomGroupe.Visible = True
        colGroupeDeCompteNomGroupe.VisibleIndex = 0
        colGroupeDeCompteNomGroupe.Width = 236
        '
        'colGroupeDeCompteTypeEqui
        '
        colGroupeDeCompteTypeEqui.Caption = "Compte centralisateur"
        ' The check box turns the TYPE_EQUI text into a tick. For example, a row whose TYPE_EQUI
        ' is "CPT_PIVOT" shows as checked under "Compte centralisateur", and "INTRA_SOC" shows as
        ' unchecked.
        colGroupeDeCompteTypeEqui.ColumnEdit = riceFrame2TresorerieGroupeCompteTypeGroupe
        colGroupeDeCompteTypeEqui.FieldName = "TYPE_EQUI"
        colGroupeDeCompteTypeEqui.Name = "colGroupeDeCompteTypeEqui"
        colGroupeDeCompteTypeEqui.OptionsColumn.AllowEdit = False
        colGroupeDeCompteTypeEqui.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colGroupeDeCompteTypeEqui.Visible = True
        colGroupeDeCompteTypeEqui.VisibleIndex = 1
        colGroupeDeCompteTypeEqui.Width = 124
        '
        'riceFrame2TresorerieGroupeCompteTypeGroupe
        '
        riceFrame2TresorerieGroupeCompteTypeGroupe.AutoHeight = False
        riceFrame2TresorerieGroupeCompteTypeGroupe.Name = "riceFrame2TresorerieGroupeCompteTypeGroupe"
        ' The check edit compares the cell value with these two objects, so the field must hold
        ' these exact strings to display as checked or unchecked.
        riceFrame2TresorerieGroupeCompteTypeGroupe.ValueChecked = CType("CPT_PIVOT", Object)
        riceFrame2TresorerieGroupeCompteTypeGroupe.ValueUnchecked = CType("INTRA_SOC", Object)
        '
        'colGroupeDeCompteDosCodePivot
        '
        colGroupeDeCompteDosCodePivot.Caption = "Compte pivot"
        ' No Visible or VisibleIndex is set, which leaves this column hidden while the visible
        ' indexes skip it: 0 name, 1 type, 2 title, 3 BBAN/IBAN, 4 count.
        colGroupeDeCompteDosCodePivot.FieldName = "DOS_CODE_PIVOT"
        colGroupeDeCompteDosCodePivot.Name = "colGroupeDeCompteDosCodePivot"
        '
        'colGroupeDeCompteDosIntitulePivot
        '
        colGroupeDeCompteDosIntitulePivot.Caption = "Intitulé du compte pivot"
        colGroupeDeCompteDosIntitulePivot.FieldName = "DOS_INTITULE"
        colGroupeDeCompteDosIntitulePivot.Name = "colGroupeDeCompteDosIntitulePivot"
        colGroupeDeCompteDosIntitulePivot.OptionsColumn.AllowEdit = False
        colGroupeDeCompteDosIntitulePivot.Visible = True
        colGroupeDeCompteDosIntitulePivot.VisibleIndex = 2
        colGroupeDeCompteDosIntitulePivot.Width = 292
        '
        'colGroupeDeCompteDosBbanIban
        '
        colGroupeDeCompteDosBbanIban.Caption = "BBAN\IBAN"
        colGroupeDeCompteDosBbanIban.FieldName = "DOS_BBAN_IBAN"
        colGroupeDeCompteDosBbanIban.Name = "colGroupeDeCompteDosBbanIban"
        colGroupeDeCompteDosBbanIban.OptionsColumn.AllowEdit = False
        colGroupeDeCompteDosBbanIban.Visible = True
        colGroupeDeCompteDosBbanIban.VisibleIndex = 3
        colGroupeDeCompteDosBbanIban.Width = 296
        '
        'rilueFrame2TresorerieGroupeCompteTypeCompte
        '
        rilueFrame2TresorerieGroupeCompteTypeCompte.AutoHeight = False
        ' A single combo drop-down button opens the lookup list. The editor is registered with the
        ' grid but not set as any column's ColumnEdit in this method.
        rilueFrame2TresorerieGroupeCompteTypeCompte.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, True)})
        rilueFrame2TresorerieGroupeCompteTypeCompte.Name = "rilueFrame2TresorerieGroupeCompteTypeCompte"
        ' An empty NullText shows a blank cell instead of the editor's default placeholder when no
        ' value is found.
        rilueFrame2TresorerieGroupeCompteTypeCompte.NullText = ""
        rilueFrame2TresorerieGroupeCompteTypeCompte.ShowFooter = False
        rilueFrame2TresorerieGroupeCompteTypeCompte.ShowHeader = False
        '
        'colGroupeDeCompteNbCompte
        '
        colGroupeDeCompteNbCompte.Caption = "Nb. comptes"
        ' NB_COMPTE is shown as the last visible column, index 4, in a narrow 71-pixel width.
        colGroupeDeCompteNbCompte.FieldName = "NB_COMPTE"
        colGroupeDeCompteNbCompte.Name = "colGroupeDeCompteNbCompte"
        colGroupeDeCompteNbCompte.OptionsColumn.AllowEdit = False
        colGroupeDeCompteNbCompte.Visible = True
        colGroupeDeCompteNbCompte.VisibleIndex = 4
        colGroupeDeCompteNbCompte.Width = 71
        '
        'kpFrame2_TRESOGROUPECOMPTE
        '
        gfrmMainForm.kpFrame2_TRESOGROUPECOMPTE.Controls.Add(gcFrame2TresorerieGroupeCompte)
        ' EndInit is called in the same order as BeginInit, which applies the deferred settings on
        ' the control first and then on the view and editors.
        DirectCast(gcFrame2TresorerieGroupeCompte, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2TresorerieGroupeCompte, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(riceFrame2TresorerieGroupeCompteTypeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(rilueFrame2TresorerieGroupeCompteTypeCompte, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) resumes layout and performs the pending pass at once, so the docked
        ' grid fills the container immediately.
        gfrmMainForm.kpFrame2_TRESOGROUPECOMPTE.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' Although declared after the method, the field is module-level and visible to it. WithEvents
    ''' lets Handles clauses in the module react to this control's events.
    ''' </summary>
    Friend WithEvents gcFrame2TresorerieGroupeCompte As GridControl 'Grille de recherche des groupes de comptes tresorerie
#End Region
#End Region

End Module
