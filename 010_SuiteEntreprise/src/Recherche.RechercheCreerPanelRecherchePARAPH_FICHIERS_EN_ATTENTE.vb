' Builds in code a filter strip of six controls: five combo boxes labelled file name, operation
' type, company, existing signature and validation, plus an icon button with the tooltip "Choisir
' les colonnes". The strip is docked into gfrmMainForm.kpSelection_PARAPH1. Control flows in one
' pass through the single method, which stores every control in variables declared outside it. Any
' code that reads the chosen filters therefore depends on this method having run first. The body
' follows the usual Windows Forms pattern: create every object, open the init and layout brackets,
' set properties and grid positions, attach the panel to its host, then close the brackets.
Imports ADODB
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository


Partial Module Recherche

#Region "Parapheur suite"

    ''' <summary>
    ''' Each call creates new controls, overwrites the shared variables that held the previous ones,
    ''' and adds another panel to kpSelection_PARAPH1. It is meant to run once per host. The
    ''' finished grid is 1056 by 90 pixels, split into rows at y = 0, 28, 56 and 80. The 10-pixel
    ''' strip from y = 80 to 90 is left empty.
    ''' </summary>
    Public Sub RechercheCreerPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()
        ' All objects are created before any property is set. Later statements cross-reference
        ' them: layout items point at editors, and editors point at the layout control as
        ' StyleController. Those links need the target to exist already.
        lcSelectionParapheurFichierEnAttente = New DevExpress.XtraLayout.LayoutControl
        cbeSelectionParapheurFichierEnAttenteValidation = New DevExpress.XtraEditors.ComboBoxEdit
        sbSelectionParapheurFichierEnAttenteChoixColonnes = New DevExpress.XtraEditors.SimpleButton
        cbeSelectionparapheurFichierEnAttenteTypeOperation = New DevExpress.XtraEditors.ComboBoxEdit
        cbeSelectionparapheurFichierEnAttenteNomFichier = New DevExpress.XtraEditors.ComboBoxEdit
        cbeSelectionParapheurFichierEnAttenteSignature = New DevExpress.XtraEditors.ComboBoxEdit
        lcgSelectionParapheurFichierEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        esiSelectionParapheurFichierEnAttente3 = New DevExpress.XtraLayout.EmptySpaceItem
        lciSelectionParapheurFichierEnAttente1 = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionParapheurFichiersEnAttente2 = New DevExpress.XtraLayout.LayoutControlItem
        esiSelectionParapheurFichierEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiSelectionParapheurFichierEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionParapheurFichiersEnAttentePourLaSociete1 = New DevExpress.XtraLayout.LayoutControlItem
        esiSelectionParapheurFichierEnAttente4 = New DevExpress.XtraLayout.EmptySpaceItem
        lciSelectionParapheurFichierEnAttente3 = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionParapheurFichierEnAttente4 = New DevExpress.XtraLayout.LayoutControlItem
        pcSelectionParapheurFichierEnAttente = New DevExpress.XtraEditors.PanelControl
        cbeSelectionparapheurFichierEnAttentePourLaSociete = New DevExpress.XtraEditors.ComboBoxEdit
        lciSelectionParapheurFichiersEnAttente3 = New DevExpress.XtraLayout.LayoutControlItem
        ' The BeginInit calls (with the matching EndInit calls near the end) make each component
        ' hold back validation and recalculation until all its properties are in place. This
        ' avoids intermediate states, such as an item whose MinSize exceeds its current Size.
        CType(lcSelectionParapheurFichierEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on the layout control, the panel and the host so that the many
        ' Location and Size assignments below do not each trigger a layout pass.
        lcSelectionParapheurFichierEnAttente.SuspendLayout()
        CType(cbeSelectionParapheurFichierEnAttenteValidation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cbeSelectionparapheurFichierEnAttenteTypeOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cbeSelectionparapheurFichierEnAttenteNomFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cbeSelectionParapheurFichierEnAttenteSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSelectionParapheurFichierEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiSelectionParapheurFichierEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionParapheurFichierEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionParapheurFichiersEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiSelectionParapheurFichierEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiSelectionParapheurFichierEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionParapheurFichiersEnAttentePourLaSociete1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiSelectionParapheurFichierEnAttente4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionParapheurFichierEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionParapheurFichierEnAttente4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcSelectionParapheurFichierEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcSelectionParapheurFichierEnAttente.SuspendLayout()
        CType(cbeSelectionparapheurFichierEnAttentePourLaSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionParapheurFichiersEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host is suspended too, because adding the panel to it later would otherwise cause an
        ' immediate relayout of the main form area.
        gfrmMainForm.kpSelection_PARAPH1.SuspendLayout()
        '
        'lcSelectionParapheurFichierEnAttente
        '
        lcSelectionParapheurFichierEnAttente.AllowCustomizationMenu = False
        ' Every editor and the button must be in the layout control's Controls collection before a
        ' LayoutControlItem can host it through its Control property.
        lcSelectionParapheurFichierEnAttente.Controls.Add(cbeSelectionparapheurFichierEnAttentePourLaSociete)
        lcSelectionParapheurFichierEnAttente.Controls.Add(cbeSelectionParapheurFichierEnAttenteValidation)
        lcSelectionParapheurFichierEnAttente.Controls.Add(sbSelectionParapheurFichierEnAttenteChoixColonnes)
        lcSelectionParapheurFichierEnAttente.Controls.Add(cbeSelectionparapheurFichierEnAttenteTypeOperation)
        lcSelectionParapheurFichierEnAttente.Controls.Add(cbeSelectionparapheurFichierEnAttenteNomFichier)
        lcSelectionParapheurFichierEnAttente.Controls.Add(cbeSelectionParapheurFichierEnAttenteSignature)
        ' Docking fills the parent panel, and the panel itself fills the host. The 1056 by 90 size
        ' is therefore only the starting size; the real width follows the host.
        lcSelectionParapheurFichierEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcSelectionParapheurFichierEnAttente.Location = New System.Drawing.Point(0, 0)
        lcSelectionParapheurFichierEnAttente.Name = "lcSelectionParapheurFichierEnAttente"
        ' With automatic tab order off, Tab moves through the editors by the TabIndex assigned to
        ' each. Those values are 4 for file name and 5 for operation type, then 9, 10 and 11 for
        ' the rest. Screen position does not decide the order.
        lcSelectionParapheurFichierEnAttente.OptionsFocus.EnableAutoTabOrder = False
        ' The root group set here is the container whose Items collection, filled below, decides
        ' where each control sits. Controls added to the layout control but not placed in a root
        ' item are not arranged.
        lcSelectionParapheurFichierEnAttente.Root = lcgSelectionParapheurFichierEnAttente
        lcSelectionParapheurFichierEnAttente.Size = New System.Drawing.Size(1056, 90)
        lcSelectionParapheurFichierEnAttente.TabIndex = 0
        lcSelectionParapheurFichierEnAttente.Text = "LayoutControl1"
        '
        'cbeSelectionParapheurFichierEnAttenteValidation
        '
        cbeSelectionParapheurFichierEnAttenteValidation.EditValue = "-- Tous --"
        ' x = 672 equals the item start of 565, plus the 101-pixel label width, plus about 6
        ' pixels of gap. That lines this editor up under the signature editor in the row above.
        cbeSelectionParapheurFichierEnAttenteValidation.Location = New System.Drawing.Point(672, 32)
        ' Setting the minimum and maximum to the same 71 by 20 size fixes the editor's size, so
        ' layout stretching never widens the short status choices.
        cbeSelectionParapheurFichierEnAttenteValidation.MaximumSize = New System.Drawing.Size(71, 20)
        cbeSelectionParapheurFichierEnAttenteValidation.MinimumSize = New System.Drawing.Size(71, 20)
        cbeSelectionParapheurFichierEnAttenteValidation.Name = "cbeSelectionParapheurFichierEnAttenteValidation"
        cbeSelectionParapheurFichierEnAttenteValidation.Properties.Appearance.Options.UseTextOptions = True
        cbeSelectionParapheurFichierEnAttenteValidation.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        cbeSelectionParapheurFichierEnAttenteValidation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The four entries are an "all" choice followed by three status values. With the text
        ' editor disabled on the next line, the value can only be one of these strings, which
        ' makes exact string comparison on the selection reliable.
        cbeSelectionParapheurFichierEnAttenteValidation.Properties.Items.AddRange(New Object() {"-- Tous --", "Validé", "Refusé", "En attente"})
        cbeSelectionParapheurFichierEnAttenteValidation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cbeSelectionParapheurFichierEnAttenteValidation.Size = New System.Drawing.Size(71, 20)
        cbeSelectionParapheurFichierEnAttenteValidation.StyleController = lcSelectionParapheurFichierEnAttente
        cbeSelectionParapheurFichierEnAttenteValidation.TabIndex = 11
        '
        'sbSelectionParapheurFichierEnAttenteChoixColonnes
        '
        sbSelectionParapheurFichierEnAttenteChoixColonnes.Image = My.Resources.Resources.preferences_24x24
        sbSelectionParapheurFichierEnAttenteChoixColonnes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        sbSelectionParapheurFichierEnAttenteChoixColonnes.Location = New System.Drawing.Point(1024, 30)
        ' Equal minimum and maximum sizes keep the button square at 30 pixels whatever width the
        ' strip gets.
        sbSelectionParapheurFichierEnAttenteChoixColonnes.MaximumSize = New System.Drawing.Size(30, 30)
        sbSelectionParapheurFichierEnAttenteChoixColonnes.MinimumSize = New System.Drawing.Size(30, 30)
        sbSelectionParapheurFichierEnAttenteChoixColonnes.Name = "sbSelectionParapheurFichierEnAttenteChoixColonnes"
        sbSelectionParapheurFichierEnAttenteChoixColonnes.Size = New System.Drawing.Size(30, 30)
        sbSelectionParapheurFichierEnAttenteChoixColonnes.StyleController = lcSelectionParapheurFichierEnAttente
        sbSelectionParapheurFichierEnAttenteChoixColonnes.TabIndex = 9
        sbSelectionParapheurFichierEnAttenteChoixColonnes.ToolTip = "Choisir les colonnes"
        '
        'cbeSelectionparapheurFichierEnAttenteTypeOperation
        '
        cbeSelectionparapheurFichierEnAttenteTypeOperation.Location = New System.Drawing.Point(107, 32)
        cbeSelectionparapheurFichierEnAttenteTypeOperation.Name = "cbeSelectionparapheurFichierEnAttenteTypeOperation"
        cbeSelectionparapheurFichierEnAttenteTypeOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cbeSelectionparapheurFichierEnAttenteTypeOperation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cbeSelectionparapheurFichierEnAttenteTypeOperation.Size = New System.Drawing.Size(222, 20)
        cbeSelectionparapheurFichierEnAttenteTypeOperation.StyleController = lcSelectionParapheurFichierEnAttente
        cbeSelectionparapheurFichierEnAttenteTypeOperation.TabIndex = 5
        '
        'cbeSelectionparapheurFichierEnAttenteNomFichier
        '
        cbeSelectionparapheurFichierEnAttenteNomFichier.Location = New System.Drawing.Point(107, 4)
        cbeSelectionparapheurFichierEnAttenteNomFichier.Name = "cbeSelectionparapheurFichierEnAttenteNomFichier"
        ' AutoComplete is off, so typed text is not replaced by a matching list entry. Together
        ' with the next settings, the user can enter any substring.
        cbeSelectionparapheurFichierEnAttenteNomFichier.Properties.AutoComplete = False
        cbeSelectionparapheurFichierEnAttenteNomFichier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Upper casing converts every typed character to capitals. Any code comparing this text
        ' must therefore expect an upper-case string, for example "rapport" arrives as "RAPPORT".
        cbeSelectionparapheurFichierEnAttenteNomFichier.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' At x = 107 with width 436, the editor ends at x = 543. That keeps it inside the
        ' 545-pixel limit set on its layout item.
        cbeSelectionparapheurFichierEnAttenteNomFichier.Size = New System.Drawing.Size(436, 20)
        cbeSelectionparapheurFichierEnAttenteNomFichier.StyleController = lcSelectionParapheurFichierEnAttente
        cbeSelectionparapheurFichierEnAttenteNomFichier.TabIndex = 4
        '
        'cbeSelectionParapheurFichierEnAttenteSignature
        '
        cbeSelectionParapheurFichierEnAttenteSignature.EditValue = "-- Tous --"
        cbeSelectionParapheurFichierEnAttenteSignature.Location = New System.Drawing.Point(672, 4)
        cbeSelectionParapheurFichierEnAttenteSignature.MaximumSize = New System.Drawing.Size(71, 20)
        cbeSelectionParapheurFichierEnAttenteSignature.MinimumSize = New System.Drawing.Size(71, 20)
        cbeSelectionParapheurFichierEnAttenteSignature.Name = "cbeSelectionParapheurFichierEnAttenteSignature"
        cbeSelectionParapheurFichierEnAttenteSignature.Properties.Appearance.Options.UseTextOptions = True
        cbeSelectionParapheurFichierEnAttenteSignature.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        cbeSelectionParapheurFichierEnAttenteSignature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Three choices: all, yes, or no for an existing signature. The text editor is disabled,
        ' so no other string can appear.
        cbeSelectionParapheurFichierEnAttenteSignature.Properties.Items.AddRange(New Object() {"-- Tous --", "Oui", "Non"})
        cbeSelectionParapheurFichierEnAttenteSignature.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cbeSelectionParapheurFichierEnAttenteSignature.Size = New System.Drawing.Size(71, 20)
        cbeSelectionParapheurFichierEnAttenteSignature.StyleController = lcSelectionParapheurFichierEnAttente
        cbeSelectionParapheurFichierEnAttenteSignature.TabIndex = 10
        '
        'lcgSelectionParapheurFichierEnAttente
        '
        lcgSelectionParapheurFichierEnAttente.CustomizationFormText = "Root"
        ' Hidden borders and a hidden caption make the root group invisible. Only its items show,
        ' so the strip blends into the host panel.
        lcgSelectionParapheurFichierEnAttente.GroupBordersVisible = False
        ' The ten items tile the 1056 by 90 area with no gaps. Row 0 holds file name (0 to 565),
        ' signature (565 to 745) and empty space (745 to 1056). From y = 28, type, empty space,
        ' validation, empty space and the button run to x = 1022 + 34 = 1056. Company then spans 0
        ' to 331 at y = 56.
        lcgSelectionParapheurFichierEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiSelectionParapheurFichierEnAttente3, lciSelectionParapheurFichierEnAttente1, lciSelectionParapheurFichiersEnAttente2, esiSelectionParapheurFichierEnAttente2, esiSelectionParapheurFichierEnAttente1, lciselectionParapheurFichiersEnAttentePourLaSociete1, esiSelectionParapheurFichierEnAttente4, lciSelectionParapheurFichierEnAttente3, lciSelectionParapheurFichierEnAttente4, lciSelectionParapheurFichiersEnAttente3})
        lcgSelectionParapheurFichierEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgSelectionParapheurFichierEnAttente.Name = "lcgSelectionParapheurFichierEnAttente"
        lcgSelectionParapheurFichierEnAttente.Size = New System.Drawing.Size(1056, 90)
        lcgSelectionParapheurFichierEnAttente.Text = "lcgSelectionParapheurFichierEnAttente"
        lcgSelectionParapheurFichierEnAttente.TextVisible = False
        '
        'esiSelectionParapheurFichierEnAttente3
        '
        esiSelectionParapheurFichierEnAttente3.CustomizationFormText = "esiSelectionParapheurFichierEnAttente3"
        ' This empty item fills the rest of row 0, from x = 745 to 745 + 311 = 1056. It keeps the
        ' file name and signature fields at the left edge.
        esiSelectionParapheurFichierEnAttente3.Location = New System.Drawing.Point(745, 0)
        ' With custom constraints and a 1 by 1 minimum, this spacer can shrink almost to nothing
        ' when the strip narrows, instead of pushing the fields out of view.
        esiSelectionParapheurFichierEnAttente3.MinSize = New System.Drawing.Size(1, 1)
        esiSelectionParapheurFichierEnAttente3.Name = "esiSelectionParapheurFichierEnAttente3"
        esiSelectionParapheurFichierEnAttente3.Size = New System.Drawing.Size(311, 28)
        esiSelectionParapheurFichierEnAttente3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiSelectionParapheurFichierEnAttente3.Text = "esiSelectionParapheurFichierEnAttente3"
        esiSelectionParapheurFichierEnAttente3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionParapheurFichierEnAttente1
        '
        lciSelectionParapheurFichierEnAttente1.Control = cbeSelectionparapheurFichierEnAttenteNomFichier
        lciSelectionParapheurFichierEnAttente1.CustomizationFormText = "Nom de fichier contenant :"
        lciSelectionParapheurFichierEnAttente1.Location = New System.Drawing.Point(0, 0)
        ' Equal MinSize and MaxSize under Custom constraints pin this item to 545 pixels wide and
        ' 28 high, so it does not stretch with the window.
        lciSelectionParapheurFichierEnAttente1.MaxSize = New System.Drawing.Size(545, 28)
        lciSelectionParapheurFichierEnAttente1.MinSize = New System.Drawing.Size(545, 28)
        lciSelectionParapheurFichierEnAttente1.Name = "lciSelectionParapheurFichierEnAttente1"
        lciSelectionParapheurFichierEnAttente1.Size = New System.Drawing.Size(565, 28)
        lciSelectionParapheurFichierEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Two extra pixels above and below grow the row from the 24 pixels of an unpadded item to
        ' 28. Compare the company item at y = 56, which has no Spacing and is 24 high: 20 for the
        ' editor plus 4.
        lciSelectionParapheurFichierEnAttente1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        ' The visible label is Text. CustomizationFormText differs but is only shown in the layout
        ' customization form, which the disabled menu keeps out of reach.
        lciSelectionParapheurFichierEnAttente1.Text = "Nom de fichier :"
        ' Every labelled item uses the same 101-pixel label width. That is why all editors start
        ' at x = 107 in their column: at 0 + 107 on the left and at 565 + 107 = 672 on the right.
        lciSelectionParapheurFichierEnAttente1.TextSize = New System.Drawing.Size(101, 13)
        '
        'lciSelectionParapheurFichiersEnAttente2
        '
        lciSelectionParapheurFichiersEnAttente2.Control = cbeSelectionparapheurFichierEnAttenteTypeOperation
        lciSelectionParapheurFichiersEnAttente2.CustomizationFormText = "Type d'opération :"
        ' Starting at y = 28, directly under the 28-pixel file name row, this item forms the
        ' second row and is pinned at 331 by 28 by its equal min and max sizes.
        lciSelectionParapheurFichiersEnAttente2.Location = New System.Drawing.Point(0, 28)
        lciSelectionParapheurFichiersEnAttente2.MaxSize = New System.Drawing.Size(331, 28)
        lciSelectionParapheurFichiersEnAttente2.MinSize = New System.Drawing.Size(331, 28)
        lciSelectionParapheurFichiersEnAttente2.Name = "lciSelectionParapheurFichiersEnAttente2"
        lciSelectionParapheurFichiersEnAttente2.Size = New System.Drawing.Size(331, 28)
        lciSelectionParapheurFichiersEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionParapheurFichiersEnAttente2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionParapheurFichiersEnAttente2.Text = "Type d'opérations :"
        lciSelectionParapheurFichiersEnAttente2.TextSize = New System.Drawing.Size(101, 13)
        '
        'esiSelectionParapheurFichierEnAttente2
        '
        esiSelectionParapheurFichierEnAttente2.CustomizationFormText = "esiSelectionParapheurFichierEnAttente2"
        ' The bottom spacer starts at y = 80, where the company row ends (56 + 24). Its 10-pixel
        ' height brings the total to 90, matching the root group's height.
        esiSelectionParapheurFichierEnAttente2.Location = New System.Drawing.Point(0, 80)
        esiSelectionParapheurFichierEnAttente2.Name = "esiSelectionParapheurFichierEnAttente2"
        ' Spanning the full 1056 width, this strip separates the filter fields from whatever the
        ' host shows below them.
        esiSelectionParapheurFichierEnAttente2.Size = New System.Drawing.Size(1056, 10)
        esiSelectionParapheurFichierEnAttente2.Text = "esiSelectionParapheurFichierEnAttente2"
        esiSelectionParapheurFichierEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiSelectionParapheurFichierEnAttente1
        '
        esiSelectionParapheurFichierEnAttente1.CustomizationFormText = "esiSelectionParapheurFichierEnAttente2"
        ' This spacer sits between the left column (ending at x = 331) and the validation column
        ' (starting at x = 565). Its width is 565 - 331 = 234, and it covers rows 1 and 2 in a
        ' block 52 high, from y = 28 to 80.
        esiSelectionParapheurFichierEnAttente1.Location = New System.Drawing.Point(331, 28)
        esiSelectionParapheurFichierEnAttente1.MaxSize = New System.Drawing.Size(234, 28)
        esiSelectionParapheurFichierEnAttente1.MinSize = New System.Drawing.Size(234, 28)
        esiSelectionParapheurFichierEnAttente1.Name = "esiSelectionParapheurFichierEnAttente1"
        esiSelectionParapheurFichierEnAttente1.Size = New System.Drawing.Size(234, 52)
        esiSelectionParapheurFichierEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiSelectionParapheurFichierEnAttente1.Text = "esiSelectionParapheurFichierEnAttente1"
        esiSelectionParapheurFichierEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionParapheurFichiersEnAttentePourLaSociete1
        '
        lciselectionParapheurFichiersEnAttentePourLaSociete1.Control = sbSelectionParapheurFichierEnAttenteChoixColonnes
        lciselectionParapheurFichiersEnAttentePourLaSociete1.CustomizationFormText = "LayoutControlItem1"
        lciselectionParapheurFichiersEnAttentePourLaSociete1.Location = New System.Drawing.Point(1022, 28)
        lciselectionParapheurFichiersEnAttentePourLaSociete1.Name = "lciselectionParapheurFichiersEnAttentePourLaSociete1"
        ' The 52-pixel height spans rows 1 and 2 (28 + 24). It gives the 30-pixel button room,
        ' which a single 28-pixel row could not fit once padding is included.
        lciselectionParapheurFichiersEnAttentePourLaSociete1.Size = New System.Drawing.Size(34, 52)
        lciselectionParapheurFichiersEnAttentePourLaSociete1.Text = "lciselectionParapheurFichiersEnAttentePourLaSociete1"
        lciselectionParapheurFichiersEnAttentePourLaSociete1.TextSize = New System.Drawing.Size(0, 0)
        lciselectionParapheurFichiersEnAttentePourLaSociete1.TextToControlDistance = 0
        ' With the label hidden and its distance set to zero, the whole 34-pixel width goes to the
        ' button, keeping it flush with the right edge.
        lciselectionParapheurFichiersEnAttentePourLaSociete1.TextVisible = False
        '
        'esiSelectionParapheurFichierEnAttente4
        '
        esiSelectionParapheurFichierEnAttente4.CustomizationFormText = "EmptySpaceItem1"
        ' This spacer fills from the validation column's end at x = 745 to the button at 1022, a
        ' width of 277. It is the stretchable gap between the status filters and the button.
        esiSelectionParapheurFichierEnAttente4.Location = New System.Drawing.Point(745, 28)
        esiSelectionParapheurFichierEnAttente4.Name = "esiSelectionParapheurFichierEnAttente4"
        esiSelectionParapheurFichierEnAttente4.Size = New System.Drawing.Size(277, 52)
        esiSelectionParapheurFichierEnAttente4.Text = "esiSelectionParapheurFichierEnAttente4"
        esiSelectionParapheurFichierEnAttente4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionParapheurFichierEnAttente3
        '
        lciSelectionParapheurFichierEnAttente3.Control = cbeSelectionParapheurFichierEnAttenteSignature
        lciSelectionParapheurFichierEnAttente3.CustomizationFormText = "Signature existante :"
        ' Placed at x = 565, right after the file name item, this puts the signature filter on the
        ' same first row. Width 180 = 107 for label and gap plus 71 for the editor, plus padding.
        lciSelectionParapheurFichierEnAttente3.Location = New System.Drawing.Point(565, 0)
        lciSelectionParapheurFichierEnAttente3.Name = "lciSelectionParapheurFichierEnAttente3"
        lciSelectionParapheurFichierEnAttente3.Size = New System.Drawing.Size(180, 28)
        lciSelectionParapheurFichierEnAttente3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionParapheurFichierEnAttente3.Text = "Signature existante :"
        lciSelectionParapheurFichierEnAttente3.TextSize = New System.Drawing.Size(101, 13)
        '
        'lciSelectionParapheurFichierEnAttente4
        '
        lciSelectionParapheurFichierEnAttente4.Control = cbeSelectionParapheurFichierEnAttenteValidation
        lciSelectionParapheurFichierEnAttente4.CustomizationFormText = "Validation :"
        ' Validation sits under signature at the same x = 565, so the two status filters form a
        ' column. Its 52-pixel height fills rows 1 and 2, beside the type and company items.
        lciSelectionParapheurFichierEnAttente4.Location = New System.Drawing.Point(565, 28)
        lciSelectionParapheurFichierEnAttente4.Name = "lciSelectionParapheurFichierEnAttente4"
        lciSelectionParapheurFichierEnAttente4.Size = New System.Drawing.Size(180, 52)
        lciSelectionParapheurFichierEnAttente4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciSelectionParapheurFichierEnAttente4.Text = "Validation :"
        lciSelectionParapheurFichierEnAttente4.TextSize = New System.Drawing.Size(101, 13)
        '
        'pcSelectionParapheurFichierEnAttente
        '
        pcSelectionParapheurFichierEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcSelectionParapheurFichierEnAttente.Controls.Add(lcSelectionParapheurFichierEnAttente)
        pcSelectionParapheurFichierEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcSelectionParapheurFichierEnAttente.Location = New System.Drawing.Point(0, 0)
        pcSelectionParapheurFichierEnAttente.Name = "pcSelectionParapheurFichierEnAttente"
        pcSelectionParapheurFichierEnAttente.Size = New System.Drawing.Size(1056, 90)
        pcSelectionParapheurFichierEnAttente.TabIndex = 8
        '
        'cbeSelectionparapheurFichierEnAttentePourLaSociete
        '
        cbeSelectionparapheurFichierEnAttentePourLaSociete.Location = New System.Drawing.Point(107, 58)
        cbeSelectionparapheurFichierEnAttentePourLaSociete.Name = "cbeSelectionparapheurFichierEnAttentePourLaSociete"
        cbeSelectionparapheurFichierEnAttentePourLaSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' As with operation type, no entries are added here and typing is disabled. The company
        ' value can only come from items supplied to this combo box.
        cbeSelectionparapheurFichierEnAttentePourLaSociete.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cbeSelectionparapheurFichierEnAttentePourLaSociete.Size = New System.Drawing.Size(222, 20)
        cbeSelectionparapheurFichierEnAttentePourLaSociete.StyleController = lcSelectionParapheurFichierEnAttente
        cbeSelectionparapheurFichierEnAttentePourLaSociete.TabIndex = 9
        '
        'lciSelectionParapheurFichiersEnAttente3
        '
        lciSelectionParapheurFichiersEnAttente3.Control = cbeSelectionparapheurFichierEnAttentePourLaSociete
        lciSelectionParapheurFichiersEnAttente3.CustomizationFormText = "Pour la société :"
        ' This third row of the left column starts at y = 56, after two 28-pixel rows. Its
        ' 24-pixel height ends it at 80, where the bottom spacer begins.
        lciSelectionParapheurFichiersEnAttente3.Location = New System.Drawing.Point(0, 56)
        lciSelectionParapheurFichiersEnAttente3.Name = "lciSelectionParapheurFichiersEnAttente3"
        lciSelectionParapheurFichiersEnAttente3.Size = New System.Drawing.Size(331, 24)
        lciSelectionParapheurFichiersEnAttente3.Text = "Pour la société :"
        lciSelectionParapheurFichiersEnAttente3.TextSize = New System.Drawing.Size(101, 13)
        '
        'kpSelection_PARAPH1
        '
        gfrmMainForm.kpSelection_PARAPH1.Controls.Add(pcSelectionParapheurFichierEnAttente)
        ' EndInit calls run in the same order as the BeginInit calls. Each component applies the
        ' properties it deferred now that all items and sizes are final.
        CType(lcSelectionParapheurFichierEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' False resumes layout without forcing an immediate pass on this inner control. The forced
        ' pass is left to the host at the end, where one recalculation covers every nested level.
        lcSelectionParapheurFichierEnAttente.ResumeLayout(False)
        CType(cbeSelectionParapheurFichierEnAttenteValidation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbeSelectionparapheurFichierEnAttenteTypeOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbeSelectionparapheurFichierEnAttenteNomFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbeSelectionParapheurFichierEnAttenteSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgSelectionParapheurFichierEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiSelectionParapheurFichierEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionParapheurFichierEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionParapheurFichiersEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiSelectionParapheurFichierEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiSelectionParapheurFichierEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionParapheurFichiersEnAttentePourLaSociete1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiSelectionParapheurFichierEnAttente4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionParapheurFichierEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionParapheurFichierEnAttente4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcSelectionParapheurFichierEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes after its own EndInit and, like the layout control, skips an immediate
        ' layout. The host's resume below lays out both.
        pcSelectionParapheurFichierEnAttente.ResumeLayout(False)
        CType(cbeSelectionparapheurFichierEnAttentePourLaSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionParapheurFichiersEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        ' True here forces one layout pass on the host, sizing the docked panel and, through it,
        ' the layout control and every item in a single step.
        gfrmMainForm.kpSelection_PARAPH1.ResumeLayout(True)

    End Sub


#End Region


End Module
