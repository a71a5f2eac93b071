' Builds the detail view placed on the main form's kpFrame3_SMR6 page. A borderless panel docked
' to fill holds a DevExpress layout control, whose root group arranges three captioned groups of
' read-only labels and one memo into two columns divided by a draggable splitter. The left column
' stacks the recipient group above the recipient's bank group. The right column holds the payment
' request group above a filler space. All controls and layout items are created first, configured
' between BeginInit/SuspendLayout and EndInit/ResumeLayout, and only then laid out. The labels
' receive no text here, so they show nothing until text is assigned.
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Text.Encoding
Imports System.Deployment.Application
Imports DevExpress.XtraGrid.Views.Grid


Partial Module Details

#Region "Création des Détails : SMR en cours"

    ' **************************************************************************************************
    ' Module       : Création du détail SMR en cours
    ' 
    ' Description  : Création des contrôles de détail du SMR en cours
    ' 
    ' Version      : Suite Entreprise
    ' **************************************************************************************************
    Public Sub CreerDetailSMR_EN_COURS()

        'Création des controles SMR en cours
        lcFrame3SMREncoursDetailDest = New LayoutControl
        ' These assignments store new instances in fields declared outside this method, so each
        ' call replaces the previous references with a complete fresh set. Controls already added
        ' to a parent by an earlier call stay in that parent. The display controls are fifteen
        ' labels plus this one memo.
        meFrame3SMREncoursDetailEurovirMotif = New MemoEdit
        lblFrame3SMREncoursDetailEurovirGroupe = New LabelControl
        lblFrame3SMREncoursDetailEurovirReference = New LabelControl
        lblFrame3SMREncoursDetailEurovirExecutionPrev = New LabelControl
        lblFrame3SMREncoursDetailEurovirEquivalent = New LabelControl
        lblFrame3SMREncoursDetailEurovirMontant = New LabelControl
        lblFrame3SMREncoursDetailDestIbanBban = New LabelControl
        lblFrame3SMREncoursDetailDestCompteBancaire = New LabelControl
        lblFrame3SMREncoursDetailDestCodePays = New LabelControl
        lblFrame3SMREncoursDetailDestBIC = New LabelControl
        lblFrame3SMREncoursDetailDestNomBanque = New LabelControl
        lblFrame3SMREncoursDetailDestCodePaysBDF = New LabelControl
        lblFrame3SMREncoursDetailDestAdresseDest2 = New LabelControl
        lblFrame3SMREncoursDetailDestAdresseDest1 = New LabelControl
        lblFrame3SMREncoursDetailDestNomDest = New LabelControl
        lblFrame3SMREncoursDetailDestCodeDest = New LabelControl
        ' From here on the objects are layout items rather than controls: the root group, three
        ' captioned groups, four empty spacers, one splitter and sixteen layout items. Each layout
        ' item wraps exactly one of the sixteen display controls created above.
        lcgFrame3SMREncoursDetailDest = New LayoutControlGroup
        esiFrame3SMREncoursDetailDest4 = New EmptySpaceItem
        siFrame3SMREncours1 = New SplitterItem
        esiFrame3SMREncoursDetailDest5 = New EmptySpaceItem
        lcgFrame3SMREncoursDetailDestDetailDest = New LayoutControlGroup
        lciFrame3SMREncoursDetailDestCodeDest = New LayoutControlItem
        lciFrame3SMREncoursDetailDestNomDest = New LayoutControlItem
        esiFrame3SMREncoursDetailDest1 = New EmptySpaceItem
        lciFrame3SMREncoursDetailDestAdresseDest1 = New LayoutControlItem
        lciFrame3SMREncoursDetailDestAdresseDest2 = New LayoutControlItem
        lciFrame3SMREncoursDetailDestCodePaysBDF = New LayoutControlItem
        lciFrame3SMREncoursDetailDestCompteBancaire = New LayoutControlItem
        lciFrame3SMREncoursDetailDestIbanBban = New LayoutControlItem
        esiFrame3SMREncoursDetailDest6 = New EmptySpaceItem
        lcgFrame3SMREncoursDetailDestDetailBanque = New LayoutControlGroup
        lciFrame3SMREncoursDetailDestNomBanque = New LayoutControlItem
        lciFrame3SMREncoursDetailDestBIC = New LayoutControlItem
        lciFrame3SMREncoursDetailDestCodePays = New LayoutControlItem
        lcgFrame3SMREncoursDetailEurovirDetailEurovir = New LayoutControlGroup
        lciFrame3SMREncoursDetailEurovirGroupe = New LayoutControlItem
        lciFrame3SMREncoursDetailEurovirReference = New LayoutControlItem
        lciFrame3SMREncoursDetailEurovirExecutionPrev = New LayoutControlItem
        lciFrame3SMREncoursDetailEurovirEquivalent = New LayoutControlItem
        lciFrame3SMREncoursDetailEurovirMontant = New LayoutControlItem
        lciFrame3SMREncoursDetailEurovirMotif = New LayoutControlItem
        ' The panel is the outermost container and the only object added directly to the host
        ' page.
        pcFrame3SMREncours = New PanelControl

        ' BeginInit defers each object's internal updates until the matching EndInit at the end of
        ' the method. Any layout item added here needs both calls, placed in the same bracket as
        ' the others.
        CType(lcFrame3SMREncoursDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending layout stops the layout control from recalculating positions each time a
        ' control or item property changes during setup.
        lcFrame3SMREncoursDetailDest.SuspendLayout()
        ' The memo's Properties object implements ISupportInitialize on its own, so it gets a
        ' separate BeginInit/EndInit pair from the memo control.
        CType(meFrame3SMREncoursDetailEurovirMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMREncoursDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREncoursDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SMREncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREncoursDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMREncoursDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestNomDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREncoursDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SMREncoursDetailDest6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMREncoursDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SMREncoursDetailEurovirDetailEurovir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailEurovirGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailEurovirReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailEurovirExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailEurovirEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailEurovirMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SMREncoursDetailEurovirMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SMREncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host page are suspended too, so adding the panel and the layout
        ' control does not trigger layout passes before the tree is complete. They are resumed
        ' last, inner container before outer.
        pcFrame3SMREncours.SuspendLayout()
        gfrmMainForm.kpFrame3_SMR6.SuspendLayout()

        ' 
        ' lcFrame3SMREncoursDetailDest
        '   
        lcFrame3SMREncoursDetailDest.AllowCustomizationMenu = False
        ' The sixteen display controls join the layout control's Controls collection before the
        ' items that reference them through Control are configured. The layout control then sizes
        ' and places each one from its item. The customization menu was turned off just above, so
        ' users get no right-click menu to rearrange items at run time.
        lcFrame3SMREncoursDetailDest.Controls.Add(meFrame3SMREncoursDetailEurovirMotif)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailEurovirGroupe)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailEurovirReference)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailEurovirExecutionPrev)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailEurovirEquivalent)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailEurovirMontant)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestIbanBban)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestCompteBancaire)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestCodePays)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestBIC)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestNomBanque)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestCodePaysBDF)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestAdresseDest2)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestAdresseDest1)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestNomDest)
        lcFrame3SMREncoursDetailDest.Controls.Add(lblFrame3SMREncoursDetailDestCodeDest)
        ' The layout control fills the panel, which in turn fills the host page. The starting size
        ' 1083x333 is shared by the layout control, its root group and the panel, and the root
        ' items tile exactly that area.
        lcFrame3SMREncoursDetailDest.Dock = DockStyle.Fill
        lcFrame3SMREncoursDetailDest.Location = New Point(0, 0)
        lcFrame3SMREncoursDetailDest.Name = "lcFrame3SMREncoursDetailDest"
        ' The root group is the only entry point for items: anything not reachable from the root's
        ' Items is not shown, even if its control was added to Controls.
        lcFrame3SMREncoursDetailDest.Root = lcgFrame3SMREncoursDetailDest
        lcFrame3SMREncoursDetailDest.Size = New Size(1083, 333)
        lcFrame3SMREncoursDetailDest.TabIndex = 2
        lcFrame3SMREncoursDetailDest.Text = "LayoutControl1"
        ' 
        ' meFrame3SMREncoursDetailEurovirMotif
        ' 
        meFrame3SMREncoursDetailEurovirMotif.Location = New Point(690, 152)
        meFrame3SMREncoursDetailEurovirMotif.Name = "meFrame3SMREncoursDetailEurovirMotif"
        ' Light blue background given as RGB 227, 239, 255.
        meFrame3SMREncoursDetailEurovirMotif.Properties.Appearance.BackColor = Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' UseBackColor takes the value of TurboDLL.General.gblnAfficherLogoTurbo. The light blue
        ' is drawn only when that flag is True; otherwise the memo keeps the appearance supplied
        ' through its style controller.
        meFrame3SMREncoursDetailEurovirMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3SMREncoursDetailEurovirMotif.Properties.BorderStyle = BorderStyles.NoBorder
        ' Read-only, borderless and without scroll bars, the memo acts as a multi-line label. Text
        ' taller than its 58-pixel height cannot be scrolled into view.
        meFrame3SMREncoursDetailEurovirMotif.Properties.ReadOnly = True
        meFrame3SMREncoursDetailEurovirMotif.Properties.ScrollBars = ScrollBars.None
        ' The memo is 379x58 inside its 530x62 item. In both columns a hosted control is 151
        ' pixels narrower than its item: 530 - 151 = 379 here, and 500 - 151 = 349 for the
        ' left-column labels. That difference covers the 143-pixel caption area and its gap.
        meFrame3SMREncoursDetailEurovirMotif.Size = New Size(379, 58)
        ' The style controller ties this control's appearance to the layout control, as it does
        ' for each label below.
        meFrame3SMREncoursDetailEurovirMotif.StyleController = lcFrame3SMREncoursDetailDest
        meFrame3SMREncoursDetailEurovirMotif.TabIndex = 28
        ' 
        ' lblFrame3SMREncoursDetailEurovirGroupe
        ' 
        lblFrame3SMREncoursDetailEurovirGroupe.Location = New Point(690, 128)
        ' The right-column labels share x = 690, which is the right group's left edge (529) plus
        ' the same 161 offset the left-column labels use. Their y values step by 24 from 32 to
        ' follow the 24-pixel rows: Montant 32, Equivalent 56, ExecutionPrev 80, Reference 104,
        ' Groupe 128, then the memo at 152.
        lblFrame3SMREncoursDetailEurovirGroupe.Name = "lblFrame3SMREncoursDetailEurovirGroupe"
        lblFrame3SMREncoursDetailEurovirGroupe.Size = New Size(379, 20)
        lblFrame3SMREncoursDetailEurovirGroupe.StyleController = lcFrame3SMREncoursDetailDest
        ' In the right column, tab indexes run 23 to 28 from Montant down to the memo, so they
        ' follow the rows from top to bottom.
        lblFrame3SMREncoursDetailEurovirGroupe.TabIndex = 27
        ' 
        ' lblFrame3SMREncoursDetailEurovirReference
        ' 
        lblFrame3SMREncoursDetailEurovirReference.Location = New Point(690, 104)
        lblFrame3SMREncoursDetailEurovirReference.Name = "lblFrame3SMREncoursDetailEurovirReference"
        lblFrame3SMREncoursDetailEurovirReference.Size = New Size(379, 20)
        lblFrame3SMREncoursDetailEurovirReference.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailEurovirReference.TabIndex = 26
        ' 
        ' lblFrame3SMREncoursDetailEurovirExecutionPrev
        ' 
        lblFrame3SMREncoursDetailEurovirExecutionPrev.Location = New Point(690, 80)
        lblFrame3SMREncoursDetailEurovirExecutionPrev.Name = "lblFrame3SMREncoursDetailEurovirExecutionPrev"
        lblFrame3SMREncoursDetailEurovirExecutionPrev.Size = New Size(379, 20)
        lblFrame3SMREncoursDetailEurovirExecutionPrev.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailEurovirExecutionPrev.TabIndex = 25
        ' 
        ' lblFrame3SMREncoursDetailEurovirEquivalent
        ' 
        lblFrame3SMREncoursDetailEurovirEquivalent.Location = New Point(690, 56)
        lblFrame3SMREncoursDetailEurovirEquivalent.Name = "lblFrame3SMREncoursDetailEurovirEquivalent"
        lblFrame3SMREncoursDetailEurovirEquivalent.Size = New Size(379, 20)
        lblFrame3SMREncoursDetailEurovirEquivalent.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailEurovirEquivalent.TabIndex = 24
        ' 
        ' lblFrame3SMREncoursDetailEurovirMontant
        ' 
        lblFrame3SMREncoursDetailEurovirMontant.Location = New Point(690, 32)
        lblFrame3SMREncoursDetailEurovirMontant.Name = "lblFrame3SMREncoursDetailEurovirMontant"
        lblFrame3SMREncoursDetailEurovirMontant.Size = New Size(379, 20)
        lblFrame3SMREncoursDetailEurovirMontant.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailEurovirMontant.TabIndex = 23
        ' 
        ' lblFrame3SMREncoursDetailDestIbanBban
        ' 
        lblFrame3SMREncoursDetailDestIbanBban.Location = New Point(161, 114)
        ' IbanBban at y = 114 sits 24 below CompteBancaire (90). CompteBancaire sits 34 below
        ' NomDest (56) because the 10-pixel spacer between those rows adds to the 24-pixel row
        ' height.
        lblFrame3SMREncoursDetailDestIbanBban.Name = "lblFrame3SMREncoursDetailDestIbanBban"
        lblFrame3SMREncoursDetailDestIbanBban.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestIbanBban.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestIbanBban.TabIndex = 22
        ' 
        ' lblFrame3SMREncoursDetailDestCompteBancaire
        ' 
        lblFrame3SMREncoursDetailDestCompteBancaire.Location = New Point(161, 90)
        lblFrame3SMREncoursDetailDestCompteBancaire.Name = "lblFrame3SMREncoursDetailDestCompteBancaire"
        lblFrame3SMREncoursDetailDestCompteBancaire.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestCompteBancaire.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestCompteBancaire.TabIndex = 21
        ' 
        ' lblFrame3SMREncoursDetailDestCodePays
        ' 
        lblFrame3SMREncoursDetailDestCodePays.Location = New Point(161, 302)
        ' This label is 21 high instead of 20 because its item is 25 high instead of 24. It is the
        ' last row of the bank group, at y = 302.
        lblFrame3SMREncoursDetailDestCodePays.Name = "lblFrame3SMREncoursDetailDestCodePays"
        lblFrame3SMREncoursDetailDestCodePays.Size = New Size(349, 21)
        lblFrame3SMREncoursDetailDestCodePays.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestCodePays.TabIndex = 19
        ' 
        ' lblFrame3SMREncoursDetailDestBIC
        ' 
        lblFrame3SMREncoursDetailDestBIC.Location = New Point(161, 278)
        lblFrame3SMREncoursDetailDestBIC.Name = "lblFrame3SMREncoursDetailDestBIC"
        lblFrame3SMREncoursDetailDestBIC.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestBIC.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestBIC.TabIndex = 18
        ' 
        ' lblFrame3SMREncoursDetailDestNomBanque
        ' 
        lblFrame3SMREncoursDetailDestNomBanque.Location = New Point(161, 254)
        ' The bank labels start at y = 254, which is the bank group's top (222) plus the 32-pixel
        ' offset from a group's top to its first row.
        lblFrame3SMREncoursDetailDestNomBanque.Name = "lblFrame3SMREncoursDetailDestNomBanque"
        lblFrame3SMREncoursDetailDestNomBanque.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestNomBanque.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestNomBanque.TabIndex = 14
        ' 
        ' lblFrame3SMREncoursDetailDestCodePaysBDF
        ' 
        lblFrame3SMREncoursDetailDestCodePaysBDF.Location = New Point(161, 196)
        ' CodePaysBDF at y = 196 is the last row of the recipient group, two 24-pixel rows below
        ' Adresse1 at 148.
        lblFrame3SMREncoursDetailDestCodePaysBDF.Name = "lblFrame3SMREncoursDetailDestCodePaysBDF"
        lblFrame3SMREncoursDetailDestCodePaysBDF.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestCodePaysBDF.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestCodePaysBDF.TabIndex = 13
        ' 
        ' lblFrame3SMREncoursDetailDestAdresseDest2
        ' 
        lblFrame3SMREncoursDetailDestAdresseDest2.Location = New Point(161, 172)
        lblFrame3SMREncoursDetailDestAdresseDest2.Name = "lblFrame3SMREncoursDetailDestAdresseDest2"
        lblFrame3SMREncoursDetailDestAdresseDest2.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestAdresseDest2.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestAdresseDest2.TabIndex = 9
        ' 
        ' lblFrame3SMREncoursDetailDestAdresseDest1
        ' 
        lblFrame3SMREncoursDetailDestAdresseDest1.Location = New Point(161, 148)
        lblFrame3SMREncoursDetailDestAdresseDest1.Name = "lblFrame3SMREncoursDetailDestAdresseDest1"
        lblFrame3SMREncoursDetailDestAdresseDest1.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestAdresseDest1.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestAdresseDest1.TabIndex = 8
        ' 
        ' lblFrame3SMREncoursDetailDestNomDest
        ' 
        lblFrame3SMREncoursDetailDestNomDest.Location = New Point(161, 56)
        lblFrame3SMREncoursDetailDestNomDest.Name = "lblFrame3SMREncoursDetailDestNomDest"
        lblFrame3SMREncoursDetailDestNomDest.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestNomDest.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestNomDest.TabIndex = 5
        ' 
        ' lblFrame3SMREncoursDetailDestCodeDest
        ' 
        lblFrame3SMREncoursDetailDestCodeDest.Location = New Point(161, 32)
        ' CodeDest at (161, 32) is the first row of the left column. The 32-pixel vertical offset
        ' from a group top to its first row is the same in all three groups.
        lblFrame3SMREncoursDetailDestCodeDest.Name = "lblFrame3SMREncoursDetailDestCodeDest"
        lblFrame3SMREncoursDetailDestCodeDest.Size = New Size(349, 20)
        lblFrame3SMREncoursDetailDestCodeDest.StyleController = lcFrame3SMREncoursDetailDest
        lblFrame3SMREncoursDetailDestCodeDest.TabIndex = 4
        ' 
        ' lcgFrame3SMREncoursDetailDest
        ' 
        lcgFrame3SMREncoursDetailDest.CustomizationFormText = "Root"
        ' The root group draws no border and no caption, so only the three inner groups show
        ' frames and titles.
        lcgFrame3SMREncoursDetailDest.GroupBordersVisible = False
        ' The root items tile the whole area. The left column is 524 wide: recipient group 0–222,
        ' bank group 222–329, spacer 329–333. The splitter covers x 524–529. The right column is
        ' 554 wide: payment request group 0–216, spacer 216–333. Both columns total 333, the root
        ' height, and 529 + 554 = 1083, the root width.
        lcgFrame3SMREncoursDetailDest.Items.AddRange(New BaseLayoutItem() {esiFrame3SMREncoursDetailDest4, siFrame3SMREncours1, esiFrame3SMREncoursDetailDest5, lcgFrame3SMREncoursDetailDestDetailDest, lcgFrame3SMREncoursDetailDestDetailBanque, lcgFrame3SMREncoursDetailEurovirDetailEurovir})
        lcgFrame3SMREncoursDetailDest.Location = New Point(0, 0)
        lcgFrame3SMREncoursDetailDest.Name = "Root"
        lcgFrame3SMREncoursDetailDest.Size = New Size(1083, 333)
        ' Zero spacing lets the root items touch with no gaps, which the tiling arithmetic above
        ' relies on.
        lcgFrame3SMREncoursDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SMREncoursDetailDest.Text = "Root"
        lcgFrame3SMREncoursDetailDest.TextVisible = False
        ' 
        ' esiFrame3SMREncoursDetailDest4
        ' 
        esiFrame3SMREncoursDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' This 4-pixel strip closes the left column, so the bank group above it ends at 329 rather
        ' than stretching to 333.
        esiFrame3SMREncoursDetailDest4.Location = New Point(0, 329)
        esiFrame3SMREncoursDetailDest4.MinSize = New Size(1, 1)
        esiFrame3SMREncoursDetailDest4.Name = "esiFrame3SMREncoursDetailDest4"
        esiFrame3SMREncoursDetailDest4.Size = New Size(524, 4)
        ' Custom size constraints make the MinSize, and MaxSize where one is set, take effect.
        ' With a 1x1 minimum, this spacer can shrink almost to nothing.
        esiFrame3SMREncoursDetailDest4.SizeConstraintsType = SizeConstraintsType.Custom
        esiFrame3SMREncoursDetailDest4.Text = "esiFrame3SMREncoursDetailDest4"
        esiFrame3SMREncoursDetailDest4.TextSize = New Size(0, 0)
        ' 
        ' siFrame3SMREncours1
        ' 
        siFrame3SMREncours1.AllowHotTrack = True
        siFrame3SMREncours1.CustomizationFormText = "SplitterItem1"
        ' The splitter stands between the columns at x = 524, 5 pixels wide and the full 333 high.
        ' With hot tracking on, dragging it moves width between the two left groups and the right
        ' group.
        siFrame3SMREncours1.Location = New Point(524, 0)
        siFrame3SMREncours1.Name = "siFrame3SMREncours1"
        siFrame3SMREncours1.Size = New Size(5, 333)
        ' 
        ' esiFrame3SMREncoursDetailDest5
        ' 
        esiFrame3SMREncoursDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' This spacer fills the right column below the payment request group: 216 + 117 = 333,
        ' matching the left column's height.
        esiFrame3SMREncoursDetailDest5.Location = New Point(529, 216)
        ' The 110x30 minimum keeps the filler from collapsing below that size when the splitter or
        ' window resizes the column.
        esiFrame3SMREncoursDetailDest5.MinSize = New Size(110, 30)
        esiFrame3SMREncoursDetailDest5.Name = "esiFrame3SMREncoursDetailDest5"
        esiFrame3SMREncoursDetailDest5.Size = New Size(554, 117)
        esiFrame3SMREncoursDetailDest5.SizeConstraintsType = SizeConstraintsType.Custom
        esiFrame3SMREncoursDetailDest5.Text = "esiFrame3SMREncoursDetailDest5"
        esiFrame3SMREncoursDetailDest5.TextSize = New Size(0, 0)
        ' 
        ' lcgFrame3SMREncoursDetailDestDetailDest
        ' 
        lcgFrame3SMREncoursDetailDestDetailDest.CustomizationFormText = "Détail du destinataire lié à la DRE sélectionnée"
        ' The order in AddRange does not set the vertical order; each item's Location does. The
        ' rows run CodeDest 0, NomDest 24, spacer 48, CompteBancaire 58, IbanBban 82, spacer 106,
        ' Adresse1 116, Adresse2 140, CodePaysBDF 164.
        lcgFrame3SMREncoursDetailDestDetailDest.Items.AddRange(New BaseLayoutItem() {lciFrame3SMREncoursDetailDestCodeDest, lciFrame3SMREncoursDetailDestNomDest, esiFrame3SMREncoursDetailDest1, lciFrame3SMREncoursDetailDestAdresseDest1, lciFrame3SMREncoursDetailDestAdresseDest2, lciFrame3SMREncoursDetailDestCodePaysBDF, lciFrame3SMREncoursDetailDestCompteBancaire, lciFrame3SMREncoursDetailDestIbanBban, esiFrame3SMREncoursDetailDest6})
        lcgFrame3SMREncoursDetailDestDetailDest.Location = New Point(0, 0)
        lcgFrame3SMREncoursDetailDestDetailDest.Name = "lcgFrame3SMREncoursDetailDestDetailDest"
        ' The three captioned groups share this padding: 9 pixels left and right, 1 pixel top and
        ' bottom.
        lcgFrame3SMREncoursDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The rows in this group end at 188, so 34 of the group's 222 pixels go to the caption
        ' bar, borders and padding.
        lcgFrame3SMREncoursDetailDestDetailDest.Size = New Size(524, 222)
        lcgFrame3SMREncoursDetailDestDetailDest.Text = "Détail du destinataire lié à la DRE sélectionnée"
        ' 
        ' lciFrame3SMREncoursDetailDestCodeDest
        ' 
        lciFrame3SMREncoursDetailDestCodeDest.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        ' UseFont = True is what makes the font above take effect. Items configured without these
        ' two lines (Adresse2 and Equivalent) keep the regular caption font.
        lciFrame3SMREncoursDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestCodeDest.Control = lblFrame3SMREncoursDetailDestCodeDest
        lciFrame3SMREncoursDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SMREncoursDetailDestCodeDest.Location = New Point(0, 0)
        ' A MaxSize width of 0 places no upper limit on width, while equal minimum and maximum
        ' heights pin the row at 24. The row can widen with the splitter but never grows taller.
        lciFrame3SMREncoursDetailDestCodeDest.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailDestCodeDest.MinSize = New Size(330, 24)
        lciFrame3SMREncoursDetailDestCodeDest.Name = "lciFrame3SMREncoursDetailDestCodeDest"
        ' All rows in this group are 500 wide, so their captions and values line up on both edges.
        lciFrame3SMREncoursDetailDestCodeDest.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestCodeDest.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestCodeDest.Text = "Code destinataire :"
        ' A 143-pixel caption width is used throughout the three groups, so the captions form a
        ' single column and the values start at the same offset.
        lciFrame3SMREncoursDetailDestCodeDest.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailDestNomDest
        ' 
        lciFrame3SMREncoursDetailDestNomDest.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestNomDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestNomDest.Control = lblFrame3SMREncoursDetailDestNomDest
        lciFrame3SMREncoursDetailDestNomDest.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SMREncoursDetailDestNomDest.Location = New Point(0, 24)
        lciFrame3SMREncoursDetailDestNomDest.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailDestNomDest.MinSize = New Size(330, 24)
        lciFrame3SMREncoursDetailDestNomDest.Name = "lciFrame3SMREncoursDetailDestNomDest"
        lciFrame3SMREncoursDetailDestNomDest.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestNomDest.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestNomDest.Text = "Nom ou raison sociale :"
        lciFrame3SMREncoursDetailDestNomDest.TextSize = New Size(143, 13)
        ' 
        ' esiFrame3SMREncoursDetailDest1
        ' 
        esiFrame3SMREncoursDetailDest1.CustomizationFormText = "EmptySpaceItem3"
        ' A fixed 10-pixel gap separates the name rows from the bank account rows. A MaxSize width
        ' of 0 lets it stretch sideways with the group.
        esiFrame3SMREncoursDetailDest1.Location = New Point(0, 48)
        esiFrame3SMREncoursDetailDest1.MaxSize = New Size(0, 10)
        esiFrame3SMREncoursDetailDest1.MinSize = New Size(1, 10)
        esiFrame3SMREncoursDetailDest1.Name = "esiFrame3SMREncoursDetailDest1"
        esiFrame3SMREncoursDetailDest1.Size = New Size(500, 10)
        esiFrame3SMREncoursDetailDest1.SizeConstraintsType = SizeConstraintsType.Custom
        esiFrame3SMREncoursDetailDest1.Text = "esiFrame3SMREncoursDetailDest1"
        esiFrame3SMREncoursDetailDest1.TextSize = New Size(0, 0)
        ' 
        ' lciFrame3SMREncoursDetailDestAdresseDest1
        ' 
        lciFrame3SMREncoursDetailDestAdresseDest1.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestAdresseDest1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestAdresseDest1.Control = lblFrame3SMREncoursDetailDestAdresseDest1
        lciFrame3SMREncoursDetailDestAdresseDest1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SMREncoursDetailDestAdresseDest1.Location = New Point(0, 116)
        lciFrame3SMREncoursDetailDestAdresseDest1.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailDestAdresseDest1.MinSize = New Size(330, 24)
        lciFrame3SMREncoursDetailDestAdresseDest1.Name = "lciFrame3SMREncoursDetailDestAdresseDest1"
        lciFrame3SMREncoursDetailDestAdresseDest1.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestAdresseDest1.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestAdresseDest1.Text = "Adresse :"
        lciFrame3SMREncoursDetailDestAdresseDest1.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailDestAdresseDest2
        ' 
        lciFrame3SMREncoursDetailDestAdresseDest2.Control = lblFrame3SMREncoursDetailDestAdresseDest2
        ' This row is a second address line directly under Adresse1, with no caption font settings
        ' of its own.
        lciFrame3SMREncoursDetailDestAdresseDest2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SMREncoursDetailDestAdresseDest2.Location = New Point(0, 140)
        lciFrame3SMREncoursDetailDestAdresseDest2.MaxSize = New Size(0, 24)
        ' Its minimum width is 334, four pixels more than the 330 of the neighbouring name and
        ' address rows.
        lciFrame3SMREncoursDetailDestAdresseDest2.MinSize = New Size(334, 24)
        lciFrame3SMREncoursDetailDestAdresseDest2.Name = "lciFrame3SMREncoursDetailDestAdresseDest2"
        lciFrame3SMREncoursDetailDestAdresseDest2.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestAdresseDest2.SizeConstraintsType = SizeConstraintsType.Custom
        ' A single-space caption still reserves the 143-pixel caption area, so this value lines up
        ' under the Adresse1 value with nothing shown beside it.
        lciFrame3SMREncoursDetailDestAdresseDest2.Text = " "
        lciFrame3SMREncoursDetailDestAdresseDest2.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailDestCodePaysBDF
        ' 
        lciFrame3SMREncoursDetailDestCodePaysBDF.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestCodePaysBDF.Control = lblFrame3SMREncoursDetailDestCodePaysBDF
        lciFrame3SMREncoursDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' The country row is the last row of the recipient group, spanning 164 to 188.
        lciFrame3SMREncoursDetailDestCodePaysBDF.Location = New Point(0, 164)
        lciFrame3SMREncoursDetailDestCodePaysBDF.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailDestCodePaysBDF.MinSize = New Size(330, 24)
        lciFrame3SMREncoursDetailDestCodePaysBDF.Name = "lciFrame3SMREncoursDetailDestCodePaysBDF"
        lciFrame3SMREncoursDetailDestCodePaysBDF.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestCodePaysBDF.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestCodePaysBDF.Text = "Code pays :"
        lciFrame3SMREncoursDetailDestCodePaysBDF.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailDestCompteBancaire
        ' 
        lciFrame3SMREncoursDetailDestCompteBancaire.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestCompteBancaire.Control = lblFrame3SMREncoursDetailDestCompteBancaire
        lciFrame3SMREncoursDetailDestCompteBancaire.CustomizationFormText = "Compte bancaire :"
        ' Although declared later, CompteBancaire is placed at 58, directly after the first spacer
        ' and above IbanBban at 82.
        lciFrame3SMREncoursDetailDestCompteBancaire.Location = New Point(0, 58)
        lciFrame3SMREncoursDetailDestCompteBancaire.MaxSize = New Size(0, 24)
        ' Both account rows accept a 210-pixel minimum width, below the 330 used by the name,
        ' address and country rows.
        lciFrame3SMREncoursDetailDestCompteBancaire.MinSize = New Size(210, 24)
        lciFrame3SMREncoursDetailDestCompteBancaire.Name = "lciFrame3SMREncoursDetailDestCompteBancaire"
        lciFrame3SMREncoursDetailDestCompteBancaire.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestCompteBancaire.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SMREncoursDetailDestCompteBancaire.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailDestIbanBban
        ' 
        lciFrame3SMREncoursDetailDestIbanBban.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestIbanBban.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestIbanBban.Control = lblFrame3SMREncoursDetailDestIbanBban
        lciFrame3SMREncoursDetailDestIbanBban.CustomizationFormText = "QXBAN / BBAN :"
        lciFrame3SMREncoursDetailDestIbanBban.Location = New Point(0, 82)
        lciFrame3SMREncoursDetailDestIbanBban.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailDestIbanBban.MinSize = New Size(210, 24)
        lciFrame3SMREncoursDetailDestIbanBban.Name = "lciFrame3SMREncoursDetailDestIbanBban"
        lciFrame3SMREncoursDetailDestIbanBban.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestIbanBban.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestIbanBban.Text = "QXBAN / BBAN :"
        lciFrame3SMREncoursDetailDestIbanBban.TextSize = New Size(143, 13)
        ' 
        ' esiFrame3SMREncoursDetailDest6
        ' 
        esiFrame3SMREncoursDetailDest6.CustomizationFormText = "esiFrame3SMREncoursDetailDest6"
        ' The second 10-pixel spacer, at 106–116, separates the account rows from the address
        ' rows.
        esiFrame3SMREncoursDetailDest6.Location = New Point(0, 106)
        esiFrame3SMREncoursDetailDest6.MaxSize = New Size(0, 10)
        esiFrame3SMREncoursDetailDest6.MinSize = New Size(1, 10)
        esiFrame3SMREncoursDetailDest6.Name = "esiFrame3SMREncoursDetailDest6"
        esiFrame3SMREncoursDetailDest6.Size = New Size(500, 10)
        esiFrame3SMREncoursDetailDest6.SizeConstraintsType = SizeConstraintsType.Custom
        esiFrame3SMREncoursDetailDest6.Text = "esiFrame3SMREncoursDetailDest6"
        esiFrame3SMREncoursDetailDest6.TextSize = New Size(0, 0)
        ' 
        ' lcgFrame3SMREncoursDetailDestDetailBanque
        ' 
        lcgFrame3SMREncoursDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du destinataire"
        ' The bank group holds three rows: name, BIC and country code.
        lcgFrame3SMREncoursDetailDestDetailBanque.Items.AddRange(New BaseLayoutItem() {lciFrame3SMREncoursDetailDestNomBanque, lciFrame3SMREncoursDetailDestBIC, lciFrame3SMREncoursDetailDestCodePays})
        ' Placed directly under the recipient group (0 + 222) and sharing its 524-pixel width, so
        ' both groups move together when the splitter is dragged.
        lcgFrame3SMREncoursDetailDestDetailBanque.Location = New Point(0, 222)
        lcgFrame3SMREncoursDetailDestDetailBanque.Name = "lcgFrame3SMREncoursDetailDestDetailBanque"
        lcgFrame3SMREncoursDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Its 107-pixel height holds 73 pixels of rows plus the same caption, border and padding
        ' overhead seen in the recipient group (107 - 73 = 34).
        lcgFrame3SMREncoursDetailDestDetailBanque.Size = New Size(524, 107)
        lcgFrame3SMREncoursDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        ' 
        ' lciFrame3SMREncoursDetailDestNomBanque
        ' 
        lciFrame3SMREncoursDetailDestNomBanque.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestNomBanque.Control = lblFrame3SMREncoursDetailDestNomBanque
        lciFrame3SMREncoursDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SMREncoursDetailDestNomBanque.Location = New Point(0, 0)
        lciFrame3SMREncoursDetailDestNomBanque.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailDestNomBanque.MinSize = New Size(330, 24)
        lciFrame3SMREncoursDetailDestNomBanque.Name = "lciFrame3SMREncoursDetailDestNomBanque"
        lciFrame3SMREncoursDetailDestNomBanque.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestNomBanque.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestNomBanque.Text = "Nom :"
        lciFrame3SMREncoursDetailDestNomBanque.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailDestBIC
        ' 
        lciFrame3SMREncoursDetailDestBIC.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestBIC.Control = lblFrame3SMREncoursDetailDestBIC
        lciFrame3SMREncoursDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SMREncoursDetailDestBIC.Location = New Point(0, 24)
        lciFrame3SMREncoursDetailDestBIC.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailDestBIC.MinSize = New Size(330, 24)
        lciFrame3SMREncoursDetailDestBIC.Name = "lciFrame3SMREncoursDetailDestBIC"
        lciFrame3SMREncoursDetailDestBIC.Size = New Size(500, 24)
        lciFrame3SMREncoursDetailDestBIC.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestBIC.Text = "BIC :"
        lciFrame3SMREncoursDetailDestBIC.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailDestCodePays
        ' 
        lciFrame3SMREncoursDetailDestCodePays.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailDestCodePays.Control = lblFrame3SMREncoursDetailDestCodePays
        lciFrame3SMREncoursDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SMREncoursDetailDestCodePays.Location = New Point(0, 48)
        ' This row is 25 high, so the bank group's rows end at 48 + 25 = 73.
        lciFrame3SMREncoursDetailDestCodePays.MaxSize = New Size(0, 25)
        lciFrame3SMREncoursDetailDestCodePays.MinSize = New Size(330, 25)
        lciFrame3SMREncoursDetailDestCodePays.Name = "lciFrame3SMREncoursDetailDestCodePays"
        lciFrame3SMREncoursDetailDestCodePays.Size = New Size(500, 25)
        lciFrame3SMREncoursDetailDestCodePays.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailDestCodePays.Text = "Code pays :"
        lciFrame3SMREncoursDetailDestCodePays.TextSize = New Size(143, 13)
        ' 
        ' lcgFrame3SMREncoursDetailEurovirDetailEurovir
        ' 
        lcgFrame3SMREncoursDetailEurovirDetailEurovir.CustomizationFormText = "Détail de la demande de règlement sélectionnée"
        ' The payment request group holds six rows: five labels and the memo.
        lcgFrame3SMREncoursDetailEurovirDetailEurovir.Items.AddRange(New BaseLayoutItem() {lciFrame3SMREncoursDetailEurovirGroupe, lciFrame3SMREncoursDetailEurovirReference, lciFrame3SMREncoursDetailEurovirExecutionPrev, lciFrame3SMREncoursDetailEurovirEquivalent, lciFrame3SMREncoursDetailEurovirMontant, lciFrame3SMREncoursDetailEurovirMotif})
        ' The group starts right after the splitter: 524 + 5 = 529.
        lcgFrame3SMREncoursDetailEurovirDetailEurovir.Location = New Point(529, 0)
        lcgFrame3SMREncoursDetailEurovirDetailEurovir.Name = "lcgFrame3SMREncoursDetailEurovirDetailEurovir"
        lcgFrame3SMREncoursDetailEurovirDetailEurovir.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' At 554x216 the group's six rows end at 182, again leaving 34 pixels for caption, borders
        ' and padding.
        lcgFrame3SMREncoursDetailEurovirDetailEurovir.Size = New Size(554, 216)
        lcgFrame3SMREncoursDetailEurovirDetailEurovir.Text = "Détail de la demande de règlement"
        ' 
        ' lciFrame3SMREncoursDetailEurovirGroupe
        ' 
        lciFrame3SMREncoursDetailEurovirGroupe.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailEurovirGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailEurovirGroupe.Control = lblFrame3SMREncoursDetailEurovirGroupe
        lciFrame3SMREncoursDetailEurovirGroupe.CustomizationFormText = "Groupe :"
        ' Listed first in AddRange but placed at 96, because Location sets the vertical order:
        ' Montant, Equivalent, ExecutionPrev, Reference, Groupe, Motif.
        lciFrame3SMREncoursDetailEurovirGroupe.Location = New Point(0, 96)
        lciFrame3SMREncoursDetailEurovirGroupe.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailEurovirGroupe.MinSize = New Size(210, 24)
        lciFrame3SMREncoursDetailEurovirGroupe.Name = "lciFrame3SMREncoursDetailEurovirGroupe"
        lciFrame3SMREncoursDetailEurovirGroupe.Size = New Size(530, 24)
        lciFrame3SMREncoursDetailEurovirGroupe.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailEurovirGroupe.Text = "Groupe :"
        lciFrame3SMREncoursDetailEurovirGroupe.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailEurovirReference
        ' 
        lciFrame3SMREncoursDetailEurovirReference.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailEurovirReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailEurovirReference.Control = lblFrame3SMREncoursDetailEurovirReference
        lciFrame3SMREncoursDetailEurovirReference.CustomizationFormText = "Référence :"
        lciFrame3SMREncoursDetailEurovirReference.Location = New Point(0, 72)
        lciFrame3SMREncoursDetailEurovirReference.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailEurovirReference.MinSize = New Size(210, 24)
        lciFrame3SMREncoursDetailEurovirReference.Name = "lciFrame3SMREncoursDetailEurovirReference"
        lciFrame3SMREncoursDetailEurovirReference.Size = New Size(530, 24)
        lciFrame3SMREncoursDetailEurovirReference.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailEurovirReference.Text = "Référence :"
        lciFrame3SMREncoursDetailEurovirReference.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailEurovirExecutionPrev
        ' 
        lciFrame3SMREncoursDetailEurovirExecutionPrev.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailEurovirExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailEurovirExecutionPrev.Control = lblFrame3SMREncoursDetailEurovirExecutionPrev
        lciFrame3SMREncoursDetailEurovirExecutionPrev.CustomizationFormText = "Exécution prévisionnelle :"
        lciFrame3SMREncoursDetailEurovirExecutionPrev.Location = New Point(0, 48)
        lciFrame3SMREncoursDetailEurovirExecutionPrev.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailEurovirExecutionPrev.MinSize = New Size(210, 24)
        lciFrame3SMREncoursDetailEurovirExecutionPrev.Name = "lciFrame3SMREncoursDetailEurovirExecutionPrev"
        lciFrame3SMREncoursDetailEurovirExecutionPrev.Size = New Size(530, 24)
        lciFrame3SMREncoursDetailEurovirExecutionPrev.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailEurovirExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3SMREncoursDetailEurovirExecutionPrev.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailEurovirEquivalent
        ' 
        lciFrame3SMREncoursDetailEurovirEquivalent.Control = lblFrame3SMREncoursDetailEurovirEquivalent
        ' The Equivalent row has a blank caption and no bold font, so its value reads as a second
        ' line under Montant.
        lciFrame3SMREncoursDetailEurovirEquivalent.CustomizationFormText = " "
        lciFrame3SMREncoursDetailEurovirEquivalent.Location = New Point(0, 24)
        lciFrame3SMREncoursDetailEurovirEquivalent.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailEurovirEquivalent.MinSize = New Size(210, 24)
        lciFrame3SMREncoursDetailEurovirEquivalent.Name = "lciFrame3SMREncoursDetailEurovirEquivalent"
        lciFrame3SMREncoursDetailEurovirEquivalent.Size = New Size(530, 24)
        lciFrame3SMREncoursDetailEurovirEquivalent.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailEurovirEquivalent.Text = " "
        lciFrame3SMREncoursDetailEurovirEquivalent.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailEurovirMontant
        ' 
        lciFrame3SMREncoursDetailEurovirMontant.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailEurovirMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailEurovirMontant.Control = lblFrame3SMREncoursDetailEurovirMontant
        lciFrame3SMREncoursDetailEurovirMontant.CustomizationFormText = "Montant :"
        ' Montant is the top row of the right column.
        lciFrame3SMREncoursDetailEurovirMontant.Location = New Point(0, 0)
        lciFrame3SMREncoursDetailEurovirMontant.MaxSize = New Size(0, 24)
        lciFrame3SMREncoursDetailEurovirMontant.MinSize = New Size(210, 24)
        lciFrame3SMREncoursDetailEurovirMontant.Name = "lciFrame3SMREncoursDetailEurovirMontant"
        lciFrame3SMREncoursDetailEurovirMontant.Size = New Size(530, 24)
        lciFrame3SMREncoursDetailEurovirMontant.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailEurovirMontant.Text = "Montant :"
        lciFrame3SMREncoursDetailEurovirMontant.TextSize = New Size(143, 13)
        ' 
        ' lciFrame3SMREncoursDetailEurovirMotif
        ' 
        lciFrame3SMREncoursDetailEurovirMotif.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMREncoursDetailEurovirMotif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMREncoursDetailEurovirMotif.Control = meFrame3SMREncoursDetailEurovirMotif
        lciFrame3SMREncoursDetailEurovirMotif.CustomizationFormText = "Motif :"
        ' Motif is the last and tallest row, 120 to 182, sized to the 62-pixel height of the memo
        ' it hosts.
        lciFrame3SMREncoursDetailEurovirMotif.Location = New Point(0, 120)
        lciFrame3SMREncoursDetailEurovirMotif.MaxSize = New Size(0, 62)
        ' The memo row can narrow to 169 pixels, but its height stays at 62 because minimum and
        ' maximum heights are equal.
        lciFrame3SMREncoursDetailEurovirMotif.MinSize = New Size(169, 62)
        lciFrame3SMREncoursDetailEurovirMotif.Name = "lciFrame3SMREncoursDetailEurovirMotif"
        lciFrame3SMREncoursDetailEurovirMotif.Size = New Size(530, 62)
        lciFrame3SMREncoursDetailEurovirMotif.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3SMREncoursDetailEurovirMotif.Text = "Motif :"
        lciFrame3SMREncoursDetailEurovirMotif.TextSize = New Size(143, 13)
        ' 
        ' pcFrame3SMREncours
        ' 
        pcFrame3SMREncours.BorderStyle = BorderStyles.NoBorder
        ' The panel holds only the layout control. It is borderless and docked to fill, so the
        ' group frames are the only visible edges.
        pcFrame3SMREncours.Controls.Add(lcFrame3SMREncoursDetailDest)
        pcFrame3SMREncours.Dock = DockStyle.Fill
        pcFrame3SMREncours.Location = New Point(0, 0)
        pcFrame3SMREncours.Name = "pcFrame3SMREncours"
        pcFrame3SMREncours.Size = New Size(1083, 333)
        ' Once configured, the panel is added to the host page kpFrame3_SMR6, which attaches the
        ' whole tree to the main form.
        pcFrame3SMREncours.TabIndex = 29
        ' 
        ' kpFrame3_SMR6
        ' 
        gfrmMainForm.kpFrame3_SMR6.Controls.Add(pcFrame3SMREncours)

        'Contrôles de détail en cours uniquement
        CType(lcFrame3SMREncoursDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the layout control without forcing an immediate
        ' pass. The actual pass comes from ResumeLayout(True) on the panel and the host page at
        ' the end.
        lcFrame3SMREncoursDetailDest.ResumeLayout(False)
        ' EndInit calls follow the same order as the BeginInit calls, so each object finishes
        ' initialization only after the layout control itself has ended its own.
        CType(meFrame3SMREncoursDetailEurovirMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMREncoursDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREncoursDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SMREncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREncoursDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMREncoursDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestNomDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREncoursDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SMREncoursDetailDest6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMREncoursDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SMREncoursDetailEurovirDetailEurovir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailEurovirGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailEurovirReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailEurovirExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailEurovirEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailEurovirMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SMREncoursDetailEurovirMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel ends initialization after all layout items, so the tree it contains is
        ' complete when its layout resumes.
        CType(pcFrame3SMREncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the panel performs its pending layout, sizing the docked layout
        ' control to the panel.
        pcFrame3SMREncours.ResumeLayout(True)
        ' The host page resumes last, after every inner object has finished initialization, so its
        ' layout pass sees the complete control tree.
        gfrmMainForm.kpFrame3_SMR6.ResumeLayout(True)

    End Sub

#End Region

End Module
