' Builds at runtime the grid that lists the accounts of a treasury account group and docks it in
' the main form's kpFrame3_TRESOGROUPECOMPTE panel. The partial module also declares WithEvents
' fields for a reconciliation screen, with layout controls, a split container and caption/value
' label pairs for a realised and a forecast entry; nothing here instantiates those fields.
' CreerDetailTRESO_GROUPE_DE_COMPTE follows the designer sequence: create objects, BeginInit,
' suspend the host's layout, configure, attach, EndInit, resume layout. The grid, view and column
' fields it fills are declared at the end of the module and shared with any other code in it.
Option Strict Off
Option Explicit On

Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout.Utils
Imports ADODB

Partial Module Details
#Region "Controles de l'écran"
    ''' <summary>
    ''' Declared WithEvents so that any procedure in the module written with Handles on these names
    ''' attaches to whatever instance is later assigned; this file only declares them and assigns
    ''' none.
    ''' </summary>
    Friend WithEvents lcFrame3TresorerieRapprochement1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GroupControl_Tresorerie_Rapprochement_EcritureRealisee As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_NumPieceRel_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_NumPieceRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_InfoComplRel_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_LibelleRel_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_ReferenceRel_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_MontantRel_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_DateValeurRel_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_InfoComplRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_CodeInterbancaireRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_ReferenceRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_LibelleRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_MontantRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_DateValRel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_NumPiecePrev_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_NumPiecePrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_InfoComplPrev_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_LibellePrev_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_ReferencePrev_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_MontantPrev_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_DateValeurPrev_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_InfoComplPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_CodeInterbancairePrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_ReferencePrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_LibellePrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_MontantPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Tresorerie_Rapprochement_DateValeurPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3TresorerieRapprochement1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTresorerieRapprochement1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents spcTresorerieRapprochement As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents lcFrame3TresorerieRapprochement2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgFrame3TresorerieRapprochement2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTresorerieRapprochement2 As DevExpress.XtraLayout.LayoutControlItem
#End Region

#Region "Creer Detail TRESO_GROUPE_DE_COMPTE"
    ''' <summary>
    ''' Each call creates fresh view, column and grid objects, reassigns the module fields to them
    ''' and adds the new grid to the panel, so callers must already have gfrmMainForm and its
    ''' kpFrame3_TRESOGROUPECOMPTE panel in place or the panel calls throw a NullReferenceException.
    ''' </summary>
    Sub CreerDetailTRESO_GROUPE_DE_COMPTE()
        gvFrame3TresoGroupeDeCompte = New DevExpress.XtraGrid.Views.Grid.GridView
        colTresoGroupeDeCompteDosCode = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoGroupeDeCompteDosIntitule = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoGroupeDeCompteBBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoGroupeDeCompteDosAgence = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoGroupeDeCompteDosBanque = New DevExpress.XtraGrid.Columns.GridColumn
        colTresoGroupeDeCompteDosPiedCompte = New DevExpress.XtraGrid.Columns.GridColumn
        gcFrame3TresoGroupeDeCompte = New DevExpress.XtraGrid.GridControl
        ' BeginInit on both the view and the grid defers their internal initialisation until the
        ' matching EndInit calls, so the many property assignments below are applied as one batch
        ' instead of each triggering a refresh.
        CType(gvFrame3TresoGroupeDeCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFrame3TresoGroupeDeCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout keeps it from re-laying out when the grid is added;
        ' the matching ResumeLayout closes the procedure.
        gfrmMainForm.kpFrame3_TRESOGROUPECOMPTE.SuspendLayout()

        gvFrame3TresoGroupeDeCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All six columns are registered here, including the DOS_CODE column, which is never made
        ' Visible and so stays hidden while still being part of the view's column set under its
        ' field name.
        gvFrame3TresoGroupeDeCompte.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTresoGroupeDeCompteDosCode, colTresoGroupeDeCompteDosIntitule, colTresoGroupeDeCompteBBAN, colTresoGroupeDeCompteDosAgence, colTresoGroupeDeCompteDosBanque, colTresoGroupeDeCompteDosPiedCompte})
        ' RowFocus plus EnableAppearanceFocusedCell = False below makes the focus show as a whole
        ' highlighted row rather than a single cell, which suits a read-only list.
        gvFrame3TresoGroupeDeCompte.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3TresoGroupeDeCompte.GridControl = gcFrame3TresoGroupeDeCompte
        gvFrame3TresoGroupeDeCompte.Name = "gvFrame3TresoGroupeDeCompte"
        gvFrame3TresoGroupeDeCompte.NewItemRowText = "Aucun élément n'est sélectionné"
        ' With incremental search, typing while the grid has focus moves to the next row whose
        ' focused-column text starts with the typed characters.
        gvFrame3TresoGroupeDeCompte.OptionsBehavior.AllowIncrementalSearch = True
        gvFrame3TresoGroupeDeCompte.OptionsCustomization.AllowFilter = False
        ' DevExpress compares this version with the one stored in a saved layout when restoring
        ' it; raising it after changing the columns lets restore code tell that a stored layout
        ' comes from an older column set.
        gvFrame3TresoGroupeDeCompte.OptionsLayout.LayoutVersion = "1"
        gvFrame3TresoGroupeDeCompte.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user pick several accounts at once with Ctrl or Shift, so code
        ' reading the choice has to use the selected row handles rather than only the focused row.
        gvFrame3TresoGroupeDeCompte.OptionsSelection.MultiSelect = True
        gvFrame3TresoGroupeDeCompte.OptionsView.ShowGroupPanel = False
        gvFrame3TresoGroupeDeCompte.OptionsView.ShowIndicator = False
        gvFrame3TresoGroupeDeCompte.PaintStyleName = "Skin"
        gvFrame3TresoGroupeDeCompte.ViewCaption = "Portefeuille"

        ' A blank caption and no VisibleIndex keep this column hidden; AllowEdit = False is set on
        ' every column, so no cell in the grid is editable.
        colTresoGroupeDeCompteDosCode.Caption = " "
        colTresoGroupeDeCompteDosCode.FieldName = "DOS_CODE"
        colTresoGroupeDeCompteDosCode.Name = "colTresoGroupeDeCompteDosCode"
        colTresoGroupeDeCompteDosCode.OptionsColumn.AllowEdit = False

        colTresoGroupeDeCompteDosIntitule.Caption = "Intitulé"
        colTresoGroupeDeCompteDosIntitule.FieldName = "DOS_INTITULE"
        colTresoGroupeDeCompteDosIntitule.Name = "colTresoGroupeDeCompteDosIntitule"
        colTresoGroupeDeCompteDosIntitule.OptionsColumn.AllowEdit = False
        colTresoGroupeDeCompteDosIntitule.Visible = True
        ' Display order comes from VisibleIndex, not from the AddRange order: Intitulé 0,
        ' IBAN/BBAN 1, Banque 2, Agence 3, Pied de compte 4, so Banque appears before Agence even
        ' though Agence is registered first.
        colTresoGroupeDeCompteDosIntitule.VisibleIndex = 0

        colTresoGroupeDeCompteBBAN.Caption = "IBAN/BBAN"
        colTresoGroupeDeCompteBBAN.FieldName = "DOS_IBAN_BBAN"
        colTresoGroupeDeCompteBBAN.Name = "colTresoGroupeDeCompteBBAN"
        colTresoGroupeDeCompteBBAN.OptionsColumn.AllowEdit = False
        colTresoGroupeDeCompteBBAN.Visible = True
        colTresoGroupeDeCompteBBAN.VisibleIndex = 1

        colTresoGroupeDeCompteDosAgence.Caption = "Agence"
        colTresoGroupeDeCompteDosAgence.FieldName = "DOS_AGENCE"
        colTresoGroupeDeCompteDosAgence.Name = "colTresoGroupeDeCompteDosAgence"
        colTresoGroupeDeCompteDosAgence.OptionsColumn.AllowEdit = False
        colTresoGroupeDeCompteDosAgence.Visible = True
        colTresoGroupeDeCompteDosAgence.VisibleIndex = 3

        colTresoGroupeDeCompteDosBanque.Caption = "Banque"
        colTresoGroupeDeCompteDosBanque.FieldName = "DOS_BANQUE"
        colTresoGroupeDeCompteDosBanque.Name = "colTresoGroupeDeCompteDosBanque"
        colTresoGroupeDeCompteDosBanque.OptionsColumn.AllowEdit = False
        colTresoGroupeDeCompteDosBanque.Visible = True
        colTresoGroupeDeCompteDosBanque.VisibleIndex = 2

        colTresoGroupeDeCompteDosPiedCompte.Caption = "Pied de compte"
        colTresoGroupeDeCompteDosPiedCompte.FieldName = "DOS_PIED_COMPTE"
        colTresoGroupeDeCompteDosPiedCompte.Name = "colTresoGroupeDeCompteDosPiedCompte"
        colTresoGroupeDeCompteDosPiedCompte.OptionsColumn.AllowEdit = False
        ' Setting UnboundType makes the grid treat this column as unbound, so its values come from
        ' the view's CustomUnboundColumnData event or an UnboundExpression instead of being read
        ' straight from the data source, and they are typed as Integer for sorting and formatting.
        colTresoGroupeDeCompteDosPiedCompte.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colTresoGroupeDeCompteDosPiedCompte.Visible = True
        colTresoGroupeDeCompteDosPiedCompte.VisibleIndex = 4

        ' With Dock set to Fill, the Location and the 999 by 294 Size below are only starting
        ' values; the panel's client area decides the grid's actual bounds.
        gcFrame3TresoGroupeDeCompte.Dock = DockStyle.Fill
        gcFrame3TresoGroupeDeCompte.Location = New System.Drawing.Point(0, 0)
        ' The view was already tied to this grid through its GridControl property; naming it
        ' MainView and listing it in ViewCollection makes it the view the grid displays and keeps
        ' it in the grid's set of views.
        gcFrame3TresoGroupeDeCompte.MainView = gvFrame3TresoGroupeDeCompte
        gcFrame3TresoGroupeDeCompte.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3TresoGroupeDeCompte.Name = "gcFrame3TresoGroupeDeCompte"
        gcFrame3TresoGroupeDeCompte.Size = New System.Drawing.Size(999, 294)
        gcFrame3TresoGroupeDeCompte.TabIndex = 6
        gcFrame3TresoGroupeDeCompte.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3TresoGroupeDeCompte})
        ' The grid joins the panel while still inside BeginInit, so it finishes initialising once
        ' it is parented and before layout resumes.
        gfrmMainForm.kpFrame3_TRESOGROUPECOMPTE.Controls.Add(gcFrame3TresoGroupeDeCompte)

        ' The view is ended before the grid, mirroring the BeginInit order, so the grid finishes
        ' initialising with a fully configured main view.
        CType(gvFrame3TresoGroupeDeCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcFrame3TresoGroupeDeCompte, System.ComponentModel.ISupportInitialize).EndInit()

        ' Passing True makes the panel carry out the layout it postponed straight away, sizing the
        ' docked grid immediately.
        gfrmMainForm.kpFrame3_TRESOGROUPECOMPTE.ResumeLayout(True)
    End Sub
#End Region

#Region "Declaration des controles"
    ''' <summary>
    ''' These fields are overwritten on every call to CreerDetailTRESO_GROUPE_DE_COMPTE; being
    ''' WithEvents, any Handles clauses on them follow the newest instances.
    ''' </summary>
    Friend WithEvents gvFrame3TresoGroupeDeCompte As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcFrame3TresoGroupeDeCompte As DevExpress.XtraGrid.GridControl
    Friend WithEvents colTresoGroupeDeCompteDosCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresoGroupeDeCompteDosIntitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresoGroupeDeCompteBBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresoGroupeDeCompteDosAgence As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresoGroupeDeCompteDosBanque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresoGroupeDeCompteDosPiedCompte As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Module
