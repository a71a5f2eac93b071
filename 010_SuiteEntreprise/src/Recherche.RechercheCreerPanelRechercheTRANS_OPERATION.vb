' Builds the transmission-operations selection panel in code and attaches it to the main form's
' kpSelection_63 container. RechercheCreerPanelRechercheTRANS_OPERATION puts a new instance into
' each of the module's control variables. It brackets their configuration between
' BeginInit/SuspendLayout and EndInit/ResumeLayout. It then nests a DevExpress LayoutControl
' inside a borderless PanelControl that docks to fill kpSelection_63. The 1056 by 129 layout holds
' a server drop-down list, three mutually exclusive radio-style options with "all operations"
' checked at start, and a column-chooser button, all tiled with empty spacer items. No event
' handlers are wired in this method, so the controls carry only their initial state.
Partial Module Recherche
    ''' <summary>
    ''' Creates the controls, suspends initialization and layout, sets every property, builds the
    ''' item tree, adds the panel to kpSelection_63, and finally releases the suspensions in
    ''' matching order. Each call makes new instances and adds another panel to kpSelection_63, so a
    ''' second call would leave two panels in that container.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheTRANS_OPERATION()
        'Définitions des composants
        lcselectionTransmissionOperations = New DevExpress.XtraLayout.LayoutControl
        ' These three CheckEdits are drawn as radio buttons. They share RadioGroupIndex 1 below,
        ' and that shared index is what makes them exclusive rather than independent checkboxes.
        ceselectionTransmissionOperationsOperationsDontLeFichier = New DevExpress.XtraEditors.CheckEdit
        ceselectionTransmissionOperationsOperationsRetourUniquement = New DevExpress.XtraEditors.CheckEdit
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe = New DevExpress.XtraEditors.CheckEdit
        ' The server list is a Krypton combo box, not a DevExpress editor, so it gets no
        ' StyleController and keeps its own look inside the layout.
        cboselectionTransmissionOperationsServeur = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        ' The root group forms the grid. Each lci item binds one control to a cell, and each esi
        ' item is an empty spacer. Together they tile the 1056 by 129 surface without gaps.
        lcgselectionTransmissionOperations = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionTransmissionOperationsServeur = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionTransmissionOperationsSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionTransmissionOperations1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionTransmissionOperations3 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgselectionTransmissionOperationsSelectionnezVosOperations = New DevExpress.XtraLayout.LayoutControlGroup
        lciselectionTransmissionOperationsToutesOpe = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionTransmissionOperationsOperationsRetourUniquement = New DevExpress.XtraLayout.LayoutControlItem
        lciselectionTransmissionOperationsOperationsDontLeFichier = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionTransmissionOperations2 = New DevExpress.XtraLayout.EmptySpaceItem
        pcselectionTransmissionOperations = New DevExpress.XtraEditors.PanelControl
        sbSelectionTransmissionOperationChoixColonnes = New DevExpress.XtraEditors.SimpleButton
        lciselectionTransmissionOperationsChoixColonnes = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionTransmissionOperations5 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionTransmissionOperations4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' BeginInit on each ISupportInitialize component and SuspendLayout on the containers defer
        ' validation and layout passes until all properties are set. The matching EndInit and
        ' ResumeLayout calls at the end must stay paired with these, or the controls remain
        ' suspended.
        CType(lcselectionTransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionTransmissionOperations.SuspendLayout()
        ' For the CheckEdits, the Properties object is what gets initialized, not the editor
        ' itself. The matching EndInit calls also target Properties.
        CType(ceselectionTransmissionOperationsOperationsDontLeFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionTransmissionOperationsOperationsRetourUniquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionTransmissionOperationsServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionTransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionTransmissionOperationsServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionTransmissionOperationsSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionTransmissionOperations1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionTransmissionOperations3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionTransmissionOperationsSelectionnezVosOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionTransmissionOperationsToutesOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionTransmissionOperationsOperationsRetourUniquement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionTransmissionOperationsOperationsDontLeFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionTransmissionOperations2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionTransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is both an ISupportInitialize component and a layout container, so it receives
        ' both calls.
        pcselectionTransmissionOperations.SuspendLayout()
        CType(lciselectionTransmissionOperationsChoixColonnes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionTransmissionOperations5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionTransmissionOperations4, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container is suspended too because the panel is added to it near the end.
        ' gfrmMainForm must already exist with kpSelection_63 created, otherwise this line throws
        ' a NullReferenceException.
        gfrmMainForm.kpSelection_63.SuspendLayout()
        '
        'lcselectionTransmissionOperations
        '
        lcselectionTransmissionOperations.AllowCustomizationMenu = False
        ' Only the five interactive controls are added as child controls. Groups and spacers are
        ' layout items rather than controls, so they attach through the root group's Items
        ' instead.
        lcselectionTransmissionOperations.Controls.Add(ceselectionTransmissionOperationsOperationsDontLeFichier)
        lcselectionTransmissionOperations.Controls.Add(ceselectionTransmissionOperationsOperationsRetourUniquement)
        lcselectionTransmissionOperations.Controls.Add(ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe)
        lcselectionTransmissionOperations.Controls.Add(cboselectionTransmissionOperationsServeur)
        lcselectionTransmissionOperations.Controls.Add(sbSelectionTransmissionOperationChoixColonnes)
        lcselectionTransmissionOperations.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionTransmissionOperations.Location = New System.Drawing.Point(0, 0)
        lcselectionTransmissionOperations.Name = "lcselectionTransmissionOperations"
        ' With automatic tab ordering off, the TabIndex values set on each control decide keyboard
        ' order: combo 1, first option 2, the other options 3 and 4, then the button 9.
        lcselectionTransmissionOperations.OptionsFocus.EnableAutoTabOrder = False
        ' Root links the layout control to the item tree built below. Every item Location and Size
        ' is expressed within this group's 1056 by 129 area.
        lcselectionTransmissionOperations.Root = lcgselectionTransmissionOperations
        lcselectionTransmissionOperations.Size = New System.Drawing.Size(1056, 129)
        lcselectionTransmissionOperations.TabIndex = 0
        lcselectionTransmissionOperations.Text = "LayoutControl1"
        '
        'ceselectionTransmissionOperationsOperationsDontLeFichier
        '
        ceselectionTransmissionOperationsOperationsDontLeFichier.Location = New System.Drawing.Point(358, 84)
        ' The three options share x=358 and step down by 29 pixels (y = 26, 55, 84). This matches
        ' their 29-pixel item rows at y 0, 29 and 58 inside the option group.
        ceselectionTransmissionOperationsOperationsDontLeFichier.Name = "ceselectionTransmissionOperationsOperationsDontLeFichier"
        ceselectionTransmissionOperationsOperationsDontLeFichier.Properties.Caption = "Opérations dont le fichier est présent"
        ' The radio check style plus the shared RadioGroupIndex means checking this option
        ' unchecks the other two.
        ceselectionTransmissionOperationsOperationsDontLeFichier.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        ceselectionTransmissionOperationsOperationsDontLeFichier.Properties.RadioGroupIndex = 1
        ceselectionTransmissionOperationsOperationsDontLeFichier.Size = New System.Drawing.Size(251, 19)
        ' StyleController makes the editor take its appearance settings from the layout control,
        ' keeping it consistent with the surrounding items.
        ceselectionTransmissionOperationsOperationsDontLeFichier.StyleController = lcselectionTransmissionOperations
        ceselectionTransmissionOperationsOperationsDontLeFichier.TabIndex = 4
        ' TabStop is off here and on the next option. That leaves "Toutes les opérations" as the
        ' only one of the three reached by the Tab key.
        ceselectionTransmissionOperationsOperationsDontLeFichier.TabStop = False
        '
        'ceselectionTransmissionOperationsOperationsRetourUniquement
        '
        ceselectionTransmissionOperationsOperationsRetourUniquement.Location = New System.Drawing.Point(358, 55)
        ceselectionTransmissionOperationsOperationsRetourUniquement.Name = "ceselectionTransmissionOperationsOperationsRetourUniquement"
        ceselectionTransmissionOperationsOperationsRetourUniquement.Properties.Caption = "Opérations de sens retour uniquement"
        ceselectionTransmissionOperationsOperationsRetourUniquement.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        ceselectionTransmissionOperationsOperationsRetourUniquement.Properties.RadioGroupIndex = 1
        ceselectionTransmissionOperationsOperationsRetourUniquement.Size = New System.Drawing.Size(251, 19)
        ceselectionTransmissionOperationsOperationsRetourUniquement.StyleController = lcselectionTransmissionOperations
        ceselectionTransmissionOperationsOperationsRetourUniquement.TabIndex = 3
        ceselectionTransmissionOperationsOperationsRetourUniquement.TabStop = False
        '
        'ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe
        '
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.EditValue = True
        ' EditValue True, set just above, makes "all operations" the starting choice. It is the
        ' only option given a value here, so the panel opens with exactly one option checked.
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Location = New System.Drawing.Point(358, 26)
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Name = "ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe"
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Properties.Caption = "Toutes les opérations"
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Properties.RadioGroupIndex = 1
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Size = New System.Drawing.Size(251, 19)
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.StyleController = lcselectionTransmissionOperations
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.TabIndex = 2
        '
        'cboselectionTransmissionOperationsServeur
        '
        cboselectionTransmissionOperationsServeur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' With the DropDownList style set above, the user cannot type free text, so the selection
        ' can only be one of the list's items or none. No items are added in this method. The open
        ' list is 280 wide, 11 pixels wider than the 269-pixel box.
        cboselectionTransmissionOperationsServeur.DropDownWidth = 280
        ' y=26 is the server item's top at 21 plus its 5-pixel top padding. x=60 clears the item's
        ' 15-pixel left padding and its 41-pixel caption.
        cboselectionTransmissionOperationsServeur.Location = New System.Drawing.Point(60, 26)
        cboselectionTransmissionOperationsServeur.Name = "cboselectionTransmissionOperationsServeur"
        cboselectionTransmissionOperationsServeur.Size = New System.Drawing.Size(269, 21)
        cboselectionTransmissionOperationsServeur.TabIndex = 1
        '
        'lcgselectionTransmissionOperations
        '
        lcgselectionTransmissionOperations.CustomizationFormText = "Root"
        ' Hidden borders and a hidden caption make the root group invisible; it serves only as the
        ' grid.
        lcgselectionTransmissionOperations.GroupBordersVisible = False
        ' Nine items cover the root. Three sit in the left column (header, server, spacer 1). The
        ' option group fills the middle. Three sit on the right (spacer 4, spacer 3, button cell).
        ' Two full-width strips run along the bottom (spacers 2 and 5).
        lcgselectionTransmissionOperations.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionTransmissionOperationsServeur, esiselectionTransmissionOperationsSelectionnezVosCriteres, esiselectionTransmissionOperations1, esiselectionTransmissionOperations3, lcgselectionTransmissionOperationsSelectionnezVosOperations, esiselectionTransmissionOperations2, lciselectionTransmissionOperationsChoixColonnes, esiselectionTransmissionOperations5, esiselectionTransmissionOperations4})
        lcgselectionTransmissionOperations.Location = New System.Drawing.Point(0, 0)
        lcgselectionTransmissionOperations.Name = "lcgselectionTransmissionOperations"
        lcgselectionTransmissionOperations.Size = New System.Drawing.Size(1056, 129)
        lcgselectionTransmissionOperations.Text = "lcgselectionTransmissionOperations"
        lcgselectionTransmissionOperations.TextVisible = False
        '
        'lciselectionTransmissionOperationsServeur
        '
        lciselectionTransmissionOperationsServeur.Control = cboselectionTransmissionOperationsServeur
        ' The caption "Serveur :" is drawn by this layout item, not by the combo, which is why the
        ' combo starts to the right of it.
        lciselectionTransmissionOperationsServeur.CustomizationFormText = "Serveur :"
        lciselectionTransmissionOperationsServeur.Location = New System.Drawing.Point(0, 21)
        ' MaxSize width 350 stops the server cell from growing past 350 pixels when the form
        ' widens. The zero height places no limit on height.
        lciselectionTransmissionOperationsServeur.MaxSize = New System.Drawing.Size(350, 0)
        ' The cell may not shrink below 212 by 31. These Min and Max limits take effect only
        ' because SizeConstraintsType is Custom below.
        lciselectionTransmissionOperationsServeur.MinSize = New System.Drawing.Size(212, 31)
        lciselectionTransmissionOperationsServeur.Name = "lciselectionTransmissionOperationsServeur"
        ' The 33-pixel cell height is built from the 21-pixel combo, 5 pixels of top padding, 5 of
        ' bottom padding, and the 2-pixel bottom spacing set below.
        lciselectionTransmissionOperationsServeur.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        lciselectionTransmissionOperationsServeur.Size = New System.Drawing.Size(344, 33)
        lciselectionTransmissionOperationsServeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionTransmissionOperationsServeur.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionTransmissionOperationsServeur.Text = "Serveur :"
        lciselectionTransmissionOperationsServeur.TextSize = New System.Drawing.Size(41, 13)
        '
        'esiselectionTransmissionOperationsSelectionnezVosCriteres
        '
        esiselectionTransmissionOperationsSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' This empty space item has no control; its visible bold caption serves as the section
        ' heading at the top of the left column.
        esiselectionTransmissionOperationsSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionTransmissionOperationsSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionTransmissionOperationsSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' The heading row is 344 wide and 21 tall. Under the Custom constraint it may shrink to
        ' 110 by 20.
        esiselectionTransmissionOperationsSelectionnezVosCriteres.MinSize = New System.Drawing.Size(110, 20)
        esiselectionTransmissionOperationsSelectionnezVosCriteres.Name = "esiselectionTransmissionOperationsSelectionnezVosCriteres"
        esiselectionTransmissionOperationsSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionTransmissionOperationsSelectionnezVosCriteres.Size = New System.Drawing.Size(344, 21)
        esiselectionTransmissionOperationsSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionTransmissionOperationsSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        esiselectionTransmissionOperationsSelectionnezVosCriteres.TextSize = New System.Drawing.Size(41, 0)
        esiselectionTransmissionOperationsSelectionnezVosCriteres.TextVisible = True
        '
        'esiselectionTransmissionOperations1
        '
        esiselectionTransmissionOperations1.CustomizationFormText = "esiselectionTransmissionOperations1"
        ' Fills the left column below the server row. It starts at y=54 (21 heading + 33 server)
        ' and runs 61 pixels down to y=115, the bottom of the option group.
        esiselectionTransmissionOperations1.Location = New System.Drawing.Point(0, 54)
        esiselectionTransmissionOperations1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionTransmissionOperations1.Name = "esiselectionTransmissionOperations1"
        esiselectionTransmissionOperations1.Size = New System.Drawing.Size(344, 61)
        esiselectionTransmissionOperations1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionTransmissionOperations1.Text = "esiselectionTransmissionOperations1"
        esiselectionTransmissionOperations1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionTransmissionOperations3
        '
        esiselectionTransmissionOperations3.CustomizationFormText = "esiselectionTransmissionOperations3"
        ' Fills the right column's lower strip from x=623 (344 + 279, the option group's right
        ' edge) to x=1022, where the column-chooser cell begins (623 + 399 = 1022).
        esiselectionTransmissionOperations3.Location = New System.Drawing.Point(623, 81)
        esiselectionTransmissionOperations3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionTransmissionOperations3.Name = "esiselectionTransmissionOperations3"
        esiselectionTransmissionOperations3.Size = New System.Drawing.Size(399, 34)
        esiselectionTransmissionOperations3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionTransmissionOperations3.Text = "esiselectionTransmissionOperations3"
        esiselectionTransmissionOperations3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgselectionTransmissionOperationsSelectionnezVosOperations
        '
        lcgselectionTransmissionOperationsSelectionnezVosOperations.CustomizationFormText = "LayoutControlGroup2"
        ' The expand button placed after the caption lets the user collapse the three options.
        ' Unlike the root group, this group shows its caption.
        lcgselectionTransmissionOperationsSelectionnezVosOperations.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lcgselectionTransmissionOperationsSelectionnezVosOperations.ExpandButtonVisible = True
        ' The three option items stack at y 0, 29 and 58, each 29 tall. That is 87 pixels of
        ' content inside the 115-pixel group, which also holds the caption and padding.
        lcgselectionTransmissionOperationsSelectionnezVosOperations.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionTransmissionOperationsToutesOpe, lciselectionTransmissionOperationsOperationsRetourUniquement, lciselectionTransmissionOperationsOperationsDontLeFichier})
        lcgselectionTransmissionOperationsSelectionnezVosOperations.Location = New System.Drawing.Point(344, 0)
        lcgselectionTransmissionOperationsSelectionnezVosOperations.Name = "lcgselectionTransmissionOperationsSelectionnezVosOperations"
        ' Inner padding is 9 pixels left and right and 1 pixel top and bottom.
        lcgselectionTransmissionOperationsSelectionnezVosOperations.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionTransmissionOperationsSelectionnezVosOperations.Size = New System.Drawing.Size(279, 115)
        lcgselectionTransmissionOperationsSelectionnezVosOperations.Text = "Sélectionnez vos opérations"
        '
        'lciselectionTransmissionOperationsToutesOpe
        '
        lciselectionTransmissionOperationsToutesOpe.Control = ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe
        lciselectionTransmissionOperationsToutesOpe.CustomizationFormText = "lciselectionTransmissionOperationsToutesOpe"
        lciselectionTransmissionOperationsToutesOpe.Location = New System.Drawing.Point(0, 0)
        ' Each option cell is at most 255 wide and 29 tall. The first and third options may shrink
        ' to 61 wide, while the second has a fixed size.
        lciselectionTransmissionOperationsToutesOpe.MaxSize = New System.Drawing.Size(255, 29)
        lciselectionTransmissionOperationsToutesOpe.MinSize = New System.Drawing.Size(61, 29)
        lciselectionTransmissionOperationsToutesOpe.Name = "lciselectionTransmissionOperationsToutesOpe"
        lciselectionTransmissionOperationsToutesOpe.Size = New System.Drawing.Size(255, 29)
        lciselectionTransmissionOperationsToutesOpe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionTransmissionOperationsToutesOpe.Text = "lciselectionTransmissionOperationsToutesOpe"
        lciselectionTransmissionOperationsToutesOpe.TextSize = New System.Drawing.Size(0, 0)
        lciselectionTransmissionOperationsToutesOpe.TextToControlDistance = 0
        ' The item caption is hidden because the CheckEdit shows its own text. TextSize 0 and
        ' distance 0 remove the space the caption would otherwise take.
        lciselectionTransmissionOperationsToutesOpe.TextVisible = False
        '
        'lciselectionTransmissionOperationsOperationsRetourUniquement
        '
        lciselectionTransmissionOperationsOperationsRetourUniquement.Control = ceselectionTransmissionOperationsOperationsRetourUniquement
        lciselectionTransmissionOperationsOperationsRetourUniquement.CustomizationFormText = "lciselectionTransmissionOperationsOperationsRetourUniquement"
        lciselectionTransmissionOperationsOperationsRetourUniquement.Location = New System.Drawing.Point(0, 29)
        lciselectionTransmissionOperationsOperationsRetourUniquement.MaxSize = New System.Drawing.Size(255, 29)
        ' MinSize equal to MaxSize fixes this cell at 255 by 29, unlike its two siblings, whose
        ' minimum width is 61.
        lciselectionTransmissionOperationsOperationsRetourUniquement.MinSize = New System.Drawing.Size(255, 29)
        lciselectionTransmissionOperationsOperationsRetourUniquement.Name = "lciselectionTransmissionOperationsOperationsRetourUniquement"
        lciselectionTransmissionOperationsOperationsRetourUniquement.Size = New System.Drawing.Size(255, 29)
        lciselectionTransmissionOperationsOperationsRetourUniquement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionTransmissionOperationsOperationsRetourUniquement.Text = "lciselectionTransmissionOperationsOperationsRetourUniquement"
        lciselectionTransmissionOperationsOperationsRetourUniquement.TextSize = New System.Drawing.Size(0, 0)
        lciselectionTransmissionOperationsOperationsRetourUniquement.TextToControlDistance = 0
        lciselectionTransmissionOperationsOperationsRetourUniquement.TextVisible = False
        '
        'lciselectionTransmissionOperationsOperationsDontLeFichier
        '
        lciselectionTransmissionOperationsOperationsDontLeFichier.Control = ceselectionTransmissionOperationsOperationsDontLeFichier
        lciselectionTransmissionOperationsOperationsDontLeFichier.CustomizationFormText = "lciselectionTransmissionOperationsOperationsDontLeFichier"
        ' Third row at y=58 (2 × 29), directly below the second option.
        lciselectionTransmissionOperationsOperationsDontLeFichier.Location = New System.Drawing.Point(0, 58)
        lciselectionTransmissionOperationsOperationsDontLeFichier.MaxSize = New System.Drawing.Size(255, 29)
        lciselectionTransmissionOperationsOperationsDontLeFichier.MinSize = New System.Drawing.Size(61, 29)
        lciselectionTransmissionOperationsOperationsDontLeFichier.Name = "lciselectionTransmissionOperationsOperationsDontLeFichier"
        lciselectionTransmissionOperationsOperationsDontLeFichier.Size = New System.Drawing.Size(255, 29)
        lciselectionTransmissionOperationsOperationsDontLeFichier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionTransmissionOperationsOperationsDontLeFichier.Text = "lciselectionTransmissionOperationsOperationsDontLeFichier"
        lciselectionTransmissionOperationsOperationsDontLeFichier.TextSize = New System.Drawing.Size(0, 0)
        lciselectionTransmissionOperationsOperationsDontLeFichier.TextToControlDistance = 0
        lciselectionTransmissionOperationsOperationsDontLeFichier.TextVisible = False
        '
        'esiselectionTransmissionOperations2
        '
        esiselectionTransmissionOperations2.CustomizationFormText = "esiselectionTransmissionOperations2"
        ' A one-pixel strip spanning the full 1056-pixel width at y=115, between the upper rows
        ' and the bottom spacer.
        esiselectionTransmissionOperations2.Location = New System.Drawing.Point(0, 115)
        esiselectionTransmissionOperations2.MinSize = New System.Drawing.Size(1, 1)
        esiselectionTransmissionOperations2.Name = "esiselectionTransmissionOperations2"
        esiselectionTransmissionOperations2.Size = New System.Drawing.Size(1056, 1)
        esiselectionTransmissionOperations2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionTransmissionOperations2.Text = "esiselectionTransmissionOperations2"
        esiselectionTransmissionOperations2.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionTransmissionOperations
        '
        pcselectionTransmissionOperations.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel hosts the layout control and is itself the control given to
        ' kpSelection_63. Both dock Fill, so the layout follows the host's size. The whole tree is
        ' assembled before the panel is attached.
        pcselectionTransmissionOperations.Controls.Add(lcselectionTransmissionOperations)
        pcselectionTransmissionOperations.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionTransmissionOperations.Location = New System.Drawing.Point(0, 0)
        pcselectionTransmissionOperations.Name = "pcselectionTransmissionOperations"
        pcselectionTransmissionOperations.Size = New System.Drawing.Size(1056, 129)
        pcselectionTransmissionOperations.TabIndex = 8
        '
        'sbSelectionTransmissionOperationChoixColonnes
        '
        sbSelectionTransmissionOperationChoixColonnes.Image = My.Resources.Resources.preferences_24x24
        ' The button shows only an image, centred; its tooltip supplies the meaning. No Click
        ' handler is attached in this method.
        sbSelectionTransmissionOperationChoixColonnes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        ' The button at (1024, 83) sits 2 pixels inside its 34 by 34 cell at (1022, 81), since (34
        ' − 30) / 2 = 2 on each side.
        sbSelectionTransmissionOperationChoixColonnes.Location = New System.Drawing.Point(1024, 83)
        ' Equal MaximumSize and MinimumSize pin the button at 30 by 30 whatever size its cell
        ' receives.
        sbSelectionTransmissionOperationChoixColonnes.MaximumSize = New System.Drawing.Size(30, 30)
        sbSelectionTransmissionOperationChoixColonnes.MinimumSize = New System.Drawing.Size(30, 30)
        sbSelectionTransmissionOperationChoixColonnes.Name = "sbSelectionTransmissionOperationChoixColonnes"
        sbSelectionTransmissionOperationChoixColonnes.Size = New System.Drawing.Size(30, 30)
        sbSelectionTransmissionOperationChoixColonnes.StyleController = lcselectionTransmissionOperations
        sbSelectionTransmissionOperationChoixColonnes.TabIndex = 9
        sbSelectionTransmissionOperationChoixColonnes.ToolTip = "Choisir les colonnes"
        '
        'lciselectionTransmissionOperationsChoixColonnes
        '
        lciselectionTransmissionOperationsChoixColonnes.Control = sbSelectionTransmissionOperationChoixColonnes
        lciselectionTransmissionOperationsChoixColonnes.CustomizationFormText = "lciselectionTransmissionOperationsChoixColonnes"
        ' The bottom-right cell of the upper area spans x 1022 to 1056 and y 81 to 115, level with
        ' spacer 3.
        lciselectionTransmissionOperationsChoixColonnes.Location = New System.Drawing.Point(1022, 81)
        lciselectionTransmissionOperationsChoixColonnes.Name = "lciselectionTransmissionOperationsChoixColonnes"
        ' This item is not Custom-constrained, so the layout sizes the cell by its default rules.
        lciselectionTransmissionOperationsChoixColonnes.Size = New System.Drawing.Size(34, 34)
        lciselectionTransmissionOperationsChoixColonnes.Text = "lciselectionTransmissionOperationsChoixColonnes"
        lciselectionTransmissionOperationsChoixColonnes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionTransmissionOperationsChoixColonnes.TextToControlDistance = 0
        lciselectionTransmissionOperationsChoixColonnes.TextVisible = False
        '
        'esiselectionTransmissionOperations5
        '
        esiselectionTransmissionOperations5.CustomizationFormText = "esiselectionTransmissionOperations5"
        ' The bottom strip runs from y=116 to 129 (116 + 13), completing the 129-pixel height.
        esiselectionTransmissionOperations5.Location = New System.Drawing.Point(0, 116)
        esiselectionTransmissionOperations5.Name = "esiselectionTransmissionOperations5"
        esiselectionTransmissionOperations5.Size = New System.Drawing.Size(1056, 13)
        esiselectionTransmissionOperations5.Text = "esiselectionTransmissionOperations5"
        esiselectionTransmissionOperations5.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionTransmissionOperations4
        '
        esiselectionTransmissionOperations4.CustomizationFormText = "esiselectionTransmissionOperations4"
        ' Upper-right filler above spacer 3 and the button. It spans x 623 to 1056 (623 + 433) and
        ' is 81 tall, reaching the top of the button row.
        esiselectionTransmissionOperations4.Location = New System.Drawing.Point(623, 0)
        esiselectionTransmissionOperations4.Name = "esiselectionTransmissionOperations4"
        esiselectionTransmissionOperations4.Size = New System.Drawing.Size(433, 81)
        esiselectionTransmissionOperations4.Text = "esiselectionTransmissionOperations4"
        esiselectionTransmissionOperations4.TextSize = New System.Drawing.Size(0, 0)
        '
        'gfrmMainForm.kpSelection_63
        '
        gfrmMainForm.kpSelection_63.Controls.Add(pcselectionTransmissionOperations)
        ' The finished panel becomes a child of the main form's container on the line above.
        ' Release then starts with the layout control: EndInit, then ResumeLayout(True), which
        ' applies the deferred item geometry at once.
        CType(lcselectionTransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        lcselectionTransmissionOperations.ResumeLayout(True)
        ' Each EndInit here matches one BeginInit above. The CheckEdit calls again target
        ' Properties.
        CType(ceselectionTransmissionOperationsOperationsDontLeFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionTransmissionOperationsOperationsRetourUniquement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionTransmissionOperationsServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionTransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionTransmissionOperationsServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionTransmissionOperationsSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionTransmissionOperations1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionTransmissionOperations3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionTransmissionOperationsSelectionnezVosOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionTransmissionOperationsToutesOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionTransmissionOperationsOperationsRetourUniquement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionTransmissionOperationsOperationsDontLeFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionTransmissionOperations2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionTransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout pass immediately rather than waiting for the
        ' next one.
        pcselectionTransmissionOperations.ResumeLayout(True)
        CType(lciselectionTransmissionOperationsChoixColonnes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionTransmissionOperations5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionTransmissionOperations4, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host is resumed last, after its new child and every nested component have finished
        ' initializing, so its layout pass sees the final sizes.
        gfrmMainForm.kpSelection_63.ResumeLayout(True)
    End Sub
End Module
