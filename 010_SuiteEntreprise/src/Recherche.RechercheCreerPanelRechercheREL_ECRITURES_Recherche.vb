' Builds the bank-statement entry search panel on the main form at run time and docks it into the
' main form's kpSearch_53 container. The criteria are an amount range, a label/reference/comment
' text, a detailed and a grouped operation type, a piece number, and operation-date and value-date
' ranges. Each date bound has a check box beside it. Every control and layout item is stored in a
' module-level field, so other procedures of the Recherche module reach them through those fields.
' The procedure runs as one block: create all objects, open every init and layout suspension, set
' properties, attach the panel, then close the suspensions in matching order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports ComponentFactory.Krypton.Navigator
Imports System.Data.SqlClient

Partial Module Recherche

#Region "Créer le panel REL ECRITURES pour  la recherche"

    ''' <summary>
    ''' Each call creates a new set of controls and layout items and assigns them to the module's
    ''' fields, replacing whatever those fields held before. It then adds one more PanelControl to
    ''' kpSearch_53's Controls collection. Calling it twice therefore leaves two panels docked in
    ''' the same container, with the fields pointing only at the second. It takes no arguments,
    ''' returns nothing, and reads only General.gfrmMainForm.kpSearch_53, which must already exist,
    ''' or the SuspendLayout call below fails with a null reference.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheREL_ECRITURES_Recherche()

        ' Every object is created before any property is set, because later assignments
        ' cross-reference them. Root points at the group, item.Control points at an editor, and
        ' StyleController points at the layout control, so each referenced instance has to exist
        ' first.
        lcsearchReleveEcritures = New DevExpress.XtraLayout.LayoutControl
        sbsearchReleveEcrituresBoutonActiver = New DevExpress.XtraEditors.SimpleButton
        cesearchReleveEcrituresDateOpeMax = New DevExpress.XtraEditors.CheckEdit
        cesearchReleveEcrituresDateOpeMin = New DevExpress.XtraEditors.CheckEdit
        cesearchReleveEcrituresDateValMax = New DevExpress.XtraEditors.CheckEdit
        cesearchReleveEcrituresDateValMin = New DevExpress.XtraEditors.CheckEdit
        desearchReleveEcrituresDateValMax = New DevExpress.XtraEditors.DateEdit
        desearchReleveEcrituresDateValMin = New DevExpress.XtraEditors.DateEdit
        desearchReleveEcrituresDateOpeMax = New DevExpress.XtraEditors.DateEdit
        desearchReleveEcrituresDateOpeMin = New DevExpress.XtraEditors.DateEdit
        ' The two operation-type pickers are Krypton combo boxes rather than DevExpress editors.
        ' That is why they get no StyleController below and why they do not appear in the
        ' ISupportInitialize BeginInit/EndInit lists.
        cbosearchReleveEcrituresTypeOpeGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        cbosearchReleveEcrituresTypeOpeDetaille = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ' The text and amount inputs use the application's own ControlUtil editors. Their extra
        ' properties, such as AutoriserCaractEspace, NbDecimales and ReadOnlyTexte, are set below
        ' exactly as those types expose them.
        tansearchReleveEcrituresNumPiece = New ControlUtil.TextboxAlphaNum
        tansearchReleveEcrituresLibRefCommentaire = New ControlUtil.TextboxAlphaNum
        tmsearchReleveEcrituresMontantMin = New ControlUtil.TextboxMontant
        tmsearchReleveEcrituresMontantMax = New ControlUtil.TextboxMontant
        ' From here on the objects are layout-tree elements, not input controls. There are two
        ' groups, six empty-space fillers, three caption-only label items, and one
        ' LayoutControlItem per editor. Together they fix where each editor is drawn inside the
        ' layout control.
        lcgsearchReleveEcritures = New DevExpress.XtraLayout.LayoutControlGroup
        esisearchReleveEcritures4 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgsearchReleveEcrituresRechercherVosEcritures = New DevExpress.XtraLayout.LayoutControlGroup
        lcisearchReleveEcrituresMontantMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresLibRefCommentaire = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresTypeOpeDetaille = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresTypeOpeGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresMontantMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresNumPiece = New DevExpress.XtraLayout.LayoutControlItem
        slisearchReleveEcrituresDateOpe = New DevExpress.XtraLayout.SimpleLabelItem
        slisearchReleveEcrituresDateValeurDu = New DevExpress.XtraLayout.SimpleLabelItem
        esisearchReleveEcritures1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcisearchReleveEcrituresChekEditDateValMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresCheckEditDateOpeMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresDateEditDateOpeMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresDateEditDateValMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresBoutonActiver = New DevExpress.XtraLayout.LayoutControlItem
        slisearchReleveEcrituresAuDateVal = New DevExpress.XtraLayout.SimpleLabelItem
        slisearchReleveEcrituresAuDateOpe = New DevExpress.XtraLayout.SimpleLabelItem
        lcisearchReleveEcrituresCheckEditDateOpeMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresCheckEditDateValMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresDateEditDateValMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchReleveEcrituresDateEditDateOpeMax = New DevExpress.XtraLayout.LayoutControlItem
        esisearchReleveEcritures2 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchReleveEcritures3 = New DevExpress.XtraLayout.EmptySpaceItem
        esisearchReleveEcritures5 = New DevExpress.XtraLayout.EmptySpaceItem
        pcsearchReleveEcritures = New DevExpress.XtraEditors.PanelControl
        ' Every component that implements ISupportInitialize gets BeginInit before any property is
        ' assigned. This lets it hold back validation and recalculation until the matching EndInit
        ' further down. Removing a BeginInit while keeping its EndInit, or the reverse, breaks
        ' that pairing.
        CType(lcsearchReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchReleveEcritures.SuspendLayout()
        CType(cesearchReleveEcrituresDateOpeMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchReleveEcrituresDateOpeMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchReleveEcrituresDateValMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cesearchReleveEcrituresDateValMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Each DateEdit has two initializable parts, the time-editor properties of its drop-down
        ' and its own Properties. Both are opened here and both are closed again at the end of the
        ' procedure.
        CType(desearchReleveEcrituresDateValMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(desearchReleveEcrituresDateValMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(desearchReleveEcrituresDateValMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(desearchReleveEcrituresDateValMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(desearchReleveEcrituresDateOpeMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(desearchReleveEcrituresDateOpeMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(desearchReleveEcrituresDateOpeMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(desearchReleveEcrituresDateOpeMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tansearchReleveEcrituresNumPiece.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tansearchReleveEcrituresLibRefCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tmsearchReleveEcrituresMontantMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tmsearchReleveEcrituresMontantMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchReleveEcritures4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchReleveEcrituresRechercherVosEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresMontantMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresLibRefCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresTypeOpeDetaille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresTypeOpeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresMontantMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresNumPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slisearchReleveEcrituresDateOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slisearchReleveEcrituresDateValeurDu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchReleveEcritures1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresChekEditDateValMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresCheckEditDateOpeMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresDateEditDateOpeMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresDateEditDateValMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresBoutonActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slisearchReleveEcrituresAuDateVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slisearchReleveEcrituresAuDateOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresCheckEditDateOpeMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresCheckEditDateValMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresDateEditDateValMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchReleveEcrituresDateEditDateOpeMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchReleveEcritures2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchReleveEcritures3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchReleveEcritures5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Both the new panel and the host container on the main form are suspended. This way,
        ' adding the layout control to the panel and the panel to kpSearch_53 does not trigger
        ' intermediate layout passes before all sizes are known.
        pcsearchReleveEcritures.SuspendLayout()
        General.gfrmMainForm.kpSearch_53.SuspendLayout()
        '
        'lcsearchReleveEcritures
        '
        lcsearchReleveEcritures.AllowCustomizationMenu = False
        ' Only editors and the button are added as child controls. Labels and empty spaces exist
        ' only as layout items, so they never appear in Controls.
        lcsearchReleveEcritures.Controls.Add(sbsearchReleveEcrituresBoutonActiver)
        lcsearchReleveEcritures.Controls.Add(cesearchReleveEcrituresDateOpeMax)
        lcsearchReleveEcritures.Controls.Add(cesearchReleveEcrituresDateOpeMin)
        lcsearchReleveEcritures.Controls.Add(cesearchReleveEcrituresDateValMax)
        lcsearchReleveEcritures.Controls.Add(cesearchReleveEcrituresDateValMin)
        lcsearchReleveEcritures.Controls.Add(desearchReleveEcrituresDateValMax)
        lcsearchReleveEcritures.Controls.Add(desearchReleveEcrituresDateValMin)
        lcsearchReleveEcritures.Controls.Add(desearchReleveEcrituresDateOpeMax)
        lcsearchReleveEcritures.Controls.Add(desearchReleveEcrituresDateOpeMin)
        lcsearchReleveEcritures.Controls.Add(cbosearchReleveEcrituresTypeOpeGroupe)
        lcsearchReleveEcritures.Controls.Add(cbosearchReleveEcrituresTypeOpeDetaille)
        lcsearchReleveEcritures.Controls.Add(tansearchReleveEcrituresNumPiece)
        lcsearchReleveEcritures.Controls.Add(tansearchReleveEcrituresLibRefCommentaire)
        lcsearchReleveEcritures.Controls.Add(tmsearchReleveEcrituresMontantMin)
        lcsearchReleveEcritures.Controls.Add(tmsearchReleveEcrituresMontantMax)
        ' Docking to Fill makes the layout control follow the panel's size. The 1230 x 162 size
        ' below is therefore only the starting size, and the layout items redistribute space
        ' inside whatever the panel ends up being.
        lcsearchReleveEcritures.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchReleveEcritures.Location = New System.Drawing.Point(0, 0)
        lcsearchReleveEcritures.Name = "lcsearchReleveEcritures"
        ' Root ties the layout control to the item tree built below. Every LayoutControlItem must
        ' sit somewhere under this group, directly or through the inner group, for its editor to
        ' be placed.
        lcsearchReleveEcritures.Root = lcgsearchReleveEcritures
        lcsearchReleveEcritures.Size = New System.Drawing.Size(1230, 162)
        lcsearchReleveEcritures.TabIndex = 30
        lcsearchReleveEcritures.Text = "LayoutControl1"
        ' With automatic tab order off, the explicit TabIndex values decide keyboard navigation.
        ' The order runs MontantMin 1, MontantMax 2, LibRefCommentaire 3, TypeOpeDetaille 4,
        ' TypeOpeGroupe 5, NumPiece 6, then each date check box just before its date: 7/8 and 9/10
        ' for operation dates, 11/12 and 13/14 for value dates. The button is 15. Changing one
        ' number means re-checking this sequence.
        lcsearchReleveEcritures.OptionsFocus.EnableAutoTabOrder = False
        '
        'sbsearchReleveEcrituresBoutonActiver
        '
        sbsearchReleveEcrituresBoutonActiver.Location = New System.Drawing.Point(615, 107)
        sbsearchReleveEcrituresBoutonActiver.Name = "sbsearchReleveEcrituresBoutonActiver"
        sbsearchReleveEcrituresBoutonActiver.Size = New System.Drawing.Size(93, 31)
        ' Sharing the layout control as StyleController gives the button the same look-and-feel
        ' settings as the DevExpress editors inside that layout control.
        sbsearchReleveEcrituresBoutonActiver.StyleController = lcsearchReleveEcritures
        ' TabIndex 15 puts the button last, after the value-date upper bound at 14. Its layout
        ' item is set to never show further down, though.
        sbsearchReleveEcrituresBoutonActiver.TabIndex = 15
        sbsearchReleveEcrituresBoutonActiver.Text = "Activer"
        '
        'cesearchReleveEcrituresDateOpeMax
        '
        cesearchReleveEcrituresDateOpeMax.AutoSizeInLayoutControl = True
        ' The layout engine positions controls from their layout items, so these Location values
        ' only seed the first layout. This check box's item sits at group coordinates (592, 27),
        ' in the operation-date row.
        cesearchReleveEcrituresDateOpeMax.Location = New System.Drawing.Point(604, 56)
        cesearchReleveEcrituresDateOpeMax.Name = "cesearchReleveEcrituresDateOpeMax"
        ' An empty caption leaves just the box. The "du :" / "au" wording comes from the separate
        ' label items next to it, and the 21 x 19 size fits a bare box.
        cesearchReleveEcrituresDateOpeMax.Properties.Caption = ""
        cesearchReleveEcrituresDateOpeMax.Size = New System.Drawing.Size(21, 19)
        cesearchReleveEcrituresDateOpeMax.StyleController = lcsearchReleveEcritures
        ' TabIndex 9 places this upper-bound check box right after the lower-bound date (8) and
        ' right before its own date editor (10).
        cesearchReleveEcrituresDateOpeMax.TabIndex = 9
        '
        'cesearchReleveEcrituresDateOpeMin
        '
        cesearchReleveEcrituresDateOpeMin.AutoSizeInLayoutControl = True
        cesearchReleveEcrituresDateOpeMin.Location = New System.Drawing.Point(472, 56)
        cesearchReleveEcrituresDateOpeMin.Name = "cesearchReleveEcrituresDateOpeMin"
        cesearchReleveEcrituresDateOpeMin.Properties.Caption = ""
        cesearchReleveEcrituresDateOpeMin.Size = New System.Drawing.Size(21, 19)
        cesearchReleveEcrituresDateOpeMin.StyleController = lcsearchReleveEcritures
        ' TabIndex 7 is the first date-related stop, reached after the piece number at 6.
        cesearchReleveEcrituresDateOpeMin.TabIndex = 7
        '
        'cesearchReleveEcrituresDateValMax
        '
        cesearchReleveEcrituresDateValMax.AutoSizeInLayoutControl = True
        cesearchReleveEcrituresDateValMax.Location = New System.Drawing.Point(604, 83)
        cesearchReleveEcrituresDateValMax.Name = "cesearchReleveEcrituresDateValMax"
        cesearchReleveEcrituresDateValMax.Properties.Caption = ""
        cesearchReleveEcrituresDateValMax.Size = New System.Drawing.Size(21, 19)
        cesearchReleveEcrituresDateValMax.StyleController = lcsearchReleveEcritures
        cesearchReleveEcrituresDateValMax.TabIndex = 13
        '
        'cesearchReleveEcrituresDateValMin
        '
        cesearchReleveEcrituresDateValMin.AutoSizeInLayoutControl = True
        cesearchReleveEcrituresDateValMin.Location = New System.Drawing.Point(472, 83)
        cesearchReleveEcrituresDateValMin.Name = "cesearchReleveEcrituresDateValMin"
        cesearchReleveEcrituresDateValMin.Properties.Caption = ""
        cesearchReleveEcrituresDateValMin.Size = New System.Drawing.Size(21, 19)
        cesearchReleveEcrituresDateValMin.StyleController = lcsearchReleveEcritures
        cesearchReleveEcrituresDateValMin.TabIndex = 11
        '
        'desearchReleveEcrituresDateValMax
        '
        desearchReleveEcrituresDateValMax.EditValue = Nothing
        ' The editor starts empty (EditValue Nothing) and disabled. Nothing in this procedure
        ' changes Enabled, so a date bound stays unusable until some other code enables it. Its
        ' check box sits immediately to its left in the same row.
        desearchReleveEcrituresDateValMax.Enabled = False
        desearchReleveEcrituresDateValMax.Location = New System.Drawing.Point(627, 81)
        desearchReleveEcrituresDateValMax.Name = "desearchReleveEcrituresDateValMax"
        ' The single Combo-style button is the drop-down arrow that opens the calendar.
        desearchReleveEcrituresDateValMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Display format, edit format and mask all use dd/MM/yyyy. The value therefore looks the
        ' same whether or not the editor has focus; for example, 5 March of a year shows as
        ' 05/03/yyyy-style text in both states.
        desearchReleveEcrituresDateValMax.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateValMax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        desearchReleveEcrituresDateValMax.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateValMax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' The edit mask restricts typing to a day/month/year pattern matching the formats above. A
        ' change to one of the three format strings should be made to all three.
        desearchReleveEcrituresDateValMax.Properties.Mask.EditMask = "dd/MM/yyyy"
        ' With the advancing-caret mask type, the caret jumps to the next date section as soon as
        ' the current one is complete. Typing 0, 5 fills the day and moves straight to the month.
        desearchReleveEcrituresDateValMax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        ' VistaDisplayMode switches the drop-down calendar to DevExpress's Vista-style display.
        ' That style is also what makes the VistaTimeProperties configured on the next line part
        ' of the drop-down.
        desearchReleveEcrituresDateValMax.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        ' One default button is added to the time editor shown inside the Vista-style drop-down.
        ' These time properties are the part opened with BeginInit earlier.
        desearchReleveEcrituresDateValMax.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        ' Upper-bound date editors are 78 wide and lower-bound ones 77, which mirrors their layout
        ' items being 85 and 84 wide. The layout engine resizes the control to fit its item in any
        ' case.
        desearchReleveEcrituresDateValMax.Size = New System.Drawing.Size(78, 20)
        desearchReleveEcrituresDateValMax.StyleController = lcsearchReleveEcritures
        desearchReleveEcrituresDateValMax.TabIndex = 14
        '
        'desearchReleveEcrituresDateValMin
        '
        desearchReleveEcrituresDateValMin.EditValue = Nothing
        ' Same setup as the value-date upper bound: empty, disabled, dd/MM/yyyy formats and mask,
        ' placed in the value-date row at item x 481.
        desearchReleveEcrituresDateValMin.Enabled = False
        desearchReleveEcrituresDateValMin.Location = New System.Drawing.Point(495, 81)
        desearchReleveEcrituresDateValMin.Name = "desearchReleveEcrituresDateValMin"
        desearchReleveEcrituresDateValMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        desearchReleveEcrituresDateValMin.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateValMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        desearchReleveEcrituresDateValMin.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateValMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        desearchReleveEcrituresDateValMin.Properties.Mask.EditMask = "dd/MM/yyyy"
        desearchReleveEcrituresDateValMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        desearchReleveEcrituresDateValMin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        desearchReleveEcrituresDateValMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        desearchReleveEcrituresDateValMin.Size = New System.Drawing.Size(77, 20)
        desearchReleveEcrituresDateValMin.StyleController = lcsearchReleveEcritures
        ' TabIndex 12 follows this row's lower-bound check box at 11.
        desearchReleveEcrituresDateValMin.TabIndex = 12
        '
        'desearchReleveEcrituresDateOpeMax
        '
        desearchReleveEcrituresDateOpeMax.EditValue = Nothing
        ' Operation-date upper bound, configured identically to the value-date editors but placed
        ' in the operation-date row.
        desearchReleveEcrituresDateOpeMax.Enabled = False
        desearchReleveEcrituresDateOpeMax.Location = New System.Drawing.Point(627, 54)
        desearchReleveEcrituresDateOpeMax.Name = "desearchReleveEcrituresDateOpeMax"
        desearchReleveEcrituresDateOpeMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        desearchReleveEcrituresDateOpeMax.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateOpeMax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        desearchReleveEcrituresDateOpeMax.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateOpeMax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        desearchReleveEcrituresDateOpeMax.Properties.Mask.EditMask = "dd/MM/yyyy"
        desearchReleveEcrituresDateOpeMax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        desearchReleveEcrituresDateOpeMax.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        desearchReleveEcrituresDateOpeMax.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        desearchReleveEcrituresDateOpeMax.Size = New System.Drawing.Size(78, 20)
        desearchReleveEcrituresDateOpeMax.StyleController = lcsearchReleveEcritures
        desearchReleveEcrituresDateOpeMax.TabIndex = 10
        '
        'desearchReleveEcrituresDateOpeMin
        '
        desearchReleveEcrituresDateOpeMin.EditValue = Nothing
        ' Operation-date lower bound. Its item sits at group x 481, right after the check box at x
        ' 460 and before the "au" label at x 565.
        desearchReleveEcrituresDateOpeMin.Enabled = False
        desearchReleveEcrituresDateOpeMin.Location = New System.Drawing.Point(495, 54)
        desearchReleveEcrituresDateOpeMin.Name = "desearchReleveEcrituresDateOpeMin"
        desearchReleveEcrituresDateOpeMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        desearchReleveEcrituresDateOpeMin.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateOpeMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        desearchReleveEcrituresDateOpeMin.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        desearchReleveEcrituresDateOpeMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        desearchReleveEcrituresDateOpeMin.Properties.Mask.EditMask = "dd/MM/yyyy"
        desearchReleveEcrituresDateOpeMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        desearchReleveEcrituresDateOpeMin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        desearchReleveEcrituresDateOpeMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        desearchReleveEcrituresDateOpeMin.Size = New System.Drawing.Size(77, 20)
        desearchReleveEcrituresDateOpeMin.StyleController = lcsearchReleveEcritures
        desearchReleveEcrituresDateOpeMin.TabIndex = 8
        '
        'cbosearchReleveEcrituresTypeOpeGroupe
        '
        cbosearchReleveEcrituresTypeOpeGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList allows only picking an existing entry, never free text. The 545-pixel
        ' drop-down is much wider than the 183-pixel box, so long entry texts stay readable when
        ' the list is open. No entries are added in this procedure.
        cbosearchReleveEcrituresTypeOpeGroupe.DropDownWidth = 545
        cbosearchReleveEcrituresTypeOpeGroupe.FormattingEnabled = False
        cbosearchReleveEcrituresTypeOpeGroupe.Location = New System.Drawing.Point(175, 107)
        cbosearchReleveEcrituresTypeOpeGroupe.Name = "cbosearchReleveEcrituresTypeOpeGroupe"
        cbosearchReleveEcrituresTypeOpeGroupe.Size = New System.Drawing.Size(183, 25)
        ' No StyleController is set because this is a Krypton control. Its size and position still
        ' come from its layout item, the grouped-type row at group y 81.
        cbosearchReleveEcrituresTypeOpeGroupe.TabIndex = 5
        '
        'cbosearchReleveEcrituresTypeOpeDetaille
        '
        cbosearchReleveEcrituresTypeOpeDetaille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' Same as the grouped picker, with a 511-pixel drop-down. This control is hosted in the
        ' third row (group y 54), above the grouped picker.
        cbosearchReleveEcrituresTypeOpeDetaille.DropDownWidth = 511
        cbosearchReleveEcrituresTypeOpeDetaille.FormattingEnabled = False
        cbosearchReleveEcrituresTypeOpeDetaille.Location = New System.Drawing.Point(175, 80)
        cbosearchReleveEcrituresTypeOpeDetaille.Name = "cbosearchReleveEcrituresTypeOpeDetaille"
        cbosearchReleveEcrituresTypeOpeDetaille.Size = New System.Drawing.Size(183, 25)
        cbosearchReleveEcrituresTypeOpeDetaille.TabIndex = 4
        '
        'tansearchReleveEcrituresNumPiece
        '
        tansearchReleveEcrituresNumPiece.AutoriserCaractEspace = True
        ' Spaces and non-alphanumeric characters are allowed, and the SEPA-restricted variant is
        ' off. These flags are the ControlUtil editor's own input filters.
        tansearchReleveEcrituresNumPiece.AutoriserCaractNonAlphaNum = True
        tansearchReleveEcrituresNumPiece.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} is a zero-length array, since the upper bound is -1. No extra special
        ' characters are listed.
        tansearchReleveEcrituresNumPiece.AutoriserCaractSpeciaux = New String(-1) {}
        ' The ControlUtil editor's own CharacterCasing takes the string "1". The DevExpress
        ' Properties.CharacterCasing further down is set separately to Upper.
        tansearchReleveEcrituresNumPiece.CharacterCasing = "1"
        tansearchReleveEcrituresNumPiece.Location = New System.Drawing.Point(492, 26)
        ' A 7-character limit is set both on the ControlUtil property and on Properties.MaxLength.
        ' Changing the allowed piece-number length means changing both.
        tansearchReleveEcrituresNumPiece.MaxLength = 7
        tansearchReleveEcrituresNumPiece.Name = "tansearchReleveEcrituresNumPiece"
        tansearchReleveEcrituresNumPiece.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Upper casing makes the editor convert typed letters to capitals, so "ab12" is entered as
        ' "AB12".
        tansearchReleveEcrituresNumPiece.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tansearchReleveEcrituresNumPiece.Properties.MaxLength = 7
        tansearchReleveEcrituresNumPiece.ReadOnlyTexte = False
        tansearchReleveEcrituresNumPiece.Size = New System.Drawing.Size(216, 20)
        tansearchReleveEcrituresNumPiece.StyleController = lcsearchReleveEcritures
        tansearchReleveEcrituresNumPiece.TabIndex = 6
        ' TextAlign is given as an empty string on the ControlUtil editor. Alignment is not
        ' otherwise set for this field.
        tansearchReleveEcrituresNumPiece.TextAlign = ""
        '
        'tansearchReleveEcrituresLibRefCommentaire
        '
        tansearchReleveEcrituresLibRefCommentaire.AutoriserCaractEspace = True
        tansearchReleveEcrituresLibRefCommentaire.AutoriserCaractNonAlphaNum = True
        tansearchReleveEcrituresLibRefCommentaire.AutoriserCaractNonAlphaNumSEPA = False
        tansearchReleveEcrituresLibRefCommentaire.AutoriserCaractSpeciaux = New String(-1) {}
        ' Same string-typed casing value as the piece-number editor. Properties.CharacterCasing
        ' below again forces upper case.
        tansearchReleveEcrituresLibRefCommentaire.CharacterCasing = "1"
        tansearchReleveEcrituresLibRefCommentaire.Location = New System.Drawing.Point(175, 53)
        ' Up to 255 characters, set on both the ControlUtil and DevExpress MaxLength, so a search
        ' text longer than 255 characters cannot be typed.
        tansearchReleveEcrituresLibRefCommentaire.MaxLength = 255
        tansearchReleveEcrituresLibRefCommentaire.Name = "tansearchReleveEcrituresLibRefCommentaire"
        tansearchReleveEcrituresLibRefCommentaire.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tansearchReleveEcrituresLibRefCommentaire.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tansearchReleveEcrituresLibRefCommentaire.Properties.MaxLength = 255
        tansearchReleveEcrituresLibRefCommentaire.ReadOnlyTexte = False
        tansearchReleveEcrituresLibRefCommentaire.Size = New System.Drawing.Size(183, 20)
        tansearchReleveEcrituresLibRefCommentaire.StyleController = lcsearchReleveEcritures
        tansearchReleveEcrituresLibRefCommentaire.TabIndex = 3
        tansearchReleveEcrituresLibRefCommentaire.TextAlign = ""
        '
        'tmsearchReleveEcrituresMontantMin
        '
        tmsearchReleveEcrituresMontantMin.AutoriserNegatif = True
        ' The amount editor types CharacterCasing as Short, unlike the string used by the
        ' alphanumeric editors, so the same value 1 is written with a CType conversion.
        tmsearchReleveEcrituresMontantMin.CharacterCasing = CType(1, Short)
        ' The initial text "0,00" uses a comma as decimal separator. The amount field therefore
        ' shows zero with two decimals before anything is typed.
        tmsearchReleveEcrituresMontantMin.EditValue = "0,00"
        tmsearchReleveEcrituresMontantMin.Location = New System.Drawing.Point(175, 26)
        ' Ten integer digits and two decimals, set with NbDecimales below, match the mask
        ' "#,###,###,##0.00". That mask has 1+3+3+3 = 10 digit places before the point and 2
        ' after, so the largest typable value is 9,999,999,999.99.
        tmsearchReleveEcrituresMontantMin.longueurPartieEntiereDuMontant = CType(10, Long)
        ' MaxLength 0 is left at zero here. The digit limits come from the mask and
        ' longueurPartieEntiereDuMontant instead.
        tmsearchReleveEcrituresMontantMin.MaxLength = 0
        tmsearchReleveEcrituresMontantMin.Name = "tmsearchReleveEcrituresMontantMin"
        ' Two decimals, matching the ".00" part of the edit mask.
        tmsearchReleveEcrituresMontantMin.NbDecimales = CType(2, Short)
        tmsearchReleveEcrituresMontantMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tmsearchReleveEcrituresMontantMin.Properties.Appearance.Options.UseTextOptions = True
        ' UseTextOptions has to be true for the Far alignment to take effect. Far right-aligns the
        ' amount, so digits line up on the decimal side.
        tmsearchReleveEcrituresMontantMin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        tmsearchReleveEcrituresMontantMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' A numeric mask with group separators means typing 1234567 displays as 1,234,567.00,
        ' shown with the current culture's separators. Negative amounts are allowed through
        ' AutoriserNegatif.
        tmsearchReleveEcrituresMontantMin.Properties.Mask.EditMask = "#,###,###,##0.00"
        tmsearchReleveEcrituresMontantMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' The mask is reused as display format, so the value keeps its grouped, two-decimal form
        ' after the editor loses focus.
        tmsearchReleveEcrituresMontantMin.Properties.Mask.UseMaskAsDisplayFormat = True
        tmsearchReleveEcrituresMontantMin.ReadOnlyTexte = False
        tmsearchReleveEcrituresMontantMin.Size = New System.Drawing.Size(82, 20)
        tmsearchReleveEcrituresMontantMin.StyleController = lcsearchReleveEcritures
        tmsearchReleveEcrituresMontantMin.TabIndex = 1
        '
        'tmsearchReleveEcrituresMontantMax
        '
        tmsearchReleveEcrituresMontantMax.AutoriserNegatif = True
        tmsearchReleveEcrituresMontantMax.CharacterCasing = CType(1, Short)
        tmsearchReleveEcrituresMontantMax.EditValue = "0,00"
        ' The upper amount sits to the right of the lower one. Its item starts at group x 247,
        ' where the 247-wide lower-amount item ends.
        tmsearchReleveEcrituresMontantMax.Location = New System.Drawing.Point(279, 26)
        tmsearchReleveEcrituresMontantMax.longueurPartieEntiereDuMontant = CType(10, Long)
        tmsearchReleveEcrituresMontantMax.MaxLength = 0
        tmsearchReleveEcrituresMontantMax.Name = "tmsearchReleveEcrituresMontantMax"
        tmsearchReleveEcrituresMontantMax.NbDecimales = CType(2, Short)
        tmsearchReleveEcrituresMontantMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        tmsearchReleveEcrituresMontantMax.Properties.Appearance.Options.UseTextOptions = True
        tmsearchReleveEcrituresMontantMax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        tmsearchReleveEcrituresMontantMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tmsearchReleveEcrituresMontantMax.Properties.Mask.EditMask = "#,###,###,##0.00"
        tmsearchReleveEcrituresMontantMax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        tmsearchReleveEcrituresMontantMax.Properties.Mask.UseMaskAsDisplayFormat = True
        tmsearchReleveEcrituresMontantMax.ReadOnlyTexte = False
        ' It is 79 wide against 82 for the lower amount because its item is only 101 wide and
        ' holds the short "et" caption plus a 5-pixel gap.
        tmsearchReleveEcrituresMontantMax.Size = New System.Drawing.Size(79, 20)
        tmsearchReleveEcrituresMontantMax.StyleController = lcsearchReleveEcritures
        tmsearchReleveEcrituresMontantMax.TabIndex = 2
        '
        'lcgsearchReleveEcritures
        '
        lcgsearchReleveEcritures.CustomizationFormText = "Root"
        ' The root group draws no border or caption (TextVisible is False too). The only visible
        ' frame is the inner "Rechercher vos écritures" group.
        lcgsearchReleveEcritures.GroupBordersVisible = False
        ' The root holds three children: the criteria group on the left, a 508-wide filler on the
        ' right and a 1-pixel-high filler underneath. This gives widths 722 + 508 = 1230 and
        ' heights 161 + 1 = 162, which fill the root exactly.
        lcgsearchReleveEcritures.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esisearchReleveEcritures4, lcgsearchReleveEcrituresRechercherVosEcritures, esisearchReleveEcritures5})
        lcgsearchReleveEcritures.Location = New System.Drawing.Point(0, 0)
        lcgsearchReleveEcritures.Name = "lcgsearchReleveEcritures"
        lcgsearchReleveEcritures.Size = New System.Drawing.Size(1230, 162)
        ' Zero spacing keeps the children flush with the root edges, so the sums above are not
        ' offset by any spacing.
        lcgsearchReleveEcritures.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchReleveEcritures.Text = "lcgsearchReleveEcritures"
        lcgsearchReleveEcritures.TextVisible = False
        '
        'esisearchReleveEcritures4
        '
        esisearchReleveEcritures4.CustomizationFormText = "EmptySpaceItem3"
        ' The filler starts at x 722, exactly where the criteria group ends. It absorbs extra
        ' width, so the criteria do not stretch across the whole 1230 pixels.
        esisearchReleveEcritures4.Location = New System.Drawing.Point(722, 0)
        esisearchReleveEcritures4.MinSize = New System.Drawing.Size(1, 1)
        esisearchReleveEcritures4.Name = "esisearchReleveEcritures4"
        esisearchReleveEcritures4.Size = New System.Drawing.Size(508, 161)
        ' The Custom size-constraint type makes the layout respect this item's MinSize. Here the
        ' minimum is 1 x 1, so the filler can shrink almost to nothing.
        esisearchReleveEcritures4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchReleveEcritures4.Text = "esisearchReleveEcritures4"
        esisearchReleveEcritures4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgsearchReleveEcrituresRechercherVosEcritures
        '
        lcgsearchReleveEcrituresRechercherVosEcritures.CustomizationFormText = "LayoutControlGroup2"
        ' The expand button placed after the caption lets the user collapse the whole criteria
        ' group to its header and expand it again.
        lcgsearchReleveEcrituresRechercherVosEcritures.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgsearchReleveEcrituresRechercherVosEcritures.ExpandButtonVisible = True
        ' This group holds every editor item, the three caption labels and three fillers. Their
        ' Location values below are relative to this group's client area and must tile it without
        ' overlaps or gaps.
        lcgsearchReleveEcrituresRechercherVosEcritures.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchReleveEcrituresMontantMin, lcisearchReleveEcrituresLibRefCommentaire, lcisearchReleveEcrituresTypeOpeDetaille, lcisearchReleveEcrituresTypeOpeGroupe, lcisearchReleveEcrituresMontantMax, lcisearchReleveEcrituresNumPiece, slisearchReleveEcrituresDateOpe, slisearchReleveEcrituresDateValeurDu, esisearchReleveEcritures1, lcisearchReleveEcrituresChekEditDateValMin, lcisearchReleveEcrituresCheckEditDateOpeMin, lcisearchReleveEcrituresDateEditDateOpeMin, lcisearchReleveEcrituresDateEditDateValMin, lcisearchReleveEcrituresBoutonActiver, slisearchReleveEcrituresAuDateVal, slisearchReleveEcrituresAuDateOpe, lcisearchReleveEcrituresCheckEditDateOpeMax, lcisearchReleveEcrituresCheckEditDateValMax, lcisearchReleveEcrituresDateEditDateValMax, lcisearchReleveEcrituresDateEditDateOpeMax, esisearchReleveEcritures2, esisearchReleveEcritures3})
        lcgsearchReleveEcrituresRechercherVosEcritures.Location = New System.Drawing.Point(0, 0)
        lcgsearchReleveEcrituresRechercherVosEcritures.Name = "lcgsearchReleveEcrituresRechercherVosEcritures"
        ' Padding is given in the order left, right, top, bottom. That is 9 pixels on each side
        ' and 1 above and below, so the content is 698 wide out of the group's 722 once the
        ' group's own frame is also counted.
        lcgsearchReleveEcrituresRechercherVosEcritures.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgsearchReleveEcrituresRechercherVosEcritures.Size = New System.Drawing.Size(722, 161)
        lcgsearchReleveEcrituresRechercherVosEcritures.Text = "Rechercher vos écritures"
        '
        'lcisearchReleveEcrituresMontantMin
        '
        lcisearchReleveEcrituresMontantMin.Control = tmsearchReleveEcrituresMontantMin
        lcisearchReleveEcrituresMontantMin.CustomizationFormText = "Montant compris entre :"
        ' First row, left column, at y 0. All rows in the group are 27 high, so rows start at y 0,
        ' 27, 54 and 81.
        lcisearchReleveEcrituresMontantMin.Location = New System.Drawing.Point(0, 0)
        ' Its width can vary between 232 and 332, so the amount pair can absorb or give up width
        ' when the panel resizes. The item starts at 247.
        lcisearchReleveEcrituresMontantMin.MaxSize = New System.Drawing.Size(332, 27)
        lcisearchReleveEcrituresMontantMin.MinSize = New System.Drawing.Size(232, 27)
        lcisearchReleveEcrituresMontantMin.Name = "lcisearchReleveEcrituresMontantMin"
        lcisearchReleveEcrituresMontantMin.Size = New System.Drawing.Size(247, 27)
        lcisearchReleveEcrituresMontantMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A bottom spacing of 3 pixels separates this row from the next one.
        lcisearchReleveEcrituresMontantMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchReleveEcrituresMontantMin.Text = "Montant compris entre :"
        ' The 157-pixel caption width is shared by the four left-column items. Their editors
        ' therefore start at the same x and line up vertically.
        lcisearchReleveEcrituresMontantMin.TextSize = New System.Drawing.Size(157, 13)
        '
        'lcisearchReleveEcrituresLibRefCommentaire
        '
        lcisearchReleveEcrituresLibRefCommentaire.Control = tansearchReleveEcrituresLibRefCommentaire
        lcisearchReleveEcrituresLibRefCommentaire.CustomizationFormText = "Libellé/Référence/Commentaire :"
        ' Second row of the left column, at y 27. It spans the full 348-pixel left column, which
        ' is the same width as the amount pair: 247 + 101.
        lcisearchReleveEcrituresLibRefCommentaire.Location = New System.Drawing.Point(0, 27)
        lcisearchReleveEcrituresLibRefCommentaire.MaxSize = New System.Drawing.Size(507, 27)
        lcisearchReleveEcrituresLibRefCommentaire.MinSize = New System.Drawing.Size(307, 27)
        lcisearchReleveEcrituresLibRefCommentaire.Name = "lcisearchReleveEcrituresLibRefCommentaire"
        lcisearchReleveEcrituresLibRefCommentaire.Size = New System.Drawing.Size(348, 27)
        lcisearchReleveEcrituresLibRefCommentaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresLibRefCommentaire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchReleveEcrituresLibRefCommentaire.Text = "Libellé/Référence/Commentaire :"
        lcisearchReleveEcrituresLibRefCommentaire.TextSize = New System.Drawing.Size(157, 13)
        '
        'lcisearchReleveEcrituresTypeOpeDetaille
        '
        lcisearchReleveEcrituresTypeOpeDetaille.Control = cbosearchReleveEcrituresTypeOpeDetaille
        lcisearchReleveEcrituresTypeOpeDetaille.CustomizationFormText = "Type d'opération détaillé :"
        ' Third row, at y 54. The detailed-type picker's own Location y of 80 is just a starting
        ' value; this item decides where it is drawn.
        lcisearchReleveEcrituresTypeOpeDetaille.Location = New System.Drawing.Point(0, 54)
        lcisearchReleveEcrituresTypeOpeDetaille.MaxSize = New System.Drawing.Size(507, 27)
        lcisearchReleveEcrituresTypeOpeDetaille.MinSize = New System.Drawing.Size(307, 27)
        lcisearchReleveEcrituresTypeOpeDetaille.Name = "lcisearchReleveEcrituresTypeOpeDetaille"
        lcisearchReleveEcrituresTypeOpeDetaille.Size = New System.Drawing.Size(348, 27)
        lcisearchReleveEcrituresTypeOpeDetaille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresTypeOpeDetaille.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchReleveEcrituresTypeOpeDetaille.Text = "Type d'opération détaillé :"
        lcisearchReleveEcrituresTypeOpeDetaille.TextSize = New System.Drawing.Size(157, 13)
        '
        'lcisearchReleveEcrituresTypeOpeGroupe
        '
        lcisearchReleveEcrituresTypeOpeGroupe.Control = cbosearchReleveEcrituresTypeOpeGroupe
        lcisearchReleveEcrituresTypeOpeGroupe.CustomizationFormText = "Typé dopération groupé :"
        ' Fourth row, at y 81. Unlike the three rows above, it has no 3-pixel bottom spacing, and
        ' the filler below it starts at y 108, right after 81 + 27.
        lcisearchReleveEcrituresTypeOpeGroupe.Location = New System.Drawing.Point(0, 81)
        lcisearchReleveEcrituresTypeOpeGroupe.MaxSize = New System.Drawing.Size(507, 27)
        lcisearchReleveEcrituresTypeOpeGroupe.MinSize = New System.Drawing.Size(307, 27)
        lcisearchReleveEcrituresTypeOpeGroupe.Name = "lcisearchReleveEcrituresTypeOpeGroupe"
        lcisearchReleveEcrituresTypeOpeGroupe.Size = New System.Drawing.Size(348, 27)
        lcisearchReleveEcrituresTypeOpeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresTypeOpeGroupe.Text = "Typé d'opération groupé :"
        lcisearchReleveEcrituresTypeOpeGroupe.TextSize = New System.Drawing.Size(157, 13)
        '
        'lcisearchReleveEcrituresMontantMax
        '
        lcisearchReleveEcrituresMontantMax.Control = tmsearchReleveEcrituresMontantMax
        lcisearchReleveEcrituresMontantMax.CustomizationFormText = "et"
        ' It starts at x 247, where the lower-amount item ends. The item holds the "et" caption
        ' between the two amounts.
        lcisearchReleveEcrituresMontantMax.Location = New System.Drawing.Point(247, 0)
        lcisearchReleveEcrituresMontantMax.MaxSize = New System.Drawing.Size(175, 27)
        lcisearchReleveEcrituresMontantMax.MinSize = New System.Drawing.Size(89, 27)
        lcisearchReleveEcrituresMontantMax.Name = "lcisearchReleveEcrituresMontantMax"
        ' Left padding of 5 pushes the "et" caption away from the lower-amount editor.
        lcisearchReleveEcrituresMontantMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchReleveEcrituresMontantMax.Size = New System.Drawing.Size(101, 27)
        lcisearchReleveEcrituresMontantMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresMontantMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchReleveEcrituresMontantMax.Text = "et"
        ' CustomSize keeps the caption at the given 10 x 13 instead of the 157-pixel column width
        ' used by the other left items. "et" therefore takes only a few pixels.
        lcisearchReleveEcrituresMontantMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchReleveEcrituresMontantMax.TextSize = New System.Drawing.Size(10, 13)
        ' A 5-pixel gap between "et" and the upper-amount editor. Together with the 10-pixel
        ' caption and the 5-pixel padding, about 20 pixels go before the editor.
        lcisearchReleveEcrituresMontantMax.TextToControlDistance = 5
        '
        'lcisearchReleveEcrituresNumPiece
        '
        lcisearchReleveEcrituresNumPiece.Control = tansearchReleveEcrituresNumPiece
        lcisearchReleveEcrituresNumPiece.CustomizationFormText = "N° de pièce :"
        ' The right column starts at x 348, the full width of the left column. Every right-column
        ' item has an x of 348 or more.
        lcisearchReleveEcrituresNumPiece.Location = New System.Drawing.Point(348, 0)
        ' MinSize equal to MaxSize fixes this item at 350 x 27. Its right edge at 348 + 350 = 698
        ' sets the right column width that the date rows also fill.
        lcisearchReleveEcrituresNumPiece.MaxSize = New System.Drawing.Size(350, 27)
        lcisearchReleveEcrituresNumPiece.MinSize = New System.Drawing.Size(350, 27)
        lcisearchReleveEcrituresNumPiece.Name = "lcisearchReleveEcrituresNumPiece"
        lcisearchReleveEcrituresNumPiece.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchReleveEcrituresNumPiece.Size = New System.Drawing.Size(350, 27)
        lcisearchReleveEcrituresNumPiece.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresNumPiece.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchReleveEcrituresNumPiece.Text = "N° de pièce :"
        ' AutoSize lets the caption width follow its text rather than the shared 157-pixel column
        ' used on the left.
        lcisearchReleveEcrituresNumPiece.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchReleveEcrituresNumPiece.TextSize = New System.Drawing.Size(122, 20)
        lcisearchReleveEcrituresNumPiece.TextToControlDistance = 5
        '
        'slisearchReleveEcrituresDateOpe
        '
        slisearchReleveEcrituresDateOpe.CustomizationFormText = "Date d'opération du :"
        ' Second row of the right column. This caption item is fixed at 112 wide and has no
        ' editor; it labels the operation-date range that follows.
        slisearchReleveEcrituresDateOpe.Location = New System.Drawing.Point(348, 27)
        slisearchReleveEcrituresDateOpe.MaxSize = New System.Drawing.Size(112, 27)
        slisearchReleveEcrituresDateOpe.MinSize = New System.Drawing.Size(112, 27)
        slisearchReleveEcrituresDateOpe.Name = "slisearchReleveEcrituresDateOpe"
        slisearchReleveEcrituresDateOpe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        slisearchReleveEcrituresDateOpe.Size = New System.Drawing.Size(112, 27)
        slisearchReleveEcrituresDateOpe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        slisearchReleveEcrituresDateOpe.Text = "Date d'opération du :"
        slisearchReleveEcrituresDateOpe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' The caption occupies 102 x 13 inside its 112-pixel item. With 5 pixels of left padding
        ' and 2 on the right, the 112-pixel width is filled almost exactly.
        slisearchReleveEcrituresDateOpe.TextSize = New System.Drawing.Size(102, 13)
        '
        'slisearchReleveEcrituresDateValeurDu
        '
        slisearchReleveEcrituresDateValeurDu.CustomizationFormText = "Date de valeur du :"
        ' Third row of the right column, labelling the value-date range with the same fixed
        ' 112-pixel width, so both date rows start their check boxes at x 460.
        slisearchReleveEcrituresDateValeurDu.Location = New System.Drawing.Point(348, 54)
        slisearchReleveEcrituresDateValeurDu.MaxSize = New System.Drawing.Size(112, 27)
        slisearchReleveEcrituresDateValeurDu.MinSize = New System.Drawing.Size(112, 27)
        slisearchReleveEcrituresDateValeurDu.Name = "slisearchReleveEcrituresDateValeurDu"
        slisearchReleveEcrituresDateValeurDu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        slisearchReleveEcrituresDateValeurDu.Size = New System.Drawing.Size(112, 27)
        slisearchReleveEcrituresDateValeurDu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A bottom spacing of 2 pixels under this row. The operation-date caption has no such
        ' spacing, since its row height already matches.
        slisearchReleveEcrituresDateValeurDu.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        slisearchReleveEcrituresDateValeurDu.Text = "Date de valeur du :"
        slisearchReleveEcrituresDateValeurDu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        slisearchReleveEcrituresDateValeurDu.TextSize = New System.Drawing.Size(93, 13)
        '
        'esisearchReleveEcritures1
        '
        esisearchReleveEcritures1.CustomizationFormText = "EmptySpaceItem4"
        ' This filler covers the fourth right-column row from x 348 to 348 + 253 = 601, where the
        ' button item begins. It is 35 high to match the button cell.
        esisearchReleveEcritures1.Location = New System.Drawing.Point(348, 81)
        ' The custom minimum of 110 x 30 stops this filler from collapsing below that size when
        ' space is tight.
        esisearchReleveEcritures1.MinSize = New System.Drawing.Size(110, 30)
        esisearchReleveEcritures1.Name = "esisearchReleveEcritures1"
        esisearchReleveEcritures1.Size = New System.Drawing.Size(253, 35)
        esisearchReleveEcritures1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchReleveEcritures1.Text = "esisearchReleveEcritures1"
        esisearchReleveEcritures1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchReleveEcrituresChekEditDateValMin
        '
        lcisearchReleveEcrituresChekEditDateValMin.Control = cesearchReleveEcrituresDateValMin
        lcisearchReleveEcrituresChekEditDateValMin.CustomizationFormText = "LayoutControlItem11"
        ' The value-date row repeats the operation-date pattern at y 54. Its cells run: caption
        ' 112, check box 21, date 84, "au" 27, check box 21, date 85. That adds up to 350 and ends
        ' at x 698.
        lcisearchReleveEcrituresChekEditDateValMin.Location = New System.Drawing.Point(460, 54)
        lcisearchReleveEcrituresChekEditDateValMin.MaxSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresChekEditDateValMin.MinSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresChekEditDateValMin.Name = "lcisearchReleveEcrituresChekEditDateValMin"
        ' Top and bottom padding of 5 pixels centres the 19-pixel-high box in the 27-pixel row.
        lcisearchReleveEcrituresChekEditDateValMin.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lcisearchReleveEcrituresChekEditDateValMin.Size = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresChekEditDateValMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresChekEditDateValMin.Text = "lcisearchReleveEcrituresChekEditDateValMin"
        lcisearchReleveEcrituresChekEditDateValMin.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresChekEditDateValMin.TextToControlDistance = 0
        ' The item text is a placeholder name and stays hidden, so only the box itself is drawn.
        lcisearchReleveEcrituresChekEditDateValMin.TextVisible = False
        '
        'lcisearchReleveEcrituresCheckEditDateOpeMin
        '
        lcisearchReleveEcrituresCheckEditDateOpeMin.Control = cesearchReleveEcrituresDateOpeMin
        lcisearchReleveEcrituresCheckEditDateOpeMin.CustomizationFormText = "LayoutControlItem13"
        ' Operation-date lower-bound check box, at x 460 right after the 112-pixel caption
        ' starting at 348.
        lcisearchReleveEcrituresCheckEditDateOpeMin.Location = New System.Drawing.Point(460, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMin.MaxSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMin.MinSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMin.Name = "lcisearchReleveEcrituresCheckEditDateOpeMin"
        lcisearchReleveEcrituresCheckEditDateOpeMin.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lcisearchReleveEcrituresCheckEditDateOpeMin.Size = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresCheckEditDateOpeMin.Text = "lcisearchReleveEcrituresCheckEditDateOpeMin"
        lcisearchReleveEcrituresCheckEditDateOpeMin.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresCheckEditDateOpeMin.TextToControlDistance = 0
        lcisearchReleveEcrituresCheckEditDateOpeMin.TextVisible = False
        '
        'lcisearchReleveEcrituresDateEditDateOpeMin
        '
        lcisearchReleveEcrituresDateEditDateOpeMin.Control = desearchReleveEcrituresDateOpeMin
        lcisearchReleveEcrituresDateEditDateOpeMin.CustomizationFormText = "Date d'opération de :"
        ' The date editor cell starts at x 481 = 460 + 21, directly after its check box.
        lcisearchReleveEcrituresDateEditDateOpeMin.Location = New System.Drawing.Point(481, 27)
        lcisearchReleveEcrituresDateEditDateOpeMin.MaxSize = New System.Drawing.Size(84, 27)
        lcisearchReleveEcrituresDateEditDateOpeMin.MinSize = New System.Drawing.Size(84, 27)
        lcisearchReleveEcrituresDateEditDateOpeMin.Name = "lcisearchReleveEcrituresDateEditDateOpeMin"
        ' Padding of 2 left, 5 right, 3 top and 2 bottom fits the 20-pixel-high editor inside the
        ' 84 x 27 cell.
        lcisearchReleveEcrituresDateEditDateOpeMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 3, 2)
        lcisearchReleveEcrituresDateEditDateOpeMin.Size = New System.Drawing.Size(84, 27)
        lcisearchReleveEcrituresDateEditDateOpeMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresDateEditDateOpeMin.Text = "Date d'opération de :"
        lcisearchReleveEcrituresDateEditDateOpeMin.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchReleveEcrituresDateEditDateOpeMin.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresDateEditDateOpeMin.TextToControlDistance = 0
        ' Although this item carries a caption text, TextVisible is False. The visible wording in
        ' this row comes from the separate label items instead.
        lcisearchReleveEcrituresDateEditDateOpeMin.TextVisible = False
        '
        'lcisearchReleveEcrituresDateEditDateValMin
        '
        lcisearchReleveEcrituresDateEditDateValMin.Control = desearchReleveEcrituresDateValMin
        lcisearchReleveEcrituresDateEditDateValMin.CustomizationFormText = "Date de valeur de : "
        ' Value-date lower bound, placed like the operation-date one but one row lower at y 54.
        lcisearchReleveEcrituresDateEditDateValMin.Location = New System.Drawing.Point(481, 54)
        lcisearchReleveEcrituresDateEditDateValMin.MaxSize = New System.Drawing.Size(84, 27)
        lcisearchReleveEcrituresDateEditDateValMin.MinSize = New System.Drawing.Size(84, 27)
        lcisearchReleveEcrituresDateEditDateValMin.Name = "lcisearchReleveEcrituresDateEditDateValMin"
        lcisearchReleveEcrituresDateEditDateValMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 3, 2)
        lcisearchReleveEcrituresDateEditDateValMin.Size = New System.Drawing.Size(84, 27)
        lcisearchReleveEcrituresDateEditDateValMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresDateEditDateValMin.Text = "Date de valeur de : "
        lcisearchReleveEcrituresDateEditDateValMin.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchReleveEcrituresDateEditDateValMin.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresDateEditDateValMin.TextToControlDistance = 0
        lcisearchReleveEcrituresDateEditDateValMin.TextVisible = False
        '
        'lcisearchReleveEcrituresBoutonActiver
        '
        lcisearchReleveEcrituresBoutonActiver.Control = sbsearchReleveEcrituresBoutonActiver
        lcisearchReleveEcrituresBoutonActiver.CustomizationFormText = "LayoutControlItem15"
        ' The button cell at x 601 ends at 601 + 97 = 698 and at y 81 + 35 = 116, where the bottom
        ' filler of the right column starts.
        lcisearchReleveEcrituresBoutonActiver.Location = New System.Drawing.Point(601, 81)
        lcisearchReleveEcrituresBoutonActiver.MaxSize = New System.Drawing.Size(97, 35)
        lcisearchReleveEcrituresBoutonActiver.MinSize = New System.Drawing.Size(97, 35)
        lcisearchReleveEcrituresBoutonActiver.Name = "lcisearchReleveEcrituresBoutonActiver"
        lcisearchReleveEcrituresBoutonActiver.Size = New System.Drawing.Size(97, 35)
        lcisearchReleveEcrituresBoutonActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresBoutonActiver.Text = "lcisearchReleveEcrituresBoutonActiver"
        lcisearchReleveEcrituresBoutonActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresBoutonActiver.TextToControlDistance = 0
        lcisearchReleveEcrituresBoutonActiver.TextVisible = False
        ' Visibility Never keeps this layout item, and so the Activer button, from ever being
        ' shown. The button still exists and keeps TabIndex 15.
        lcisearchReleveEcrituresBoutonActiver.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'slisearchReleveEcrituresAuDateVal
        '
        slisearchReleveEcrituresAuDateVal.CustomizationFormText = "au"
        ' The "au" caption sits between the two value-date bounds, from x 565 (481 + 84) to 592.
        slisearchReleveEcrituresAuDateVal.Location = New System.Drawing.Point(565, 54)
        slisearchReleveEcrituresAuDateVal.MaxSize = New System.Drawing.Size(27, 27)
        slisearchReleveEcrituresAuDateVal.MinSize = New System.Drawing.Size(27, 27)
        slisearchReleveEcrituresAuDateVal.Name = "slisearchReleveEcrituresAuDateVal"
        slisearchReleveEcrituresAuDateVal.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        slisearchReleveEcrituresAuDateVal.Size = New System.Drawing.Size(27, 27)
        slisearchReleveEcrituresAuDateVal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        slisearchReleveEcrituresAuDateVal.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        slisearchReleveEcrituresAuDateVal.Text = "au"
        slisearchReleveEcrituresAuDateVal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' CustomSize keeps the caption at 12 x 13, so "au" fits in the 27-pixel cell with its
        ' 5-pixel left padding.
        slisearchReleveEcrituresAuDateVal.TextSize = New System.Drawing.Size(12, 13)
        '
        'slisearchReleveEcrituresAuDateOpe
        '
        slisearchReleveEcrituresAuDateOpe.CustomizationFormText = "au"
        ' The same "au" caption for the operation-date row, one row higher at y 27.
        slisearchReleveEcrituresAuDateOpe.Location = New System.Drawing.Point(565, 27)
        slisearchReleveEcrituresAuDateOpe.MaxSize = New System.Drawing.Size(27, 27)
        slisearchReleveEcrituresAuDateOpe.MinSize = New System.Drawing.Size(27, 27)
        slisearchReleveEcrituresAuDateOpe.Name = "slisearchReleveEcrituresAuDateOpe"
        slisearchReleveEcrituresAuDateOpe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        slisearchReleveEcrituresAuDateOpe.Size = New System.Drawing.Size(27, 27)
        slisearchReleveEcrituresAuDateOpe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        slisearchReleveEcrituresAuDateOpe.Text = "au"
        slisearchReleveEcrituresAuDateOpe.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        slisearchReleveEcrituresAuDateOpe.TextSize = New System.Drawing.Size(12, 13)
        '
        'lcisearchReleveEcrituresCheckEditDateOpeMax
        '
        lcisearchReleveEcrituresCheckEditDateOpeMax.Control = cesearchReleveEcrituresDateOpeMax
        lcisearchReleveEcrituresCheckEditDateOpeMax.CustomizationFormText = "LayoutControlItem14"
        ' Operation-date upper-bound check box at x 592, right after the "au" label ends (565 +
        ' 27).
        lcisearchReleveEcrituresCheckEditDateOpeMax.Location = New System.Drawing.Point(592, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMax.MaxSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMax.MinSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMax.Name = "lcisearchReleveEcrituresCheckEditDateOpeMax"
        lcisearchReleveEcrituresCheckEditDateOpeMax.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lcisearchReleveEcrituresCheckEditDateOpeMax.Size = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateOpeMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresCheckEditDateOpeMax.Text = "lcisearchReleveEcrituresCheckEditDateOpeMax"
        lcisearchReleveEcrituresCheckEditDateOpeMax.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresCheckEditDateOpeMax.TextToControlDistance = 0
        lcisearchReleveEcrituresCheckEditDateOpeMax.TextVisible = False
        '
        'lcisearchReleveEcrituresCheckEditDateValMax
        '
        lcisearchReleveEcrituresCheckEditDateValMax.Control = cesearchReleveEcrituresDateValMax
        lcisearchReleveEcrituresCheckEditDateValMax.CustomizationFormText = "LayoutControlItem12"
        ' Value-date upper-bound check box, at the same x 592 as its operation-date counterpart,
        ' so both rows line up.
        lcisearchReleveEcrituresCheckEditDateValMax.Location = New System.Drawing.Point(592, 54)
        lcisearchReleveEcrituresCheckEditDateValMax.MaxSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateValMax.MinSize = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateValMax.Name = "lcisearchReleveEcrituresCheckEditDateValMax"
        lcisearchReleveEcrituresCheckEditDateValMax.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lcisearchReleveEcrituresCheckEditDateValMax.Size = New System.Drawing.Size(21, 27)
        lcisearchReleveEcrituresCheckEditDateValMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresCheckEditDateValMax.Text = "lcisearchReleveEcrituresCheckEditDateValMax"
        lcisearchReleveEcrituresCheckEditDateValMax.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresCheckEditDateValMax.TextToControlDistance = 0
        lcisearchReleveEcrituresCheckEditDateValMax.TextVisible = False
        '
        'lcisearchReleveEcrituresDateEditDateValMax
        '
        lcisearchReleveEcrituresDateEditDateValMax.Control = desearchReleveEcrituresDateValMax
        lcisearchReleveEcrituresDateEditDateValMax.CustomizationFormText = "à"
        ' Value-date upper bound at x 613 = 592 + 21. Its 85-pixel width takes the row to 698.
        lcisearchReleveEcrituresDateEditDateValMax.Location = New System.Drawing.Point(613, 54)
        ' This cell is fixed at 85, one pixel wider than the 84-pixel lower-bound cells. That
        ' extra pixel is what makes the row total exactly 350.
        lcisearchReleveEcrituresDateEditDateValMax.MaxSize = New System.Drawing.Size(85, 27)
        lcisearchReleveEcrituresDateEditDateValMax.MinSize = New System.Drawing.Size(85, 27)
        lcisearchReleveEcrituresDateEditDateValMax.Name = "lcisearchReleveEcrituresDateEditDateValMax"
        lcisearchReleveEcrituresDateEditDateValMax.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 3, 2)
        lcisearchReleveEcrituresDateEditDateValMax.Size = New System.Drawing.Size(85, 27)
        lcisearchReleveEcrituresDateEditDateValMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresDateEditDateValMax.Text = "à"
        lcisearchReleveEcrituresDateEditDateValMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchReleveEcrituresDateEditDateValMax.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresDateEditDateValMax.TextToControlDistance = 0
        lcisearchReleveEcrituresDateEditDateValMax.TextVisible = False
        '
        'lcisearchReleveEcrituresDateEditDateOpeMax
        '
        lcisearchReleveEcrituresDateEditDateOpeMax.Control = desearchReleveEcrituresDateOpeMax
        lcisearchReleveEcrituresDateEditDateOpeMax.CustomizationFormText = "à"
        ' Operation-date upper bound, mirroring the value-date one at y 27.
        lcisearchReleveEcrituresDateEditDateOpeMax.Location = New System.Drawing.Point(613, 27)
        lcisearchReleveEcrituresDateEditDateOpeMax.MaxSize = New System.Drawing.Size(85, 27)
        lcisearchReleveEcrituresDateEditDateOpeMax.MinSize = New System.Drawing.Size(85, 27)
        lcisearchReleveEcrituresDateEditDateOpeMax.Name = "lcisearchReleveEcrituresDateEditDateOpeMax"
        lcisearchReleveEcrituresDateEditDateOpeMax.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 3, 2)
        lcisearchReleveEcrituresDateEditDateOpeMax.Size = New System.Drawing.Size(85, 27)
        lcisearchReleveEcrituresDateEditDateOpeMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchReleveEcrituresDateEditDateOpeMax.Text = "à"
        lcisearchReleveEcrituresDateEditDateOpeMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchReleveEcrituresDateEditDateOpeMax.TextSize = New System.Drawing.Size(0, 0)
        lcisearchReleveEcrituresDateEditDateOpeMax.TextToControlDistance = 0
        lcisearchReleveEcrituresDateEditDateOpeMax.TextVisible = False
        '
        'esisearchReleveEcritures2
        '
        esisearchReleveEcritures2.CustomizationFormText = "EmptySpaceItem2"
        ' The bottom-left filler spans the left column from y 108 to 133. It fills the space under
        ' the fourth left row, where the right column still has its 35-pixel-high button row.
        esisearchReleveEcritures2.Location = New System.Drawing.Point(0, 108)
        esisearchReleveEcritures2.MinSize = New System.Drawing.Size(1, 1)
        esisearchReleveEcritures2.Name = "esisearchReleveEcritures2"
        esisearchReleveEcritures2.Size = New System.Drawing.Size(348, 25)
        esisearchReleveEcritures2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchReleveEcritures2.Text = "esisearchReleveEcritures2"
        esisearchReleveEcritures2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchReleveEcritures3
        '
        esisearchReleveEcritures3.CustomizationFormText = "EmptySpaceItem5"
        ' The bottom-right filler starts at y 116, the bottom of the button row, and is 17 high.
        ' Both columns therefore end at the same y: 133 = 108 + 25 = 116 + 17.
        esisearchReleveEcritures3.Location = New System.Drawing.Point(348, 116)
        esisearchReleveEcritures3.MinSize = New System.Drawing.Size(1, 1)
        esisearchReleveEcritures3.Name = "esisearchReleveEcritures3"
        esisearchReleveEcritures3.Size = New System.Drawing.Size(350, 17)
        esisearchReleveEcritures3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchReleveEcritures3.Text = "esisearchReleveEcritures3"
        esisearchReleveEcritures3.TextSize = New System.Drawing.Size(0, 0)
        '
        'esisearchReleveEcritures5
        '
        esisearchReleveEcritures5.CustomizationFormText = "EmptySpaceItem1"
        ' A 1-pixel filler under the criteria group at y 161, spanning the full 1230 width, so the
        ' root's 162-pixel height is fully covered.
        esisearchReleveEcritures5.Location = New System.Drawing.Point(0, 161)
        esisearchReleveEcritures5.MinSize = New System.Drawing.Size(1, 1)
        esisearchReleveEcritures5.Name = "esisearchReleveEcritures5"
        esisearchReleveEcritures5.Size = New System.Drawing.Size(1230, 1)
        esisearchReleveEcritures5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchReleveEcritures5.Text = "esisearchReleveEcritures5"
        esisearchReleveEcritures5.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcsearchReleveEcritures
        '
        pcsearchReleveEcritures.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child. The panel adds a borderless wrapper that
        ' can be docked into the host container.
        pcsearchReleveEcritures.Controls.Add(lcsearchReleveEcritures)
        ' Fill docking sizes the panel to the host container. Through the layout control's own
        ' Fill dock, the whole search layout follows the host's size.
        pcsearchReleveEcritures.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchReleveEcritures.Location = New System.Drawing.Point(0, 0)
        pcsearchReleveEcritures.Name = "pcsearchReleveEcritures"
        pcsearchReleveEcritures.Size = New System.Drawing.Size(1230, 162)
        pcsearchReleveEcritures.TabIndex = 19
        ' The new panel is attached to the main form's kpSearch_53 container. Because of this step
        ' the panel becomes visible on the main form, and it is why kpSearch_53 must exist before
        ' the call.
        General.gfrmMainForm.kpSearch_53.Controls.Add(pcsearchReleveEcritures)
        ' EndInit calls follow the same sequence as the BeginInit calls above, starting with the
        ' layout control. Each component applies its deferred settings once all properties are in
        ' place.
        CType(lcsearchReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with False re-enables layout without forcing an immediate pass. The forced pass
        ' happens once, on the host, at the end.
        lcsearchReleveEcritures.ResumeLayout(False)
        CType(cesearchReleveEcrituresDateOpeMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchReleveEcrituresDateOpeMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchReleveEcrituresDateValMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cesearchReleveEcrituresDateValMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Both parts of each DateEdit are closed in the same order they were opened: the drop-down
        ' time properties first, then the editor's own Properties.
        CType(desearchReleveEcrituresDateValMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(desearchReleveEcrituresDateValMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(desearchReleveEcrituresDateValMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(desearchReleveEcrituresDateValMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(desearchReleveEcrituresDateOpeMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(desearchReleveEcrituresDateOpeMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(desearchReleveEcrituresDateOpeMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(desearchReleveEcrituresDateOpeMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tansearchReleveEcrituresNumPiece.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tansearchReleveEcrituresLibRefCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tmsearchReleveEcrituresMontantMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tmsearchReleveEcrituresMontantMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout groups and items are closed after the editors, matching their BeginInit
        ' order.
        CType(lcgsearchReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchReleveEcritures4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchReleveEcrituresRechercherVosEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresMontantMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresLibRefCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresTypeOpeDetaille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresTypeOpeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresMontantMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresNumPiece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slisearchReleveEcrituresDateOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slisearchReleveEcrituresDateValeurDu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchReleveEcritures1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresChekEditDateValMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresCheckEditDateOpeMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresDateEditDateOpeMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresDateEditDateValMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresBoutonActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slisearchReleveEcrituresAuDateVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slisearchReleveEcrituresAuDateOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresCheckEditDateOpeMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresCheckEditDateValMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresDateEditDateValMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchReleveEcrituresDateEditDateOpeMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchReleveEcritures2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchReleveEcritures3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchReleveEcritures5, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel is the last component closed, matching its position as the last BeginInit.
        CType(pcsearchReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel's layout is re-enabled without an immediate pass. Its children are already
        ' sized by Fill docking.
        pcsearchReleveEcritures.ResumeLayout(False)
        ' ResumeLayout(True) on the host both re-enables layout and performs it now. The newly
        ' added panel is then docked and sized in one pass with every inner suspension already
        ' lifted.
        General.gfrmMainForm.kpSearch_53.ResumeLayout(True)

    End Sub

#End Region

End Module
