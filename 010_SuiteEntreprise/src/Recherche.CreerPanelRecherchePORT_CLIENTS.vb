' Builds a client search panel: paired "min" and "à" (max) text boxes for four criteria (code
' client, nom, référence tiré, code postal), an "Activer" button and a bold caption row. It places
' them in a DevExpress LayoutControl, wraps that in a borderless PanelControl and adds the result
' to General.gfrmMainForm.kpSearch_12. The steps run in a fixed order: create every control, then
' BeginInit/SuspendLayout on each of them and on the host, then set properties and parent the
' controls, then EndInit/ResumeLayout in the same sequence. Each call creates fresh instances and
' adds another panel to kpSearch_12; nothing here removes an earlier one. Both
' General.gfrmMainForm and its kpSearch_12 must already exist, because the method uses them
' without checking.
Partial Module Recherche

#Region "Fonctions Private"

    ''' <summary>
    ''' Takes no input and returns nothing; its only effects are the controls it assigns and the
    ''' panel it attaches to the host container.
    ''' </summary>
    Private Sub CreerPanelRecherchePORT_CLIENTS()

        ' Every control is created before any property is set, because later steps connect them to
        ' each other (StyleController, Root, Control, Items) and need each object to exist.
        lcsearchPortClients = New DevExpress.XtraLayout.LayoutControl
        tesearchPortClientsCodePostalMax = New DevExpress.XtraEditors.TextEdit()
        tesearchPortClientsReferenceTireMax = New DevExpress.XtraEditors.TextEdit()
        tesearchPortClientsNomMax = New DevExpress.XtraEditors.TextEdit()
        tesearchPortClientsCodeClientMax = New DevExpress.XtraEditors.TextEdit()
        sbsearchPortClientsActiver = New DevExpress.XtraEditors.SimpleButton()
        tesearchPortClientsCodePostalMin = New DevExpress.XtraEditors.TextEdit()
        tesearchPortClientsCodeClientMin = New DevExpress.XtraEditors.TextEdit()
        tesearchPortClientsNomMin = New DevExpress.XtraEditors.TextEdit()
        tesearchPortClientsReferenceTireMin = New DevExpress.XtraEditors.TextEdit()
        ' Root group of the layout control; every layout item created below is placed inside it
        ' with absolute coordinates.
        lcgsearchPortClients = New DevExpress.XtraLayout.LayoutControlGroup()
        lcisearchPortClientsNomMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchPortClientsCodeClientMin = New DevExpress.XtraLayout.LayoutControlItem()
        ' Filler item that takes the bottom strip of the layout under the two rows of editors.
        esisearchPortClients1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lcisearchPortClientsReferenceTireMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchPortClientsCodePostalMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchPortClientsActiver = New DevExpress.XtraLayout.LayoutControlItem()
        esisearchPortClientsSelectionnez = New DevExpress.XtraLayout.EmptySpaceItem()
        lcisearchPortClientsCodeClientMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchPortClientsNomMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchPortClientsReferenceTireMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchPortClientsCodePostalMax = New DevExpress.XtraLayout.LayoutControlItem()
        ' Outer borderless panel; it is the only control added directly to the host, and the
        ' layout control sits inside it.
        pcsearchPortClients = New DevExpress.XtraEditors.PanelControl()

        ' BeginInit holds back initialization until EndInit, and SuspendLayout holds back
        ' relayout, so the many property assignments below do not trigger a recalculation each.
        ' Every BeginInit here has a matching EndInit in the same order at the end of the method.
        CType(lcsearchPortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        lcsearchPortClients.SuspendLayout()
        ' Each editor's Properties object is initialized separately from the editor, so it gets
        ' its own BeginInit/EndInit pair.
        CType(tesearchPortClientsCodePostalMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPortClientsReferenceTireMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPortClientsNomMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPortClientsCodeClientMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPortClientsCodePostalMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPortClientsCodeClientMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPortClientsNomMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tesearchPortClientsReferenceTireMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgsearchPortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsCodeClientMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchPortClients1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsReferenceTireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsCodePostalMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsActiver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esisearchPortClientsSelectionnez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsCodeClientMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsReferenceTireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchPortClientsCodePostalMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcsearchPortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        pcsearchPortClients.SuspendLayout()
        ' The host container is suspended as well so that adding the panel does not lay it out
        ' early; it is resumed last, with True, to run the pending layout once.
        General.gfrmMainForm.kpSearch_12.SuspendLayout()
        '
        'lcsearchPortClients
        '
        lcsearchPortClients.AllowCustomizationMenu = False
        ' The editors and the button are added to the layout control's Controls before the layout
        ' items bind them through their Control property; an item can only lay out a control that
        ' the layout control owns.
        lcsearchPortClients.Controls.Add(tesearchPortClientsCodePostalMax)
        lcsearchPortClients.Controls.Add(tesearchPortClientsReferenceTireMax)
        lcsearchPortClients.Controls.Add(tesearchPortClientsNomMax)
        lcsearchPortClients.Controls.Add(tesearchPortClientsCodeClientMax)
        lcsearchPortClients.Controls.Add(sbsearchPortClientsActiver)
        lcsearchPortClients.Controls.Add(tesearchPortClientsCodePostalMin)
        lcsearchPortClients.Controls.Add(tesearchPortClientsCodeClientMin)
        lcsearchPortClients.Controls.Add(tesearchPortClientsNomMin)
        lcsearchPortClients.Controls.Add(tesearchPortClientsReferenceTireMin)
        ' Fill docking makes the real size follow the panel, so the 1054x101 size is the design
        ' size the item coordinates below were computed against.
        lcsearchPortClients.Dock = System.Windows.Forms.DockStyle.Fill
        lcsearchPortClients.Location = New System.Drawing.Point(0, 0)
        lcsearchPortClients.Name = "lcsearchPortClients"
        ' Setting Root makes lcgsearchPortClients the group whose items lay out the added
        ' controls.
        lcsearchPortClients.Root = lcgsearchPortClients
        lcsearchPortClients.Size = New System.Drawing.Size(1054, 101)
        lcsearchPortClients.TabIndex = 1
        lcsearchPortClients.Text = "lcselectionPortEncours"
        ' Automatic tab order is off, so the TabIndex values below set the sequence: 1
        ' CodeClientMin, 2 CodeClientMax, 3 NomMin, 4 NomMax, 5 ReferenceTireMin, 6
        ' ReferenceTireMax, 7 CodePostalMin, 8 CodePostalMax, 9 Activer. Focus therefore crosses
        ' each left-hand row min to max, then each right-hand row, and ends on the button.
        lcsearchPortClients.OptionsFocus.EnableAutoTabOrder = False
        '
        'tesearchPortClientsCodePostalMax
        '
        tesearchPortClientsCodePostalMax.Location = New System.Drawing.Point(841, 62)
        tesearchPortClientsCodePostalMax.Name = "tesearchPortClientsCodePostalMax"
        ' Upper casing turns typed letters into capitals, so both bounds of a range are entered in
        ' the same case. The two boxes of each pair share one length limit: code postal 5,
        ' référence tiré 10, nom 24, code client 20.
        tesearchPortClientsCodePostalMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsCodePostalMax.Properties.MaxLength = 5
        tesearchPortClientsCodePostalMax.Size = New System.Drawing.Size(211, 20)
        ' Using the layout control as StyleController makes the editor take its appearance and
        ' border style from the layout control, not from its own settings.
        tesearchPortClientsCodePostalMax.StyleController = lcsearchPortClients
        tesearchPortClientsCodePostalMax.TabIndex = 8
        '
        'tesearchPortClientsReferenceTireMax
        '
        tesearchPortClientsReferenceTireMax.Location = New System.Drawing.Point(841, 35)
        tesearchPortClientsReferenceTireMax.Name = "tesearchPortClientsReferenceTireMax"
        tesearchPortClientsReferenceTireMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsReferenceTireMax.Properties.MaxLength = 10
        tesearchPortClientsReferenceTireMax.Size = New System.Drawing.Size(211, 20)
        tesearchPortClientsReferenceTireMax.StyleController = lcsearchPortClients
        tesearchPortClientsReferenceTireMax.TabIndex = 6
        '
        'tesearchPortClientsNomMax
        '
        tesearchPortClientsNomMax.Location = New System.Drawing.Point(309, 62)
        tesearchPortClientsNomMax.Name = "tesearchPortClientsNomMax"
        tesearchPortClientsNomMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsNomMax.Properties.MaxLength = 24
        tesearchPortClientsNomMax.Size = New System.Drawing.Size(220, 20)
        tesearchPortClientsNomMax.StyleController = lcsearchPortClients
        tesearchPortClientsNomMax.TabIndex = 4
        '
        'tesearchPortClientsCodeClientMax
        '
        tesearchPortClientsCodeClientMax.Location = New System.Drawing.Point(309, 35)
        tesearchPortClientsCodeClientMax.Name = "tesearchPortClientsCodeClientMax"
        tesearchPortClientsCodeClientMax.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsCodeClientMax.Properties.MaxLength = 20
        tesearchPortClientsCodeClientMax.Size = New System.Drawing.Size(220, 20)
        tesearchPortClientsCodeClientMax.StyleController = lcsearchPortClients
        tesearchPortClientsCodeClientMax.TabIndex = 2
        '
        'sbsearchPortClientsActiver
        '
        sbsearchPortClientsActiver.Location = New System.Drawing.Point(964, 2)
        sbsearchPortClientsActiver.Name = "sbsearchPortClientsActiver"
        sbsearchPortClientsActiver.Size = New System.Drawing.Size(88, 29)
        sbsearchPortClientsActiver.StyleController = lcsearchPortClients
        sbsearchPortClientsActiver.TabIndex = 9
        sbsearchPortClientsActiver.Text = "Activer"
        '
        'tesearchPortClientsCodePostalMin
        '
        tesearchPortClientsCodePostalMin.Location = New System.Drawing.Point(616, 62)
        tesearchPortClientsCodePostalMin.Name = "tesearchPortClientsCodePostalMin"
        tesearchPortClientsCodePostalMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsCodePostalMin.Properties.MaxLength = 5
        tesearchPortClientsCodePostalMin.Size = New System.Drawing.Size(207, 20)
        tesearchPortClientsCodePostalMin.StyleController = lcsearchPortClients
        tesearchPortClientsCodePostalMin.TabIndex = 7
        '
        'tesearchPortClientsCodeClientMin
        '
        tesearchPortClientsCodeClientMin.Location = New System.Drawing.Point(85, 35)
        ' (85,35) is the item origin (0,33) moved down by the 2-pixel top padding and right past
        ' the 5-pixel left padding, the 76-pixel caption width and the gap between caption and
        ' editor.
        tesearchPortClientsCodeClientMin.Name = "tesearchPortClientsCodeClientMin"
        tesearchPortClientsCodeClientMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsCodeClientMin.Properties.MaxLength = 20
        tesearchPortClientsCodeClientMin.Size = New System.Drawing.Size(206, 20)
        tesearchPortClientsCodeClientMin.StyleController = lcsearchPortClients
        tesearchPortClientsCodeClientMin.TabIndex = 1
        '
        'tesearchPortClientsNomMin
        '
        tesearchPortClientsNomMin.Location = New System.Drawing.Point(85, 62)
        tesearchPortClientsNomMin.Name = "tesearchPortClientsNomMin"
        tesearchPortClientsNomMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsNomMin.Properties.MaxLength = 24
        tesearchPortClientsNomMin.Size = New System.Drawing.Size(206, 20)
        tesearchPortClientsNomMin.StyleController = lcsearchPortClients
        tesearchPortClientsNomMin.TabIndex = 3
        '
        'tesearchPortClientsReferenceTireMin
        '
        tesearchPortClientsReferenceTireMin.Location = New System.Drawing.Point(616, 35)
        tesearchPortClientsReferenceTireMin.Name = "tesearchPortClientsReferenceTireMin"
        tesearchPortClientsReferenceTireMin.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        tesearchPortClientsReferenceTireMin.Properties.MaxLength = 10
        tesearchPortClientsReferenceTireMin.Size = New System.Drawing.Size(207, 20)
        tesearchPortClientsReferenceTireMin.StyleController = lcsearchPortClients
        tesearchPortClientsReferenceTireMin.TabIndex = 5
        '
        'lcgsearchPortClients
        '
        lcgsearchPortClients.CustomizationFormText = "LayoutControlGroup4"
        lcgsearchPortClients.GroupBordersVisible = False
        ' The eleven items form three bands that each span exactly 1054 pixels. Row y=0 is the
        ' caption 962 wide plus the button 92. Rows y=33 and y=60 hold min 293 + max 238 + min 294
        ' + max 229 = 1054. The filler starts at y=87 and is 14 high, so 87+14 = 101 matches the
        ' group height.
        lcgsearchPortClients.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcisearchPortClientsNomMin, lcisearchPortClientsCodeClientMin, esisearchPortClients1, lcisearchPortClientsReferenceTireMin, lcisearchPortClientsCodePostalMin, lcisearchPortClientsActiver, esisearchPortClientsSelectionnez, lcisearchPortClientsCodeClientMax, lcisearchPortClientsNomMax, lcisearchPortClientsReferenceTireMax, lcisearchPortClientsCodePostalMax})
        lcgsearchPortClients.Location = New System.Drawing.Point(0, 0)
        lcgsearchPortClients.Name = "lcgsearchPortClients"
        ' Padding and Spacing are both zero so the items reach the group edges, which keeps the
        ' width sums above equal to 1054 with no margin to absorb.
        lcgsearchPortClients.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchPortClients.Size = New System.Drawing.Size(1054, 101)
        lcgsearchPortClients.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgsearchPortClients.Text = "lcgsearchPortClients"
        lcgsearchPortClients.TextVisible = False
        '
        'lcisearchPortClientsNomMin
        '
        lcisearchPortClientsNomMin.Control = tesearchPortClientsNomMin
        lcisearchPortClientsNomMin.CustomizationFormText = "lcisearchPortClientsNomMin"
        lcisearchPortClientsNomMin.Location = New System.Drawing.Point(0, 60)
        ' With Custom constraints, a MaxSize width of 0 leaves width unbounded while height stays
        ' fixed at 27; the item can grow sideways but cannot shrink below 257 pixels.
        lcisearchPortClientsNomMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPortClientsNomMin.MinSize = New System.Drawing.Size(257, 27)
        lcisearchPortClientsNomMin.Name = "lcisearchPortClientsNomMin"
        lcisearchPortClientsNomMin.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsNomMin.Size = New System.Drawing.Size(293, 27)
        lcisearchPortClientsNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 3-pixel bottom spacing completes the row height: 2 top padding + 20 editor + 2
        ' bottom padding + 3 spacing = 27, which is why the second row starts at 33+27 = 60.
        lcisearchPortClientsNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsNomMin.Text = "Nom :"
        ' All "min" captions and the header caption use the same 76-pixel text width, so the
        ' editors of the left-hand and right-hand column pairs start at matching offsets within
        ' their items.
        lcisearchPortClientsNomMin.TextSize = New System.Drawing.Size(76, 13)
        '
        'lcisearchPortClientsCodeClientMin
        '
        lcisearchPortClientsCodeClientMin.Control = tesearchPortClientsCodeClientMin
        lcisearchPortClientsCodeClientMin.CustomizationFormText = "lcisearchPortClientsCodeClientMin"
        lcisearchPortClientsCodeClientMin.Location = New System.Drawing.Point(0, 33)
        lcisearchPortClientsCodeClientMin.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPortClientsCodeClientMin.MinSize = New System.Drawing.Size(257, 27)
        lcisearchPortClientsCodeClientMin.Name = "lcisearchPortClientsCodeClientMin"
        lcisearchPortClientsCodeClientMin.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsCodeClientMin.Size = New System.Drawing.Size(293, 27)
        lcisearchPortClientsCodeClientMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPortClientsCodeClientMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsCodeClientMin.Text = "Code client :"
        lcisearchPortClientsCodeClientMin.TextSize = New System.Drawing.Size(76, 13)
        '
        'esisearchPortClients1
        '
        esisearchPortClients1.CustomizationFormText = "esisearchPortClients1"
        ' Starts directly under the second row (60+27 = 87) and keeps a 1x1 minimum, so it can
        ' shrink almost to nothing when the panel is short.
        esisearchPortClients1.Location = New System.Drawing.Point(0, 87)
        esisearchPortClients1.MinSize = New System.Drawing.Size(1, 1)
        esisearchPortClients1.Name = "esisearchPortClients1"
        esisearchPortClients1.Size = New System.Drawing.Size(1054, 14)
        esisearchPortClients1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esisearchPortClients1.Text = "esisearchPortClients1"
        esisearchPortClients1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcisearchPortClientsReferenceTireMin
        '
        lcisearchPortClientsReferenceTireMin.Control = tesearchPortClientsReferenceTireMin
        lcisearchPortClientsReferenceTireMin.CustomizationFormText = "lcisearchPortClientsReferenceTireMin"
        ' Unlike the left-hand items, the right-hand items set no Custom size constraints, so
        ' their widths follow the layout's default rules when the panel is resized.
        lcisearchPortClientsReferenceTireMin.Location = New System.Drawing.Point(531, 33)
        lcisearchPortClientsReferenceTireMin.Name = "lcisearchPortClientsReferenceTireMin"
        lcisearchPortClientsReferenceTireMin.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsReferenceTireMin.Size = New System.Drawing.Size(294, 27)
        lcisearchPortClientsReferenceTireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsReferenceTireMin.Text = "Référence Tiré :"
        lcisearchPortClientsReferenceTireMin.TextSize = New System.Drawing.Size(76, 13)
        '
        'lcisearchPortClientsCodePostalMin
        '
        lcisearchPortClientsCodePostalMin.Control = tesearchPortClientsCodePostalMin
        ' CustomizationFormText only labels the item in the layout customization form, and
        ' AllowCustomizationMenu is off on the layout control.
        lcisearchPortClientsCodePostalMin.CustomizationFormText = "Code postal :"
        lcisearchPortClientsCodePostalMin.Location = New System.Drawing.Point(531, 60)
        lcisearchPortClientsCodePostalMin.Name = "lcisearchPortClientsCodePostalMin"
        lcisearchPortClientsCodePostalMin.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsCodePostalMin.Size = New System.Drawing.Size(294, 27)
        lcisearchPortClientsCodePostalMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsCodePostalMin.Text = "Code postal :"
        lcisearchPortClientsCodePostalMin.TextSize = New System.Drawing.Size(76, 13)
        '
        'lcisearchPortClientsActiver
        '
        lcisearchPortClientsActiver.Control = sbsearchPortClientsActiver
        lcisearchPortClientsActiver.CustomizationFormText = "lcisearchPortClientsActiver"
        lcisearchPortClientsActiver.Location = New System.Drawing.Point(962, 0)
        ' Equal MinSize and MaxSize under Custom constraints pin the button item at 92x33 whatever
        ' the panel width, so any extra width goes to the other items in the top band.
        lcisearchPortClientsActiver.MaxSize = New System.Drawing.Size(92, 33)
        lcisearchPortClientsActiver.MinSize = New System.Drawing.Size(92, 33)
        lcisearchPortClientsActiver.Name = "lcisearchPortClientsActiver"
        lcisearchPortClientsActiver.Size = New System.Drawing.Size(92, 33)
        lcisearchPortClientsActiver.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPortClientsActiver.Text = "lcisearchPortClientsActiver"
        lcisearchPortClientsActiver.TextSize = New System.Drawing.Size(0, 0)
        lcisearchPortClientsActiver.TextToControlDistance = 0
        lcisearchPortClientsActiver.TextVisible = False
        '
        'esisearchPortClientsSelectionnez
        '
        esisearchPortClientsSelectionnez.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        esisearchPortClientsSelectionnez.AppearanceItemCaption.Options.UseFont = True
        ' An empty space item with a visible caption gives the top band a heading with no control,
        ' filling the space to the left of the button.
        esisearchPortClientsSelectionnez.CustomizationFormText = "Sélectionnez vos critères de recherches :"
        esisearchPortClientsSelectionnez.Location = New System.Drawing.Point(0, 0)
        esisearchPortClientsSelectionnez.Name = "esisearchPortClientsSelectionnez"
        esisearchPortClientsSelectionnez.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esisearchPortClientsSelectionnez.Size = New System.Drawing.Size(962, 33)
        esisearchPortClientsSelectionnez.Text = "Sélectionnez vos critères de recherches :"
        ' A text height of 0 lets the caption's height come from the item's 33-pixel row rather
        ' than a fixed value.
        esisearchPortClientsSelectionnez.TextSize = New System.Drawing.Size(76, 0)
        esisearchPortClientsSelectionnez.TextVisible = True
        '
        'lcisearchPortClientsCodeClientMax
        '
        lcisearchPortClientsCodeClientMax.AppearanceItemCaption.Options.UseTextOptions = True
        lcisearchPortClientsCodeClientMax.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lcisearchPortClientsCodeClientMax.Control = tesearchPortClientsCodeClientMax
        lcisearchPortClientsCodeClientMax.CustomizationFormText = "à"
        lcisearchPortClientsCodeClientMax.Location = New System.Drawing.Point(293, 33)
        lcisearchPortClientsCodeClientMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPortClientsCodeClientMax.MinSize = New System.Drawing.Size(122, 27)
        lcisearchPortClientsCodeClientMax.Name = "lcisearchPortClientsCodeClientMax"
        lcisearchPortClientsCodeClientMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsCodeClientMax.Size = New System.Drawing.Size(238, 27)
        lcisearchPortClientsCodeClientMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPortClientsCodeClientMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsCodeClientMax.Text = "à"
        ' AutoSize sizes the caption to its own text, so the "à" uses 6 pixels. The editor then
        ' starts at 293 + 5 padding + 6 text + 5 distance = 309, which matches the editor's
        ' Location.
        lcisearchPortClientsCodeClientMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchPortClientsCodeClientMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchPortClientsCodeClientMax.TextToControlDistance = 5
        '
        'lcisearchPortClientsNomMax
        '
        lcisearchPortClientsNomMax.Control = tesearchPortClientsNomMax
        lcisearchPortClientsNomMax.CustomizationFormText = "à"
        lcisearchPortClientsNomMax.Location = New System.Drawing.Point(293, 60)
        lcisearchPortClientsNomMax.MaxSize = New System.Drawing.Size(0, 27)
        lcisearchPortClientsNomMax.MinSize = New System.Drawing.Size(122, 27)
        lcisearchPortClientsNomMax.Name = "lcisearchPortClientsNomMax"
        lcisearchPortClientsNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsNomMax.Size = New System.Drawing.Size(238, 27)
        lcisearchPortClientsNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchPortClientsNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsNomMax.Text = "à"
        lcisearchPortClientsNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchPortClientsNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchPortClientsNomMax.TextToControlDistance = 5
        ' Only this item clears TrimClientAreaToControl; the other items keep the default.
        lcisearchPortClientsNomMax.TrimClientAreaToControl = False
        '
        'lcisearchPortClientsReferenceTireMax
        '
        lcisearchPortClientsReferenceTireMax.Control = tesearchPortClientsReferenceTireMax
        lcisearchPortClientsReferenceTireMax.CustomizationFormText = "à"
        ' The same arithmetic gives the editor position and width: 825+5+6+5 = 841 for the X
        ' coordinate, and 229 - 5 - 2 - 6 - 5 = 211 for the width shown on
        ' tesearchPortClientsReferenceTireMax.
        lcisearchPortClientsReferenceTireMax.Location = New System.Drawing.Point(825, 33)
        lcisearchPortClientsReferenceTireMax.Name = "lcisearchPortClientsReferenceTireMax"
        lcisearchPortClientsReferenceTireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsReferenceTireMax.Size = New System.Drawing.Size(229, 27)
        lcisearchPortClientsReferenceTireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsReferenceTireMax.Text = "à"
        lcisearchPortClientsReferenceTireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchPortClientsReferenceTireMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchPortClientsReferenceTireMax.TextToControlDistance = 5
        '
        'lcisearchPortClientsCodePostalMax
        '
        lcisearchPortClientsCodePostalMax.Control = tesearchPortClientsCodePostalMax
        lcisearchPortClientsCodePostalMax.CustomizationFormText = "à"
        lcisearchPortClientsCodePostalMax.Location = New System.Drawing.Point(825, 60)
        lcisearchPortClientsCodePostalMax.Name = "lcisearchPortClientsCodePostalMax"
        lcisearchPortClientsCodePostalMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchPortClientsCodePostalMax.Size = New System.Drawing.Size(229, 27)
        lcisearchPortClientsCodePostalMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchPortClientsCodePostalMax.Text = "à"
        lcisearchPortClientsCodePostalMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lcisearchPortClientsCodePostalMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchPortClientsCodePostalMax.TextToControlDistance = 5
        '
        'pcsearchPortClients
        '
        pcsearchPortClients.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control becomes the wrapper's only child and fills it, so the host, the panel
        ' and the layout share one size.
        pcsearchPortClients.Controls.Add(lcsearchPortClients)
        pcsearchPortClients.Dock = System.Windows.Forms.DockStyle.Fill
        pcsearchPortClients.Location = New System.Drawing.Point(0, 0)
        pcsearchPortClients.Name = "pcsearchPortClients"
        pcsearchPortClients.Size = New System.Drawing.Size(1054, 101)
        pcsearchPortClients.TabIndex = 13
        '
        'General.gfrmMainForm.kpSearch_12
        '
        General.gfrmMainForm.kpSearch_12.Controls.Add(pcsearchPortClients)
        ' The EndInit calls follow the same order as the BeginInit calls. The inner
        ' ResumeLayout(False) calls only release the suspension and do not lay out, which leaves
        ' one layout pass for the host at the end.
        CType(lcsearchPortClients, System.ComponentModel.ISupportInitialize).EndInit()
        lcsearchPortClients.ResumeLayout(False)
        CType(tesearchPortClientsCodePostalMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPortClientsReferenceTireMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPortClientsNomMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPortClientsCodeClientMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPortClientsCodePostalMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPortClientsCodeClientMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPortClientsNomMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tesearchPortClientsReferenceTireMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgsearchPortClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsCodeClientMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchPortClients1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsReferenceTireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsCodePostalMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsActiver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esisearchPortClientsSelectionnez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsCodeClientMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsReferenceTireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchPortClientsCodePostalMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcsearchPortClients, System.ComponentModel.ISupportInitialize).EndInit()
        pcsearchPortClients.ResumeLayout(False)
        ' ResumeLayout(True) on the host performs the deferred layout once for the whole new
        ' panel; this must be the last step, after every EndInit, or layout would run on partly
        ' initialized controls.
        General.gfrmMainForm.kpSearch_12.ResumeLayout(True)

    End Sub

#End Region

End Module
