' Builds the search criteria panel for the teletransmission journal at run time and docks it into
' the main form's kpSelection_66 container. The panel offers a profile lookup, an action lookup,
' an action date range with a check box and an "au" label, and a free-text "Libellé :" combo.
' Every control and layout item is stored in a variable declared outside the method, so each call
' replaces those references with new instances and adds one more panel to the host. The method
' creates everything first, then suspends layout and opens initialization on each object. It then
' sets up each editor, links the layout items to the editors and the items to the root group, and
' nests layout control, panel and host in that order. Last, it closes initialization and resumes
' layout in the reverse nesting order.
Imports System.Environment

Partial Friend Module Recherche

#Region "Sélection Transmission - Journal des Télétransmissions"

    ''' <summary>
    ''' Créer le panel de sélection pour la table TRANS_JOURNAL_TELETRANSMISSION.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheTRANS_JOURNAL_TELETRANSMISSION()
        ' All objects are created before any property is set because the later steps link them to
        ' each other. Items point at editors, the root group lists the items, and the layout
        ' control becomes every editor's StyleController.
        lcSelectionTransmissionJournalTeletransmission = New DevExpress.XtraLayout.LayoutControl
        ' Despite its ActionEffectuee name, this combo box ends up in the right-hand "Libellé :"
        ' column, not in the action row.
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee = New DevExpress.XtraEditors.ComboBoxEdit
        deSelectionTransmissionJournalTeletransmissionDateActionMax = New DevExpress.XtraEditors.DateEdit
        deSelectionTransmissionJournalTeletransmissionDateActionMin = New DevExpress.XtraEditors.DateEdit
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu = New DevExpress.XtraEditors.CheckEdit
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee = New DevExpress.XtraEditors.LookUpEdit
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise = New DevExpress.XtraEditors.LookUpEdit
        ' lcg is the root group that holds every item. Each lci item wraps one editor, sli shows
        ' the text "au" without an editor, and esi is a blank spacer between the two column
        ' blocks.
        lcgSelectionTransmissionJournalTeletransmission = New DevExpress.XtraLayout.LayoutControlGroup
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu = New DevExpress.XtraLayout.LayoutControlItem
        lciSelectionTransmissionJournalTeletransmissionDateActionMin = New DevExpress.XtraLayout.LayoutControlItem
        sliSelectionTransmissionJournalTeletransmissionAu = New DevExpress.XtraLayout.SimpleLabelItem
        lciSelectionTransmissionJournalTeletransmissionDateActionMax = New DevExpress.XtraLayout.LayoutControlItem
        esiSelectionTransmissionJournalTeletransmission1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciSelectionTransmissionJournalTeletransmissionLibelle = New DevExpress.XtraLayout.LayoutControlItem
        pcSelectionTransmissionJournalTeletransmission = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on every ISupportInitialize object makes it defer change processing until
        ' EndInit. Properties can then be set in any order here without intermediate
        ' recalculation, for example a Control before its size constraints.
        CType(lcSelectionTransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the layout control, the panel and the host stops Windows Forms from
        ' laying out again after each Controls.Add or size change. The ResumeLayout(True) calls at
        ' the end run one layout pass instead.
        lcSelectionTransmissionJournalTeletransmission.SuspendLayout()
        CType(cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The nested property objects (Properties, and VistaTimeProperties inside it) each get
        ' their own BeginInit, and each is matched by an EndInit in the closing block.
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSelectionTransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalTeletransmissionProfilUtilise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalTeletransmissionActionEffectuee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalTeletransmissionDateActionMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliSelectionTransmissionJournalTeletransmissionAu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalTeletransmissionDateActionMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiSelectionTransmissionJournalTeletransmission1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciSelectionTransmissionJournalTeletransmissionLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcSelectionTransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        pcSelectionTransmissionJournalTeletransmission.SuspendLayout()
        ' kpSelection_66 is reached through gfrmMainForm, so the main form and this container must
        ' already exist when the method runs. The container is suspended here and receives the
        ' finished panel near the end.
        gfrmMainForm.kpSelection_66.SuspendLayout()
        '
        'lcSelectionTransmissionJournalTeletransmission
        '
        lcSelectionTransmissionJournalTeletransmission.Controls.Add(cbeSelectionTransmissionJournalTeletransmissionActionEffectuee)
        lcSelectionTransmissionJournalTeletransmission.Controls.Add(deSelectionTransmissionJournalTeletransmissionDateActionMax)
        lcSelectionTransmissionJournalTeletransmission.Controls.Add(deSelectionTransmissionJournalTeletransmissionDateActionMin)
        lcSelectionTransmissionJournalTeletransmission.Controls.Add(ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu)
        lcSelectionTransmissionJournalTeletransmission.Controls.Add(lueSelectionTransmissionJournalTeletransmissionActionEffectuee)
        lcSelectionTransmissionJournalTeletransmission.Controls.Add(lueSelectionTransmissionJournalTeletransmissionProfilUtilise)
        ' Because of Dock Fill, the layout control follows the panel's real size. The 1269x99 size
        ' below is only the starting geometry that the item coordinates are computed against.
        lcSelectionTransmissionJournalTeletransmission.Dock = System.Windows.Forms.DockStyle.Fill
        ' The layout control sits 2 pixels inside the panel on each side: 1269 + 2 + 2 = 1273 and
        ' 99 + 2 + 2 = 103, the panel's size.
        lcSelectionTransmissionJournalTeletransmission.Location = New System.Drawing.Point(2, 2)
        lcSelectionTransmissionJournalTeletransmission.Name = "lcSelectionTransmissionJournalTeletransmission"
        ' Root hands the whole arrangement to lcg, so every item must be in that group's Items to
        ' be shown.
        lcSelectionTransmissionJournalTeletransmission.Root = lcgSelectionTransmissionJournalTeletransmission
        lcSelectionTransmissionJournalTeletransmission.Size = New System.Drawing.Size(1269, 99)
        lcSelectionTransmissionJournalTeletransmission.TabIndex = 0
        lcSelectionTransmissionJournalTeletransmission.Text = "LayoutControl1"
        '
        'cbeSelectionTransmissionJournalTeletransmissionActionEffectuee
        '
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Location = New System.Drawing.Point(603, 5)
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Name = "cbeSelectionTransmissionJournalTeletransmissionActionEffectuee"
        ' With AutoComplete off, typed text is not completed from the combo's item list, so the
        ' user can enter any label fragment.
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.AutoComplete = False
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Size = New System.Drawing.Size(664, 20)
        ' Each editor uses the layout control as its StyleController, so its appearance comes from
        ' that shared controller rather than from its own defaults.
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.StyleController = lcSelectionTransmissionJournalTeletransmission
        ' TabIndex runs 4 (profile), 5 (action), 6 (check box), 7 and 8 (dates), then 10 for this
        ' combo. Tab therefore moves down the left block before reaching the right column.
        cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.TabIndex = 10
        '
        'deSelectionTransmissionJournalTeletransmissionDateActionMax
        '
        deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue = Nothing
        deSelectionTransmissionJournalTeletransmissionDateActionMax.Enabled = False
        ' x = 351 is the max-date item's x of 349 plus its left padding of 2. The width of 144 is
        ' 148 minus 2 + 2 padding.
        deSelectionTransmissionJournalTeletransmissionDateActionMax.Location = New System.Drawing.Point(351, 65)
        deSelectionTransmissionJournalTeletransmissionDateActionMax.Name = "deSelectionTransmissionJournalTeletransmissionDateActionMax"
        ' The Combo button opens the calendar drop-down. The extra button on VistaTimeProperties
        ' belongs to the nested time editor's properties.
        deSelectionTransmissionJournalTeletransmissionDateActionMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deSelectionTransmissionJournalTeletransmissionDateActionMax.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        deSelectionTransmissionJournalTeletransmissionDateActionMax.Size = New System.Drawing.Size(144, 20)
        deSelectionTransmissionJournalTeletransmissionDateActionMax.StyleController = lcSelectionTransmissionJournalTeletransmission
        deSelectionTransmissionJournalTeletransmissionDateActionMax.TabIndex = 8
        '
        'deSelectionTransmissionJournalTeletransmissionDateActionMin
        '
        deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue = Nothing
        deSelectionTransmissionJournalTeletransmissionDateActionMin.Enabled = False
        ' x = 180 is the min-date item's x of 178 plus its left padding of 2, and y = 65 is the
        ' row top of 60 plus 5. The width of 142 is 146 minus 2 + 2 padding.
        deSelectionTransmissionJournalTeletransmissionDateActionMin.Location = New System.Drawing.Point(180, 65)
        deSelectionTransmissionJournalTeletransmissionDateActionMin.Name = "deSelectionTransmissionJournalTeletransmissionDateActionMin"
        deSelectionTransmissionJournalTeletransmissionDateActionMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deSelectionTransmissionJournalTeletransmissionDateActionMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        deSelectionTransmissionJournalTeletransmissionDateActionMin.Size = New System.Drawing.Size(142, 20)
        deSelectionTransmissionJournalTeletransmissionDateActionMin.StyleController = lcSelectionTransmissionJournalTeletransmission
        deSelectionTransmissionJournalTeletransmissionDateActionMin.TabIndex = 7
        '
        'ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu
        '
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Location = New System.Drawing.Point(5, 65)
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Name = "ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu"
        ' The bold Tahoma 8.25 matches the bold captions of the other labeled rows. The check
        ' box's own caption is the only label on the date row, because the layout captions there
        ' are hidden.
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Properties.Appearance.Options.UseFont = True
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Properties.Caption = "Action(s) effectuée(s) du :"
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Size = New System.Drawing.Size(171, 19)
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.StyleController = lcSelectionTransmissionJournalTeletransmission
        ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.TabIndex = 6
        '
        'lueSelectionTransmissionJournalTeletransmissionActionEffectuee
        '
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Location = New System.Drawing.Point(182, 35)
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Name = "lueSelectionTransmissionJournalTeletransmissionActionEffectuee"
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Two columns are declared. LIBELLE shows under its own caption, while CODE is width 20
        ' with visibility False. The drop-down therefore shows only the label, but the CODE field
        ' stays defined on the editor.
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE", "LIBELLE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CODE", "CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        ' An empty NullText shows a blank box when nothing is selected, instead of the editor's
        ' default placeholder text.
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.NullText = ""
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.ShowFooter = False
        ' Without header or footer, the drop-down is a plain list of LIBELLE values.
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties.ShowHeader = False
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Size = New System.Drawing.Size(313, 20)
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.StyleController = lcSelectionTransmissionJournalTeletransmission
        lueSelectionTransmissionJournalTeletransmissionActionEffectuee.TabIndex = 5
        '
        'lueSelectionTransmissionJournalTeletransmissionProfilUtilise
        '
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Location = New System.Drawing.Point(182, 5)
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Name = "lueSelectionTransmissionJournalTeletransmissionProfilUtilise"
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.NullText = ""
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.ShowFooter = False
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties.ShowHeader = False
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Size = New System.Drawing.Size(313, 20)
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.StyleController = lcSelectionTransmissionJournalTeletransmission
        lueSelectionTransmissionJournalTeletransmissionProfilUtilise.TabIndex = 4
        '
        'lcgSelectionTransmissionJournalTeletransmission
        '
        lcgSelectionTransmissionJournalTeletransmission.CustomizationFormText = "lcgSelectionTransmissionJournalTeletransmission"
        ' The root group draws no border or title, and Spacing 0 adds no gaps. The distances
        ' between editors come only from each item's own padding.
        lcgSelectionTransmissionJournalTeletransmission.GroupBordersVisible = False
        ' All eight items are registered here, and their Locations tile the 1269x99 area. On the
        ' left, three rows span 497 pixels with heights 30 + 30 + 39 = 99. Then come the 55-pixel
        ' spacer and the 717-pixel Libellé column: 497 + 55 + 717 = 1269.
        lcgSelectionTransmissionJournalTeletransmission.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciSelectionTransmissionJournalTeletransmissionProfilUtilise, lciSelectionTransmissionJournalTeletransmissionActionEffectuee, lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu, lciSelectionTransmissionJournalTeletransmissionDateActionMin, sliSelectionTransmissionJournalTeletransmissionAu, lciSelectionTransmissionJournalTeletransmissionDateActionMax, esiSelectionTransmissionJournalTeletransmission1, lciSelectionTransmissionJournalTeletransmissionLibelle})
        lcgSelectionTransmissionJournalTeletransmission.Location = New System.Drawing.Point(0, 0)
        lcgSelectionTransmissionJournalTeletransmission.Name = "lcgSelectionTransmissionJournalTeletransmission"
        lcgSelectionTransmissionJournalTeletransmission.Size = New System.Drawing.Size(1269, 99)
        lcgSelectionTransmissionJournalTeletransmission.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgSelectionTransmissionJournalTeletransmission.Text = "lcgSelectionTransmissionJournalTeletransmission"
        lcgSelectionTransmissionJournalTeletransmission.TextVisible = False
        '
        'lciSelectionTransmissionJournalTeletransmissionProfilUtilise
        '
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.AppearanceItemCaption.Options.UseFont = True
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.Control = lueSelectionTransmissionJournalTeletransmissionProfilUtilise
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.CustomizationFormText = "Profil(s) utilisé(s) :"
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.Location = New System.Drawing.Point(0, 0)
        ' With Custom constraints, this row can shrink to 234 pixels or grow to 500 pixels wide.
        ' The height stays 30 because the minimum and maximum heights are equal.
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.MaxSize = New System.Drawing.Size(500, 30)
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.MinSize = New System.Drawing.Size(234, 30)
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.Name = "lciSelectionTransmissionJournalTeletransmissionProfilUtilise"
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.Size = New System.Drawing.Size(497, 30)
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.Text = "Profil(s) utilisé(s) :"
        ' CustomSize with a TextSize of 172 fixes the caption width for both lookup rows. Both
        ' editors therefore start at x = 182 whatever their caption length.
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.TextSize = New System.Drawing.Size(172, 20)
        lciSelectionTransmissionJournalTeletransmissionProfilUtilise.TextToControlDistance = 5
        '
        'lciSelectionTransmissionJournalTeletransmissionActionEffectuee
        '
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.AppearanceItemCaption.Options.UseFont = True
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.Control = lueSelectionTransmissionJournalTeletransmissionActionEffectuee
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.CustomizationFormText = "Action(s) effectuée(s) :"
        ' (0, 30) places the action row directly under the profile row, which is 30 pixels high.
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.Location = New System.Drawing.Point(0, 30)
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.MaxSize = New System.Drawing.Size(500, 30)
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.MinSize = New System.Drawing.Size(234, 30)
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.Name = "lciSelectionTransmissionJournalTeletransmissionActionEffectuee"
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.Size = New System.Drawing.Size(497, 30)
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.Text = "Action(s) effectuée(s) :"
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.TextSize = New System.Drawing.Size(172, 20)
        lciSelectionTransmissionJournalTeletransmissionActionEffectuee.TextToControlDistance = 5
        '
        'lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu
        '
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Control = ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.CustomizationFormText = "lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu"
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Location = New System.Drawing.Point(0, 60)
        ' Equal minimum and maximum widths pin the width at 178. The date row then adds up to 178
        ' + 146 + 25 + 148 = 497, the width of the two rows above.
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.MaxSize = New System.Drawing.Size(178, 35)
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.MinSize = New System.Drawing.Size(178, 35)
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Name = "lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu"
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Size = New System.Drawing.Size(178, 39)
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Text = "lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu"
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.TextToControlDistance = 0
        lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu.TextVisible = False
        '
        'lciSelectionTransmissionJournalTeletransmissionDateActionMin
        '
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.Control = deSelectionTransmissionJournalTeletransmissionDateActionMin
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.CustomizationFormText = "lciSelectionTransmissionJournalTeletransmissionDateActionMin"
        ' x = 178 starts this item right where the 178-pixel check-box item ends.
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.Location = New System.Drawing.Point(178, 60)
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.MaxSize = New System.Drawing.Size(146, 40)
        ' The editor can shrink to 54 pixels wide and grow no wider than 146, so the date row
        ' cannot widen past the 497-pixel block.
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.MinSize = New System.Drawing.Size(54, 30)
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.Name = "lciSelectionTransmissionJournalTeletransmissionDateActionMin"
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.Size = New System.Drawing.Size(146, 39)
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.Text = "lciSelectionTransmissionJournalTeletransmissionDateActionMin"
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.TextToControlDistance = 0
        lciSelectionTransmissionJournalTeletransmissionDateActionMin.TextVisible = False
        '
        'sliSelectionTransmissionJournalTeletransmissionAu
        '
        sliSelectionTransmissionJournalTeletransmissionAu.AppearanceItemCaption.Options.UseTextOptions = True
        ' Top alignment, together with the 5-pixel top padding, puts "au" level with the tops of
        ' the two date editors at y = 65.
        sliSelectionTransmissionJournalTeletransmissionAu.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        sliSelectionTransmissionJournalTeletransmissionAu.CustomizationFormText = "au"
        ' x = 324 is 178 + 146, so the label fills the gap between the two date items.
        sliSelectionTransmissionJournalTeletransmissionAu.Location = New System.Drawing.Point(324, 60)
        sliSelectionTransmissionJournalTeletransmissionAu.MaxSize = New System.Drawing.Size(25, 40)
        sliSelectionTransmissionJournalTeletransmissionAu.MinSize = New System.Drawing.Size(25, 20)
        sliSelectionTransmissionJournalTeletransmissionAu.Name = "sliSelectionTransmissionJournalTeletransmissionAu"
        ' The 6-pixel side padding on both sides of a 25-pixel-wide item leaves little room for
        ' the text itself. The minimum and maximum widths are both 25, so this width does not
        ' change.
        sliSelectionTransmissionJournalTeletransmissionAu.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 5, 2)
        sliSelectionTransmissionJournalTeletransmissionAu.Size = New System.Drawing.Size(25, 39)
        sliSelectionTransmissionJournalTeletransmissionAu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliSelectionTransmissionJournalTeletransmissionAu.Text = "au"
        sliSelectionTransmissionJournalTeletransmissionAu.TextSize = New System.Drawing.Size(42, 13)
        '
        'lciSelectionTransmissionJournalTeletransmissionDateActionMax
        '
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.Control = deSelectionTransmissionJournalTeletransmissionDateActionMax
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.CustomizationFormText = "lciSelectionTransmissionJournalTeletransmissionDateActionMax"
        ' x = 349 is 324 + 25, directly after the "au" label. The item's 148-pixel width ends the
        ' row at 497.
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.Location = New System.Drawing.Point(349, 60)
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.MaxSize = New System.Drawing.Size(148, 40)
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.MinSize = New System.Drawing.Size(54, 30)
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.Name = "lciSelectionTransmissionJournalTeletransmissionDateActionMax"
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.Size = New System.Drawing.Size(148, 39)
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.Text = "lciSelectionTransmissionJournalTeletransmissionDateActionMax"
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.TextSize = New System.Drawing.Size(0, 0)
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.TextToControlDistance = 0
        lciSelectionTransmissionJournalTeletransmissionDateActionMax.TextVisible = False
        '
        'esiSelectionTransmissionJournalTeletransmission1
        '
        esiSelectionTransmissionJournalTeletransmission1.CustomizationFormText = "esiSelectionTransmissionJournalTeletransmission1"
        ' The spacer starts at x = 497 and spans the full 99-pixel height across all three left
        ' rows. It ends at 552, where the Libellé column begins.
        esiSelectionTransmissionJournalTeletransmission1.Location = New System.Drawing.Point(497, 0)
        esiSelectionTransmissionJournalTeletransmission1.Name = "esiSelectionTransmissionJournalTeletransmission1"
        esiSelectionTransmissionJournalTeletransmission1.Size = New System.Drawing.Size(55, 99)
        esiSelectionTransmissionJournalTeletransmission1.Text = "esiSelectionTransmissionJournalTeletransmission1"
        esiSelectionTransmissionJournalTeletransmission1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSelectionTransmissionJournalTeletransmissionLibelle
        '
        lciSelectionTransmissionJournalTeletransmissionLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciSelectionTransmissionJournalTeletransmissionLibelle.AppearanceItemCaption.Options.UseFont = True
        ' This item wraps the combo created as cbe...ActionEffectuee and labels it "Libellé :". No
        ' other item references that combo.
        lciSelectionTransmissionJournalTeletransmissionLibelle.Control = cbeSelectionTransmissionJournalTeletransmissionActionEffectuee
        lciSelectionTransmissionJournalTeletransmissionLibelle.CustomizationFormText = "Libellé :"
        ' The column runs from 552 to 1269 over the full height. No Custom constraints are set
        ' here, so it sizes by the layout control's defaults, unlike the left-hand items.
        lciSelectionTransmissionJournalTeletransmissionLibelle.Location = New System.Drawing.Point(552, 0)
        lciSelectionTransmissionJournalTeletransmissionLibelle.Name = "lciSelectionTransmissionJournalTeletransmissionLibelle"
        lciSelectionTransmissionJournalTeletransmissionLibelle.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 5, 5)
        lciSelectionTransmissionJournalTeletransmissionLibelle.Size = New System.Drawing.Size(717, 99)
        lciSelectionTransmissionJournalTeletransmissionLibelle.Text = "Libellé :"
        lciSelectionTransmissionJournalTeletransmissionLibelle.TextSize = New System.Drawing.Size(42, 13)
        '
        'pcSelectionTransmissionJournalTeletransmission
        '
        pcSelectionTransmissionJournalTeletransmission.Controls.Add(lcSelectionTransmissionJournalTeletransmission)
        pcSelectionTransmissionJournalTeletransmission.Dock = System.Windows.Forms.DockStyle.Fill
        pcSelectionTransmissionJournalTeletransmission.Location = New System.Drawing.Point(0, 0)
        pcSelectionTransmissionJournalTeletransmission.Name = "pcSelectionTransmissionJournalTeletransmission"
        pcSelectionTransmissionJournalTeletransmission.Size = New System.Drawing.Size(1273, 103)
        ' TabIndex 9 orders this panel among the other children of kpSelection_66.
        pcSelectionTransmissionJournalTeletransmission.TabIndex = 9
        '
        'gfrmMainForm.kpSelection_66
        '
        gfrmMainForm.kpSelection_66.Controls.Add(pcSelectionTransmissionJournalTeletransmission)
        ' The EndInit calls follow the same sequence as the BeginInit calls, one for each. An
        ' object left without its EndInit would keep deferring its updates.
        CType(lcSelectionTransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout immediately. The layout control is resumed
        ' before its panel, and the panel before the host.
        lcSelectionTransmissionJournalTeletransmission.ResumeLayout(True)
        CType(cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deSelectionTransmissionJournalTeletransmissionDateActionMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgSelectionTransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalTeletransmissionProfilUtilise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalTeletransmissionActionEffectuee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalTeletransmissionDateActionMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliSelectionTransmissionJournalTeletransmissionAu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalTeletransmissionDateActionMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiSelectionTransmissionJournalTeletransmission1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciSelectionTransmissionJournalTeletransmissionLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcSelectionTransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()
        pcSelectionTransmissionJournalTeletransmission.ResumeLayout(True)
        ' The host is resumed last, once every nested control has finished initializing. Its
        ' layout pass then places the fully configured panel in one step.
        gfrmMainForm.kpSelection_66.ResumeLayout(True)

    End Sub

#End Region

End Module
