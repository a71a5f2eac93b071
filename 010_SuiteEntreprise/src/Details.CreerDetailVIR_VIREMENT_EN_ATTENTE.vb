' Builds, in code, the panel that shows the details of a selected pending transfer next to the
' details of its beneficiary, and docks it into the host area gfrmMainForm.kpFrame3_21. The
' routine creates every DevExpress component, puts them all into initialization mode, and sets
' their properties. It then binds each value label to a layout item, groups the items into a
' transfer column and a beneficiary column split by a draggable splitter, and wraps the layout
' control in a borderless panel. Finally it ends initialization and resumes layout in reverse
' nesting order. The labels are created with no Text, so the value cells start blank here.
Imports System.Reflection

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only result is the side effect on the
    ''' module-level variables and on gfrmMainForm.kpFrame3_21, so gfrmMainForm and that host
    ''' container must already exist when it is called. The steps run in a fixed order: create,
    ''' BeginInit and SuspendLayout, configure, attach, then EndInit and ResumeLayout. Each call
    ''' assigns fresh instances to the same variables and adds one more panel to the host; nothing
    ''' here removes a panel added by an earlier call.
    ''' </summary>
    Public Sub CreerDetailVIR_VIREMENT_EN_ATTENTE()
        ' The layout control is created first because every value label below uses it both as
        ' parent and as StyleController, and the root group is attached to it through Root.
        lcFrame3VirEnAttente = New DevExpress.XtraLayout.LayoutControl
        ' Thirteen value labels follow: five for the transfer (reference, label text, planned
        ' execution, equivalent, amount) and eight for the beneficiary; each one is later bound to
        ' exactly one layout item through its Control property.
        lblFrame3VirEnAttenteReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteLibelle = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteExecutionPrevisionnelle = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteTelephone = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteCpVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteRIB = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3VirEnAttenteCodeBenef = New DevExpress.XtraEditors.LabelControl
        ' Root group of the layout tree; it holds the two detail groups, the splitter and three
        ' empty spacers, and becomes lcFrame3VirEnAttente.Root further down.
        lcgFrame3VirEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3VirEnAttente3 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3VirEnAttente1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3VirEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Group that frames the five transfer rows; lcgFrame3VirEnAttenteDetailDuBenef below
        ' frames the eight beneficiary rows.
        lcgFrame3VirEnAttenteDetailDuVirement = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEnAttenteMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteExecutionPrevisionnelle = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteLibelle = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteReference = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3VirEnAttenteDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirEnAttenteCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteRIB = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteCpVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirEnAttenteTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3VirEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Outer panel that receives the layout control and is the only control added directly to
        ' the host container.
        pcFrame3VirEnAttente = New DevExpress.XtraEditors.PanelControl
        ' Each component that implements ISupportInitialize enters initialization mode so that the
        ' property assignments below are applied as one batch; every BeginInit here has a matching
        ' EndInit near the end of the routine, and removing either half of a pair would leave that
        ' component half-initialized.
        DirectCast(lcFrame3VirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the layout control stays suspended while its children and items are
        ' configured; it is resumed with ResumeLayout(False) once EndInit has run on it.
        lcFrame3VirEnAttente.SuspendLayout()
        DirectCast(lcgFrame3VirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esiFrame3VirEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(siFrame3VirEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esiFrame3VirEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgFrame3VirEnAttenteDetailDuVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteExecutionPrevisionnelle, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteReference, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lcgFrame3VirEnAttenteDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteNom, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(lciFrame3VirEnAttenteTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(esiFrame3VirEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(pcFrame3VirEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host container are suspended as well, so no layout pass runs until the
        ' whole tree is built; both are resumed with ResumeLayout(True) as the last two steps.
        pcFrame3VirEnAttente.SuspendLayout()
        gfrmMainForm.kpFrame3_21.SuspendLayout()
        '
        'lcFrame3VirEnAttente
        '
        lcFrame3VirEnAttente.AllowCustomizationMenu = False
        ' The labels must be children of the layout control before the layout items can host them;
        ' the items pick them up through their Control property, so a label missing from this
        ' Controls collection would not be placed correctly.
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteReference)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteLibelle)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteExecutionPrevisionnelle)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteEquivalent)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteMontant)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteTelephone)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteCpVille)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteComplement)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteAdresse)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteRIB)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteCompteBancaire)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteNom)
        lcFrame3VirEnAttente.Controls.Add(lblFrame3VirEnAttenteCodeBenef)
        ' Dock Fill makes the layout control take the whole panel, so the explicit Size of 1045 x
        ' 238 is only the starting size before the host docks and resizes it.
        lcFrame3VirEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEnAttente.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEnAttente.Name = "lcFrame3VirEnAttente"
        ' Root links the layout control to its item tree; without it none of the groups or items
        ' below would be shown.
        lcFrame3VirEnAttente.Root = lcgFrame3VirEnAttente
        lcFrame3VirEnAttente.Size = New System.Drawing.Size(1045, 238)
        lcFrame3VirEnAttente.TabIndex = 0
        lcFrame3VirEnAttente.Text = "LayoutControl1"
        '
        'lblFrame3VirEnAttenteReference
        '
        lblFrame3VirEnAttenteReference.Location = New System.Drawing.Point(161, 131)
        lblFrame3VirEnAttenteReference.Name = "lblFrame3VirEnAttenteReference"
        lblFrame3VirEnAttenteReference.Size = New System.Drawing.Size(348, 20)
        ' StyleController makes the label take its appearance settings from the layout control, so
        ' all value cells look the same.
        lblFrame3VirEnAttenteReference.StyleController = lcFrame3VirEnAttente
        ' The transfer labels carry TabIndex 12 to 16 and the beneficiary labels 4 to 11, so in
        ' tab order the beneficiary column comes before the transfer column.
        lblFrame3VirEnAttenteReference.TabIndex = 16
        '
        'lblFrame3VirEnAttenteLibelle
        '
        lblFrame3VirEnAttenteLibelle.Location = New System.Drawing.Point(161, 107)
        lblFrame3VirEnAttenteLibelle.Name = "lblFrame3VirEnAttenteLibelle"
        lblFrame3VirEnAttenteLibelle.Size = New System.Drawing.Size(348, 20)
        lblFrame3VirEnAttenteLibelle.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteLibelle.TabIndex = 15
        '
        'lblFrame3VirEnAttenteExecutionPrevisionnelle
        '
        lblFrame3VirEnAttenteExecutionPrevisionnelle.Location = New System.Drawing.Point(161, 83)
        lblFrame3VirEnAttenteExecutionPrevisionnelle.Name = "lblFrame3VirEnAttenteExecutionPrevisionnelle"
        lblFrame3VirEnAttenteExecutionPrevisionnelle.Size = New System.Drawing.Size(348, 20)
        lblFrame3VirEnAttenteExecutionPrevisionnelle.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteExecutionPrevisionnelle.TabIndex = 14
        '
        'lblFrame3VirEnAttenteEquivalent
        '
        lblFrame3VirEnAttenteEquivalent.Location = New System.Drawing.Point(161, 59)
        lblFrame3VirEnAttenteEquivalent.Name = "lblFrame3VirEnAttenteEquivalent"
        lblFrame3VirEnAttenteEquivalent.Size = New System.Drawing.Size(348, 20)
        lblFrame3VirEnAttenteEquivalent.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteEquivalent.TabIndex = 13
        '
        'lblFrame3VirEnAttenteMontant
        '
        lblFrame3VirEnAttenteMontant.Location = New System.Drawing.Point(161, 35)
        lblFrame3VirEnAttenteMontant.Name = "lblFrame3VirEnAttenteMontant"
        lblFrame3VirEnAttenteMontant.Size = New System.Drawing.Size(348, 20)
        lblFrame3VirEnAttenteMontant.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteMontant.TabIndex = 12
        '
        'lblFrame3VirEnAttenteTelephone
        '
        lblFrame3VirEnAttenteTelephone.Location = New System.Drawing.Point(689, 203)
        lblFrame3VirEnAttenteTelephone.Name = "lblFrame3VirEnAttenteTelephone"
        lblFrame3VirEnAttenteTelephone.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteTelephone.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteTelephone.TabIndex = 11
        '
        'lblFrame3VirEnAttenteCpVille
        '
        lblFrame3VirEnAttenteCpVille.Location = New System.Drawing.Point(689, 179)
        lblFrame3VirEnAttenteCpVille.Name = "lblFrame3VirEnAttenteCpVille"
        lblFrame3VirEnAttenteCpVille.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteCpVille.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteCpVille.TabIndex = 10
        '
        'lblFrame3VirEnAttenteComplement
        '
        lblFrame3VirEnAttenteComplement.Location = New System.Drawing.Point(689, 155)
        lblFrame3VirEnAttenteComplement.Name = "lblFrame3VirEnAttenteComplement"
        lblFrame3VirEnAttenteComplement.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteComplement.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteComplement.TabIndex = 9
        '
        'lblFrame3VirEnAttenteAdresse
        '
        lblFrame3VirEnAttenteAdresse.Location = New System.Drawing.Point(689, 131)
        lblFrame3VirEnAttenteAdresse.Name = "lblFrame3VirEnAttenteAdresse"
        lblFrame3VirEnAttenteAdresse.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteAdresse.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteAdresse.TabIndex = 8
        '
        'lblFrame3VirEnAttenteRIB
        '
        lblFrame3VirEnAttenteRIB.Location = New System.Drawing.Point(689, 107)
        lblFrame3VirEnAttenteRIB.Name = "lblFrame3VirEnAttenteRIB"
        lblFrame3VirEnAttenteRIB.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteRIB.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteRIB.TabIndex = 7
        '
        'lblFrame3VirEnAttenteCompteBancaire
        '
        lblFrame3VirEnAttenteCompteBancaire.Location = New System.Drawing.Point(689, 83)
        lblFrame3VirEnAttenteCompteBancaire.Name = "lblFrame3VirEnAttenteCompteBancaire"
        lblFrame3VirEnAttenteCompteBancaire.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteCompteBancaire.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteCompteBancaire.TabIndex = 6
        '
        'lblFrame3VirEnAttenteNom
        '
        lblFrame3VirEnAttenteNom.Location = New System.Drawing.Point(689, 59)
        lblFrame3VirEnAttenteNom.Name = "lblFrame3VirEnAttenteNom"
        lblFrame3VirEnAttenteNom.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteNom.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteNom.TabIndex = 5
        '
        'lblFrame3VirEnAttenteCodeBenef
        '
        lblFrame3VirEnAttenteCodeBenef.Location = New System.Drawing.Point(689, 35)
        lblFrame3VirEnAttenteCodeBenef.Name = "lblFrame3VirEnAttenteCodeBenef"
        lblFrame3VirEnAttenteCodeBenef.Size = New System.Drawing.Size(342, 20)
        lblFrame3VirEnAttenteCodeBenef.StyleController = lcFrame3VirEnAttente
        lblFrame3VirEnAttenteCodeBenef.TabIndex = 4
        '
        'lcgFrame3VirEnAttente
        '
        lcgFrame3VirEnAttente.CustomizationFormText = "Root"
        lcgFrame3VirEnAttente.GroupBordersVisible = False
        ' The root's items: a 3-pixel strip at the top, the transfer group on the left, the
        ' splitter, the beneficiary group on the right, and spacers that fill the space under each
        ' group.
        lcgFrame3VirEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEnAttente3, siFrame3VirEnAttente1, esiFrame3VirEnAttente2, lcgFrame3VirEnAttenteDetailDuVirement, lcgFrame3VirEnAttenteDetailDuBenef, esiFrame3VirEnAttente1})
        lcgFrame3VirEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirEnAttente.Name = "lcgFrame3VirEnAttente"
        lcgFrame3VirEnAttente.Size = New System.Drawing.Size(1045, 274)
        ' Spacing of zero puts the root's children edge to edge, which is what lets the
        ' coordinates below add up exactly.
        lcgFrame3VirEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEnAttente.Text = "lcgFrame3VirEnAttente"
        lcgFrame3VirEnAttente.TextVisible = False
        '
        'esiFrame3VirEnAttente3
        '
        esiFrame3VirEnAttente3.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3VirEnAttente3.Location = New System.Drawing.Point(528, 229)
        esiFrame3VirEnAttente3.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEnAttente3.Name = "esiFrame3VirEnAttente3"
        esiFrame3VirEnAttente3.Size = New System.Drawing.Size(517, 45)
        ' Custom size constraints make the layout honour the MinSize of 1 x 1, so the spacer can
        ' shrink almost to nothing when the panel gets shorter.
        esiFrame3VirEnAttente3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEnAttente3.Text = "esiFrame3VirEnAttente3"
        esiFrame3VirEnAttente3.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirEnAttente1
        '
        siFrame3VirEnAttente1.AllowHotTrack = True
        siFrame3VirEnAttente1.CustomizationFormText = "SplitterItem1"
        ' The splitter starts at x = 523, the right edge of the transfer column, and at y = 3
        ' below the top strip; its height of 271 is 274 - 3, so it runs to the bottom of the root.
        siFrame3VirEnAttente1.Location = New System.Drawing.Point(523, 3)
        siFrame3VirEnAttente1.Name = "siFrame3VirEnAttente1"
        siFrame3VirEnAttente1.Size = New System.Drawing.Size(5, 271)
        '
        'esiFrame3VirEnAttente2
        '
        esiFrame3VirEnAttente2.CustomizationFormText = "EmptySpaceItem2"
        ' Spacer under the transfer group: y = 157 is 3 + 154 (transfer group height) and its
        ' height of 117 is 274 - 157, so the left column also totals 274 and lines up with the
        ' right one.
        esiFrame3VirEnAttente2.Location = New System.Drawing.Point(0, 157)
        esiFrame3VirEnAttente2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEnAttente2.Name = "esiFrame3VirEnAttente2"
        esiFrame3VirEnAttente2.Size = New System.Drawing.Size(523, 117)
        esiFrame3VirEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEnAttente2.Text = "esiFrame3VirEnAttente2"
        esiFrame3VirEnAttente2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3VirEnAttenteDetailDuVirement
        '
        lcgFrame3VirEnAttenteDetailDuVirement.CustomizationFormText = "Détail du virement sélectionné"
        ' The five rows stack top to bottom in this order (amount, equivalent, planned execution,
        ' label text, reference), matching their Location y values 0, 24, 48, 72 and 96.
        lcgFrame3VirEnAttenteDetailDuVirement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEnAttenteMontant, lciFrame3VirEnAttenteEquivalent, lciFrame3VirEnAttenteExecutionPrevisionnelle, lciFrame3VirEnAttenteLibelle, lciFrame3VirEnAttenteReference})
        lcgFrame3VirEnAttenteDetailDuVirement.Location = New System.Drawing.Point(0, 3)
        lcgFrame3VirEnAttenteDetailDuVirement.Name = "lcgFrame3VirEnAttenteDetailDuVirement"
        ' Nine pixels of inner padding left and right and one pixel top and bottom around the
        ' group's rows.
        lcgFrame3VirEnAttenteDetailDuVirement.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 154 is five rows of 24 (120) plus 34 for the caption and padding; the beneficiary
        ' group uses the same 34: 8 x 24 = 192, + 34 = 226.
        lcgFrame3VirEnAttenteDetailDuVirement.Size = New System.Drawing.Size(523, 154)
        lcgFrame3VirEnAttenteDetailDuVirement.Text = "Détail du virement sélectionné"
        '
        'lciFrame3VirEnAttenteMontant
        '
        lciFrame3VirEnAttenteMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEnAttenteMontant.Control = lblFrame3VirEnAttenteMontant
        lciFrame3VirEnAttenteMontant.CustomizationFormText = "Montant :"
        lciFrame3VirEnAttenteMontant.Location = New System.Drawing.Point(0, 0)
        ' A zero width in MaxSize leaves the width unlimited while the height stays fixed at 24;
        ' together with a MinSize width of 280 this lets the row stretch horizontally but never
        ' grow taller or get narrower than 280.
        lciFrame3VirEnAttenteMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteMontant.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEnAttenteMontant.Name = "lciFrame3VirEnAttenteMontant"
        lciFrame3VirEnAttenteMontant.Size = New System.Drawing.Size(499, 24)
        lciFrame3VirEnAttenteMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteMontant.Text = "Montant :"
        ' Every caption in both groups is given the same TextSize of 143 x 13, so the value column
        ' starts at the same horizontal offset in every row.
        lciFrame3VirEnAttenteMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteEquivalent
        '
        lciFrame3VirEnAttenteEquivalent.Control = lblFrame3VirEnAttenteEquivalent
        lciFrame3VirEnAttenteEquivalent.CustomizationFormText = " "
        lciFrame3VirEnAttenteEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEnAttenteEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteEquivalent.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEnAttenteEquivalent.Name = "lciFrame3VirEnAttenteEquivalent"
        lciFrame3VirEnAttenteEquivalent.Size = New System.Drawing.Size(499, 24)
        lciFrame3VirEnAttenteEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteEquivalent.Text = " "
        lciFrame3VirEnAttenteEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteExecutionPrevisionnelle
        '
        lciFrame3VirEnAttenteExecutionPrevisionnelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteExecutionPrevisionnelle.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEnAttenteExecutionPrevisionnelle.Control = lblFrame3VirEnAttenteExecutionPrevisionnelle
        lciFrame3VirEnAttenteExecutionPrevisionnelle.CustomizationFormText = "Exécution prévisionnelle :"
        lciFrame3VirEnAttenteExecutionPrevisionnelle.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEnAttenteExecutionPrevisionnelle.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteExecutionPrevisionnelle.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEnAttenteExecutionPrevisionnelle.Name = "lciFrame3VirEnAttenteExecutionPrevisionnelle"
        lciFrame3VirEnAttenteExecutionPrevisionnelle.Size = New System.Drawing.Size(499, 24)
        lciFrame3VirEnAttenteExecutionPrevisionnelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteExecutionPrevisionnelle.Text = "Exécution prévisionnelle :"
        lciFrame3VirEnAttenteExecutionPrevisionnelle.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteLibelle
        '
        lciFrame3VirEnAttenteLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteLibelle.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEnAttenteLibelle.Control = lblFrame3VirEnAttenteLibelle
        lciFrame3VirEnAttenteLibelle.CustomizationFormText = "Libellé :"
        lciFrame3VirEnAttenteLibelle.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirEnAttenteLibelle.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteLibelle.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEnAttenteLibelle.Name = "lciFrame3VirEnAttenteLibelle"
        lciFrame3VirEnAttenteLibelle.Size = New System.Drawing.Size(499, 24)
        lciFrame3VirEnAttenteLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteLibelle.Text = "Libellé :"
        lciFrame3VirEnAttenteLibelle.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteReference
        '
        lciFrame3VirEnAttenteReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEnAttenteReference.Control = lblFrame3VirEnAttenteReference
        lciFrame3VirEnAttenteReference.CustomizationFormText = "Référence :"
        lciFrame3VirEnAttenteReference.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirEnAttenteReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteReference.MinSize = New System.Drawing.Size(280, 24)
        lciFrame3VirEnAttenteReference.Name = "lciFrame3VirEnAttenteReference"
        lciFrame3VirEnAttenteReference.Size = New System.Drawing.Size(499, 24)
        lciFrame3VirEnAttenteReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteReference.Text = "Référence :"
        lciFrame3VirEnAttenteReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lcgFrame3VirEnAttenteDetailDuBenef
        '
        lcgFrame3VirEnAttenteDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire lié au virement sélectionné"
        ' The eight beneficiary rows, ordered code, name, bank account, RIB, address, address
        ' complement, postcode and city, telephone, at y = 0 through 168 in steps of 24.
        lcgFrame3VirEnAttenteDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEnAttenteCodeBenef, lciFrame3VirEnAttenteNom, lciFrame3VirEnAttenteCompteBancaire, lciFrame3VirEnAttenteRIB, lciFrame3VirEnAttenteAdresse, lciFrame3VirEnAttenteComplement, lciFrame3VirEnAttenteCpVille, lciFrame3VirEnAttenteTelephone})
        ' The group starts at x = 528, just right of the 5-pixel splitter, and at y = 3 under the
        ' top strip.
        lcgFrame3VirEnAttenteDetailDuBenef.Location = New System.Drawing.Point(528, 3)
        lcgFrame3VirEnAttenteDetailDuBenef.Name = "lcgFrame3VirEnAttenteDetailDuBenef"
        lcgFrame3VirEnAttenteDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirEnAttenteDetailDuBenef.Size = New System.Drawing.Size(517, 226)
        lcgFrame3VirEnAttenteDetailDuBenef.Text = "Détail du bénéficiaire lié au virement sélectionné"
        '
        'lciFrame3VirEnAttenteCodeBenef
        '
        lciFrame3VirEnAttenteCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEnAttenteCodeBenef.Control = lblFrame3VirEnAttenteCodeBenef
        lciFrame3VirEnAttenteCodeBenef.CustomizationFormText = "Code bénéficiaire :"
        lciFrame3VirEnAttenteCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEnAttenteCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        ' Beneficiary rows use a minimum width of 300 instead of the 280 used on the transfer
        ' side, so this column cannot be squeezed as narrow.
        lciFrame3VirEnAttenteCodeBenef.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteCodeBenef.Name = "lciFrame3VirEnAttenteCodeBenef"
        ' Width 493 is 24 pixels less than the group's 517; the transfer rows show the same
        ' difference, 499 against 523.
        lciFrame3VirEnAttenteCodeBenef.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteCodeBenef.Text = "Code bénéficiaire :"
        lciFrame3VirEnAttenteCodeBenef.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteNom
        '
        lciFrame3VirEnAttenteNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEnAttenteNom.Control = lblFrame3VirEnAttenteNom
        ' Name row; like every beneficiary row it keeps the 143-pixel caption width, which is what
        ' aligns its value with the others.
        lciFrame3VirEnAttenteNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3VirEnAttenteNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEnAttenteNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteNom.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteNom.Name = "lciFrame3VirEnAttenteNom"
        lciFrame3VirEnAttenteNom.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteNom.Text = "Nom ou raison sociale :"
        lciFrame3VirEnAttenteNom.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteCompteBancaire
        '
        lciFrame3VirEnAttenteCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        ' Bank-account row, third in the beneficiary stack at y = 48, bound to
        ' lblFrame3VirEnAttenteCompteBancaire.
        lciFrame3VirEnAttenteCompteBancaire.Control = lblFrame3VirEnAttenteCompteBancaire
        lciFrame3VirEnAttenteCompteBancaire.CustomizationFormText = "Compte bancaire"
        lciFrame3VirEnAttenteCompteBancaire.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEnAttenteCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteCompteBancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteCompteBancaire.Name = "lciFrame3VirEnAttenteCompteBancaire"
        lciFrame3VirEnAttenteCompteBancaire.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteCompteBancaire.Text = "Compte bancaire"
        lciFrame3VirEnAttenteCompteBancaire.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteRIB
        '
        lciFrame3VirEnAttenteRIB.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteRIB.AppearanceItemCaption.Options.UseFont = True
        ' RIB row at y = 72, bound to lblFrame3VirEnAttenteRIB.
        lciFrame3VirEnAttenteRIB.Control = lblFrame3VirEnAttenteRIB
        lciFrame3VirEnAttenteRIB.CustomizationFormText = "RIB :"
        lciFrame3VirEnAttenteRIB.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirEnAttenteRIB.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteRIB.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteRIB.Name = "lciFrame3VirEnAttenteRIB"
        lciFrame3VirEnAttenteRIB.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteRIB.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteRIB.Text = "RIB :"
        lciFrame3VirEnAttenteRIB.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteAdresse
        '
        lciFrame3VirEnAttenteAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteAdresse.AppearanceItemCaption.Options.UseFont = True
        ' Address row at y = 96; the next row continues it.
        lciFrame3VirEnAttenteAdresse.Control = lblFrame3VirEnAttenteAdresse
        lciFrame3VirEnAttenteAdresse.CustomizationFormText = "Adresse :"
        lciFrame3VirEnAttenteAdresse.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirEnAttenteAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteAdresse.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteAdresse.Name = "lciFrame3VirEnAttenteAdresse"
        lciFrame3VirEnAttenteAdresse.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteAdresse.Text = "Adresse :"
        lciFrame3VirEnAttenteAdresse.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteComplement
        '
        lciFrame3VirEnAttenteComplement.Control = lblFrame3VirEnAttenteComplement
        lciFrame3VirEnAttenteComplement.CustomizationFormText = " "
        lciFrame3VirEnAttenteComplement.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirEnAttenteComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteComplement.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteComplement.Name = "lciFrame3VirEnAttenteComplement"
        lciFrame3VirEnAttenteComplement.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteComplement.Text = " "
        lciFrame3VirEnAttenteComplement.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteCpVille
        '
        lciFrame3VirEnAttenteCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteCpVille.AppearanceItemCaption.Options.UseFont = True
        ' Postcode and city row at y = 144, bound to lblFrame3VirEnAttenteCpVille.
        lciFrame3VirEnAttenteCpVille.Control = lblFrame3VirEnAttenteCpVille
        lciFrame3VirEnAttenteCpVille.CustomizationFormText = "CP - Ville :"
        lciFrame3VirEnAttenteCpVille.Location = New System.Drawing.Point(0, 144)
        lciFrame3VirEnAttenteCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteCpVille.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteCpVille.Name = "lciFrame3VirEnAttenteCpVille"
        lciFrame3VirEnAttenteCpVille.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteCpVille.Text = "CP - Ville :"
        lciFrame3VirEnAttenteCpVille.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3VirEnAttenteTelephone
        '
        lciFrame3VirEnAttenteTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEnAttenteTelephone.AppearanceItemCaption.Options.UseFont = True
        ' Telephone row is the last one at y = 168; its bottom at 192 gives the 192 pixels of rows
        ' in the beneficiary group height.
        lciFrame3VirEnAttenteTelephone.Control = lblFrame3VirEnAttenteTelephone
        lciFrame3VirEnAttenteTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3VirEnAttenteTelephone.Location = New System.Drawing.Point(0, 168)
        lciFrame3VirEnAttenteTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEnAttenteTelephone.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3VirEnAttenteTelephone.Name = "lciFrame3VirEnAttenteTelephone"
        lciFrame3VirEnAttenteTelephone.Size = New System.Drawing.Size(493, 24)
        lciFrame3VirEnAttenteTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEnAttenteTelephone.Text = "Téléphone :"
        lciFrame3VirEnAttenteTelephone.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3VirEnAttente1
        '
        esiFrame3VirEnAttente1.CustomizationFormText = "esiFrame3VirEnAttente1"
        esiFrame3VirEnAttente1.Location = New System.Drawing.Point(0, 0)
        ' With custom constraints, a MinSize of 3 x 3 keeps the strip at least three pixels high.
        esiFrame3VirEnAttente1.MinSize = New System.Drawing.Size(3, 3)
        esiFrame3VirEnAttente1.Name = "esiFrame3VirEnAttente1"
        esiFrame3VirEnAttente1.Size = New System.Drawing.Size(1045, 3)
        esiFrame3VirEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEnAttente1.Text = "esiFrame3VirEnAttente1"
        esiFrame3VirEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3VirEnAttente
        '
        pcFrame3VirEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3VirEnAttente.Controls.Add(lcFrame3VirEnAttente)
        pcFrame3VirEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirEnAttente.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirEnAttente.Name = "pcFrame3VirEnAttente"
        pcFrame3VirEnAttente.Size = New System.Drawing.Size(1045, 238)
        ' Size 1045 x 238 matches the layout control's starting size; docking replaces it once the
        ' panel is in the host.
        pcFrame3VirEnAttente.TabIndex = 17
        ' Adding the panel to kpFrame3_21 is the step that makes the detail view appear in the
        ' main form; the host's layout is still suspended, so it is not arranged yet.
        gfrmMainForm.kpFrame3_21.Controls.Add(pcFrame3VirEnAttente)
        ' EndInit runs on the components in the same order as BeginInit, applying the batched
        ' settings; the layout control is ended first so its item tree is ready before the groups
        ' and items finish.
        DirectCast(lcFrame3VirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without an immediate layout pass; the
        ' arrangement happens when the panel and the host resume with True below.
        lcFrame3VirEnAttente.ResumeLayout(False)
        DirectCast(lcgFrame3VirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiFrame3VirEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(siFrame3VirEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiFrame3VirEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgFrame3VirEnAttenteDetailDuVirement, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteMontant, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteExecutionPrevisionnelle, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteReference, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lcgFrame3VirEnAttenteDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteNom, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteRIB, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteComplement, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(lciFrame3VirEnAttenteTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(esiFrame3VirEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel's initialization ends last among the components, after everything it contains.
        DirectCast(pcFrame3VirEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel, then on the host, forces a layout pass from the inside
        ' out, so the docked panel and layout control take their final sizes in the main form.
        pcFrame3VirEnAttente.ResumeLayout(True)
        gfrmMainForm.kpFrame3_21.ResumeLayout(True)

    End Sub

End Module
