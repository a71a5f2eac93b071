' Builds, once only, a search-criteria panel and places it inside the main form's kpSearch_11
' container. Every editor, layout item and empty-space filler is created first, then configured,
' then linked: the editors are children of a DevExpress LayoutControl, layout items in its root
' group place them, the LayoutControl is docked in a PanelControl, and that panel is added to the
' host. All objects go into variables declared outside the procedure, and the Is Nothing test on
' lcSearchPortEnAttente relies on them to detect a panel that is already built. Setup sits between
' BeginInit/SuspendLayout and the matching EndInit/ResumeLayout calls, so layout is computed once,
' after every property is set.
Imports System.Data.OleDb
Imports ADODB
Imports TurboDLL
Imports System.Drawing.Printing

Partial Module Recherche
    ''' <summary>
    ''' Produces no return value. Its result is the set of controls stored in module-level variables
    ''' and the panel now hosted by gfrmMainForm.kpSearch_11, which must exist before this runs. A
    ''' second call skips the whole body, so it never adds a second panel to the host and never
    ''' resets what the user has already chosen.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePORT_PORTEFEUILLE()
        ' lcSearchPortEnAttente is the only marker that the panel exists. If it were Nothing while
        ' the other controls were still in place, this block would create and add a complete new
        ' set of controls.
        If lcSearchPortEnAttente Is Nothing Then
            ' Every object is created before any property is set, because the configuration blocks
            ' below refer to each other. StyleController points at the LayoutControl, each layout
            ' item points at its editor, and the root group lists all the items. Setting a
            ' property on an object that was not yet created would store Nothing or fail.
            lcSearchPortEnAttente = New DevExpress.XtraLayout.LayoutControl()
            kcSearchPortEnAttentePourLAcceptation = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
            ceSearchPortEnAttentePourLAcceptation = New DevExpress.XtraEditors.CheckEdit
            kcSearchPortEnAttentePourLaCategorie = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
            ceSearchPortEnAttentePourLaCategorie = New DevExpress.XtraEditors.CheckEdit
            ceSearchPortEnAttentePourUnMontantTotalDe = New DevExpress.XtraEditors.CheckEdit
            kcSearchPortEnAttenteJusquaLEcheanceDu = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
            ceSearchPortEnAttenteJusquaLEcheanceDu = New DevExpress.XtraEditors.CheckEdit
            ceSearchPortEnAttenteAEcheanceDu = New DevExpress.XtraEditors.CheckEdit()
            ceSearchPortEnAttenteTousLesEffets = New DevExpress.XtraEditors.CheckEdit()
            lcsearchPortEnAttenteSelectionnez = New DevExpress.XtraEditors.LabelControl()
            kcSearchPortEnAttenteAEcheanceDu = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
            sbSearchPortEnAttenteCalculer = New DevExpress.XtraEditors.SimpleButton()
            lcgSearchPortEnAttente = New DevExpress.XtraLayout.LayoutControlGroup()
            ' The five EmptySpaceItem objects hold no control. They fill the unused end of a row,
            ' or the strip at the bottom, so every row adds up to the 1192-pixel width of the root
            ' group.
            esiSearchPortEnAttente3 = New DevExpress.XtraLayout.EmptySpaceItem()
            esiSearchPortEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem()
            esiSearchPortEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem()
            esiSearchPortEnAttente4 = New DevExpress.XtraLayout.EmptySpaceItem()
            esiSearchPortEnAttente5 = New DevExpress.XtraLayout.EmptySpaceItem()
            pcSearchPortEnAttente = New DevExpress.XtraEditors.PanelControl()
            teSearchPortEnAttentePourUnMontantTotalDe = New ControlUtil.TextboxMontant()
            lciSearchPortEnAttenteAEcheanceDu = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttenteTousLesEffets = New DevExpress.XtraLayout.LayoutControlItem()
            lciPortEnAttentePourUNMomentantTotalDe = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttenteJusquaLEcheanceDu = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttentePourLaCategorie = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttentePourLaCategorieValue = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttentePourLAcceptation = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttentePourLAcceptationValue = New DevExpress.XtraLayout.LayoutControlItem()
            lciPortEnAttenteCalculer = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttenteAEcheanceDuValue = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttenteJusquaLEcheanceDuValue = New DevExpress.XtraLayout.LayoutControlItem()
            lciSearchPortEnAttentePourUnMontantTotalDeValue2 = New DevExpress.XtraLayout.LayoutControlItem()
            ' BeginInit puts each ISupportInitialize component into initialization mode until its
            ' matching EndInit near the end. The EndInit list mirrors this one entry for entry. A
            ' component that got BeginInit without EndInit would stay in initialization mode.
            CType(lcSearchPortEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
            ' Layout is suspended on the LayoutControl, the PanelControl and the host. This stops
            ' intermediate layout passes while children are added and sized; each one is resumed
            ' after its EndInit.
            lcSearchPortEnAttente.SuspendLayout()
            ' For the editors, BeginInit is called on the Properties object rather than on the
            ' control, matching the Properties-based EndInit calls later.
            CType(ceSearchPortEnAttentePourLAcceptation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(ceSearchPortEnAttentePourLaCategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(ceSearchPortEnAttentePourUnMontantTotalDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(ceSearchPortEnAttenteJusquaLEcheanceDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(ceSearchPortEnAttenteAEcheanceDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(ceSearchPortEnAttenteTousLesEffets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lcgSearchPortEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(esiSearchPortEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(esiSearchPortEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(esiSearchPortEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(esiSearchPortEnAttente4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(esiSearchPortEnAttente5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(pcSearchPortEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
            pcSearchPortEnAttente.SuspendLayout()
            CType(teSearchPortEnAttentePourUnMontantTotalDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttenteAEcheanceDu, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttenteTousLesEffets, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciPortEnAttentePourUNMomentantTotalDe, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttenteJusquaLEcheanceDu, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttentePourLaCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttentePourLaCategorieValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttentePourLAcceptation, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttentePourLAcceptationValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciPortEnAttenteCalculer, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttenteAEcheanceDuValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttenteJusquaLEcheanceDuValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(lciSearchPortEnAttentePourUnMontantTotalDeValue2, System.ComponentModel.ISupportInitialize).BeginInit()
            ' The host is suspended because pcSearchPortEnAttente is added to it below. Its
            ' ResumeLayout(True) is the last call and gives the single layout pass for the whole
            ' new panel.
            gfrmMainForm.kpSearch_11.SuspendLayout()
            '
            'lcSearchPortEnAttente
            '
            lcSearchPortEnAttente.AllowCustomizationMenu = False
            ' The LayoutControl owns the thirteen editors as child controls. Their final position
            ' and size come from the layout items that reference them, so the Location values set
            ' on each editor below simply agree with those items.
            lcSearchPortEnAttente.Controls.Add(kcSearchPortEnAttentePourLAcceptation)
            lcSearchPortEnAttente.Controls.Add(ceSearchPortEnAttentePourLAcceptation)
            lcSearchPortEnAttente.Controls.Add(kcSearchPortEnAttentePourLaCategorie)
            lcSearchPortEnAttente.Controls.Add(ceSearchPortEnAttentePourLaCategorie)
            lcSearchPortEnAttente.Controls.Add(teSearchPortEnAttentePourUnMontantTotalDe)
            lcSearchPortEnAttente.Controls.Add(ceSearchPortEnAttentePourUnMontantTotalDe)
            lcSearchPortEnAttente.Controls.Add(kcSearchPortEnAttenteJusquaLEcheanceDu)
            lcSearchPortEnAttente.Controls.Add(ceSearchPortEnAttenteJusquaLEcheanceDu)
            lcSearchPortEnAttente.Controls.Add(ceSearchPortEnAttenteAEcheanceDu)
            lcSearchPortEnAttente.Controls.Add(ceSearchPortEnAttenteTousLesEffets)
            lcSearchPortEnAttente.Controls.Add(lcsearchPortEnAttenteSelectionnez)
            lcSearchPortEnAttente.Controls.Add(kcSearchPortEnAttenteAEcheanceDu)
            lcSearchPortEnAttente.Controls.Add(sbSearchPortEnAttenteCalculer)
            ' Dock Fill makes the LayoutControl take the whole client area of
            ' pcSearchPortEnAttente. That panel also fills kpSearch_11, so the search area follows
            ' the host's size.
            lcSearchPortEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
            lcSearchPortEnAttente.Location = New System.Drawing.Point(0, 0)
            lcSearchPortEnAttente.Name = "lcSearchPortEnAttente"
            ' The root group holds all eighteen layout items; an item outside it would not be
            ' placed.
            lcSearchPortEnAttente.Root = lcgSearchPortEnAttente
            ' The rows below stack to exactly 154 pixels. There is a 24-pixel heading row at y 0,
            ' four 29-pixel option rows at y 24, 53, 82 and 111, and a 14-pixel filler at y 140:
            ' 24 + 4 × 29 + 14 = 154.
            lcSearchPortEnAttente.Size = New System.Drawing.Size(1192, 154)
            lcSearchPortEnAttente.TabIndex = 2
            lcSearchPortEnAttente.Text = "LayoutControl1"
            ' Automatic tab order is off, and the customization menu was disabled just above, so
            ' users cannot rearrange the items. Tab therefore follows the TabIndex values set
            ' below: 1 "Tous les effets", 2–3 "A échéance du" and its list, 4–5 "Jusqu'à
            ' l'échéance du" and its list, 6–7 the amount option and field, 8 "Calculer", then
            ' 9–12 the category and acceptation pairs.
            lcSearchPortEnAttente.OptionsFocus.EnableAutoTabOrder = False
            '
            'kcSearchPortEnAttentePourLAcceptation
            '
            kcSearchPortEnAttentePourLAcceptation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            ' DropDownList means an entry can only be picked from the list, never typed. This
            ' procedure adds no items to any of the four combo boxes, so each list starts empty
            ' here.
            kcSearchPortEnAttentePourLAcceptation.DropDownWidth = 121
            kcSearchPortEnAttentePourLAcceptation.FormattingEnabled = False
            ' The editor's location matches its layout item's rectangle plus padding. The item
            ' starts at (534, 82) with 5 pixels of left padding and 3 of top padding, giving (539,
            ' 85). Its 240-pixel width minus 5 + 5 padding gives the 230-pixel combo width.
            kcSearchPortEnAttentePourLAcceptation.Location = New System.Drawing.Point(539, 85)
            kcSearchPortEnAttentePourLAcceptation.Margin = New System.Windows.Forms.Padding(0)
            kcSearchPortEnAttentePourLAcceptation.Name = "kcSearchPortEnAttentePourLAcceptation"
            kcSearchPortEnAttentePourLAcceptation.Size = New System.Drawing.Size(230, 21)
            ' The same Tahoma 8.25 font is set for the active and the disabled states, so the text
            ' keeps its size when the combo is disabled.
            kcSearchPortEnAttentePourLAcceptation.StateActive.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            kcSearchPortEnAttentePourLAcceptation.StateDisabled.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!)
            kcSearchPortEnAttentePourLAcceptation.TabIndex = 12
            '
            'ceSearchPortEnAttentePourLAcceptation
            '
            ceSearchPortEnAttentePourLAcceptation.Location = New System.Drawing.Point(402, 87)
            ceSearchPortEnAttentePourLAcceptation.Name = "ceSearchPortEnAttentePourLAcceptation"
            ' This CheckEdit keeps the plain check-box style and has no RadioGroupIndex, unlike
            ' the four options in the left column. It can therefore be ticked together with
            ' whichever date or amount option is chosen.
            ceSearchPortEnAttentePourLAcceptation.Properties.Caption = "Pour l'acceptation : "
            ceSearchPortEnAttentePourLAcceptation.Size = New System.Drawing.Size(130, 18)
            ' StyleController links the editor's appearance to the LayoutControl, so it follows
            ' the layout's look instead of its own defaults.
            ceSearchPortEnAttentePourLAcceptation.StyleController = lcSearchPortEnAttente
            ceSearchPortEnAttentePourLAcceptation.TabIndex = 11
            '
            'kcSearchPortEnAttentePourLaCategorie
            '
            kcSearchPortEnAttentePourLaCategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            kcSearchPortEnAttentePourLaCategorie.DropDownWidth = 121
            kcSearchPortEnAttentePourLaCategorie.FormattingEnabled = False
            ' This uses the same geometry as the acceptation combo one row higher. The item is at
            ' (534, 53) and the padding is (5, 3), which puts the combo at (539, 56).
            kcSearchPortEnAttentePourLaCategorie.Location = New System.Drawing.Point(539, 56)
            kcSearchPortEnAttentePourLaCategorie.Margin = New System.Windows.Forms.Padding(0)
            kcSearchPortEnAttentePourLaCategorie.Name = "kcSearchPortEnAttentePourLaCategorie"
            kcSearchPortEnAttentePourLaCategorie.Size = New System.Drawing.Size(230, 21)
            kcSearchPortEnAttentePourLaCategorie.StateActive.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            kcSearchPortEnAttentePourLaCategorie.StateDisabled.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!)
            kcSearchPortEnAttentePourLaCategorie.TabIndex = 10
            '
            'ceSearchPortEnAttentePourLaCategorie
            '
            ceSearchPortEnAttentePourLaCategorie.Location = New System.Drawing.Point(402, 58)
            ceSearchPortEnAttentePourLaCategorie.Name = "ceSearchPortEnAttentePourLaCategorie"
            ' Like the acceptation box, this category box is independent of the radio group. It
            ' sits in the column starting at x 400, just left of its own combo.
            ceSearchPortEnAttentePourLaCategorie.Properties.Caption = "Pour la catégorie :"
            ceSearchPortEnAttentePourLaCategorie.Size = New System.Drawing.Size(130, 18)
            ceSearchPortEnAttentePourLaCategorie.StyleController = lcSearchPortEnAttente
            ceSearchPortEnAttentePourLaCategorie.TabIndex = 9
            '
            'ceSearchPortEnAttentePourUnMontantTotalDe
            '
            ceSearchPortEnAttentePourUnMontantTotalDe.Enabled = False
            ' This option starts disabled, as do "A échéance du" and "Jusqu'à l'échéance du". Of
            ' the four radio-style options, only "Tous les effets" is enabled when the panel is
            ' built, and nothing in this procedure enables the others.
            ceSearchPortEnAttentePourUnMontantTotalDe.Location = New System.Drawing.Point(2, 116)
            ceSearchPortEnAttentePourUnMontantTotalDe.Name = "ceSearchPortEnAttentePourUnMontantTotalDe"
            ceSearchPortEnAttentePourUnMontantTotalDe.Properties.Caption = "Pour un motant total de : "
            ceSearchPortEnAttentePourUnMontantTotalDe.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
            ceSearchPortEnAttentePourUnMontantTotalDe.Properties.RadioGroupIndex = 1
            ceSearchPortEnAttentePourUnMontantTotalDe.Size = New System.Drawing.Size(161, 18)
            ceSearchPortEnAttentePourUnMontantTotalDe.StyleController = lcSearchPortEnAttente
            ceSearchPortEnAttentePourUnMontantTotalDe.TabIndex = 6
            ' With TabIndex 1, 2, 4 and 6, the four options are visited top to bottom. Each
            ' option's own list or field is visited right after it.
            ceSearchPortEnAttentePourUnMontantTotalDe.TabStop = True
            '
            'kcSearchPortEnAttenteJusquaLEcheanceDu
            '
            kcSearchPortEnAttenteJusquaLEcheanceDu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            kcSearchPortEnAttenteJusquaLEcheanceDu.DropDownWidth = 121
            kcSearchPortEnAttenteJusquaLEcheanceDu.FormattingEnabled = False
            ' This is the left value column. The item at (165, 82), with 5 pixels of left padding
            ' and 3 of top, puts the combo at (170, 85), and 235 − 10 gives its 225-pixel width.
            kcSearchPortEnAttenteJusquaLEcheanceDu.Location = New System.Drawing.Point(170, 85)
            kcSearchPortEnAttenteJusquaLEcheanceDu.Margin = New System.Windows.Forms.Padding(0)
            kcSearchPortEnAttenteJusquaLEcheanceDu.Name = "kcSearchPortEnAttenteJusquaLEcheanceDu"
            kcSearchPortEnAttenteJusquaLEcheanceDu.Size = New System.Drawing.Size(225, 21)
            kcSearchPortEnAttenteJusquaLEcheanceDu.StateActive.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            kcSearchPortEnAttenteJusquaLEcheanceDu.StateDisabled.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!)
            kcSearchPortEnAttenteJusquaLEcheanceDu.TabIndex = 5
            '
            'ceSearchPortEnAttenteJusquaLEcheanceDu
            '
            ceSearchPortEnAttenteJusquaLEcheanceDu.Enabled = False
            ' The left column is 165 pixels wide. The item at (0, 82) plus 2 pixels of item
            ' padding gives x 2. For y, the item's extra 3-pixel top spacing is added to the 2
            ' padding: 82 + 2 + 3 = 87. The width is 165 − 4 = 161.
            ceSearchPortEnAttenteJusquaLEcheanceDu.Location = New System.Drawing.Point(2, 87)
            ceSearchPortEnAttenteJusquaLEcheanceDu.Name = "ceSearchPortEnAttenteJusquaLEcheanceDu"
            ceSearchPortEnAttenteJusquaLEcheanceDu.Properties.Caption = "Jusqu'à l'échéance du :"
            ceSearchPortEnAttenteJusquaLEcheanceDu.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
            ceSearchPortEnAttenteJusquaLEcheanceDu.Properties.RadioGroupIndex = 1
            ceSearchPortEnAttenteJusquaLEcheanceDu.Size = New System.Drawing.Size(161, 18)
            ceSearchPortEnAttenteJusquaLEcheanceDu.StyleController = lcSearchPortEnAttente
            ceSearchPortEnAttenteJusquaLEcheanceDu.TabIndex = 4
            ceSearchPortEnAttenteJusquaLEcheanceDu.TabStop = True
            '
            'ceSearchPortEnAttenteAEcheanceDu
            '
            ceSearchPortEnAttenteAEcheanceDu.Enabled = False
            ceSearchPortEnAttenteAEcheanceDu.Location = New System.Drawing.Point(2, 58)
            ceSearchPortEnAttenteAEcheanceDu.Name = "ceSearchPortEnAttenteAEcheanceDu"
            ' This date option is paired with kcSearchPortEnAttenteAEcheanceDu on the same row.
            ' Choosing it clears the other three options through the shared radio group.
            ceSearchPortEnAttenteAEcheanceDu.Properties.Caption = "A échéance du :"
            ceSearchPortEnAttenteAEcheanceDu.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
            ceSearchPortEnAttenteAEcheanceDu.Properties.RadioGroupIndex = 1
            ceSearchPortEnAttenteAEcheanceDu.Size = New System.Drawing.Size(161, 18)
            ceSearchPortEnAttenteAEcheanceDu.StyleController = lcSearchPortEnAttente
            ceSearchPortEnAttenteAEcheanceDu.TabIndex = 2
            ceSearchPortEnAttenteAEcheanceDu.TabStop = True
            '
            'ceSearchPortEnAttenteTousLesEffets
            '
            ceSearchPortEnAttenteTousLesEffets.Location = New System.Drawing.Point(2, 29)
            ceSearchPortEnAttenteTousLesEffets.Name = "ceSearchPortEnAttenteTousLesEffets"
            ' Nothing in this procedure checks any of the four radio-style options, so all of them
            ' start unchecked, this enabled one included.
            ceSearchPortEnAttenteTousLesEffets.Properties.Caption = "Tous les effets"
            ceSearchPortEnAttenteTousLesEffets.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
            ceSearchPortEnAttenteTousLesEffets.Properties.RadioGroupIndex = 1
            ceSearchPortEnAttenteTousLesEffets.Size = New System.Drawing.Size(161, 18)
            ceSearchPortEnAttenteTousLesEffets.StyleController = lcSearchPortEnAttente
            ceSearchPortEnAttenteTousLesEffets.TabIndex = 1
            ceSearchPortEnAttenteTousLesEffets.TabStop = True
            '
            'lcsearchPortEnAttenteSelectionnez
            '
            lcsearchPortEnAttenteSelectionnez.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            ' UseFont True is what makes the bold Appearance.Font take effect. Without it, the
            ' label would use the font it gets through StyleController.
            lcsearchPortEnAttenteSelectionnez.Appearance.Options.UseFont = True
            lcsearchPortEnAttenteSelectionnez.Location = New System.Drawing.Point(2, 2)
            lcsearchPortEnAttenteSelectionnez.Name = "lcsearchPortEnAttenteSelectionnez"
            lcsearchPortEnAttenteSelectionnez.Size = New System.Drawing.Size(226, 20)
            lcsearchPortEnAttenteSelectionnez.StyleController = lcSearchPortEnAttente
            lcsearchPortEnAttenteSelectionnez.TabIndex = 6
            ' This label is only a heading: it takes no input, and its layout item shows no
            ' caption of its own.
            lcsearchPortEnAttenteSelectionnez.Text = "Sélectionnez vos critères de recherche"
            '
            'kcSearchPortEnAttenteAEcheanceDu
            '
            kcSearchPortEnAttenteAEcheanceDu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            kcSearchPortEnAttenteAEcheanceDu.DropDownWidth = 121
            kcSearchPortEnAttenteAEcheanceDu.FormattingEnabled = False
            ' The "A échéance du" list sits right of its option. Its item at (165, 53), with
            ' padding (5, 3), gives (170, 56).
            kcSearchPortEnAttenteAEcheanceDu.Location = New System.Drawing.Point(170, 56)
            kcSearchPortEnAttenteAEcheanceDu.Margin = New System.Windows.Forms.Padding(0)
            kcSearchPortEnAttenteAEcheanceDu.Name = "kcSearchPortEnAttenteAEcheanceDu"
            kcSearchPortEnAttenteAEcheanceDu.Size = New System.Drawing.Size(225, 21)
            kcSearchPortEnAttenteAEcheanceDu.StateActive.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            kcSearchPortEnAttenteAEcheanceDu.StateDisabled.ComboBox.Content.Font = New System.Drawing.Font("Tahoma", 8.25!)
            kcSearchPortEnAttenteAEcheanceDu.TabIndex = 3
            '
            'sbSearchPortEnAttenteCalculer
            '
            sbSearchPortEnAttenteCalculer.Location = New System.Drawing.Point(539, 114)
            sbSearchPortEnAttenteCalculer.Name = "sbSearchPortEnAttenteCalculer"
            ' The button size follows its item: 81 × 29 minus 5 + 5 horizontal and 3 + 3 vertical
            ' padding gives 71 × 23. The position is (534 + 5, 111 + 3) = (539, 114). No Click
            ' handler is attached in this procedure.
            sbSearchPortEnAttenteCalculer.Size = New System.Drawing.Size(71, 23)
            sbSearchPortEnAttenteCalculer.StyleController = lcSearchPortEnAttente
            sbSearchPortEnAttenteCalculer.TabIndex = 8
            sbSearchPortEnAttenteCalculer.Text = "Calculer"
            '
            'lcgSearchPortEnAttente
            '
            lcgSearchPortEnAttente.CustomizationFormText = "Root"
            ' Borders, caption and spacing of the root group are all turned off. The items
            ' therefore start at (0, 0) and their rectangles tile the full 1192 × 154 area with no
            ' gaps.
            lcgSearchPortEnAttente.GroupBordersVisible = False
            ' The group holds eighteen items: thirteen wrap one editor each and five are empty
            ' spaces. Each one's place comes from the Location and Size set in its own block
            ' below.
            lcgSearchPortEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciSearchPortEnAttenteAEcheanceDu, lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche, lciSearchPortEnAttenteTousLesEffets, lciPortEnAttentePourUNMomentantTotalDe, lciSearchPortEnAttenteJusquaLEcheanceDu, lciSearchPortEnAttentePourLaCategorie, lciSearchPortEnAttentePourLaCategorieValue, lciSearchPortEnAttentePourLAcceptation, lciSearchPortEnAttentePourLAcceptationValue, esiSearchPortEnAttente3, esiSearchPortEnAttente1, lciPortEnAttenteCalculer, esiSearchPortEnAttente2, lciSearchPortEnAttenteAEcheanceDuValue, lciSearchPortEnAttenteJusquaLEcheanceDuValue, lciSearchPortEnAttentePourUnMontantTotalDeValue2, esiSearchPortEnAttente4, esiSearchPortEnAttente5})
            lcgSearchPortEnAttente.Location = New System.Drawing.Point(0, 0)
            lcgSearchPortEnAttente.Name = "lcgSearchPortEnAttente"
            lcgSearchPortEnAttente.Size = New System.Drawing.Size(1192, 154)
            lcgSearchPortEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
            lcgSearchPortEnAttente.Text = "lcgSearchPortEnAttente"
            lcgSearchPortEnAttente.TextVisible = False
            '
            'esiSearchPortEnAttente3
            '
            esiSearchPortEnAttente3.CustomizationFormText = "esiFrame3PortClients1"
            ' This filler occupies the rest of row y 24 to the right of "Tous les effets": 165 +
            ' 1027 = 1192.
            esiSearchPortEnAttente3.Location = New System.Drawing.Point(165, 24)
            esiSearchPortEnAttente3.MaxSize = New System.Drawing.Size(853, 29)
            esiSearchPortEnAttente3.MinSize = New System.Drawing.Size(853, 29)
            esiSearchPortEnAttente3.Name = "esiSearchPortEnAttente3"
            esiSearchPortEnAttente3.Size = New System.Drawing.Size(1027, 29)
            ' Custom constraints make MinSize and MaxSize take effect, and both pin this filler's
            ' height to 29 like the other option rows.
            esiSearchPortEnAttente3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            esiSearchPortEnAttente3.Text = "esiSearchPortEnAttente3"
            esiSearchPortEnAttente3.TextSize = New System.Drawing.Size(0, 0)
            '
            'esiSearchPortEnAttente1
            '
            esiSearchPortEnAttente1.CustomizationFormText = "esiSearchPortEnAttente1"
            ' This filler closes the category row. The editors before it add up to 165 + 235 + 134
            ' + 240 = 774, and 774 + 418 = 1192.
            esiSearchPortEnAttente1.Location = New System.Drawing.Point(774, 53)
            ' A MaxSize width of 0 leaves the width unconstrained while the height is capped at
            ' 29. MinSize lets the filler shrink to 10 pixels wide.
            esiSearchPortEnAttente1.MaxSize = New System.Drawing.Size(0, 29)
            esiSearchPortEnAttente1.MinSize = New System.Drawing.Size(10, 29)
            esiSearchPortEnAttente1.Name = "esiSearchPortEnAttente1"
            esiSearchPortEnAttente1.Size = New System.Drawing.Size(418, 29)
            esiSearchPortEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            esiSearchPortEnAttente1.Text = "esiSearchPortEnAttente1"
            esiSearchPortEnAttente1.TextSize = New System.Drawing.Size(0, 0)
            '
            'esiSearchPortEnAttente2
            '
            esiSearchPortEnAttente2.CustomizationFormText = "esiSearchPortEnAttente2"
            ' This filler does the same for the acceptation row (774 + 418 = 1192). Its MaxSize
            ' height is 33 rather than 29.
            esiSearchPortEnAttente2.Location = New System.Drawing.Point(774, 82)
            esiSearchPortEnAttente2.MaxSize = New System.Drawing.Size(0, 33)
            esiSearchPortEnAttente2.MinSize = New System.Drawing.Size(110, 29)
            esiSearchPortEnAttente2.Name = "esiSearchPortEnAttente2"
            esiSearchPortEnAttente2.Size = New System.Drawing.Size(418, 29)
            esiSearchPortEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            esiSearchPortEnAttente2.Text = "esiSearchPortEnAttente2"
            esiSearchPortEnAttente2.TextSize = New System.Drawing.Size(0, 0)
            '
            'esiSearchPortEnAttente4
            '
            esiSearchPortEnAttente4.CustomizationFormText = "esiSearchPortEnAttente4"
            ' This filler ends the amount row after the button, which ends at 534 + 81 = 615; 615
            ' + 577 = 1192.
            esiSearchPortEnAttente4.Location = New System.Drawing.Point(615, 111)
            esiSearchPortEnAttente4.MinSize = New System.Drawing.Size(110, 29)
            esiSearchPortEnAttente4.Name = "esiSearchPortEnAttente4"
            esiSearchPortEnAttente4.Size = New System.Drawing.Size(577, 29)
            esiSearchPortEnAttente4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            esiSearchPortEnAttente4.Text = "esiSearchPortEnAttente4"
            esiSearchPortEnAttente4.TextSize = New System.Drawing.Size(0, 0)
            '
            'esiSearchPortEnAttente5
            '
            esiSearchPortEnAttente5.CustomizationFormText = "esiSearchPortEnAttente5"
            ' The bottom filler covers y 140 to 154. Its 1 × 1 minimum lets it almost disappear
            ' when the host is shorter than the design height.
            esiSearchPortEnAttente5.Location = New System.Drawing.Point(0, 140)
            esiSearchPortEnAttente5.MinSize = New System.Drawing.Size(1, 1)
            esiSearchPortEnAttente5.Name = "esiSearchPortEnAttente5"
            esiSearchPortEnAttente5.Size = New System.Drawing.Size(1192, 14)
            esiSearchPortEnAttente5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            esiSearchPortEnAttente5.Text = "esiSearchPortEnAttente5"
            esiSearchPortEnAttente5.TextSize = New System.Drawing.Size(0, 0)
            '
            'pcSearchPortEnAttente
            '
            pcSearchPortEnAttente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
            ' The light blue back color (227, 239, 255) is applied only when gblnAfficherLogoTurbo
            ' is True, because UseBackColor decides whether Appearance.BackColor is used.
            ' Otherwise the panel keeps its default background.
            pcSearchPortEnAttente.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
            pcSearchPortEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            ' The LayoutControl's only container is this panel. The panel itself goes into
            ' kpSearch_11 at the end, once every item is configured.
            pcSearchPortEnAttente.Controls.Add(lcSearchPortEnAttente)
            pcSearchPortEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
            pcSearchPortEnAttente.Location = New System.Drawing.Point(0, 0)
            pcSearchPortEnAttente.Name = "pcSearchPortEnAttente"
            pcSearchPortEnAttente.Size = New System.Drawing.Size(1192, 154)
            pcSearchPortEnAttente.TabIndex = 21
            '
            'teSearchPortEnAttentePourUnMontantTotalDe
            '
            teSearchPortEnAttentePourUnMontantTotalDe.Location = New System.Drawing.Point(167, 115)
            ' The amount editor is a ControlUtil.TextboxMontant, not a DevExpress TextEdit. It is
            ' still set up the same way here, through StyleController and a Properties object
            ' passed to BeginInit/EndInit.
            teSearchPortEnAttentePourUnMontantTotalDe.longueurPartieEntiereDuMontant = 10
            teSearchPortEnAttentePourUnMontantTotalDe.Name = "teSearchPortEnAttentePourUnMontantTotalDe"
            teSearchPortEnAttentePourUnMontantTotalDe.NbDecimales = 2
            teSearchPortEnAttentePourUnMontantTotalDe.ReadOnlyTexte = False
            teSearchPortEnAttentePourUnMontantTotalDe.Size = New System.Drawing.Size(339, 20)
            teSearchPortEnAttentePourUnMontantTotalDe.StyleController = lcSearchPortEnAttente
            teSearchPortEnAttentePourUnMontantTotalDe.TabIndex = 7
            '
            'lciSearchPortEnAttenteAEcheanceDu
            '
            lciSearchPortEnAttenteAEcheanceDu.Control = ceSearchPortEnAttenteAEcheanceDu
            ' Each LayoutControlItem pairs the editor assigned to Control with a rectangle in the
            ' root group. Its Text is never drawn, because TextVisible is False and TextSize is 0
            ' × 0.
            lciSearchPortEnAttenteAEcheanceDu.CustomizationFormText = "lciSearchPortEnAttenteAEcheanceDu"
            lciSearchPortEnAttenteAEcheanceDu.Location = New System.Drawing.Point(0, 53)
            ' A MaxSize of 0 × 29 with Custom constraints lets this item stretch in width but not
            ' in height. MinSize 61 × 29 is the smallest it can be squeezed to.
            lciSearchPortEnAttenteAEcheanceDu.MaxSize = New System.Drawing.Size(0, 29)
            lciSearchPortEnAttenteAEcheanceDu.MinSize = New System.Drawing.Size(61, 29)
            lciSearchPortEnAttenteAEcheanceDu.Name = "lciSearchPortEnAttenteAEcheanceDu"
            lciSearchPortEnAttenteAEcheanceDu.Size = New System.Drawing.Size(165, 29)
            lciSearchPortEnAttenteAEcheanceDu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            ' The Spacing adds 3 pixels above the default padding. This lowers the 18-pixel check
            ' box so it lines up with the 21-pixel combo beside it: check box top 53 + 2 + 3 = 58,
            ' combo top 53 + 3 = 56.
            lciSearchPortEnAttenteAEcheanceDu.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
            lciSearchPortEnAttenteAEcheanceDu.Text = "lciSearchPortEnAttenteAEcheanceDu"
            lciSearchPortEnAttenteAEcheanceDu.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttenteAEcheanceDu.TextToControlDistance = 0
            lciSearchPortEnAttenteAEcheanceDu.TextVisible = False
            '
            'lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche
            '
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.Control = lcsearchPortEnAttenteSelectionnez
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.CustomizationFormText = "LayoutControlItem1"
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.Location = New System.Drawing.Point(0, 0)
            ' Under Custom constraints, the equal MaxSize and MinSize pin the heading item to 230
            ' × 24. That keeps the top row 24 pixels high, compared with 29 for the option rows.
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.MaxSize = New System.Drawing.Size(230, 24)
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.MinSize = New System.Drawing.Size(230, 24)
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.Name = "lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche"
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.Size = New System.Drawing.Size(1192, 24)
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.Text = "lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche"
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.TextToControlDistance = 0
            lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche.TextVisible = False
            '
            'lciSearchPortEnAttenteTousLesEffets
            '
            lciSearchPortEnAttenteTousLesEffets.Control = ceSearchPortEnAttenteTousLesEffets
            lciSearchPortEnAttenteTousLesEffets.CustomizationFormText = "lciSearchPortEnAttenteTousLesEffets"
            lciSearchPortEnAttenteTousLesEffets.Location = New System.Drawing.Point(0, 24)
            ' The equal minimum and maximum fix "Tous les effets" at 165 × 29. This keeps the left
            ' column 165 pixels wide on its row, so the filler beside it starts at x 165.
            lciSearchPortEnAttenteTousLesEffets.MaxSize = New System.Drawing.Size(165, 29)
            lciSearchPortEnAttenteTousLesEffets.MinSize = New System.Drawing.Size(165, 29)
            lciSearchPortEnAttenteTousLesEffets.Name = "lciSearchPortEnAttenteTousLesEffets"
            lciSearchPortEnAttenteTousLesEffets.Size = New System.Drawing.Size(165, 29)
            lciSearchPortEnAttenteTousLesEffets.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttenteTousLesEffets.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
            lciSearchPortEnAttenteTousLesEffets.Text = "lciSearchPortEnAttenteTousLesEffets"
            lciSearchPortEnAttenteTousLesEffets.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttenteTousLesEffets.TextToControlDistance = 0
            lciSearchPortEnAttenteTousLesEffets.TextVisible = False
            '
            'lciPortEnAttentePourUNMomentantTotalDe
            '
            lciPortEnAttentePourUNMomentantTotalDe.Control = ceSearchPortEnAttentePourUnMontantTotalDe
            lciPortEnAttentePourUNMomentantTotalDe.CustomizationFormText = "lciPortEnAttentePourUNMomentantTotalDe"
            ' The amount option is the bottom entry of the left column, at y 111. It has no
            ' MaxSize, so only the 61 × 29 minimum limits it.
            lciPortEnAttentePourUNMomentantTotalDe.Location = New System.Drawing.Point(0, 111)
            lciPortEnAttentePourUNMomentantTotalDe.MinSize = New System.Drawing.Size(61, 29)
            lciPortEnAttentePourUNMomentantTotalDe.Name = "lciPortEnAttentePourUNMomentantTotalDe"
            lciPortEnAttentePourUNMomentantTotalDe.Size = New System.Drawing.Size(165, 29)
            lciPortEnAttentePourUNMomentantTotalDe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciPortEnAttentePourUNMomentantTotalDe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
            lciPortEnAttentePourUNMomentantTotalDe.Text = "lciPortEnAttentePourUNMomentantTotalDe"
            lciPortEnAttentePourUNMomentantTotalDe.TextSize = New System.Drawing.Size(0, 0)
            lciPortEnAttentePourUNMomentantTotalDe.TextToControlDistance = 0
            lciPortEnAttentePourUNMomentantTotalDe.TextVisible = False
            '
            'lciSearchPortEnAttenteJusquaLEcheanceDu
            '
            lciSearchPortEnAttenteJusquaLEcheanceDu.Control = ceSearchPortEnAttenteJusquaLEcheanceDu
            lciSearchPortEnAttenteJusquaLEcheanceDu.CustomizationFormText = "lciSearchPortEnAttenteJusquaLEcheanceDu"
            ' "Jusqu'à l'échéance du" sits at y 82, between the "A échéance du" row (y 53) and the
            ' amount row (y 111).
            lciSearchPortEnAttenteJusquaLEcheanceDu.Location = New System.Drawing.Point(0, 82)
            lciSearchPortEnAttenteJusquaLEcheanceDu.MaxSize = New System.Drawing.Size(0, 29)
            lciSearchPortEnAttenteJusquaLEcheanceDu.MinSize = New System.Drawing.Size(61, 29)
            lciSearchPortEnAttenteJusquaLEcheanceDu.Name = "lciSearchPortEnAttenteJusquaLEcheanceDu"
            lciSearchPortEnAttenteJusquaLEcheanceDu.Size = New System.Drawing.Size(165, 29)
            lciSearchPortEnAttenteJusquaLEcheanceDu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttenteJusquaLEcheanceDu.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
            lciSearchPortEnAttenteJusquaLEcheanceDu.Text = "lciSearchPortEnAttenteJusquaLEcheanceDu"
            lciSearchPortEnAttenteJusquaLEcheanceDu.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttenteJusquaLEcheanceDu.TextToControlDistance = 0
            lciSearchPortEnAttenteJusquaLEcheanceDu.TextVisible = False
            '
            'lciSearchPortEnAttentePourLaCategorie
            '
            lciSearchPortEnAttentePourLaCategorie.Control = ceSearchPortEnAttentePourLaCategorie
            lciSearchPortEnAttentePourLaCategorie.CustomizationFormText = "lciPortEnAttentePourLaCategorie"
            ' The check-box column starts at x 400, which is 165 + 235, directly right of the left
            ' value combos.
            lciSearchPortEnAttentePourLaCategorie.Location = New System.Drawing.Point(400, 53)
            lciSearchPortEnAttentePourLaCategorie.MinSize = New System.Drawing.Size(61, 29)
            lciSearchPortEnAttentePourLaCategorie.Name = "lciSearchPortEnAttentePourLaCategorie"
            lciSearchPortEnAttentePourLaCategorie.Size = New System.Drawing.Size(134, 29)
            lciSearchPortEnAttentePourLaCategorie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttentePourLaCategorie.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
            lciSearchPortEnAttentePourLaCategorie.Text = "lciSearchPortEnAttentePourLaCategorie"
            lciSearchPortEnAttentePourLaCategorie.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttentePourLaCategorie.TextToControlDistance = 0
            lciSearchPortEnAttentePourLaCategorie.TextVisible = False
            '
            'lciSearchPortEnAttentePourLaCategorieValue
            '
            lciSearchPortEnAttentePourLaCategorieValue.Control = kcSearchPortEnAttentePourLaCategorie
            lciSearchPortEnAttentePourLaCategorieValue.CustomizationFormText = "LayoutControlItem3"
            lciSearchPortEnAttentePourLaCategorieValue.Location = New System.Drawing.Point(534, 53)
            ' The equal 240-pixel minimum and maximum fix the combo item width. After 5 + 5
            ' padding, the combo itself is 230 wide.
            lciSearchPortEnAttentePourLaCategorieValue.MaxSize = New System.Drawing.Size(240, 29)
            lciSearchPortEnAttentePourLaCategorieValue.MinSize = New System.Drawing.Size(240, 29)
            lciSearchPortEnAttentePourLaCategorieValue.Name = "lciSearchPortEnAttentePourLaCategorieValue"
            ' Padding of 5 on each side and 3 at the top replaces the item's default padding. This
            ' is why the combo sits 5 pixels in from x 534 and 3 pixels down from y 53.
            lciSearchPortEnAttentePourLaCategorieValue.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 0)
            lciSearchPortEnAttentePourLaCategorieValue.Size = New System.Drawing.Size(240, 29)
            lciSearchPortEnAttentePourLaCategorieValue.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttentePourLaCategorieValue.Text = "lciSearchPortEnAttentePourLaCategorieValue"
            lciSearchPortEnAttentePourLaCategorieValue.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttentePourLaCategorieValue.TextToControlDistance = 0
            lciSearchPortEnAttentePourLaCategorieValue.TextVisible = False
            '
            'lciSearchPortEnAttentePourLAcceptation
            '
            lciSearchPortEnAttentePourLAcceptation.Control = ceSearchPortEnAttentePourLAcceptation
            lciSearchPortEnAttentePourLAcceptation.CustomizationFormText = "lciPortEnAttentePourLAcceptation"
            lciSearchPortEnAttentePourLAcceptation.Location = New System.Drawing.Point(400, 82)
            ' The acceptation box is fixed at 134 × 29, the same width as the category item. Both
            ' right-hand combos therefore start at x 400 + 134 = 534.
            lciSearchPortEnAttentePourLAcceptation.MaxSize = New System.Drawing.Size(134, 29)
            lciSearchPortEnAttentePourLAcceptation.MinSize = New System.Drawing.Size(134, 29)
            lciSearchPortEnAttentePourLAcceptation.Name = "lciSearchPortEnAttentePourLAcceptation"
            lciSearchPortEnAttentePourLAcceptation.Size = New System.Drawing.Size(134, 29)
            lciSearchPortEnAttentePourLAcceptation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttentePourLAcceptation.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
            lciSearchPortEnAttentePourLAcceptation.Text = "lciSearchPortEnAttentePourLAcceptation"
            lciSearchPortEnAttentePourLAcceptation.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttentePourLAcceptation.TextToControlDistance = 0
            lciSearchPortEnAttentePourLAcceptation.TextVisible = False
            '
            'lciSearchPortEnAttentePourLAcceptationValue
            '
            lciSearchPortEnAttentePourLAcceptationValue.Control = kcSearchPortEnAttentePourLAcceptation
            lciSearchPortEnAttentePourLAcceptationValue.CustomizationFormText = "lciSearchPortEnAttentePourLAcceptationValue"
            lciSearchPortEnAttentePourLAcceptationValue.Location = New System.Drawing.Point(534, 82)
            lciSearchPortEnAttentePourLAcceptationValue.MaxSize = New System.Drawing.Size(240, 29)
            lciSearchPortEnAttentePourLAcceptationValue.MinSize = New System.Drawing.Size(240, 29)
            lciSearchPortEnAttentePourLAcceptationValue.Name = "lciSearchPortEnAttentePourLAcceptationValue"
            lciSearchPortEnAttentePourLAcceptationValue.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 0)
            lciSearchPortEnAttentePourLAcceptationValue.Size = New System.Drawing.Size(240, 29)
            lciSearchPortEnAttentePourLAcceptationValue.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttentePourLAcceptationValue.Text = "lciSearchPortEnAttentePourLAcceptationValue"
            lciSearchPortEnAttentePourLAcceptationValue.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttentePourLAcceptationValue.TextToControlDistance = 0
            lciSearchPortEnAttentePourLAcceptationValue.TextVisible = False
            '
            'lciPortEnAttenteCalculer
            '
            lciPortEnAttenteCalculer.Control = sbSearchPortEnAttenteCalculer
            ' MiddleCenter centers the button within its item whenever the item is wider or taller
            ' than the button plus padding.
            lciPortEnAttenteCalculer.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
            lciPortEnAttenteCalculer.CustomizationFormText = "LayoutControlItem4"
            lciPortEnAttenteCalculer.Location = New System.Drawing.Point(534, 111)
            lciPortEnAttenteCalculer.MaxSize = New System.Drawing.Size(81, 29)
            lciPortEnAttenteCalculer.MinSize = New System.Drawing.Size(81, 29)
            lciPortEnAttenteCalculer.Name = "lciPortEnAttenteCalculer"
            ' This padding is 3 pixels top and bottom, unlike the combo items, which have 0 bottom
            ' padding. It is what reduces the 29-pixel row to the 23-pixel button height.
            lciPortEnAttenteCalculer.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 3)
            lciPortEnAttenteCalculer.Size = New System.Drawing.Size(81, 29)
            lciPortEnAttenteCalculer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciPortEnAttenteCalculer.Text = "lciPortEnAttenteCalculer"
            lciPortEnAttenteCalculer.TextSize = New System.Drawing.Size(0, 0)
            lciPortEnAttenteCalculer.TextToControlDistance = 0
            lciPortEnAttenteCalculer.TextVisible = False
            '
            'lciSearchPortEnAttenteAEcheanceDuValue
            '
            lciSearchPortEnAttenteAEcheanceDuValue.Control = kcSearchPortEnAttenteAEcheanceDu
            lciSearchPortEnAttenteAEcheanceDuValue.CustomizationFormText = "LayoutControlItem3"
            ' This item spans x 165 to 400 (235 wide), so the check-box column begins right after
            ' it.
            lciSearchPortEnAttenteAEcheanceDuValue.Location = New System.Drawing.Point(165, 53)
            lciSearchPortEnAttenteAEcheanceDuValue.MinSize = New System.Drawing.Size(111, 24)
            lciSearchPortEnAttenteAEcheanceDuValue.Name = "lciSearchPortEnAttenteAEcheanceDuValue"
            lciSearchPortEnAttenteAEcheanceDuValue.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 0)
            lciSearchPortEnAttenteAEcheanceDuValue.Size = New System.Drawing.Size(235, 29)
            lciSearchPortEnAttenteAEcheanceDuValue.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttenteAEcheanceDuValue.Text = "lciSearchPortEnAttenteAEcheanceDuValue"
            lciSearchPortEnAttenteAEcheanceDuValue.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttenteAEcheanceDuValue.TextToControlDistance = 0
            lciSearchPortEnAttenteAEcheanceDuValue.TextVisible = False
            '
            'lciSearchPortEnAttenteJusquaLEcheanceDuValue
            '
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.Control = kcSearchPortEnAttenteJusquaLEcheanceDu
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.CustomizationFormText = "lciSearchPortEnAttenteJusquaLEcheanceDuValue"
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.Location = New System.Drawing.Point(165, 82)
            ' As for the option items, a zero MaxSize width with a 29 height lets this combo item
            ' widen but not grow taller. Its minimum is 110 × 29.
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.MaxSize = New System.Drawing.Size(0, 29)
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.MinSize = New System.Drawing.Size(110, 29)
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.Name = "lciSearchPortEnAttenteJusquaLEcheanceDuValue"
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 0)
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.Size = New System.Drawing.Size(235, 29)
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.Text = "lciSearchPortEnAttenteJusquaLEcheanceDuValue"
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.TextSize = New System.Drawing.Size(0, 0)
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.TextToControlDistance = 0
            lciSearchPortEnAttenteJusquaLEcheanceDuValue.TextVisible = False
            '
            'lciSearchPortEnAttentePourUnMontantTotalDeValue2
            '
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            ' UseFont True makes the bold Tahoma apply to this item's caption, which, unlike all
            ' the others, is visible.
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.AppearanceItemCaption.Options.UseFont = True
            ' The caption "EUR" is drawn to the right of the amount field (TextLocation Right) in
            ' a 22 × 13 text area. This is the only item in the panel that shows its Text.
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.Control = teSearchPortEnAttentePourUnMontantTotalDe
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.CustomizationFormText = "EUR"
            ' This item spans x 165 to 534 (369 wide), covering both the left value column and the
            ' check-box column. It ends where the "Calculer" item begins.
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.Location = New System.Drawing.Point(165, 111)
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.MinSize = New System.Drawing.Size(88, 29)
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.Name = "lciSearchPortEnAttentePourUnMontantTotalDeValue2"
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.Size = New System.Drawing.Size(369, 29)
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            ' The amount row uses 2 pixels of top spacing, where the option items use 3.
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.Text = "EUR"
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.TextLocation = DevExpress.Utils.Locations.Right
            lciSearchPortEnAttentePourUnMontantTotalDeValue2.TextSize = New System.Drawing.Size(22, 13)
            '
            'Recherche
            '
            gfrmMainForm.kpSearch_11.Controls.Add(pcSearchPortEnAttente)
            ' The panel is added to the host before any EndInit, while layout is still suspended
            ' everywhere. The first real layout therefore runs with every property already in
            ' place.
            CType(lcSearchPortEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
            ' ResumeLayout(False) lifts the suspension without forcing an immediate layout. The
            ' forced pass comes from the host's ResumeLayout(True) at the end.
            lcSearchPortEnAttente.ResumeLayout(False)
            CType(ceSearchPortEnAttentePourLAcceptation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(ceSearchPortEnAttentePourLaCategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(ceSearchPortEnAttentePourUnMontantTotalDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(ceSearchPortEnAttenteJusquaLEcheanceDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(ceSearchPortEnAttenteAEcheanceDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(ceSearchPortEnAttenteTousLesEffets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lcgSearchPortEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
            CType(esiSearchPortEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(esiSearchPortEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(esiSearchPortEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(esiSearchPortEnAttente4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(esiSearchPortEnAttente5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(pcSearchPortEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
            ' The PanelControl is resumed the same way, without an immediate layout, after its
            ' EndInit.
            pcSearchPortEnAttente.ResumeLayout(False)
            CType(teSearchPortEnAttentePourUnMontantTotalDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttenteAEcheanceDu, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttenteTousLesEffets, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciPortEnAttentePourUNMomentantTotalDe, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttenteJusquaLEcheanceDu, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttentePourLaCategorie, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttentePourLaCategorieValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttentePourLAcceptation, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttentePourLAcceptationValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciPortEnAttenteCalculer, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttenteAEcheanceDuValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttenteJusquaLEcheanceDuValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(lciSearchPortEnAttentePourUnMontantTotalDeValue2, System.ComponentModel.ISupportInitialize).EndInit()
            ' Passing True forces the pending layout now. The whole new panel is sized to
            ' kpSearch_11 in one pass, after every component has finished initialization.
            gfrmMainForm.kpSearch_11.ResumeLayout(True)
        End If
    End Sub

End Module
