' Builds a search-criteria panel in code and places it inside General.gfrmMainForm.kpSelection_65.
' The panel holds a profile lookup, an action lookup, a check box followed by a from/to pair of
' date editors, and a free-text combo box captioned "Libellé :". The single method creates every
' control into module fields and sets all properties between BeginInit/SuspendLayout and the
' matching EndInit/ResumeLayout calls. A DevExpress LayoutControl arranges the editors: three
' stacked rows on the left, an empty spacer, then the combo on the right. The code loads no lookup
' data and attaches no event handlers, so the editors start empty and both date editors start
' disabled.
Partial Module Recherche

    ''' <summary>
    ''' General.gfrmMainForm and its kpSelection_65 container must already exist; otherwise the
    ''' SuspendLayout call on it throws a NullReferenceException. Each call creates brand-new
    ''' controls, overwrites the module fields with them, and adds one more panel to kpSelection_65.
    ''' Panels from earlier calls stay in that container's Controls collection, and the fields no
    ''' longer point to them.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheTRANS_JOURNAL_ACTION()

        ' All instances are created before any BeginInit or property assignment, so every later
        ' reference, such as the Root and Control links, finds an existing object rather than
        ' Nothing.
        lcSelectionTransmissionJournalAction = New DevExpress.XtraLayout.LayoutControl
        cbeSelectionTransmissionJournalActionActionEffectuee = New DevExpress.XtraEditors.ComboBoxEdit
        deSelectionTransmissionJournalActionDateActionMax = New DevExpress.XtraEditors.DateEdit
        deSelectionTransmissionJournalActionDateActionMin = New DevExpress.XtraEditors.DateEdit
        ceSelectionTransmissionJournalActionActionEffectueeDu = New DevExpress.XtraEditors.CheckEdit
        lueSelectionTransmissionJournalActionActionEffectuee = New DevExpress.XtraEditors.LookUpEdit
        lueSelectionTransmissionJournalActionProfilUtilise = New DevExpress.XtraEditors.LookUpEdit
        ' This group becomes the layout control's Root. Every layout item below is positioned
        ' inside it, using coordinates relative to its top-left corner.
        lcgSelectionTransmissionJournalAction = New DevExpress.XtraLayout.LayoutControlGroup
        lciSelectionTransmissionJournalActionProfilUtilise = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionTransmissionJournalActionActionEffectuee = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionTransmissionJournalActionActionEffectueeDu = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionTransmissionJournalActionDateActionMin = New DevExpress.XtraLayout.LayoutControlItem
        ' A caption-only item that shows "au" between the two date editors. It hosts no control,
        ' so it is not added to the layout control's Controls.
        sliSelectionTransmissionJournalActionAu = New DevExpress.XtraLayout.SimpleLabelItem
        lciSelectionTransmissionJournalActionDateActionMax = New DevExpress.XtraLayout.LayoutControlItem
        ' An empty-space item that fills the gap between the left-hand column of editors and the
        ' "Libellé :" combo on the right.
        esiSelectionTransmissionJournalAction1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciSelectionTransmissionJournalActionLibelle = New DevExpress.XtraLayout.LayoutControlItem
        ' The outer panel that is docked into kpSelection_65. It hosts the layout control, which
        ' is the only control added to it here.
        pcSelectionTransmissionJournalAction = New DevExpress.XtraEditors.PanelControl
        ' BeginInit is called on the layout control, on every editor's Properties, on the date
        ' editors' VistaTimeProperties and on every layout item. Property changes then batch until
        ' the EndInit calls at the end. Each BeginInit is paired with exactly one EndInit below,
        ' so adding a control means adding both calls.
        CType(lcSelectionTransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending layout on the layout control, the outer panel and the target container keeps
        ' WinForms from recalculating positions after every Location or Size assignment.
        ' ResumeLayout(True) at the end performs a single pass.
        lcSelectionTransmissionJournalAction.SuspendLayout()
        CType(cbeSelectionTransmissionJournalActionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deSelectionTransmissionJournalActionDateActionMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deSelectionTransmissionJournalActionDateActionMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deSelectionTransmissionJournalActionDateActionMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deSelectionTransmissionJournalActionDateActionMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceSelectionTransmissionJournalActionActionEffectueeDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTransmissionJournalActionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTransmissionJournalActionProfilUtilise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSelectionTransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalActionProfilUtilise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalActionActionEffectuee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalActionActionEffectueeDu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalActionDateActionMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliSelectionTransmissionJournalActionAu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalActionDateActionMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiSelectionTransmissionJournalAction1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalActionLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcSelectionTransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel's layout is suspended after its BeginInit, mirroring the order used for the
        ' layout control just above.
        pcSelectionTransmissionJournalAction.SuspendLayout()
        ' The host container on the main form is suspended too, because the finished panel is
        ' added to it before any layout is resumed.
        General.gfrmMainForm.kpSelection_65.SuspendLayout()
        '
        'lcSelectionTransmissionJournalAction
        '
        lcSelectionTransmissionJournalAction.Controls.Add(cbeSelectionTransmissionJournalActionActionEffectuee)
        lcSelectionTransmissionJournalAction.Controls.Add(deSelectionTransmissionJournalActionDateActionMax)
        lcSelectionTransmissionJournalAction.Controls.Add(deSelectionTransmissionJournalActionDateActionMin)
        lcSelectionTransmissionJournalAction.Controls.Add(ceSelectionTransmissionJournalActionActionEffectueeDu)
        lcSelectionTransmissionJournalAction.Controls.Add(lueSelectionTransmissionJournalActionActionEffectuee)
        lcSelectionTransmissionJournalAction.Controls.Add(lueSelectionTransmissionJournalActionProfilUtilise)
        ' Docked to fill its parent panel. The Location of (2, 2) and the size of 1269 x 99, two
        ' pixels smaller on each side than the panel's 1273 x 103, only give starting values;
        ' docking sets the real bounds.
        lcSelectionTransmissionJournalAction.Dock = System.Windows.Forms.DockStyle.Fill
        lcSelectionTransmissionJournalAction.Location = New System.Drawing.Point(2, 2)
        lcSelectionTransmissionJournalAction.Name = "lcSelectionTransmissionJournalAction"
        ' Binds the root group, which decides where each hosted control ends up. A control added
        ' to Controls but not referenced by any layout item would not be arranged by the group.
        lcSelectionTransmissionJournalAction.Root = lcgSelectionTransmissionJournalAction
        ' The root group below has this same 1269 x 99 size, and all item positions are computed
        ' against that width.
        lcSelectionTransmissionJournalAction.Size = New System.Drawing.Size(1269, 99)
        lcSelectionTransmissionJournalAction.TabIndex = 0
        lcSelectionTransmissionJournalAction.Text = "LayoutControl1"
        '
        'cbeSelectionTransmissionJournalActionActionEffectuee
        '
        cbeSelectionTransmissionJournalActionActionEffectuee.Location = New System.Drawing.Point(603, 5)
        cbeSelectionTransmissionJournalActionActionEffectuee.Name = "cbeSelectionTransmissionJournalActionActionEffectuee"
        ' AutoComplete is off, so text typed in the "Libellé :" combo is kept exactly as entered
        ' rather than being completed from the Items list. No Items are added here, so the list is
        ' empty in any case.
        cbeSelectionTransmissionJournalActionActionEffectuee.Properties.AutoComplete = False
        ' Adds a button with the predefined Delete glyph. No ButtonClick handler is attached in
        ' this method, so pressing it has no effect that this code sets up.
        cbeSelectionTransmissionJournalActionActionEffectuee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cbeSelectionTransmissionJournalActionActionEffectuee.Size = New System.Drawing.Size(664, 20)
        ' Setting StyleController to the layout control makes every editor in the panel take its
        ' appearance from that controller, so they look consistent.
        cbeSelectionTransmissionJournalActionActionEffectuee.StyleController = lcSelectionTransmissionJournalAction
        ' Tab order inside the layout control runs profile (4), action (5), check box (6), start
        ' date (7), end date (8), then this combo (10). Index 9 belongs to the outer panel, which
        ' lives in a different container.
        cbeSelectionTransmissionJournalActionActionEffectuee.TabIndex = 10
        '
        'deSelectionTransmissionJournalActionDateActionMax
        '
        deSelectionTransmissionJournalActionDateActionMax.EditValue = Nothing
        ' Both date editors start disabled with no value. This method never enables them, so the
        ' date range cannot be entered until some other code turns them on.
        deSelectionTransmissionJournalActionDateActionMax.Enabled = False
        ' The value comes from the layout item below: its X of 349 plus a left padding of 2 gives
        ' 351. Its width of 144 is 148 - 2 - 2.
        deSelectionTransmissionJournalActionDateActionMax.Location = New System.Drawing.Point(351, 65)
        deSelectionTransmissionJournalActionDateActionMax.Name = "deSelectionTransmissionJournalActionDateActionMax"
        deSelectionTransmissionJournalActionDateActionMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        deSelectionTransmissionJournalActionDateActionMax.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        ' Like the start date, this editor gets a Delete-glyph button, and its VistaTimeProperties
        ' gets one default EditorButton.
        deSelectionTransmissionJournalActionDateActionMax.Size = New System.Drawing.Size(144, 20)
        deSelectionTransmissionJournalActionDateActionMax.StyleController = lcSelectionTransmissionJournalAction
        deSelectionTransmissionJournalActionDateActionMax.TabIndex = 8
        '
        'deSelectionTransmissionJournalActionDateActionMin
        '
        deSelectionTransmissionJournalActionDateActionMin.EditValue = Nothing
        deSelectionTransmissionJournalActionDateActionMin.Enabled = False
        ' The start-date item sits at X 178 with a left padding of 2, which places the editor at
        ' 180. Its width of 142 is 146 - 2 - 2.
        deSelectionTransmissionJournalActionDateActionMin.Location = New System.Drawing.Point(180, 65)
        deSelectionTransmissionJournalActionDateActionMin.Name = "deSelectionTransmissionJournalActionDateActionMin"
        deSelectionTransmissionJournalActionDateActionMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        deSelectionTransmissionJournalActionDateActionMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        deSelectionTransmissionJournalActionDateActionMin.Size = New System.Drawing.Size(142, 20)
        deSelectionTransmissionJournalActionDateActionMin.StyleController = lcSelectionTransmissionJournalAction
        deSelectionTransmissionJournalActionDateActionMin.TabIndex = 7
        '
        'ceSelectionTransmissionJournalActionActionEffectueeDu
        '
        ceSelectionTransmissionJournalActionActionEffectueeDu.Location = New System.Drawing.Point(5, 65)
        ceSelectionTransmissionJournalActionActionEffectueeDu.Name = "ceSelectionTransmissionJournalActionActionEffectueeDu"
        ' The check box caption is drawn in bold 8.25-point Tahoma to match the bold captions of
        ' the other layout items.
        ceSelectionTransmissionJournalActionActionEffectueeDu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Without UseFont = True, the Appearance.Font assigned just above would be ignored and the
        ' style controller's font would be used instead.
        ceSelectionTransmissionJournalActionActionEffectueeDu.Properties.Appearance.Options.UseFont = True
        ' The check box carries its own caption. Its layout item hides the item text, so this
        ' caption is the only label on the third row.
        ceSelectionTransmissionJournalActionActionEffectueeDu.Properties.Caption = "Action(s) effectuée(s) du :"
        ceSelectionTransmissionJournalActionActionEffectueeDu.Size = New System.Drawing.Size(171, 19)
        ceSelectionTransmissionJournalActionActionEffectueeDu.StyleController = lcSelectionTransmissionJournalAction
        ' Its X of 5 is the item's left padding. Its width of 171 is the item width of 178 minus a
        ' padding of 5 + 2.
        ceSelectionTransmissionJournalActionActionEffectueeDu.TabIndex = 6
        '
        'lueSelectionTransmissionJournalActionActionEffectuee
        '
        lueSelectionTransmissionJournalActionActionEffectuee.Location = New System.Drawing.Point(182, 35)
        lueSelectionTransmissionJournalActionActionEffectuee.Name = "lueSelectionTransmissionJournalActionActionEffectuee"
        lueSelectionTransmissionJournalActionActionEffectuee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        ' Two columns are defined. LIBELLE is visible with its field name as caption, while CODE
        ' is given a width of 20 and its visible argument set to False, so the dropdown lists only
        ' LIBELLE.
        lueSelectionTransmissionJournalActionActionEffectuee.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE", "LIBELLE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CODE", "CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        ' An empty NullText shows a blank box when there is no selection, instead of the editor's
        ' default null text.
        lueSelectionTransmissionJournalActionActionEffectuee.Properties.NullText = ""
        ' With the header and footer hidden and only one visible column, the dropdown is a bare
        ' list.
        lueSelectionTransmissionJournalActionActionEffectuee.Properties.ShowFooter = False
        lueSelectionTransmissionJournalActionActionEffectuee.Properties.ShowHeader = False
        lueSelectionTransmissionJournalActionActionEffectuee.Size = New System.Drawing.Size(313, 20)
        lueSelectionTransmissionJournalActionActionEffectuee.StyleController = lcSelectionTransmissionJournalAction
        lueSelectionTransmissionJournalActionActionEffectuee.TabIndex = 5
        '
        'lueSelectionTransmissionJournalActionProfilUtilise
        '
        lueSelectionTransmissionJournalActionProfilUtilise.Location = New System.Drawing.Point(182, 5)
        lueSelectionTransmissionJournalActionProfilUtilise.Name = "lueSelectionTransmissionJournalActionProfilUtilise"
        lueSelectionTransmissionJournalActionProfilUtilise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        ' Unlike the action lookup, no columns are declared for the profile lookup here, so its
        ' dropdown columns depend on how its data source is set up later.
        lueSelectionTransmissionJournalActionProfilUtilise.Properties.NullText = ""
        lueSelectionTransmissionJournalActionProfilUtilise.Properties.ShowFooter = False
        lueSelectionTransmissionJournalActionProfilUtilise.Properties.ShowHeader = False
        lueSelectionTransmissionJournalActionProfilUtilise.Size = New System.Drawing.Size(313, 20)
        lueSelectionTransmissionJournalActionProfilUtilise.StyleController = lcSelectionTransmissionJournalAction
        ' The editor's X of 182 comes from its layout item: left padding 5, plus a caption width
        ' of 172, plus a caption-to-control distance of 5.
        lueSelectionTransmissionJournalActionProfilUtilise.TabIndex = 4
        '
        'lcgSelectionTransmissionJournalAction
        '
        lcgSelectionTransmissionJournalAction.CustomizationFormText = "lcgSelectionTransmissionJournalAction"
        ' The root group draws no border, no caption, and has zero spacing. Its items therefore
        ' use the full 1269 x 99 area with no outer frame.
        lcgSelectionTransmissionJournalAction.GroupBordersVisible = False
        ' Every layout item created above is placed directly in the root group. There are no
        ' nested groups, and each item's Location is an absolute position within this group.
        lcgSelectionTransmissionJournalAction.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciSelectionTransmissionJournalActionProfilUtilise, lciSelectionTransmissionJournalActionActionEffectuee, lciSelectionTransmissionJournalActionActionEffectueeDu, lciSelectionTransmissionJournalActionDateActionMin, sliSelectionTransmissionJournalActionAu, lciSelectionTransmissionJournalActionDateActionMax, esiSelectionTransmissionJournalAction1, lciSelectionTransmissionJournalActionLibelle})
        lcgSelectionTransmissionJournalAction.Location = New System.Drawing.Point(0, 0)
        lcgSelectionTransmissionJournalAction.Name = "lcgSelectionTransmissionJournalAction"
        lcgSelectionTransmissionJournalAction.Size = New System.Drawing.Size(1269, 99)
        lcgSelectionTransmissionJournalAction.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgSelectionTransmissionJournalAction.Text = "lcgSelectionTransmissionJournalAction"
        lcgSelectionTransmissionJournalAction.TextVisible = False
        '
        'lciSelectionTransmissionJournalActionProfilUtilise
        '
        lciSelectionTransmissionJournalActionProfilUtilise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont = True makes the bold caption font take effect; without it the caption would
        ' revert to the controller's font.
        lciSelectionTransmissionJournalActionProfilUtilise.AppearanceItemCaption.Options.UseFont = True
        lciSelectionTransmissionJournalActionProfilUtilise.Control = lueSelectionTransmissionJournalActionProfilUtilise
        lciSelectionTransmissionJournalActionProfilUtilise.CustomizationFormText = "Profil(s) utilisé(s) :"
        lciSelectionTransmissionJournalActionProfilUtilise.Location = New System.Drawing.Point(0, 0)
        ' With Custom constraints, this row can be 234 to 500 pixels wide and is fixed at 30
        ' pixels high. Its starting width is 497.
        lciSelectionTransmissionJournalActionProfilUtilise.MaxSize = New System.Drawing.Size(500, 30)
        lciSelectionTransmissionJournalActionProfilUtilise.MinSize = New System.Drawing.Size(234, 30)
        lciSelectionTransmissionJournalActionProfilUtilise.Name = "lciSelectionTransmissionJournalActionProfilUtilise"
        ' The padding is 5 on the left, 2 on the right, and 5 at top and bottom. The editor's
        ' width of 313 equals 497 - 5 - 2 - 172 - 5, that is the item width minus padding, caption
        ' width and gap.
        lciSelectionTransmissionJournalActionProfilUtilise.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciSelectionTransmissionJournalActionProfilUtilise.Size = New System.Drawing.Size(497, 30)
        lciSelectionTransmissionJournalActionProfilUtilise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalActionProfilUtilise.Text = "Profil(s) utilisé(s) :"
        ' CustomSize alignment fixes the caption column at the TextSize width below. This keeps
        ' the profile and action editors aligned at X 182, whatever their caption lengths.
        lciSelectionTransmissionJournalActionProfilUtilise.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' Both captioned rows use 172 as the caption width. Changing it here without changing it
        ' on the action row would misalign the two editors.
        lciSelectionTransmissionJournalActionProfilUtilise.TextSize = New System.Drawing.Size(172, 20)
        lciSelectionTransmissionJournalActionProfilUtilise.TextToControlDistance = 5
        '
        'lciSelectionTransmissionJournalActionActionEffectuee
        '
        lciSelectionTransmissionJournalActionActionEffectuee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciSelectionTransmissionJournalActionActionEffectuee.AppearanceItemCaption.Options.UseFont = True
        lciSelectionTransmissionJournalActionActionEffectuee.Control = lueSelectionTransmissionJournalActionActionEffectuee
        lciSelectionTransmissionJournalActionActionEffectuee.CustomizationFormText = "Action(s) effectuée(s) :"
        ' The second row starts at Y 30, directly under the 30-pixel-high profile row. It uses the
        ' same width limits, padding and caption width as that row.
        lciSelectionTransmissionJournalActionActionEffectuee.Location = New System.Drawing.Point(0, 30)
        lciSelectionTransmissionJournalActionActionEffectuee.MaxSize = New System.Drawing.Size(500, 30)
        lciSelectionTransmissionJournalActionActionEffectuee.MinSize = New System.Drawing.Size(234, 30)
        lciSelectionTransmissionJournalActionActionEffectuee.Name = "lciSelectionTransmissionJournalActionActionEffectuee"
        lciSelectionTransmissionJournalActionActionEffectuee.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciSelectionTransmissionJournalActionActionEffectuee.Size = New System.Drawing.Size(497, 30)
        lciSelectionTransmissionJournalActionActionEffectuee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalActionActionEffectuee.Text = "Action(s) effectuée(s) :"
        lciSelectionTransmissionJournalActionActionEffectuee.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciSelectionTransmissionJournalActionActionEffectuee.TextSize = New System.Drawing.Size(172, 20)
        lciSelectionTransmissionJournalActionActionEffectuee.TextToControlDistance = 5
        '
        'lciSelectionTransmissionJournalActionActionEffectueeDu
        '
        lciSelectionTransmissionJournalActionActionEffectueeDu.Control = ceSelectionTransmissionJournalActionActionEffectueeDu
        lciSelectionTransmissionJournalActionActionEffectueeDu.CustomizationFormText = "lciSelectionTransmissionJournalActionActionEffectueeDu"
        lciSelectionTransmissionJournalActionActionEffectueeDu.Location = New System.Drawing.Point(0, 60)
        ' MinSize and MaxSize are both 178 x 35, which pins the check box item's width at 178.
        ' This keeps the start-date item beginning at X 178.
        lciSelectionTransmissionJournalActionActionEffectueeDu.MaxSize = New System.Drawing.Size(178, 35)
        lciSelectionTransmissionJournalActionActionEffectueeDu.MinSize = New System.Drawing.Size(178, 35)
        lciSelectionTransmissionJournalActionActionEffectueeDu.Name = "lciSelectionTransmissionJournalActionActionEffectueeDu"
        lciSelectionTransmissionJournalActionActionEffectueeDu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciSelectionTransmissionJournalActionActionEffectueeDu.Size = New System.Drawing.Size(178, 39)
        lciSelectionTransmissionJournalActionActionEffectueeDu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalActionActionEffectueeDu.Text = "lciSelectionTransmissionJournalActionActionEffectueeDu"
        ' The item caption is hidden and its text size is zero, so the check box's own caption is
        ' the only text on this row.
        lciSelectionTransmissionJournalActionActionEffectueeDu.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionTransmissionJournalActionActionEffectueeDu.TextToControlDistance = 0
        lciSelectionTransmissionJournalActionActionEffectueeDu.TextVisible = False
        '
        'lciSelectionTransmissionJournalActionDateActionMin
        '
        lciSelectionTransmissionJournalActionDateActionMin.Control = deSelectionTransmissionJournalActionDateActionMin
        lciSelectionTransmissionJournalActionDateActionMin.CustomizationFormText = "lciSelectionTransmissionJournalActionDateActionMin"
        ' The third row's items are laid out end to end. The check box item ends at 178, the start
        ' date runs from 178 to 324, the "au" label from 324 to 349, and the end date from 349 to
        ' 497.
        lciSelectionTransmissionJournalActionDateActionMin.Location = New System.Drawing.Point(178, 60)
        lciSelectionTransmissionJournalActionDateActionMin.MaxSize = New System.Drawing.Size(146, 40)
        ' The width can shrink to 54 or grow to 146, so the layout can narrow the date editors
        ' when space is short.
        lciSelectionTransmissionJournalActionDateActionMin.MinSize = New System.Drawing.Size(54, 30)
        lciSelectionTransmissionJournalActionDateActionMin.Name = "lciSelectionTransmissionJournalActionDateActionMin"
        lciSelectionTransmissionJournalActionDateActionMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lciSelectionTransmissionJournalActionDateActionMin.Size = New System.Drawing.Size(146, 39)
        lciSelectionTransmissionJournalActionDateActionMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalActionDateActionMin.Text = "lciSelectionTransmissionJournalActionDateActionMin"
        lciSelectionTransmissionJournalActionDateActionMin.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionTransmissionJournalActionDateActionMin.TextToControlDistance = 0
        lciSelectionTransmissionJournalActionDateActionMin.TextVisible = False
        '
        'sliSelectionTransmissionJournalActionAu
        '
        sliSelectionTransmissionJournalActionAu.AppearanceItemCaption.Options.UseTextOptions = True
        ' The "au" text is aligned to the top. Together with a top padding of 5, this lines it up
        ' with the date editors' text rather than centring it in the 39-pixel-high row.
        sliSelectionTransmissionJournalActionAu.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        sliSelectionTransmissionJournalActionAu.CustomizationFormText = "au"
        ' The label is 25 pixels wide, with a minimum and maximum of 25. This keeps the end-date
        ' item starting at X 349.
        sliSelectionTransmissionJournalActionAu.Location = New System.Drawing.Point(324, 60)
        sliSelectionTransmissionJournalActionAu.MaxSize = New System.Drawing.Size(25, 40)
        sliSelectionTransmissionJournalActionAu.MinSize = New System.Drawing.Size(25, 20)
        sliSelectionTransmissionJournalActionAu.Name = "sliSelectionTransmissionJournalActionAu"
        ' The horizontal padding of 6 on each side leaves 13 pixels for the "au" text, inside a
        ' 25-pixel-wide item.
        sliSelectionTransmissionJournalActionAu.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 5, 2)
        sliSelectionTransmissionJournalActionAu.Size = New System.Drawing.Size(25, 39)
        sliSelectionTransmissionJournalActionAu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliSelectionTransmissionJournalActionAu.Text = "au"
        ' The TextSize of 42 is wider than the 25-pixel item; the item's fixed 25-pixel width is
        ' what sets the gap between the two dates.
        sliSelectionTransmissionJournalActionAu.TextSize = New System.Drawing.Size(42, 13)
        '
        'lciSelectionTransmissionJournalActionDateActionMax
        '
        lciSelectionTransmissionJournalActionDateActionMax.Control = deSelectionTransmissionJournalActionDateActionMax
        lciSelectionTransmissionJournalActionDateActionMax.CustomizationFormText = "lciSelectionTransmissionJournalActionDateActionMax"
        lciSelectionTransmissionJournalActionDateActionMax.Location = New System.Drawing.Point(349, 60)
        lciSelectionTransmissionJournalActionDateActionMax.MaxSize = New System.Drawing.Size(148, 40)
        lciSelectionTransmissionJournalActionDateActionMax.MinSize = New System.Drawing.Size(54, 30)
        lciSelectionTransmissionJournalActionDateActionMax.Name = "lciSelectionTransmissionJournalActionDateActionMax"
        lciSelectionTransmissionJournalActionDateActionMax.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lciSelectionTransmissionJournalActionDateActionMax.Size = New System.Drawing.Size(148, 39)
        lciSelectionTransmissionJournalActionDateActionMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalActionDateActionMax.Text = "lciSelectionTransmissionJournalActionDateActionMax"
        lciSelectionTransmissionJournalActionDateActionMax.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionTransmissionJournalActionDateActionMax.TextToControlDistance = 0
        lciSelectionTransmissionJournalActionDateActionMax.TextVisible = False
        '
        'esiSelectionTransmissionJournalAction1
        '
        esiSelectionTransmissionJournalAction1.CustomizationFormText = "esiSelectionTransmissionJournalAction1"
        ' The spacer starts at X 497, where all three left-hand rows end. It spans the full
        ' 99-pixel height.
        esiSelectionTransmissionJournalAction1.Location = New System.Drawing.Point(497, 0)
        esiSelectionTransmissionJournalAction1.Name = "esiSelectionTransmissionJournalAction1"
        ' The spacer is 55 pixels wide, so 497 + 55 = 552 is where the "Libellé :" item begins.
        esiSelectionTransmissionJournalAction1.Size = New System.Drawing.Size(55, 99)
        esiSelectionTransmissionJournalAction1.Text = "esiSelectionTransmissionJournalAction1"
        esiSelectionTransmissionJournalAction1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionTransmissionJournalActionLibelle
        '
        lciSelectionTransmissionJournalActionLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciSelectionTransmissionJournalActionLibelle.AppearanceItemCaption.Options.UseFont = True
        ' This item hosts the combo box, not a lookup. Its caption "Libellé :" is the only label
        ' for free-text input.
        lciSelectionTransmissionJournalActionLibelle.Control = cbeSelectionTransmissionJournalActionActionEffectuee
        lciSelectionTransmissionJournalActionLibelle.CustomizationFormText = "Libellé :"
        ' The item starts at X 552 and is 717 pixels wide, so it ends at 1269, the root group's
        ' full width.
        lciSelectionTransmissionJournalActionLibelle.Location = New System.Drawing.Point(552, 0)
        lciSelectionTransmissionJournalActionLibelle.Name = "lciSelectionTransmissionJournalActionLibelle"
        lciSelectionTransmissionJournalActionLibelle.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        ' This item has no custom size constraints, so it takes whatever space the fixed-size left
        ' column does not use. It is also the full 99 pixels tall.
        lciSelectionTransmissionJournalActionLibelle.Size = New System.Drawing.Size(717, 99)
        lciSelectionTransmissionJournalActionLibelle.Text = "Libellé :"
        ' With a left padding of 5 and a caption width of 42, the caption ends at 552 + 5 + 42 =
        ' 599. The combo at X 603 leaves a 4-pixel gap, and its width of 664 is 717 - 5 - 2 - 42 -
        ' 4.
        lciSelectionTransmissionJournalActionLibelle.TextSize = New System.Drawing.Size(42, 13)
        '
        'pcSelectionTransmissionJournalAction
        '
        pcSelectionTransmissionJournalAction.Controls.Add(lcSelectionTransmissionJournalAction)
        ' The panel fills kpSelection_65. Its 1273 x 103 size is only a starting value until the
        ' host lays it out.
        pcSelectionTransmissionJournalAction.Dock = System.Windows.Forms.DockStyle.Fill
        pcSelectionTransmissionJournalAction.Location = New System.Drawing.Point(0, 0)
        pcSelectionTransmissionJournalAction.Name = "pcSelectionTransmissionJournalAction"
        ' TabIndex 9 orders this panel among the other children of kpSelection_65, not among the
        ' editors inside the layout control.
        pcSelectionTransmissionJournalAction.Size = New System.Drawing.Size(1273, 103)
        pcSelectionTransmissionJournalAction.TabIndex = 9
        '
        'gfrmMainForm.kpSelection_65
        '
        General.gfrmMainForm.kpSelection_65.Controls.Add(pcSelectionTransmissionJournalAction)
        ' EndInit calls mirror the BeginInit calls in the same order. Deferred property changes
        ' are applied once, now that every item's Control, Root and size link is in place.
        CType(lcSelectionTransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) right after the layout control's EndInit forces the layout control to
        ' arrange its items at once.
        lcSelectionTransmissionJournalAction.ResumeLayout(True)
        CType(cbeSelectionTransmissionJournalActionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalActionDateActionMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalActionDateActionMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalActionDateActionMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalActionDateActionMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceSelectionTransmissionJournalActionActionEffectueeDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTransmissionJournalActionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTransmissionJournalActionProfilUtilise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The root group and each layout item end initialization only after the editors'
        ' Properties have done so, matching the order in which they were begun.
        CType(lcgSelectionTransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalActionProfilUtilise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalActionActionEffectuee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalActionActionEffectueeDu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalActionDateActionMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliSelectionTransmissionJournalActionAu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalActionDateActionMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiSelectionTransmissionJournalAction1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalActionLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        ' The outer panel finishes last among the components, after everything it contains has
        ' been initialized.
        CType(pcSelectionTransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the panel with True lays out the now fully arranged layout control inside it.
        pcSelectionTransmissionJournalAction.ResumeLayout(True)
        ' The host container resumes last, so the new panel is measured and docked in a single
        ' layout pass.
        General.gfrmMainForm.kpSelection_65.ResumeLayout(True)

    End Sub

End Module
