' Builds the search-criteria panel for the outbox transmission table and places it in the main
' form's selection container `kpSelection_61`. Four combo editors and one button are created, each
' hosted in a layout item. The layout control is wrapped in a borderless panel, and that panel is
' added to the container. Every component is put into BeginInit or SuspendLayout before any
' property is set and only released after the panel has been attached, so no layout pass runs on a
' half-configured tree. All the components are module-level fields, so every call replaces the
' previous instances with new ones.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Module Recherche

#Region "Fonctions et subs propres à la table"

    ''' <summary>
    ''' Nothing here removes earlier children of kpSelection_61, so a second call adds another panel
    ''' next to the first one while the fields point only to the newest controls.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheTRANS_BOITE_ENVOI()

        ' The instances are stored in module fields rather than locals, so other code in Recherche
        ' can read the selected criteria from these same editors after this method returns.
        lcSelectionTransmissionBoiteEnvoi = New LayoutControl
        cbeSelectionTransmissionBoiteEnvoiValidation = New ComboBoxEdit
        cbeSelectionTransmissionBoiteEnvoiSignature = New ComboBoxEdit
        cbeSelectionTransmissionBoiteEnvoiTypeOperation = New ComboBoxEdit
        cbeSelectionTransmissionBoiteEnvoiNomFichier = New ComboBoxEdit
        sbSelectionTransmissionBoiteEnvoiChoixColonnes = New SimpleButton
        lcgSelectionTransmissionBoiteEnvoi = New LayoutControlGroup
        esiSelectionTransmissionBoiteEnvoi3 = New EmptySpaceItem
        lciSelectionTransmissionBoiteEnvoi1 = New LayoutControlItem
        lciSelectionTransmissionBoiteEnvoi2 = New LayoutControlItem
        esiSelectionTransmissionBoiteEnvoi2 = New EmptySpaceItem
        esiSelectionTransmissionBoiteEnvoi1 = New EmptySpaceItem
        lciSelectionTransmissionBoiteEnvoi5 = New LayoutControlItem
        esiSelectionTransmissionBoiteEnvoi4 = New EmptySpaceItem
        lciSelectionTransmissionBoiteEnvoi3 = New LayoutControlItem
        lciSelectionTransmissionBoiteEnvoi4 = New LayoutControlItem
        pcSelectionTransmissionBoiteEnvoi = New PanelControl

        ' ISupportInitialize.BeginInit defers internal validation until EndInit. That lets
        ' properties such as Size, MinSize and Location be set in any order without the layout
        ' engine correcting them midway.
        CType(lcSelectionTransmissionBoiteEnvoi, ISupportInitialize).BeginInit()
        lcSelectionTransmissionBoiteEnvoi.SuspendLayout()
        CType(cbeSelectionTransmissionBoiteEnvoiValidation.Properties, ISupportInitialize).BeginInit()
        CType(cbeSelectionTransmissionBoiteEnvoiSignature.Properties, ISupportInitialize).BeginInit()
        CType(cbeSelectionTransmissionBoiteEnvoiTypeOperation.Properties, ISupportInitialize).BeginInit()
        CType(cbeSelectionTransmissionBoiteEnvoiNomFichier.Properties, ISupportInitialize).BeginInit()
        CType(lcgSelectionTransmissionBoiteEnvoi, ISupportInitialize).BeginInit()
        CType(esiSelectionTransmissionBoiteEnvoi3, ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionBoiteEnvoi1, ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionBoiteEnvoi2, ISupportInitialize).BeginInit()
        CType(esiSelectionTransmissionBoiteEnvoi2, ISupportInitialize).BeginInit()
        CType(esiSelectionTransmissionBoiteEnvoi1, ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionBoiteEnvoi5, ISupportInitialize).BeginInit()
        CType(esiSelectionTransmissionBoiteEnvoi4, ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionBoiteEnvoi3, ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionBoiteEnvoi4, ISupportInitialize).BeginInit()
        CType(pcSelectionTransmissionBoiteEnvoi, ISupportInitialize).BeginInit()
        pcSelectionTransmissionBoiteEnvoi.SuspendLayout()
        ' The host container is suspended too, because adding the panel would otherwise trigger a
        ' layout of the whole selection area before the new children are finished.
        gfrmMainForm.kpSelection_61.SuspendLayout()
        '
        'lcSelectionTransmissionBoiteEnvoi
        '
        lcSelectionTransmissionBoiteEnvoi.AllowCustomizationMenu = False
        ' The editors must be children of the layout control before the layout items further down
        ' reference them through their Control property.
        lcSelectionTransmissionBoiteEnvoi.Controls.Add(cbeSelectionTransmissionBoiteEnvoiValidation)
        lcSelectionTransmissionBoiteEnvoi.Controls.Add(cbeSelectionTransmissionBoiteEnvoiSignature)
        lcSelectionTransmissionBoiteEnvoi.Controls.Add(cbeSelectionTransmissionBoiteEnvoiTypeOperation)
        lcSelectionTransmissionBoiteEnvoi.Controls.Add(cbeSelectionTransmissionBoiteEnvoiNomFichier)
        lcSelectionTransmissionBoiteEnvoi.Controls.Add(sbSelectionTransmissionBoiteEnvoiChoixColonnes)
        ' Fill docking lets the layout control follow the panel, which itself fills
        ' kpSelection_61. The 1056x77 size below is only the initial design size.
        lcSelectionTransmissionBoiteEnvoi.Dock = System.Windows.Forms.DockStyle.Fill
        lcSelectionTransmissionBoiteEnvoi.Location = New System.Drawing.Point(0, 0)
        lcSelectionTransmissionBoiteEnvoi.Name = "lcSelectionTransmissionBoiteEnvoi"
        ' With automatic tab order off, Tab moves by the TabIndex values set on each editor. The
        ' order is file name (4), operation type (5), column button (6), signature (11) and
        ' validation (12), not the visual left-to-right order.
        lcSelectionTransmissionBoiteEnvoi.OptionsFocus.EnableAutoTabOrder = False
        lcSelectionTransmissionBoiteEnvoi.Root = lcgSelectionTransmissionBoiteEnvoi
        ' The height of 77 is the sum of the three layout rows: 28 for the top row, 34 for the
        ' second and 15 for the bottom filler.
        lcSelectionTransmissionBoiteEnvoi.Size = New System.Drawing.Size(1056, 77)
        lcSelectionTransmissionBoiteEnvoi.TabIndex = 0
        lcSelectionTransmissionBoiteEnvoi.Text = "LayoutControl1"
        '
        'cbeSelectionTransmissionBoiteEnvoiValidation
        '
        cbeSelectionTransmissionBoiteEnvoiValidation.EditValue = "-- Tous --"
        ' The location is consistent with the label offset used by every labelled item. The item
        ' starts at x=565, and 565 + 99 = 664. The second row starts at y=28 and the editor sits 4
        ' pixels lower at 32.
        cbeSelectionTransmissionBoiteEnvoiValidation.Location = New System.Drawing.Point(664, 32)
        cbeSelectionTransmissionBoiteEnvoiValidation.MinimumSize = New System.Drawing.Size(74, 20)
        ' Equal minimum and maximum sizes pin this editor to 74x20, so the layout cannot stretch
        ' it when the form is widened.
        cbeSelectionTransmissionBoiteEnvoiValidation.MaximumSize = New System.Drawing.Size(74, 20)
        cbeSelectionTransmissionBoiteEnvoiValidation.Name = "cbeSelectionTransmissionBoiteEnvoiValidation"
        cbeSelectionTransmissionBoiteEnvoiValidation.Properties.Appearance.Options.UseTextOptions = True
        cbeSelectionTransmissionBoiteEnvoiValidation.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        cbeSelectionTransmissionBoiteEnvoiValidation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The initial EditValue above is the first entry of this list, so the combo opens on "--
        ' Tous --".
        cbeSelectionTransmissionBoiteEnvoiValidation.Properties.Items.AddRange(New Object() {"-- Tous --", "Validé", "Refusé", "En attente"})
        ' HideTextEditor turns the combo into a pick-only list: the user cannot type, so EditValue
        ' can only become one of the four listed strings.
        cbeSelectionTransmissionBoiteEnvoiValidation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cbeSelectionTransmissionBoiteEnvoiValidation.Size = New System.Drawing.Size(74, 20)
        ' StyleController makes the editor take its appearance from the layout control instead of
        ' carrying its own style settings.
        cbeSelectionTransmissionBoiteEnvoiValidation.StyleController = lcSelectionTransmissionBoiteEnvoi
        cbeSelectionTransmissionBoiteEnvoiValidation.TabIndex = 12
        '
        'cbeSelectionTransmissionBoiteEnvoiSignature
        '
        cbeSelectionTransmissionBoiteEnvoiSignature.EditValue = "-- Tous --"
        ' This editor is at y=4, on the first row, directly above the validation combo, which
        ' shares the same x=664 column.
        cbeSelectionTransmissionBoiteEnvoiSignature.Location = New System.Drawing.Point(664, 4)
        cbeSelectionTransmissionBoiteEnvoiSignature.MinimumSize = New System.Drawing.Size(74, 20)
        cbeSelectionTransmissionBoiteEnvoiSignature.MaximumSize = New System.Drawing.Size(74, 20)
        cbeSelectionTransmissionBoiteEnvoiSignature.Name = "cbeSelectionTransmissionBoiteEnvoiSignature"
        cbeSelectionTransmissionBoiteEnvoiSignature.Properties.Appearance.Options.UseTextOptions = True
        cbeSelectionTransmissionBoiteEnvoiSignature.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        cbeSelectionTransmissionBoiteEnvoiSignature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' This list has three entries instead of the validation combo's four, and it is likewise
        ' restricted to these values by HideTextEditor.
        cbeSelectionTransmissionBoiteEnvoiSignature.Properties.Items.AddRange(New Object() {"-- Tous --", "Signé", "Non Signé"})
        cbeSelectionTransmissionBoiteEnvoiSignature.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cbeSelectionTransmissionBoiteEnvoiSignature.Size = New System.Drawing.Size(74, 20)
        cbeSelectionTransmissionBoiteEnvoiSignature.StyleController = lcSelectionTransmissionBoiteEnvoi
        cbeSelectionTransmissionBoiteEnvoiSignature.TabIndex = 11
        '
        'cbeSelectionTransmissionBoiteEnvoiTypeOperation
        '
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.Location = New System.Drawing.Point(99, 32)
        ' No Items are added to this combo here, and HideTextEditor blocks typing. Until items are
        ' supplied, the user has nothing to choose.
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.Name = "cbeSelectionTransmissionBoiteEnvoiTypeOperation"
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Unlike the file name combo, this one accepts only list selections, so its value is
        ' always one of the items added to it.
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.Size = New System.Drawing.Size(230, 20)
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.StyleController = lcSelectionTransmissionBoiteEnvoi
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.TabIndex = 5
        '
        'cbeSelectionTransmissionBoiteEnvoiNomFichier
        '
        cbeSelectionTransmissionBoiteEnvoiNomFichier.Location = New System.Drawing.Point(99, 4)
        cbeSelectionTransmissionBoiteEnvoiNomFichier.Name = "cbeSelectionTransmissionBoiteEnvoiNomFichier"
        ' Auto-completion is off, so typed text is kept as entered rather than being replaced by
        ' the first matching list item; the text editor is not hidden, so free text is allowed.
        cbeSelectionTransmissionBoiteEnvoiNomFichier.Properties.AutoComplete = False
        cbeSelectionTransmissionBoiteEnvoiNomFichier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The cast works because the combo's repository item derives from RepositoryItemTextEdit.
        ' CharacterCasing.Upper converts typed characters to upper case as they are entered.
        CType(cbeSelectionTransmissionBoiteEnvoiNomFichier.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' At 444 pixels this is the widest editor. It starts at x=99 inside an item that begins at
        ' x=0, the same 99-pixel label offset used by the other labelled editors.
        cbeSelectionTransmissionBoiteEnvoiNomFichier.Size = New System.Drawing.Size(444, 20)
        cbeSelectionTransmissionBoiteEnvoiNomFichier.StyleController = lcSelectionTransmissionBoiteEnvoi
        cbeSelectionTransmissionBoiteEnvoiNomFichier.TabIndex = 4
        '
        'sbSelectionTransmissionBoiteEnvoiChoixColonnes
        '
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.Image = My.Resources.Resources.preferences_24x24
        ' The icon is drawn on the left of a 30x30 button. With no Text set, the tooltip below is
        ' the only textual hint to what the button does.
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        ' The button sits 2 pixels inside its 34x34 layout item at (1022, 28): 1022 + 2 = 1024 and
        ' 28 + 2 = 30.
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.Location = New System.Drawing.Point(1024, 30)
        ' Equal minimum and maximum sizes keep the button square at 30x30 whatever width the row
        ' takes.
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.MaximumSize = New System.Drawing.Size(30, 30)
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.MinimumSize = New System.Drawing.Size(30, 30)
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.Name = "sbSelectionTransmissionBoiteEnvoiChoixColonnes"
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.Size = New System.Drawing.Size(30, 30)
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.StyleController = lcSelectionTransmissionBoiteEnvoi
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.TabIndex = 6
        sbSelectionTransmissionBoiteEnvoiChoixColonnes.ToolTip = "Choisir les colonnes"
        '
        'lcgSelectionTransmissionBoiteEnvoi
        '
        lcgSelectionTransmissionBoiteEnvoi.CustomizationFormText = "Root"
        ' Hiding the root group's border and caption lets the items sit directly against the panel
        ' edges, with no frame drawn around the criteria.
        lcgSelectionTransmissionBoiteEnvoi.GroupBordersVisible = False
        ' The items cover a three-row grid. Row 0 (y=0, height 28) has file name 0–565, signature
        ' 565–740 and filler 740–1056. Row 1 (y=28, height 34) has operation type 0–331, filler
        ' 331–565, validation 565–740, filler 740–1022 and button 1022–1056. Row 2 (y=62, height
        ' 15) is one filler across the full width.
        lcgSelectionTransmissionBoiteEnvoi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiSelectionTransmissionBoiteEnvoi3, lciSelectionTransmissionBoiteEnvoi1, lciSelectionTransmissionBoiteEnvoi2, esiSelectionTransmissionBoiteEnvoi2, esiSelectionTransmissionBoiteEnvoi1, lciSelectionTransmissionBoiteEnvoi5, esiSelectionTransmissionBoiteEnvoi4, lciSelectionTransmissionBoiteEnvoi3, lciSelectionTransmissionBoiteEnvoi4})
        lcgSelectionTransmissionBoiteEnvoi.Location = New System.Drawing.Point(0, 0)
        lcgSelectionTransmissionBoiteEnvoi.Name = "lcgSelectionTransmissionBoiteEnvoi"
        ' The row widths add up to this width: 565 + 175 + 316 = 1056 on the first row and 331 +
        ' 234 + 175 + 282 + 34 = 1056 on the second.
        lcgSelectionTransmissionBoiteEnvoi.Size = New System.Drawing.Size(1056, 77)
        lcgSelectionTransmissionBoiteEnvoi.Text = "lcgSelectionTransmissionBoiteEnvoi"
        lcgSelectionTransmissionBoiteEnvoi.TextVisible = False
        '
        'esiSelectionTransmissionBoiteEnvoi3
        '
        esiSelectionTransmissionBoiteEnvoi3.CustomizationFormText = "esiSelectionTransmissionBoiteEnvoi3"
        ' This filler takes the rest of the first row to the right of the signature item, from
        ' x=740 to the right edge.
        esiSelectionTransmissionBoiteEnvoi3.Location = New System.Drawing.Point(740, 0)
        ' A 1x1 minimum under Custom constraints lets this filler shrink almost to nothing, so it
        ' absorbs width changes instead of the fixed-size items beside it.
        esiSelectionTransmissionBoiteEnvoi3.MinSize = New System.Drawing.Size(1, 1)
        esiSelectionTransmissionBoiteEnvoi3.Name = "esiSelectionTransmissionBoiteEnvoi3"
        esiSelectionTransmissionBoiteEnvoi3.Size = New System.Drawing.Size(316, 28)
        esiSelectionTransmissionBoiteEnvoi3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiSelectionTransmissionBoiteEnvoi3.Text = "esiSelectionTransmissionBoiteEnvoi3"
        esiSelectionTransmissionBoiteEnvoi3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionTransmissionBoiteEnvoi1
        '
        lciSelectionTransmissionBoiteEnvoi1.Control = cbeSelectionTransmissionBoiteEnvoiNomFichier
        ' The customization text differs from the Text shown on the form. Only Text appears as the
        ' label next to the editor.
        lciSelectionTransmissionBoiteEnvoi1.CustomizationFormText = "Nom de fichier contenant :"
        lciSelectionTransmissionBoiteEnvoi1.Location = New System.Drawing.Point(0, 0)
        ' Custom constraints with equal minimum and maximum widths keep this item at a fixed width
        ' when the panel is resized.
        lciSelectionTransmissionBoiteEnvoi1.MaxSize = New System.Drawing.Size(545, 28)
        lciSelectionTransmissionBoiteEnvoi1.MinSize = New System.Drawing.Size(545, 28)
        lciSelectionTransmissionBoiteEnvoi1.Name = "lciSelectionTransmissionBoiteEnvoi1"
        lciSelectionTransmissionBoiteEnvoi1.Size = New System.Drawing.Size(565, 28)
        lciSelectionTransmissionBoiteEnvoi1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 2-pixel top and bottom spacing places the editor below the row's top edge, which is
        ' why it appears at y=4 in a row starting at 0.
        lciSelectionTransmissionBoiteEnvoi1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionTransmissionBoiteEnvoi1.Text = "Nom de fichier :"
        ' All four labelled items use a 93-pixel label width, so their editors start at the same
        ' offset and the two label columns align vertically.
        lciSelectionTransmissionBoiteEnvoi1.TextSize = New System.Drawing.Size(93, 13)
        '
        'lciSelectionTransmissionBoiteEnvoi2
        '
        lciSelectionTransmissionBoiteEnvoi2.Control = cbeSelectionTransmissionBoiteEnvoiTypeOperation
        lciSelectionTransmissionBoiteEnvoi2.CustomizationFormText = "Type d'opération :"
        ' This item starts the second row at y=28, directly under the file name item, and shares
        ' its label width.
        lciSelectionTransmissionBoiteEnvoi2.Location = New System.Drawing.Point(0, 28)
        ' The width is fixed at 331, which leaves 230 pixels for the operation type editor after
        ' the label offset.
        lciSelectionTransmissionBoiteEnvoi2.MaxSize = New System.Drawing.Size(331, 28)
        lciSelectionTransmissionBoiteEnvoi2.MinSize = New System.Drawing.Size(331, 28)
        lciSelectionTransmissionBoiteEnvoi2.Name = "lciSelectionTransmissionBoiteEnvoi2"
        lciSelectionTransmissionBoiteEnvoi2.Size = New System.Drawing.Size(331, 34)
        lciSelectionTransmissionBoiteEnvoi2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionBoiteEnvoi2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionTransmissionBoiteEnvoi2.Text = "Type d'opérations :"
        lciSelectionTransmissionBoiteEnvoi2.TextSize = New System.Drawing.Size(93, 13)
        '
        'esiSelectionTransmissionBoiteEnvoi2
        '
        esiSelectionTransmissionBoiteEnvoi2.CustomizationFormText = "esiSelectionTransmissionBoiteEnvoi2"
        ' This bottom filler spans the full 1056-pixel width at y=62 and gives the second row's
        ' 34-pixel height its lower margin, bringing the total to 77.
        esiSelectionTransmissionBoiteEnvoi2.Location = New System.Drawing.Point(0, 62)
        esiSelectionTransmissionBoiteEnvoi2.Name = "esiSelectionTransmissionBoiteEnvoi2"
        ' No size constraints are set, so this filler can grow or shrink vertically as the panel
        ' height changes.
        esiSelectionTransmissionBoiteEnvoi2.Size = New System.Drawing.Size(1056, 15)
        esiSelectionTransmissionBoiteEnvoi2.Text = "esiSelectionTransmissionBoiteEnvoi2"
        esiSelectionTransmissionBoiteEnvoi2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiSelectionTransmissionBoiteEnvoi1
        '
        esiSelectionTransmissionBoiteEnvoi1.CustomizationFormText = "esiSelectionTransmissionBoiteEnvoi2"
        ' This filler sits between the operation type item (ending at x=331) and the validation
        ' item (starting at x=565), so validation lines up under signature.
        esiSelectionTransmissionBoiteEnvoi1.Location = New System.Drawing.Point(331, 28)
        ' Its width is fixed at 234 = 565 − 331. Resizing it would shift the validation column
        ' away from the signature column above.
        esiSelectionTransmissionBoiteEnvoi1.MaxSize = New System.Drawing.Size(234, 28)
        esiSelectionTransmissionBoiteEnvoi1.MinSize = New System.Drawing.Size(234, 28)
        esiSelectionTransmissionBoiteEnvoi1.Name = "esiSelectionTransmissionBoiteEnvoi1"
        esiSelectionTransmissionBoiteEnvoi1.Size = New System.Drawing.Size(234, 34)
        esiSelectionTransmissionBoiteEnvoi1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiSelectionTransmissionBoiteEnvoi1.Text = "esiSelectionTransmissionBoiteEnvoi1"
        esiSelectionTransmissionBoiteEnvoi1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionTransmissionBoiteEnvoi5
        '
        lciSelectionTransmissionBoiteEnvoi5.Control = sbSelectionTransmissionBoiteEnvoiChoixColonnes
        lciSelectionTransmissionBoiteEnvoi5.CustomizationFormText = "lciSelectionTransmissionBoiteEnvoi5"
        ' The button item is pinned to the right end of the second row: 1022 + 34 = 1056.
        lciSelectionTransmissionBoiteEnvoi5.Location = New System.Drawing.Point(1022, 28)
        lciSelectionTransmissionBoiteEnvoi5.Name = "lciSelectionTransmissionBoiteEnvoi5"
        lciSelectionTransmissionBoiteEnvoi5.Size = New System.Drawing.Size(34, 34)
        lciSelectionTransmissionBoiteEnvoi5.Text = "lciSelectionTransmissionBoiteEnvoi5"
        lciSelectionTransmissionBoiteEnvoi5.TextSize = New System.Drawing.Size(0, 0)
        ' With the label hidden and a zero text-to-control distance, the whole 34-pixel item is
        ' given to the button plus its 2-pixel margin.
        lciSelectionTransmissionBoiteEnvoi5.TextToControlDistance = 0
        lciSelectionTransmissionBoiteEnvoi5.TextVisible = False
        '
        'esiSelectionTransmissionBoiteEnvoi4
        '
        esiSelectionTransmissionBoiteEnvoi4.CustomizationFormText = "esiSelectionTransmissionBoiteEnvoi4"
        ' This filler fills the second row between the validation item (ending at x=740) and the
        ' button at x=1022.
        esiSelectionTransmissionBoiteEnvoi4.Location = New System.Drawing.Point(740, 28)
        esiSelectionTransmissionBoiteEnvoi4.Name = "esiSelectionTransmissionBoiteEnvoi4"
        ' 282 = 1022 − 740. As an unconstrained filler, this is the part of the second row that
        ' stretches when the panel is widened.
        esiSelectionTransmissionBoiteEnvoi4.Size = New System.Drawing.Size(282, 34)
        esiSelectionTransmissionBoiteEnvoi4.Text = "esiSelectionTransmissionBoiteEnvoi4"
        esiSelectionTransmissionBoiteEnvoi4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionTransmissionBoiteEnvoi3
        '
        lciSelectionTransmissionBoiteEnvoi3.Control = cbeSelectionTransmissionBoiteEnvoiSignature
        lciSelectionTransmissionBoiteEnvoi3.CustomizationFormText = "Signature :"
        ' The signature item starts at x=565, exactly where the fixed-size file name item ends on
        ' the first row.
        lciSelectionTransmissionBoiteEnvoi3.Location = New System.Drawing.Point(565, 0)
        lciSelectionTransmissionBoiteEnvoi3.Name = "lciSelectionTransmissionBoiteEnvoi3"
        lciSelectionTransmissionBoiteEnvoi3.Size = New System.Drawing.Size(175, 28)
        lciSelectionTransmissionBoiteEnvoi3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionTransmissionBoiteEnvoi3.Text = "Signature :"
        lciSelectionTransmissionBoiteEnvoi3.TextSize = New System.Drawing.Size(93, 13)
        '
        'lciSelectionTransmissionBoiteEnvoi4
        '
        lciSelectionTransmissionBoiteEnvoi4.Control = cbeSelectionTransmissionBoiteEnvoiValidation
        lciSelectionTransmissionBoiteEnvoi4.CustomizationFormText = "Validation :"
        ' The validation item sits at the same x as signature, one row down, so both pick-only
        ' combos form one column.
        lciSelectionTransmissionBoiteEnvoi4.Location = New System.Drawing.Point(565, 28)
        lciSelectionTransmissionBoiteEnvoi4.Name = "lciSelectionTransmissionBoiteEnvoi4"
        lciSelectionTransmissionBoiteEnvoi4.Size = New System.Drawing.Size(175, 34)
        lciSelectionTransmissionBoiteEnvoi4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionTransmissionBoiteEnvoi4.Text = "Validation :"
        lciSelectionTransmissionBoiteEnvoi4.TextSize = New System.Drawing.Size(93, 13)
        '
        'pcSelectionTransmissionBoiteEnvoi
        '
        pcSelectionTransmissionBoiteEnvoi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is the only control added to kpSelection_61. The layout control and its
        ' editors reach the form only through it.
        pcSelectionTransmissionBoiteEnvoi.Controls.Add(lcSelectionTransmissionBoiteEnvoi)
        ' Both the panel and the layout control fill their parents, so the criteria area follows
        ' the size of kpSelection_61.
        pcSelectionTransmissionBoiteEnvoi.Dock = System.Windows.Forms.DockStyle.Fill
        pcSelectionTransmissionBoiteEnvoi.Location = New System.Drawing.Point(0, 0)
        pcSelectionTransmissionBoiteEnvoi.Name = "pcSelectionTransmissionBoiteEnvoi"
        pcSelectionTransmissionBoiteEnvoi.Size = New System.Drawing.Size(1056, 77)
        pcSelectionTransmissionBoiteEnvoi.TabIndex = 8
        '
        'RechercheCreerPanelRechercheTRANS_BOITE_ENVOI
        '
        gfrmMainForm.kpSelection_61.Controls.Add(pcSelectionTransmissionBoiteEnvoi)
        ' EndInit is called on the layout control first, then ResumeLayout(True) runs the deferred
        ' layout once with all items and controls in place.
        CType(lcSelectionTransmissionBoiteEnvoi, ISupportInitialize).EndInit()
        lcSelectionTransmissionBoiteEnvoi.ResumeLayout(True)
        CType(cbeSelectionTransmissionBoiteEnvoiValidation.Properties, ISupportInitialize).EndInit()
        CType(cbeSelectionTransmissionBoiteEnvoiSignature.Properties, ISupportInitialize).EndInit()
        CType(cbeSelectionTransmissionBoiteEnvoiTypeOperation.Properties, ISupportInitialize).EndInit()
        CType(cbeSelectionTransmissionBoiteEnvoiNomFichier.Properties, ISupportInitialize).EndInit()
        CType(lcgSelectionTransmissionBoiteEnvoi, ISupportInitialize).EndInit()
        CType(esiSelectionTransmissionBoiteEnvoi3, ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionBoiteEnvoi1, ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionBoiteEnvoi2, ISupportInitialize).EndInit()
        CType(esiSelectionTransmissionBoiteEnvoi2, ISupportInitialize).EndInit()
        CType(esiSelectionTransmissionBoiteEnvoi1, ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionBoiteEnvoi5, ISupportInitialize).EndInit()
        CType(esiSelectionTransmissionBoiteEnvoi4, ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionBoiteEnvoi3, ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionBoiteEnvoi4, ISupportInitialize).EndInit()
        ' The panel's EndInit and ResumeLayout come after all of its contents have been
        ' initialised, so its own layout works with final child sizes.
        CType(pcSelectionTransmissionBoiteEnvoi, ISupportInitialize).EndInit()
        pcSelectionTransmissionBoiteEnvoi.ResumeLayout(True)
        ' Resuming the host container last triggers a single layout pass that includes the newly
        ' added panel.
        gfrmMainForm.kpSelection_61.ResumeLayout(True)

    End Sub
#End Region

End Module
