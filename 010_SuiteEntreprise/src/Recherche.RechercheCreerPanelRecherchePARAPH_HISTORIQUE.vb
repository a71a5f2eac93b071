' Builds the search criteria panel for the PARAPH history at run time and docks it into
' gfrmMainForm.kpSelection_PARAPH2. The single procedure first creates every editor and layout
' item and stores each in a module-level field that other code in Recherche can read. It then
' opens an initialization batch on each of them, sets their properties and nests them: editors go
' into the layout control, the layout control into a panel, and the panel into the host. It closes
' the batch in the same order. The BeginInit, configure, EndInit sequence must stay intact so that
' settings are applied and laid out together rather than one change at a time.
Partial Module Recherche

    ''' <summary>
    ''' None of the controls are declared locally; each assignment overwrites a module-level field.
    ''' Every call builds fresh instances and adds one more panel to kpSelection_PARAPH2; nothing
    ''' here removes panels that an earlier call added. gfrmMainForm and its kpSelection_PARAPH2
    ''' must already exist, or the first SuspendLayout on the host throws a NullReferenceException.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePARAPH_HISTORIQUE()

        '//---- Paramétrage du panel lcselectionParapheurHistorique
        '//---------------------------------------------------------
        lcselectionParapheurHistorique = New DevExpress.XtraLayout.LayoutControl
        ' Every object is created before any BeginInit call because the DirectCast calls below
        ' dereference them, and several properties (Properties, VistaTimeProperties) only exist
        ' once the editor instance does.
        deselectionParapheurHistoriqueDateActionMax = New DevExpress.XtraEditors.DateEdit
        deselectionParapheurHistoriqueDateActionMin = New DevExpress.XtraEditors.DateEdit
        ceselectionParapheurHistoriqueActionEffectueeDu = New DevExpress.XtraEditors.CheckEdit
        lueselectionParapheurHistoriqueActionEffectuee = New DevExpress.XtraEditors.LookUpEdit
        lueselectionParapheurHistoriqueProfilUtilise = New DevExpress.XtraEditors.LookUpEdit
        lcgselectionParapheurHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionParapheurHistoriqueProfilUtilise = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionParapheurHistoriqueActionEffectuee = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionParapheurHistoriqueActionEffectueeDu = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionParapheurHistoriqueDateActionMin = New DevExpress.XtraLayout.LayoutControlItem
        sliselectionParapheurHistoriqueAu = New DevExpress.XtraLayout.SimpleLabelItem
        lciselectionParapheurHistoriqueDateActionMax = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionParapheurHistorique = New DevExpress.XtraEditors.PanelControl
        ' BeginInit tells each ISupportInitialize component that a batch of property assignments
        ' follows, so it defers validation and recalculation until the matching EndInit.
        ' SuspendLayout does the same for child positioning, which prevents a relayout after every
        ' Location or Size assignment.
        DirectCast(lcselectionParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionParapheurHistorique.SuspendLayout()
        ' A DateEdit's Properties and its VistaTimeProperties are separate ISupportInitialize
        ' objects. Each needs its own BeginInit here and the matching EndInit further down; an
        ' unpaired BeginInit leaves that object waiting for initialization to finish.
        DirectCast(deselectionParapheurHistoriqueDateActionMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(deselectionParapheurHistoriqueDateActionMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(deselectionParapheurHistoriqueDateActionMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(deselectionParapheurHistoriqueDateActionMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(ceselectionParapheurHistoriqueActionEffectueeDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lueselectionParapheurHistoriqueActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lueselectionParapheurHistoriqueProfilUtilise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgselectionParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciselectionParapheurHistoriqueProfilUtilise, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciselectionParapheurHistoriqueActionEffectuee, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciselectionParapheurHistoriqueActionEffectueeDu, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciselectionParapheurHistoriqueDateActionMin, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(sliselectionParapheurHistoriqueAu, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciselectionParapheurHistoriqueDateActionMax, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pcselectionParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionParapheurHistorique.SuspendLayout()
        ' The host is suspended as well because it receives a new child near the end; its layout
        ' is resumed last, once the whole subtree is ready.
        gfrmMainForm.kpSelection_PARAPH2.SuspendLayout()
        '
        'lcselectionParapheurHistorique
        '
        lcselectionParapheurHistorique.Controls.Add(deselectionParapheurHistoriqueDateActionMax)
        lcselectionParapheurHistorique.Controls.Add(deselectionParapheurHistoriqueDateActionMin)
        lcselectionParapheurHistorique.Controls.Add(ceselectionParapheurHistoriqueActionEffectueeDu)
        lcselectionParapheurHistorique.Controls.Add(lueselectionParapheurHistoriqueActionEffectuee)
        lcselectionParapheurHistorique.Controls.Add(lueselectionParapheurHistoriqueProfilUtilise)
        ' Docking fills the panel's client area. The panel is 501x104 and this control is 497x100
        ' at (2,2), which leaves a 2-pixel border on every side.
        lcselectionParapheurHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionParapheurHistorique.Location = New System.Drawing.Point(2, 2)
        lcselectionParapheurHistorique.Name = "lcselectionParapheurHistorique"
        ' Setting Root links the group to this control, so the items added to the group later are
        ' the ones this control arranges.
        lcselectionParapheurHistorique.Root = lcgselectionParapheurHistorique
        lcselectionParapheurHistorique.Size = New System.Drawing.Size(497, 100)
        lcselectionParapheurHistorique.TabIndex = 0
        lcselectionParapheurHistorique.Text = "LayoutControl1"
        '
        'deselectionParapheurHistoriqueDateActionMax
        '
        deselectionParapheurHistoriqueDateActionMax.EditValue = Nothing
        deselectionParapheurHistoriqueDateActionMax.Location = New System.Drawing.Point(351, 65)
        deselectionParapheurHistoriqueDateActionMax.Name = "deselectionParapheurHistoriqueDateActionMax"
        ' The Combo button opens the calendar drop-down. The extra button on VistaTimeProperties
        ' belongs to the time part of the pop-up.
        deselectionParapheurHistoriqueDateActionMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deselectionParapheurHistoriqueDateActionMax.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        deselectionParapheurHistoriqueDateActionMax.Size = New System.Drawing.Size(144, 20)
        ' StyleController lets the editor take its look from the layout control instead of keeping
        ' a separate appearance of its own.
        deselectionParapheurHistoriqueDateActionMax.StyleController = lcselectionParapheurHistorique
        ' The TabIndex values run from 4 to 8 in visual order: profile lookup, action lookup,
        ' check box, minimum date, then maximum date. Keep the sequence if controls are added or
        ' moved.
        deselectionParapheurHistoriqueDateActionMax.TabIndex = 8
        deselectionParapheurHistoriqueDateActionMax.Enabled = False
        '
        'deselectionParapheurHistoriqueDateActionMin
        '
        deselectionParapheurHistoriqueDateActionMin.EditValue = Nothing
        deselectionParapheurHistoriqueDateActionMin.Location = New System.Drawing.Point(180, 65)
        deselectionParapheurHistoriqueDateActionMin.Name = "deselectionParapheurHistoriqueDateActionMin"
        deselectionParapheurHistoriqueDateActionMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deselectionParapheurHistoriqueDateActionMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        deselectionParapheurHistoriqueDateActionMin.Size = New System.Drawing.Size(142, 20)
        deselectionParapheurHistoriqueDateActionMin.StyleController = lcselectionParapheurHistorique
        deselectionParapheurHistoriqueDateActionMin.TabIndex = 7
        deselectionParapheurHistoriqueDateActionMin.Enabled = False
        '
        'ceselectionParapheurHistoriqueActionEffectueeDu
        '
        ceselectionParapheurHistoriqueActionEffectueeDu.Location = New System.Drawing.Point(5, 65)
        ceselectionParapheurHistoriqueActionEffectueeDu.Name = "ceselectionParapheurHistoriqueActionEffectueeDu"
        ' Bold Tahoma 8.25 matches the bold captions of the two lookup rows. The check box
        ' supplies its own caption because its layout item hides item text.
        ceselectionParapheurHistoriqueActionEffectueeDu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ceselectionParapheurHistoriqueActionEffectueeDu.Properties.Appearance.Options.UseFont = True
        ceselectionParapheurHistoriqueActionEffectueeDu.Properties.Caption = "Action(s) effectuée(s) du :"
        ceselectionParapheurHistoriqueActionEffectueeDu.Size = New System.Drawing.Size(171, 19)
        ceselectionParapheurHistoriqueActionEffectueeDu.StyleController = lcselectionParapheurHistorique
        ceselectionParapheurHistoriqueActionEffectueeDu.TabIndex = 6
        '
        'lueselectionParapheurHistoriqueActionEffectuee
        '
        lueselectionParapheurHistoriqueActionEffectuee.Location = New System.Drawing.Point(182, 35)
        lueselectionParapheurHistoriqueActionEffectuee.Name = "lueselectionParapheurHistoriqueActionEffectuee"
        lueselectionParapheurHistoriqueActionEffectuee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' LookUpColumnInfo's sixth argument is Visible, so CODE (width 20) is defined but hidden
        ' and the drop-down lists only LIBELLE. This procedure assigns no DataSource,
        ' DisplayMember or ValueMember for either lookup.
        lueselectionParapheurHistoriqueActionEffectuee.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE", "LIBELLE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CODE", "CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        ' An empty NullText shows a blank box while no value is selected, instead of the editor's
        ' default placeholder text.
        lueselectionParapheurHistoriqueActionEffectuee.Properties.NullText = ""
        ' With ShowHeader and ShowFooter off, the drop-down is a plain list with no column titles
        ' and no footer strip.
        lueselectionParapheurHistoriqueActionEffectuee.Properties.ShowHeader = False
        lueselectionParapheurHistoriqueActionEffectuee.Properties.ShowFooter = False
        lueselectionParapheurHistoriqueActionEffectuee.Size = New System.Drawing.Size(313, 20)
        lueselectionParapheurHistoriqueActionEffectuee.StyleController = lcselectionParapheurHistorique
        lueselectionParapheurHistoriqueActionEffectuee.TabIndex = 5
        '
        'lueselectionParapheurHistoriqueProfilUtilise
        '
        lueselectionParapheurHistoriqueProfilUtilise.Location = New System.Drawing.Point(182, 5)
        lueselectionParapheurHistoriqueProfilUtilise.Name = "lueselectionParapheurHistoriqueProfilUtilise"
        lueselectionParapheurHistoriqueProfilUtilise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Unlike the action lookup, this profile lookup defines no columns here.
        lueselectionParapheurHistoriqueProfilUtilise.Properties.NullText = ""
        lueselectionParapheurHistoriqueProfilUtilise.Properties.ShowHeader = False
        lueselectionParapheurHistoriqueProfilUtilise.Properties.ShowFooter = False
        lueselectionParapheurHistoriqueProfilUtilise.Size = New System.Drawing.Size(313, 20)
        lueselectionParapheurHistoriqueProfilUtilise.StyleController = lcselectionParapheurHistorique
        lueselectionParapheurHistoriqueProfilUtilise.TabIndex = 4
        '
        'lcgselectionParapheurHistorique
        '
        lcgselectionParapheurHistorique.CustomizationFormText = "lcgselectionParapheurHistorique"
        ' With borders and group text hidden and spacing at zero, the root group adds no visible
        ' frame and no extra gaps, so item sizes add up exactly to the control size.
        lcgselectionParapheurHistorique.GroupBordersVisible = False
        ' The six items form three rows at y = 0, 30 and 60, with heights 30 + 30 + 40 = 100. The
        ' bottom row splits at x = 0, 178, 324 and 349, with widths 178 + 146 + 25 + 148 = 497,
        ' the full width. A change to one item's size needs matching changes to its neighbours'
        ' Location values.
        lcgselectionParapheurHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionParapheurHistoriqueProfilUtilise, lciselectionParapheurHistoriqueActionEffectuee, lciselectionParapheurHistoriqueActionEffectueeDu, lciselectionParapheurHistoriqueDateActionMin, sliselectionParapheurHistoriqueAu, lciselectionParapheurHistoriqueDateActionMax})
        lcgselectionParapheurHistorique.Location = New System.Drawing.Point(0, 0)
        lcgselectionParapheurHistorique.Name = "lcgselectionParapheurHistorique"
        lcgselectionParapheurHistorique.Size = New System.Drawing.Size(497, 100)
        lcgselectionParapheurHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionParapheurHistorique.Text = "lcgselectionParapheurHistorique"
        lcgselectionParapheurHistorique.TextVisible = False
        '
        'lciselectionParapheurHistoriqueProfilUtilise
        '
        lciselectionParapheurHistoriqueProfilUtilise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionParapheurHistoriqueProfilUtilise.AppearanceItemCaption.Options.UseFont = True
        lciselectionParapheurHistoriqueProfilUtilise.Control = lueselectionParapheurHistoriqueProfilUtilise
        lciselectionParapheurHistoriqueProfilUtilise.CustomizationFormText = "Profil(s) utilisé(s) :"
        lciselectionParapheurHistoriqueProfilUtilise.Location = New System.Drawing.Point(0, 0)
        ' The custom constraints allow the width to range from 234 to 500 while keeping the height
        ' at exactly 30. They only take effect because SizeConstraintsType is set to Custom a few
        ' lines below.
        lciselectionParapheurHistoriqueProfilUtilise.MaxSize = New System.Drawing.Size(500, 30)
        lciselectionParapheurHistoriqueProfilUtilise.MinSize = New System.Drawing.Size(234, 30)
        lciselectionParapheurHistoriqueProfilUtilise.Name = "lciselectionParapheurHistoriqueProfilUtilise"
        lciselectionParapheurHistoriqueProfilUtilise.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciselectionParapheurHistoriqueProfilUtilise.Size = New System.Drawing.Size(497, 30)
        lciselectionParapheurHistoriqueProfilUtilise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionParapheurHistoriqueProfilUtilise.Text = "Profil(s) utilisé(s) :"
        ' CustomSize fixes the caption column at 172 pixels, so both lookups start at 5 + 172 + 5
        ' = 182 whatever their captions' lengths. The editor width follows from the same figures:
        ' 497 − 5 − 2 − 172 − 5 = 313.
        lciselectionParapheurHistoriqueProfilUtilise.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionParapheurHistoriqueProfilUtilise.TextSize = New System.Drawing.Size(172, 20)
        lciselectionParapheurHistoriqueProfilUtilise.TextToControlDistance = 5
        '
        'lciselectionParapheurHistoriqueActionEffectuee
        '
        lciselectionParapheurHistoriqueActionEffectuee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciselectionParapheurHistoriqueActionEffectuee.AppearanceItemCaption.Options.UseFont = True
        lciselectionParapheurHistoriqueActionEffectuee.Control = lueselectionParapheurHistoriqueActionEffectuee
        lciselectionParapheurHistoriqueActionEffectuee.CustomizationFormText = "Action(s) effectuée(s) :"
        lciselectionParapheurHistoriqueActionEffectuee.Location = New System.Drawing.Point(0, 30)
        lciselectionParapheurHistoriqueActionEffectuee.MaxSize = New System.Drawing.Size(500, 30)
        lciselectionParapheurHistoriqueActionEffectuee.MinSize = New System.Drawing.Size(234, 30)
        lciselectionParapheurHistoriqueActionEffectuee.Name = "lciselectionParapheurHistoriqueActionEffectuee"
        lciselectionParapheurHistoriqueActionEffectuee.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciselectionParapheurHistoriqueActionEffectuee.Size = New System.Drawing.Size(497, 30)
        lciselectionParapheurHistoriqueActionEffectuee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionParapheurHistoriqueActionEffectuee.Text = "Action(s) effectuée(s) :"
        ' This uses the same fixed caption width as the profile row, which keeps the action lookup
        ' aligned under the profile lookup at x = 182.
        lciselectionParapheurHistoriqueActionEffectuee.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciselectionParapheurHistoriqueActionEffectuee.TextSize = New System.Drawing.Size(172, 20)
        lciselectionParapheurHistoriqueActionEffectuee.TextToControlDistance = 5
        '
        'lciselectionParapheurHistoriqueActionEffectueeDu
        '
        lciselectionParapheurHistoriqueActionEffectueeDu.Control = ceselectionParapheurHistoriqueActionEffectueeDu
        lciselectionParapheurHistoriqueActionEffectueeDu.CustomizationFormText = "lciselectionParapheurHistoriqueActionEffectueeDu"
        lciselectionParapheurHistoriqueActionEffectueeDu.Location = New System.Drawing.Point(0, 60)
        ' Equal minimum and maximum widths pin this column at 178. The check box width is 178
        ' minus left padding 5 and right padding 2, which gives 171.
        lciselectionParapheurHistoriqueActionEffectueeDu.MaxSize = New System.Drawing.Size(178, 35)
        lciselectionParapheurHistoriqueActionEffectueeDu.MinSize = New System.Drawing.Size(178, 35)
        lciselectionParapheurHistoriqueActionEffectueeDu.Name = "lciselectionParapheurHistoriqueActionEffectueeDu"
        lciselectionParapheurHistoriqueActionEffectueeDu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciselectionParapheurHistoriqueActionEffectueeDu.Size = New System.Drawing.Size(178, 40)
        lciselectionParapheurHistoriqueActionEffectueeDu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionParapheurHistoriqueActionEffectueeDu.Text = "lciselectionParapheurHistoriqueActionEffectueeDu"
        ' The item shows no text of its own and reserves no caption space, so the check box starts
        ' right at the padding.
        lciselectionParapheurHistoriqueActionEffectueeDu.TextSize = New System.Drawing.Size(0, 0)
        lciselectionParapheurHistoriqueActionEffectueeDu.TextToControlDistance = 0
        lciselectionParapheurHistoriqueActionEffectueeDu.TextVisible = False
        '
        'lciselectionParapheurHistoriqueDateActionMin
        '
        lciselectionParapheurHistoriqueDateActionMin.Control = deselectionParapheurHistoriqueDateActionMin
        lciselectionParapheurHistoriqueDateActionMin.CustomizationFormText = "lciselectionParapheurHistoriqueDateActionMin"
        lciselectionParapheurHistoriqueDateActionMin.Location = New System.Drawing.Point(178, 60)
        ' The date items can shrink to 54 pixels wide and grow to their current widths. Their
        ' editor widths are the item widths minus 2 + 2 padding: 146 gives 142 and 148 gives 144.
        lciselectionParapheurHistoriqueDateActionMin.MaxSize = New System.Drawing.Size(146, 40)
        lciselectionParapheurHistoriqueDateActionMin.MinSize = New System.Drawing.Size(54, 30)
        lciselectionParapheurHistoriqueDateActionMin.Name = "lciselectionParapheurHistoriqueDateActionMin"
        lciselectionParapheurHistoriqueDateActionMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lciselectionParapheurHistoriqueDateActionMin.Size = New System.Drawing.Size(146, 40)
        lciselectionParapheurHistoriqueDateActionMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionParapheurHistoriqueDateActionMin.Text = "lciselectionParapheurHistoriqueDateActionMin"
        lciselectionParapheurHistoriqueDateActionMin.TextSize = New System.Drawing.Size(0, 0)
        lciselectionParapheurHistoriqueDateActionMin.TextToControlDistance = 0
        lciselectionParapheurHistoriqueDateActionMin.TextVisible = False
        '
        'sliselectionParapheurHistoriqueAu
        '
        sliselectionParapheurHistoriqueAu.AppearanceItemCaption.Options.UseTextOptions = True
        ' The "au" text is aligned to the top, and the item's top padding is 5, so the text starts
        ' at y = 65, the same top edge as the two date editors it sits between (x = 324 + 5 =
        ' 329).
        sliselectionParapheurHistoriqueAu.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        sliselectionParapheurHistoriqueAu.CustomizationFormText = "au"
        sliselectionParapheurHistoriqueAu.Location = New System.Drawing.Point(324, 60)
        sliselectionParapheurHistoriqueAu.MaxSize = New System.Drawing.Size(25, 40)
        sliselectionParapheurHistoriqueAu.MinSize = New System.Drawing.Size(25, 20)
        sliselectionParapheurHistoriqueAu.Name = "sliselectionParapheurHistoriqueAu"
        sliselectionParapheurHistoriqueAu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        sliselectionParapheurHistoriqueAu.Size = New System.Drawing.Size(25, 40)
        sliselectionParapheurHistoriqueAu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliselectionParapheurHistoriqueAu.Text = "au"
        sliselectionParapheurHistoriqueAu.TextSize = New System.Drawing.Size(12, 13)
        '
        'lciselectionParapheurHistoriqueDateActionMax
        '
        lciselectionParapheurHistoriqueDateActionMax.Control = deselectionParapheurHistoriqueDateActionMax
        lciselectionParapheurHistoriqueDateActionMax.CustomizationFormText = "lciselectionParapheurHistoriqueDateActionMax"
        ' This is the last cell of the bottom row. Its x of 349 is 324 plus the 25-pixel "au"
        ' label, and its width of 148 brings the row to exactly 497.
        lciselectionParapheurHistoriqueDateActionMax.Location = New System.Drawing.Point(349, 60)
        lciselectionParapheurHistoriqueDateActionMax.MaxSize = New System.Drawing.Size(148, 40)
        lciselectionParapheurHistoriqueDateActionMax.MinSize = New System.Drawing.Size(54, 30)
        lciselectionParapheurHistoriqueDateActionMax.Name = "lciselectionParapheurHistoriqueDateActionMax"
        lciselectionParapheurHistoriqueDateActionMax.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lciselectionParapheurHistoriqueDateActionMax.Size = New System.Drawing.Size(148, 40)
        lciselectionParapheurHistoriqueDateActionMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionParapheurHistoriqueDateActionMax.Text = "lciselectionParapheurHistoriqueDateActionMax"
        lciselectionParapheurHistoriqueDateActionMax.TextSize = New System.Drawing.Size(0, 0)
        lciselectionParapheurHistoriqueDateActionMax.TextToControlDistance = 0
        lciselectionParapheurHistoriqueDateActionMax.TextVisible = False
        '
        'pcselectionParapheurHistorique
        '
        pcselectionParapheurHistorique.Controls.Add(lcselectionParapheurHistorique)
        pcselectionParapheurHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionParapheurHistorique.Location = New System.Drawing.Point(0, 0)
        pcselectionParapheurHistorique.Name = "pcselectionParapheurHistorique"
        pcselectionParapheurHistorique.Size = New System.Drawing.Size(501, 104)
        pcselectionParapheurHistorique.TabIndex = 9
        ' Adding the panel to kpSelection_PARAPH2 is the step that places the new criteria panel
        ' in the main form's control tree. Before this call none of the controls built here belong
        ' to any form.
        gfrmMainForm.kpSelection_PARAPH2.Controls.Add(pcselectionParapheurHistorique)
        ' EndInit runs in the same order as BeginInit, after every property is set. Moving a
        ' property assignment below its EndInit would make that component react to the change
        ' right away instead of as part of the batch.
        DirectCast(lcselectionParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the layout control does not force a layout pass yet. The later
        ' ResumeLayout(True) calls on its parents trigger one pass over the whole subtree.
        lcselectionParapheurHistorique.ResumeLayout(False)
        ' The date editors' nested property objects are closed here, each matching one BeginInit
        ' above.
        DirectCast(deselectionParapheurHistoriqueDateActionMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(deselectionParapheurHistoriqueDateActionMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(deselectionParapheurHistoriqueDateActionMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(deselectionParapheurHistoriqueDateActionMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(ceselectionParapheurHistoriqueActionEffectueeDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lueselectionParapheurHistoriqueActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lueselectionParapheurHistoriqueProfilUtilise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The root group and its items finish initialization after the layout control has resumed.
        ' Their sizes and constraints then apply together when the parents lay out.
        DirectCast(lcgselectionParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionParapheurHistoriqueProfilUtilise, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionParapheurHistoriqueActionEffectuee, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionParapheurHistoriqueActionEffectueeDu, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionParapheurHistoriqueDateActionMin, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(sliselectionParapheurHistoriqueAu, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciselectionParapheurHistoriqueDateActionMax, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pcselectionParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the panel with True performs the pending layout of the panel and the docked
        ' layout control inside it.
        pcselectionParapheurHistorique.ResumeLayout(True)
        ' The host resumes last with an immediate layout, so the new panel is sized to fill
        ' kpSelection_PARAPH2 in a single pass.
        gfrmMainForm.kpSelection_PARAPH2.ResumeLayout(True)

    End Sub

End Module
