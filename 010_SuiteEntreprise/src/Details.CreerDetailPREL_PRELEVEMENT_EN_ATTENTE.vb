' Builds, entirely in code, the detail area for the selected pending direct debit and mounts it in
' the main form's kpFrame3_41 panel. A borderless PanelControl hosts a DevExpress LayoutControl
' whose hidden root group is split into two columns by a draggable splitter. The left column is a
' captioned group of five rows about the debit itself, and the right column is a captioned group
' of eight rows about its recipient. Each row pairs a bold caption with a LabelControl that gets
' no text here. The controls are held in fields rather than locals, so other code can still reach
' them after this method returns.
Imports System.Data.OleDb
Imports System
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ComponentFactory.Krypton
Imports ComponentFactory.Krypton.Toolkit

Partial Module Details

    'Détail des prélèvements en attente (Frame3)

#Region "Frame3_41 > Details > DetailPREL_PRELEVEMENT_EN_ATTENTE"

    ''' <summary>
    ''' Runs in the usual designer order: create every object, freeze initialisation and layout, set
    ''' properties and parent the controls, then unfreeze in matching order. gfrmMainForm and its
    ''' kpFrame3_41 must already exist, or the first access to them throws NullReferenceException.
    ''' Each call creates a fresh set of objects and adds one more panel to kpFrame3_41, and the
    ''' panel from an earlier call stays in that collection.
    ''' </summary>
    Public Sub CreerDetailPREL_PRELEVEMENT_EN_ATTENTE()

        ' Every object is created before any property is set because the setup steps refer to one
        ' another. Items point at labels through Control, groups list items and the layout control
        ' points at its root group, so none of these can be assigned until both ends exist.
        lciFrame3PrelEnAttenteLibelle = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3PrelEnAttenteLibelle = New DevExpress.XtraEditors.LabelControl
        lcFrame3PrelEnAttente = New DevExpress.XtraLayout.LayoutControl
        lblFrame3PrelEnAttenteReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteExecutionPrevisionnelle = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteRIB = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3PrelEnAttenteCodeDest = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PrelEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3PrelEnAttente3 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3PrelEnAttente1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3PrelEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3PrelEnAttenteDetailDuVirement = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PrelEnAttenteMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteExecutionPrevisionnelle = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteReference = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3PrelEnAttenteDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PrelEnAttenteCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteRIB = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PrelEnAttenteTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3PrelEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem
        pcFrame3PrelEnAttente = New DevExpress.XtraEditors.PanelControl

        ' BeginInit puts each component into batch initialisation, so the properties set below are
        ' applied together when the matching EndInit calls run near the end. Every component that
        ' gets BeginInit here also gets an EndInit later.
        DirectCast(lciFrame3PrelEnAttenteLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcFrame3PrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the layout control is suspended while its child labels are added and its item
        ' tree is built, which avoids recalculating positions after each individual assignment.
        lcFrame3PrelEnAttente.SuspendLayout()
        DirectCast(lcgFrame3PrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esiFrame3PrelEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(siFrame3PrelEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esiFrame3PrelEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgFrame3PrelEnAttenteDetailDuVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteExecutionPrevisionnelle, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteReference, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgFrame3PrelEnAttenteDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteNom, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3PrelEnAttenteTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esiFrame3PrelEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pcFrame3PrelEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PrelEnAttente.SuspendLayout()
        ' The host panel is suspended as well, because the new PanelControl is added to its
        ' Controls collection before layout resumes.
        gfrmMainForm.kpFrame3_41.SuspendLayout()
        '
        'lciFrame3PrelEnAttenteLibelle
        '
        lciFrame3PrelEnAttenteLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' In DevExpress appearances a font only takes effect when its UseFont option is set.
        ' Without this line the bold Tahoma assigned just above would be ignored and the caption
        ' would use the default font.
        lciFrame3PrelEnAttenteLibelle.AppearanceItemCaption.Options.UseFont = True
        ' Binds the value label to this layout item, so the layout control, not the label's own
        ' Location, decides where the label is drawn.
        lciFrame3PrelEnAttenteLibelle.Control = lblFrame3PrelEnAttenteLibelle
        lciFrame3PrelEnAttenteLibelle.CustomizationFormText = "Libellé :"
        ' Fourth row of the left group: the five rows are 24 pixels high, so the rows sit at y 0,
        ' 24, 48, 72 and 96. This item is listed fourth in the group's AddRange, but it is the
        ' Location that places it under the scheduled execution row.
        lciFrame3PrelEnAttenteLibelle.Location = New System.Drawing.Point(0, 72)
        ' With SizeConstraintsType set to Custom, a MaxSize width of 0 leaves the width unlimited
        ' while the height is fixed at 24. The row can therefore stretch sideways with the
        ' splitter but cannot grow taller.
        lciFrame3PrelEnAttenteLibelle.MaxSize = New System.Drawing.Size(0, 24)
        ' This row may shrink to 4 pixels wide, whereas the other four rows of the left group keep
        ' a minimum width of 280. As a result this row never limits how far the splitter can
        ' narrow the left column.
        lciFrame3PrelEnAttenteLibelle.MinSize = New System.Drawing.Size(4, 24)
        lciFrame3PrelEnAttenteLibelle.Name = "lciFrame3PrelEnAttenteLibelle"
        ' 516 is the width of the left group (540) less 24 pixels for its 9-pixel left and right
        ' padding and its frame. The right group's rows lose the same 24 pixels (473 − 449).
        lciFrame3PrelEnAttenteLibelle.Size = New System.Drawing.Size(516, 24)
        lciFrame3PrelEnAttenteLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteLibelle.Text = "Libellé :"
        ' Every caption in both groups reserves the same 143-pixel text width. That keeps all
        ' value labels aligned in one column, whether the caption is long, short or blank.
        lciFrame3PrelEnAttenteLibelle.TextSize = New System.Drawing.Size(143, 13)
        '
        'lblFrame3PrelEnAttenteLibelle
        '
        lblFrame3PrelEnAttenteLibelle.Location = New System.Drawing.Point(161, 107)
        ' Like every value label here, this one is given no Text. This method builds the layout
        ' only, and the values come from whatever later assigns the labels' Text.
        lblFrame3PrelEnAttenteLibelle.Name = "lblFrame3PrelEnAttenteLibelle"
        ' 365 = 516 − 151: the row width less the 143-pixel caption and its spacing. These sizes
        ' and the Location above mirror what the layout control computes from the item.
        lblFrame3PrelEnAttenteLibelle.Size = New System.Drawing.Size(365, 20)
        ' StyleController ties the label's look to the layout control, so the labels follow its
        ' appearance settings rather than each label's own defaults.
        lblFrame3PrelEnAttenteLibelle.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteLibelle.TabIndex = 15
        '
        'lcFrame3PrelEnAttente
        '
        lcFrame3PrelEnAttente.AllowCustomizationMenu = False
        ' Each label must be a child control of the layout control before an item can host it. The
        ' order of these Add calls has no effect on where the labels appear; the item Locations
        ' decide that.
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteReference)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteLibelle)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteExecutionPrevisionnelle)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteEquivalent)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteMontant)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteTelephone)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteCpVille)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteComplement)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteAdresse)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteRIB)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteCompteBancaire)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteNom)
        lcFrame3PrelEnAttente.Controls.Add(lblFrame3PrelEnAttenteCodeDest)
        ' Fills the borderless PanelControl that is added to kpFrame3_41 further down, so the
        ' fixed 1018×236 size below is only the starting size before docking resizes it.
        lcFrame3PrelEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PrelEnAttente.Location = New System.Drawing.Point(0, 0)
        lcFrame3PrelEnAttente.Name = "lcFrame3PrelEnAttente"
        ' The hidden root group below is the top of the item tree; everything visible in the
        ' layout control hangs from it.
        lcFrame3PrelEnAttente.Root = lcgFrame3PrelEnAttente
        lcFrame3PrelEnAttente.Size = New System.Drawing.Size(1018, 236)
        lcFrame3PrelEnAttente.TabIndex = 1
        lcFrame3PrelEnAttente.Text = "LayoutControl1"
        '
        'lblFrame3PrelEnAttenteReference
        '
        lblFrame3PrelEnAttenteReference.Location = New System.Drawing.Point(161, 131)
        ' Value label positions follow the rows: the first row's label sits at y 35 and each later
        ' row is 24 pixels lower. Reference, as the fifth row at offset 96, is at 35 + 96 = 131.
        lblFrame3PrelEnAttenteReference.Name = "lblFrame3PrelEnAttenteReference"
        lblFrame3PrelEnAttenteReference.Size = New System.Drawing.Size(365, 20)
        lblFrame3PrelEnAttenteReference.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteReference.TabIndex = 16
        '
        'lblFrame3PrelEnAttenteExecutionPrevisionnelle
        '
        lblFrame3PrelEnAttenteExecutionPrevisionnelle.Location = New System.Drawing.Point(161, 83)
        ' Scheduled execution is row three (offset 48), so its label is at y 35 + 48 = 83.
        lblFrame3PrelEnAttenteExecutionPrevisionnelle.Name = "lblFrame3PrelEnAttenteExecutionPrevisionnelle"
        lblFrame3PrelEnAttenteExecutionPrevisionnelle.Size = New System.Drawing.Size(365, 20)
        lblFrame3PrelEnAttenteExecutionPrevisionnelle.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteExecutionPrevisionnelle.TabIndex = 14
        '
        'lblFrame3PrelEnAttenteEquivalent
        '
        lblFrame3PrelEnAttenteEquivalent.Location = New System.Drawing.Point(161, 59)
        ' The amount equivalent is row two (offset 24), so its label is at y 59.
        lblFrame3PrelEnAttenteEquivalent.Name = "lblFrame3PrelEnAttenteEquivalent"
        lblFrame3PrelEnAttenteEquivalent.Size = New System.Drawing.Size(365, 20)
        lblFrame3PrelEnAttenteEquivalent.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteEquivalent.TabIndex = 13
        '
        'lblFrame3PrelEnAttenteMontant
        '
        lblFrame3PrelEnAttenteMontant.Location = New System.Drawing.Point(161, 35)
        lblFrame3PrelEnAttenteMontant.Name = "lblFrame3PrelEnAttenteMontant"
        lblFrame3PrelEnAttenteMontant.Size = New System.Drawing.Size(365, 20)
        lblFrame3PrelEnAttenteMontant.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteMontant.TabIndex = 12
        '
        'lblFrame3PrelEnAttenteTelephone
        '
        lblFrame3PrelEnAttenteTelephone.Location = New System.Drawing.Point(706, 203)
        ' Right-column labels sit at x 706 = 545 + 161, the right group's x offset plus the same
        ' caption offset used on the left. Telephone is the eighth row (offset 168), so its label
        ' is at y 35 + 168 = 203.
        lblFrame3PrelEnAttenteTelephone.Name = "lblFrame3PrelEnAttenteTelephone"
        lblFrame3PrelEnAttenteTelephone.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteTelephone.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteTelephone.TabIndex = 11
        '
        'lblFrame3PrelEnAttenteCpVille
        '
        lblFrame3PrelEnAttenteCpVille.Location = New System.Drawing.Point(706, 179)
        lblFrame3PrelEnAttenteCpVille.Name = "lblFrame3PrelEnAttenteCpVille"
        lblFrame3PrelEnAttenteCpVille.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteCpVille.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteCpVille.TabIndex = 10
        '
        'lblFrame3PrelEnAttenteComplement
        '
        lblFrame3PrelEnAttenteComplement.Location = New System.Drawing.Point(706, 155)
        lblFrame3PrelEnAttenteComplement.Name = "lblFrame3PrelEnAttenteComplement"
        lblFrame3PrelEnAttenteComplement.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteComplement.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteComplement.TabIndex = 9
        '
        'lblFrame3PrelEnAttenteAdresse
        '
        lblFrame3PrelEnAttenteAdresse.Location = New System.Drawing.Point(706, 131)
        lblFrame3PrelEnAttenteAdresse.Name = "lblFrame3PrelEnAttenteAdresse"
        lblFrame3PrelEnAttenteAdresse.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteAdresse.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteAdresse.TabIndex = 8
        '
        'lblFrame3PrelEnAttenteRIB
        '
        lblFrame3PrelEnAttenteRIB.Location = New System.Drawing.Point(706, 107)
        lblFrame3PrelEnAttenteRIB.Name = "lblFrame3PrelEnAttenteRIB"
        lblFrame3PrelEnAttenteRIB.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteRIB.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteRIB.TabIndex = 7
        '
        'lblFrame3PrelEnAttenteCompteBancaire
        '
        lblFrame3PrelEnAttenteCompteBancaire.Location = New System.Drawing.Point(706, 83)
        lblFrame3PrelEnAttenteCompteBancaire.Name = "lblFrame3PrelEnAttenteCompteBancaire"
        lblFrame3PrelEnAttenteCompteBancaire.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteCompteBancaire.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteCompteBancaire.TabIndex = 6
        '
        'lblFrame3PrelEnAttenteNom
        '
        lblFrame3PrelEnAttenteNom.Location = New System.Drawing.Point(706, 59)
        lblFrame3PrelEnAttenteNom.Name = "lblFrame3PrelEnAttenteNom"
        lblFrame3PrelEnAttenteNom.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteNom.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteNom.TabIndex = 5
        '
        'lblFrame3PrelEnAttenteCodeDest
        '
        lblFrame3PrelEnAttenteCodeDest.Location = New System.Drawing.Point(706, 35)
        lblFrame3PrelEnAttenteCodeDest.Name = "lblFrame3PrelEnAttenteCodeDest"
        lblFrame3PrelEnAttenteCodeDest.Size = New System.Drawing.Size(298, 20)
        lblFrame3PrelEnAttenteCodeDest.StyleController = lcFrame3PrelEnAttente
        lblFrame3PrelEnAttenteCodeDest.TabIndex = 4
        '
        'lcgFrame3PrelEnAttente
        '
        lcgFrame3PrelEnAttente.CustomizationFormText = "Root"
        ' Hiding the root's borders and caption means only the two inner groups show frames. The
        ' root just arranges the columns and spacers.
        lcgFrame3PrelEnAttente.GroupBordersVisible = False
        ' The six root items tile the 1018×236 area with no gaps. The top spacer takes the full
        ' width for 3 pixels. Below it, the left column is 540 wide (group 154 + spacer 79 = 233),
        ' the splitter is 5 wide, and the right column is 473 wide (group 226 + spacer 7 = 233).
        ' 540 + 5 + 473 = 1018, and 3 + 233 = 236.
        lcgFrame3PrelEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3PrelEnAttente3, siFrame3PrelEnAttente1, esiFrame3PrelEnAttente2, lcgFrame3PrelEnAttenteDetailDuVirement, lcgFrame3PrelEnAttenteDetailDuBenef, esiFrame3PrelEnAttente1})
        lcgFrame3PrelEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PrelEnAttente.Name = "Root"
        lcgFrame3PrelEnAttente.Size = New System.Drawing.Size(1018, 236)
        ' Zero spacing is what lets the widths and heights above add up exactly. Any spacing here
        ' would push the items apart and break the sums.
        lcgFrame3PrelEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PrelEnAttente.Text = "Root"
        lcgFrame3PrelEnAttente.TextVisible = False
        '
        'esiFrame3PrelEnAttente3
        '
        esiFrame3PrelEnAttente3.CustomizationFormText = "EmptySpaceItem1"
        ' Placed directly under the right group: y 229 = 3 + 226, and x 545 = 540 + 5, just past
        ' the splitter.
        esiFrame3PrelEnAttente3.Location = New System.Drawing.Point(545, 229)
        ' A 1×1 minimum lets this spacer shrink to almost nothing. That way the filler below the
        ' group, not the group itself, absorbs changes in height.
        esiFrame3PrelEnAttente3.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PrelEnAttente3.Name = "esiFrame3PrelEnAttente3"
        ' Its height of 7 is what remains of the 236-pixel root below the group: 236 − 229.
        esiFrame3PrelEnAttente3.Size = New System.Drawing.Size(473, 7)
        esiFrame3PrelEnAttente3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelEnAttente3.Text = "esiFrame3PrelEnAttente3"
        esiFrame3PrelEnAttente3.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3PrelEnAttente1
        '
        siFrame3PrelEnAttente1.AllowHotTrack = True
        ' The splitter lets the user drag the boundary between the two columns, and AllowHotTrack
        ' highlights it under the mouse. The rows' minimum widths (280 on the left, 300 on the
        ' right) limit how far it can move.
        siFrame3PrelEnAttente1.CustomizationFormText = "SplitterItem1"
        ' At x 540 it sits right after the 540-wide left column, starting below the 3-pixel top
        ' spacer.
        siFrame3PrelEnAttente1.Location = New System.Drawing.Point(540, 3)
        siFrame3PrelEnAttente1.Name = "siFrame3PrelEnAttente1"
        ' 233 = 236 − 3, so the splitter spans the whole height under the top spacer.
        siFrame3PrelEnAttente1.Size = New System.Drawing.Size(5, 233)
        '
        'esiFrame3PrelEnAttente2
        '
        esiFrame3PrelEnAttente2.CustomizationFormText = "EmptySpaceItem2"
        ' Fills the left column under the debit group: y 157 = 3 + 154 and height 79 = 236 − 157.
        ' The left column is therefore as tall as the right one, even though its group is shorter.
        esiFrame3PrelEnAttente2.Location = New System.Drawing.Point(0, 157)
        esiFrame3PrelEnAttente2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PrelEnAttente2.Name = "esiFrame3PrelEnAttente2"
        esiFrame3PrelEnAttente2.Size = New System.Drawing.Size(540, 79)
        esiFrame3PrelEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelEnAttente2.Text = "esiFrame3PrelEnAttente2"
        esiFrame3PrelEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3PrelEnAttenteDetailDuVirement
        '
        lcgFrame3PrelEnAttenteDetailDuVirement.CustomizationFormText = "Détail du virement sélectionné"
        ' Five rows, each 24 pixels high, give this group 120 pixels of content. Its height of 154
        ' leaves 34 pixels for the group caption, the 1-pixel top and bottom padding and the
        ' frame.
        lcgFrame3PrelEnAttenteDetailDuVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PrelEnAttenteMontant, lciFrame3PrelEnAttenteEquivalent, lciFrame3PrelEnAttenteExecutionPrevisionnelle, lciFrame3PrelEnAttenteLibelle, lciFrame3PrelEnAttenteReference})
        lcgFrame3PrelEnAttenteDetailDuVirement.Location = New System.Drawing.Point(0, 3)
        lcgFrame3PrelEnAttenteDetailDuVirement.Name = "lcgFrame3PrelEnAttenteDetailDuVirement"
        ' Padding is left, right, top, bottom: 9 pixels on each side and 1 pixel above and below.
        ' The right group uses the same values, so both columns line up.
        lcgFrame3PrelEnAttenteDetailDuVirement.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3PrelEnAttenteDetailDuVirement.Size = New System.Drawing.Size(540, 154)
        ' Text is the caption shown on the group frame. CustomizationFormText is only used in the
        ' layout customization form, and that form's menu is turned off on this layout control.
        lcgFrame3PrelEnAttenteDetailDuVirement.Text = "Détail du prélèvement sélectionné"
        '
        'lciFrame3PrelEnAttenteMontant
        '
        lciFrame3PrelEnAttenteMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteMontant.Control = lblFrame3PrelEnAttenteMontant
        lciFrame3PrelEnAttenteMontant.CustomizationFormText = "Montant :"
        ' First row of the left group, at offset 0 inside the group.
        lciFrame3PrelEnAttenteMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3PrelEnAttenteMontant.MaxSize = New System.Drawing.Size(0, 24)
        ' The 280-pixel minimum width keeps the caption (143 pixels) and a usable share of the
        ' value visible however far the splitter is dragged left.
        lciFrame3PrelEnAttenteMontant.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEnAttenteMontant.Name = "lciFrame3PrelEnAttenteMontant"
        lciFrame3PrelEnAttenteMontant.Size = New System.Drawing.Size(516, 24)
        lciFrame3PrelEnAttenteMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteMontant.Text = "Montant :"
        lciFrame3PrelEnAttenteMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteEquivalent
        '
        lciFrame3PrelEnAttenteEquivalent.Control = lblFrame3PrelEnAttenteEquivalent
        ' A single space as caption leaves the caption area empty, while TextSize still reserves
        ' the 143-pixel caption width. The value therefore lines up under the amount row above it,
        ' like a continuation of that row. This row also has no bold font setting.
        lciFrame3PrelEnAttenteEquivalent.CustomizationFormText = " "
        lciFrame3PrelEnAttenteEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3PrelEnAttenteEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteEquivalent.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEnAttenteEquivalent.Name = "lciFrame3PrelEnAttenteEquivalent"
        lciFrame3PrelEnAttenteEquivalent.Size = New System.Drawing.Size(516, 24)
        lciFrame3PrelEnAttenteEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteEquivalent.Text = " "
        lciFrame3PrelEnAttenteEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteExecutionPrevisionnelle
        '
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.Control = lblFrame3PrelEnAttenteExecutionPrevisionnelle
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.CustomizationFormText = "Exécution prévisionnelle :"
        ' Third row: offset 48 = 2 × 24.
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.Location = New System.Drawing.Point(0, 48)
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.Name = "lciFrame3PrelEnAttenteExecutionPrevisionnelle"
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.Size = New System.Drawing.Size(516, 24)
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.Text = "Exécution prévisionnelle :"
        lciFrame3PrelEnAttenteExecutionPrevisionnelle.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteReference
        '
        lciFrame3PrelEnAttenteReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteReference.Control = lblFrame3PrelEnAttenteReference
        lciFrame3PrelEnAttenteReference.CustomizationFormText = "Référence :"
        ' Fifth and last row: offset 96, ending at 120, which is the content height the group was
        ' sized around.
        lciFrame3PrelEnAttenteReference.Location = New System.Drawing.Point(0, 96)
        lciFrame3PrelEnAttenteReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteReference.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3PrelEnAttenteReference.Name = "lciFrame3PrelEnAttenteReference"
        lciFrame3PrelEnAttenteReference.Size = New System.Drawing.Size(516, 24)
        lciFrame3PrelEnAttenteReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteReference.Text = "Référence :"
        lciFrame3PrelEnAttenteReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lcgFrame3PrelEnAttenteDetailDuBenef
        '
        lcgFrame3PrelEnAttenteDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire lié au virement sélectionné"
        ' Eight rows of 24 pixels give 192 pixels of content. The group's height of 226 leaves the
        ' same 34 pixels for caption, padding and frame as the left group.
        lcgFrame3PrelEnAttenteDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PrelEnAttenteCodeDest, lciFrame3PrelEnAttenteNom, lciFrame3PrelEnAttenteCompteBancaire, lciFrame3PrelEnAttenteRIB, lciFrame3PrelEnAttenteAdresse, lciFrame3PrelEnAttenteComplement, lciFrame3PrelEnAttenteCpVille, lciFrame3PrelEnAttenteTelephone})
        ' x 545 = the 540-pixel left column plus the 5-pixel splitter; y 3 places it below the top
        ' spacer.
        lcgFrame3PrelEnAttenteDetailDuBenef.Location = New System.Drawing.Point(545, 3)
        lcgFrame3PrelEnAttenteDetailDuBenef.Name = "lcgFrame3PrelEnAttenteDetailDuBenef"
        lcgFrame3PrelEnAttenteDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 473 wide, which makes 540 + 5 + 473 add up to the full 1018.
        lcgFrame3PrelEnAttenteDetailDuBenef.Size = New System.Drawing.Size(473, 226)
        ' The caption shown on the frame comes from Text; the CustomizationFormText just above
        ' only appears in the customization form.
        lcgFrame3PrelEnAttenteDetailDuBenef.Text = "Détail du destinataire lié au prélèvement sélectionné"
        '
        'lciFrame3PrelEnAttenteCodeDest
        '
        lciFrame3PrelEnAttenteCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteCodeDest.Control = lblFrame3PrelEnAttenteCodeDest
        lciFrame3PrelEnAttenteCodeDest.CustomizationFormText = "Code bénéficiaire :"
        lciFrame3PrelEnAttenteCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3PrelEnAttenteCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        ' Right-group rows have a 300-pixel minimum width, slightly more than the 280 on the left,
        ' so the splitter cannot narrow this column below 300 plus the group's frame and padding.
        lciFrame3PrelEnAttenteCodeDest.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteCodeDest.Name = "lciFrame3PrelEnAttenteCodeDest"
        lciFrame3PrelEnAttenteCodeDest.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The displayed caption is this Text value; the CustomizationFormText set above is not
        ' shown on the panel.
        lciFrame3PrelEnAttenteCodeDest.Text = "Code destinataire :"
        lciFrame3PrelEnAttenteCodeDest.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteNom
        '
        lciFrame3PrelEnAttenteNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteNom.Control = lblFrame3PrelEnAttenteNom
        lciFrame3PrelEnAttenteNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3PrelEnAttenteNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3PrelEnAttenteNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteNom.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteNom.Name = "lciFrame3PrelEnAttenteNom"
        lciFrame3PrelEnAttenteNom.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteNom.Text = "Nom ou raison sociale :"
        lciFrame3PrelEnAttenteNom.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteCompteBancaire
        '
        lciFrame3PrelEnAttenteCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteCompteBancaire.Control = lblFrame3PrelEnAttenteCompteBancaire
        lciFrame3PrelEnAttenteCompteBancaire.CustomizationFormText = "Compte bancaire"
        ' Third row of the recipient group: offset 48.
        lciFrame3PrelEnAttenteCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3PrelEnAttenteCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteCompteBancaire.Name = "lciFrame3PrelEnAttenteCompteBancaire"
        lciFrame3PrelEnAttenteCompteBancaire.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteCompteBancaire.Text = "Compte bancaire"
        lciFrame3PrelEnAttenteCompteBancaire.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteRIB
        '
        lciFrame3PrelEnAttenteRIB.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteRIB.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteRIB.Control = lblFrame3PrelEnAttenteRIB
        lciFrame3PrelEnAttenteRIB.CustomizationFormText = "RIB :"
        ' Fourth row: offset 72.
        lciFrame3PrelEnAttenteRIB.Location = New System.Drawing.Point(0, 72)
        lciFrame3PrelEnAttenteRIB.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteRIB.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteRIB.Name = "lciFrame3PrelEnAttenteRIB"
        lciFrame3PrelEnAttenteRIB.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteRIB.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteRIB.Text = "RIB :"
        lciFrame3PrelEnAttenteRIB.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteAdresse
        '
        lciFrame3PrelEnAttenteAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteAdresse.Control = lblFrame3PrelEnAttenteAdresse
        lciFrame3PrelEnAttenteAdresse.CustomizationFormText = "Adresse :"
        ' Fifth row: offset 96. The blank-caption row that follows continues this address.
        lciFrame3PrelEnAttenteAdresse.Location = New System.Drawing.Point(0, 96)
        lciFrame3PrelEnAttenteAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteAdresse.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteAdresse.Name = "lciFrame3PrelEnAttenteAdresse"
        lciFrame3PrelEnAttenteAdresse.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteAdresse.Text = "Adresse :"
        lciFrame3PrelEnAttenteAdresse.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteComplement
        '
        lciFrame3PrelEnAttenteComplement.Control = lblFrame3PrelEnAttenteComplement
        ' Another blank caption with no bold font. This row reads as a second address line under
        ' the address row, aligned with the other values by the reserved 143-pixel caption width.
        lciFrame3PrelEnAttenteComplement.CustomizationFormText = " "
        lciFrame3PrelEnAttenteComplement.Location = New System.Drawing.Point(0, 120)
        lciFrame3PrelEnAttenteComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteComplement.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteComplement.Name = "lciFrame3PrelEnAttenteComplement"
        lciFrame3PrelEnAttenteComplement.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteComplement.Text = " "
        lciFrame3PrelEnAttenteComplement.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteCpVille
        '
        lciFrame3PrelEnAttenteCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteCpVille.Control = lblFrame3PrelEnAttenteCpVille
        lciFrame3PrelEnAttenteCpVille.CustomizationFormText = "CP - Ville :"
        ' Seventh row: offset 144 = 6 × 24.
        lciFrame3PrelEnAttenteCpVille.Location = New System.Drawing.Point(0, 144)
        lciFrame3PrelEnAttenteCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteCpVille.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteCpVille.Name = "lciFrame3PrelEnAttenteCpVille"
        lciFrame3PrelEnAttenteCpVille.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteCpVille.Text = "CP - Ville :"
        lciFrame3PrelEnAttenteCpVille.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3PrelEnAttenteTelephone
        '
        lciFrame3PrelEnAttenteTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PrelEnAttenteTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PrelEnAttenteTelephone.Control = lblFrame3PrelEnAttenteTelephone
        lciFrame3PrelEnAttenteTelephone.CustomizationFormText = "Téléphone :"
        ' Eighth and last row: offset 168, ending at 192, the content height of this group.
        lciFrame3PrelEnAttenteTelephone.Location = New System.Drawing.Point(0, 168)
        lciFrame3PrelEnAttenteTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PrelEnAttenteTelephone.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3PrelEnAttenteTelephone.Name = "lciFrame3PrelEnAttenteTelephone"
        lciFrame3PrelEnAttenteTelephone.Size = New System.Drawing.Size(449, 24)
        lciFrame3PrelEnAttenteTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PrelEnAttenteTelephone.Text = "Téléphone :"
        lciFrame3PrelEnAttenteTelephone.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3PrelEnAttente1
        '
        esiFrame3PrelEnAttente1.CustomizationFormText = "esiFrame3PrelEnAttente1"
        ' A thin strip across the top of both columns. Every other root item starts at y 3 because
        ' of it.
        esiFrame3PrelEnAttente1.Location = New System.Drawing.Point(0, 0)
        ' Unlike the two lower spacers, this one keeps a 3×3 minimum, so the top gap does not
        ' collapse below 3 pixels.
        esiFrame3PrelEnAttente1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3PrelEnAttente1.Name = "esiFrame3PrelEnAttente1"
        ' Spans the full 1018-pixel width above both columns and the splitter.
        esiFrame3PrelEnAttente1.Size = New System.Drawing.Size(1018, 3)
        esiFrame3PrelEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PrelEnAttente1.Text = "esiFrame3PrelEnAttente1"
        esiFrame3PrelEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3PrelEnAttente
        '
        pcFrame3PrelEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The PanelControl is the only control that gets added to kpFrame3_41. The layout control
        ' and, through it, every value label live inside this panel.
        pcFrame3PrelEnAttente.Controls.Add(lcFrame3PrelEnAttente)
        ' Fills kpFrame3_41, and the layout control in turn fills this panel, so the whole detail
        ' area follows the size of kpFrame3_41.
        pcFrame3PrelEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PrelEnAttente.Location = New System.Drawing.Point(0, 0)
        pcFrame3PrelEnAttente.Name = "pcFrame3PrelEnAttente"
        pcFrame3PrelEnAttente.Size = New System.Drawing.Size(1018, 236)
        pcFrame3PrelEnAttente.TabIndex = 17
        '
        'Frame3_41
        '
        gfrmMainForm.kpFrame3_41.Controls.Add(pcFrame3PrelEnAttente)

        ' By the time these EndInit calls run, the panel has already been added to kpFrame3_41, so
        ' each component finishes initialising inside its final parent. The EndInit calls follow
        ' the same component order as the BeginInit calls.
        DirectCast(lciFrame3PrelEnAttenteLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcFrame3PrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing False resumes the layout control without forcing an immediate layout pass. The
        ' recalculation happens when the two outer containers resume with True below.
        lcFrame3PrelEnAttente.ResumeLayout(False)
        DirectCast(lcgFrame3PrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiFrame3PrelEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(siFrame3PrelEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiFrame3PrelEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgFrame3PrelEnAttenteDetailDuVirement, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteMontant, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteExecutionPrevisionnelle, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteReference, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgFrame3PrelEnAttenteDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteNom, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteRIB, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteComplement, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3PrelEnAttenteTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiFrame3PrelEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(pcFrame3PrelEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' True makes the panel lay out its docked layout control at once, now that every property
        ' and child is in place.
        pcFrame3PrelEnAttente.ResumeLayout(True)
        ' Last step: kpFrame3_41 lays out the newly added panel, sizing the whole detail area to
        ' the host panel's current size.
        gfrmMainForm.kpFrame3_41.ResumeLayout(True)

    End Sub

#End Region

End Module
