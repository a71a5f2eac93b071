' Builds the read-only detail pane for the selected SEPA transfer and mounts it in
' gfrmMainForm.kpFrame3_SCT6. The captions name the transfer as selected. The single method runs
' in three phases. First it creates every label, memo, layout item, group, spacer and splitter
' into module-level fields. Next it puts each component into initialization mode with layout
' suspended, and sets positions, captions and size rules. Last it ends initialization and resumes
' layout, so the whole tree is laid out at the end rather than after each property change. The
' pane is split by a draggable splitter, with beneficiary and bank groups on the left and the
' transfer's own details on the right. Value controls are created empty; only captions get text
' here.
Imports DevExpress.XtraLayout

Partial Module Details

#Region "Détail SCT en cours (version SEPA)"
    ''' <summary>
    ''' Each call assigns new instances to the module fields and adds one more panel to
    ''' kpFrame3_SCT6. The fields then refer only to the newest set of controls.
    ''' gfrmMainForm.kpFrame3_SCT6 must already exist when this runs, because the method suspends,
    ''' fills and resumes that control without creating it.
    ''' </summary>
    Public Sub CreerDetailSCT_EN_COURS()
        ' The layout control is created first among the fields. Every value control below uses it
        ' as StyleController, and it owns the Root group that holds all layout items. Sixteen
        ' value controls follow: fifteen LabelControl instances and one MemoEdit, one for each of
        ' the sixteen LayoutControlItem objects declared after them.
        lcFrame3SCTEncoursDetailBenef = New DevExpress.XtraLayout.LayoutControl
        ' The motive is the only value shown in a MemoEdit. That gives it a 58-pixel-high area for
        ' several lines, where every other value is a single-line label 20 or 21 pixels high.
        meFrame3SCTEncoursDetailEurovirMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3SCTEncoursDetailEurovirGroupe = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailEurovirReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailEurovirExecutionPrev = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailEurovirEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailEurovirMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefIbanBban = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefAdresseBenef2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefAdresseBenef1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefNomBenef = New DevExpress.XtraEditors.LabelControl
        lblFrame3SCTEncoursDetailBenefCodeBenef = New DevExpress.XtraEditors.LabelControl
        ' This group becomes the layout control's Root. Its direct children are the three
        ' captioned groups, the splitter and two empty spacers, as set in the AddRange call
        ' further down.
        lcgFrame3SCTEncoursDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        ' Empty space items have no control of their own. Here they only fill the leftover parts
        ' of the grid, such as the 4-pixel strip under the bank group and the area under the
        ' transfer group, so the children tile the root exactly.
        esiFrame3SCTEncoursDetailBenef4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter is the only item the user can drag. It separates the left column
        ' (beneficiary and bank) from the right column (transfer).
        siFrame3SCTEncours1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3SCTEncoursDetailBenef5 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The beneficiary group holds seven captioned items and two fixed-height spacers. The bank
        ' group and the transfer group declared below follow the same pattern of one
        ' LayoutControlItem per value control.
        lcgFrame3SCTEncoursDetailBenefDetailBenef = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SCTEncoursDetailBenefCodeBenef = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailBenefNomBenef = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SCTEncoursDetailBenef1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SCTEncoursDetailBenefAdresseBenef1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailBenefAdresseBenef2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailBenefCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailBenefCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailBenefIbanBban = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SCTEncoursDetailBenef6 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SCTEncoursDetailBenefDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SCTEncoursDetailBenefNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailBenefBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailBenefCodePays = New DevExpress.XtraLayout.LayoutControlItem
        ' The transfer group holds six items: five labels and the motive memo.
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SCTEncoursDetailEurovirGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailEurovirReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailEurovirExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailEurovirEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailEurovirMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTEncoursDetailEurovirMotif = New DevExpress.XtraLayout.LayoutControlItem
        ' The panel is the outermost piece built here. It wraps the layout control and is what
        ' actually gets added to the main form.
        pcFrame3SCTEncours = New DevExpress.XtraEditors.PanelControl
        ' Every component that implements ISupportInitialize gets BeginInit here and a matching
        ' EndInit at the end of the method. This lets the DevExpress components hold back
        ' recalculation while many properties change. Adding a new component means adding it to
        ' both lists, in the same relative place.
        CType(lcFrame3SCTEncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the layout control's own layout keeps it from re-laying out its children
        ' after each Controls.Add and each property set below.
        lcFrame3SCTEncoursDetailBenef.SuspendLayout()
        ' For the memo it is the Properties object that goes into initialization mode, not the
        ' editor itself; the matching EndInit below uses the same Properties object.
        CType(meFrame3SCTEncoursDetailEurovirMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEncoursDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEncoursDetailBenef4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SCTEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEncoursDetailBenef5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEncoursDetailBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SCTEncoursDetailBenef6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SCTEncoursDetailEurovirDetailEurovir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailEurovirGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailEurovirReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailEurovirExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailEurovirEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailEurovirMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTEncoursDetailEurovirMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SCTEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is suspended because the layout control is added to it further down. Without
        ' the suspension, that Add would trigger a layout pass on a half-configured child.
        pcFrame3SCTEncours.SuspendLayout()
        ' The host on the main form is suspended with SuspendLayout only and gets no BeginInit.
        ' For that reason no EndInit is issued for it below, only ResumeLayout(True).
        gfrmMainForm.kpFrame3_SCT6.SuspendLayout()
        '
        'lcFrame3SCTEncoursDetailBenef
        '
        lcFrame3SCTEncoursDetailBenef.AllowCustomizationMenu = False
        ' Every value control is parented to the layout control through these Add calls. Where
        ' each one appears is decided by the LayoutControlItem that references it through its
        ' Control property further down, not by the order of these calls.
        lcFrame3SCTEncoursDetailBenef.Controls.Add(meFrame3SCTEncoursDetailEurovirMotif)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailEurovirGroupe)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailEurovirReference)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailEurovirExecutionPrev)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailEurovirEquivalent)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailEurovirMontant)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefIbanBban)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefCompteBancaire)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefCodePays)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefBIC)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefNomBanque)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefCodePaysBDF)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefAdresseBenef2)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefAdresseBenef1)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefNomBenef)
        lcFrame3SCTEncoursDetailBenef.Controls.Add(lblFrame3SCTEncoursDetailBenefCodeBenef)
        ' Fill docking means the 1083 by 333 size set below is only the design size. At run time
        ' the layout control takes the panel's size, and its items stretch or shrink within their
        ' MinSize and MaxSize rules.
        lcFrame3SCTEncoursDetailBenef.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SCTEncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcFrame3SCTEncoursDetailBenef.Name = "lcFrame3SCTEncoursDetailBenef"
        ' Assigning Root ties the group configured further down to this control. Group locations
        ' are relative to the root; item locations are relative to the group that contains them.
        lcFrame3SCTEncoursDetailBenef.Root = lcgFrame3SCTEncoursDetailBenef
        ' The root group below is given the same size, 1083 by 333, and its children are sized to
        ' add up to exactly that.
        lcFrame3SCTEncoursDetailBenef.Size = New System.Drawing.Size(1083, 333)
        lcFrame3SCTEncoursDetailBenef.TabIndex = 2
        lcFrame3SCTEncoursDetailBenef.Text = "LayoutControl1"
        '
        'meFrame3SCTEncoursDetailEurovirMotif
        '
        meFrame3SCTEncoursDetailEurovirMotif.Location = New System.Drawing.Point(690, 152)
        meFrame3SCTEncoursDetailEurovirMotif.Name = "meFrame3SCTEncoursDetailEurovirMotif"
        ' The light back colour is always stored, but it is only used when
        ' TurboDLL.General.gblnAfficherLogoTurbo is True at the moment the next line runs. The
        ' Boolean is copied, so changing that flag later does not update this memo.
        meFrame3SCTEncoursDetailEurovirMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        meFrame3SCTEncoursDetailEurovirMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' Having no border, being read-only and showing no scroll bars make the memo look like the
        ' labels around it. Text that does not fit its 58-pixel height gets no scroll bar.
        meFrame3SCTEncoursDetailEurovirMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3SCTEncoursDetailEurovirMotif.Properties.ReadOnly = True
        meFrame3SCTEncoursDetailEurovirMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' The memo's 379 by 58 size is its item's 530 by 62 minus the 143-pixel caption and a few
        ' pixels of item padding: 530 - 143 - 8 = 379 and 62 - 4 = 58. Every label in the right
        ' column is 379 wide by the same rule.
        meFrame3SCTEncoursDetailEurovirMotif.Size = New System.Drawing.Size(379, 58)
        ' StyleController makes the editor take its look and feel from the layout control. All
        ' sixteen value controls point at the same controller, so they share one style.
        meFrame3SCTEncoursDetailEurovirMotif.StyleController = lcFrame3SCTEncoursDetailBenef
        meFrame3SCTEncoursDetailEurovirMotif.TabIndex = 28
        '
        'lblFrame3SCTEncoursDetailEurovirGroupe
        '
        lblFrame3SCTEncoursDetailEurovirGroupe.Location = New System.Drawing.Point(690, 128)
        lblFrame3SCTEncoursDetailEurovirGroupe.Name = "lblFrame3SCTEncoursDetailEurovirGroupe"
        ' Each label is 20 high inside a 24-pixel item. The 4 pixels are the item's own padding,
        ' the same gap seen on the memo.
        lblFrame3SCTEncoursDetailEurovirGroupe.Size = New System.Drawing.Size(379, 20)
        lblFrame3SCTEncoursDetailEurovirGroupe.StyleController = lcFrame3SCTEncoursDetailBenef
        ' Tab indexes 23 to 28 in the right column run from top (Montant, 23) to bottom (Motif,
        ' 28), matching screen order.
        lblFrame3SCTEncoursDetailEurovirGroupe.TabIndex = 27
        '
        'lblFrame3SCTEncoursDetailEurovirReference
        '
        lblFrame3SCTEncoursDetailEurovirReference.Location = New System.Drawing.Point(690, 104)
        lblFrame3SCTEncoursDetailEurovirReference.Name = "lblFrame3SCTEncoursDetailEurovirReference"
        lblFrame3SCTEncoursDetailEurovirReference.Size = New System.Drawing.Size(379, 20)
        lblFrame3SCTEncoursDetailEurovirReference.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailEurovirReference.TabIndex = 26
        '
        'lblFrame3SCTEncoursDetailEurovirExecutionPrev
        '
        lblFrame3SCTEncoursDetailEurovirExecutionPrev.Location = New System.Drawing.Point(690, 80)
        lblFrame3SCTEncoursDetailEurovirExecutionPrev.Name = "lblFrame3SCTEncoursDetailEurovirExecutionPrev"
        lblFrame3SCTEncoursDetailEurovirExecutionPrev.Size = New System.Drawing.Size(379, 20)
        lblFrame3SCTEncoursDetailEurovirExecutionPrev.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailEurovirExecutionPrev.TabIndex = 25
        '
        'lblFrame3SCTEncoursDetailEurovirEquivalent
        '
        lblFrame3SCTEncoursDetailEurovirEquivalent.Location = New System.Drawing.Point(690, 56)
        lblFrame3SCTEncoursDetailEurovirEquivalent.Name = "lblFrame3SCTEncoursDetailEurovirEquivalent"
        lblFrame3SCTEncoursDetailEurovirEquivalent.Size = New System.Drawing.Size(379, 20)
        lblFrame3SCTEncoursDetailEurovirEquivalent.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailEurovirEquivalent.TabIndex = 24
        '
        'lblFrame3SCTEncoursDetailEurovirMontant
        '
        lblFrame3SCTEncoursDetailEurovirMontant.Location = New System.Drawing.Point(690, 32)
        lblFrame3SCTEncoursDetailEurovirMontant.Name = "lblFrame3SCTEncoursDetailEurovirMontant"
        lblFrame3SCTEncoursDetailEurovirMontant.Size = New System.Drawing.Size(379, 20)
        lblFrame3SCTEncoursDetailEurovirMontant.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailEurovirMontant.TabIndex = 23
        '
        'lblFrame3SCTEncoursDetailBenefIbanBban
        '
        lblFrame3SCTEncoursDetailBenefIbanBban.Location = New System.Drawing.Point(161, 114)
        lblFrame3SCTEncoursDetailBenefIbanBban.Name = "lblFrame3SCTEncoursDetailBenefIbanBban"
        lblFrame3SCTEncoursDetailBenefIbanBban.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefIbanBban.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefIbanBban.TabIndex = 22
        '
        'lblFrame3SCTEncoursDetailBenefCompteBancaire
        '
        lblFrame3SCTEncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(161, 90)
        lblFrame3SCTEncoursDetailBenefCompteBancaire.Name = "lblFrame3SCTEncoursDetailBenefCompteBancaire"
        lblFrame3SCTEncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefCompteBancaire.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefCompteBancaire.TabIndex = 21
        '
        'lblFrame3SCTEncoursDetailBenefCodePays
        '
        lblFrame3SCTEncoursDetailBenefCodePays.Location = New System.Drawing.Point(161, 302)
        lblFrame3SCTEncoursDetailBenefCodePays.Name = "lblFrame3SCTEncoursDetailBenefCodePays"
        lblFrame3SCTEncoursDetailBenefCodePays.Size = New System.Drawing.Size(349, 21)
        lblFrame3SCTEncoursDetailBenefCodePays.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefCodePays.TabIndex = 19
        '
        'lblFrame3SCTEncoursDetailBenefBIC
        '
        lblFrame3SCTEncoursDetailBenefBIC.Location = New System.Drawing.Point(161, 278)
        lblFrame3SCTEncoursDetailBenefBIC.Name = "lblFrame3SCTEncoursDetailBenefBIC"
        lblFrame3SCTEncoursDetailBenefBIC.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefBIC.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefBIC.TabIndex = 18
        '
        'lblFrame3SCTEncoursDetailBenefNomBanque
        '
        lblFrame3SCTEncoursDetailBenefNomBanque.Location = New System.Drawing.Point(161, 254)
        lblFrame3SCTEncoursDetailBenefNomBanque.Name = "lblFrame3SCTEncoursDetailBenefNomBanque"
        lblFrame3SCTEncoursDetailBenefNomBanque.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefNomBanque.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefNomBanque.TabIndex = 14
        '
        'lblFrame3SCTEncoursDetailBenefCodePaysBDF
        '
        lblFrame3SCTEncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(161, 196)
        lblFrame3SCTEncoursDetailBenefCodePaysBDF.Name = "lblFrame3SCTEncoursDetailBenefCodePaysBDF"
        lblFrame3SCTEncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefCodePaysBDF.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefCodePaysBDF.TabIndex = 13
        '
        'lblFrame3SCTEncoursDetailBenefAdresseBenef2
        '
        lblFrame3SCTEncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(161, 172)
        lblFrame3SCTEncoursDetailBenefAdresseBenef2.Name = "lblFrame3SCTEncoursDetailBenefAdresseBenef2"
        lblFrame3SCTEncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefAdresseBenef2.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefAdresseBenef2.TabIndex = 9
        '
        'lblFrame3SCTEncoursDetailBenefAdresseBenef1
        '
        lblFrame3SCTEncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(161, 148)
        lblFrame3SCTEncoursDetailBenefAdresseBenef1.Name = "lblFrame3SCTEncoursDetailBenefAdresseBenef1"
        lblFrame3SCTEncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefAdresseBenef1.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefAdresseBenef1.TabIndex = 8
        '
        'lblFrame3SCTEncoursDetailBenefNomBenef
        '
        lblFrame3SCTEncoursDetailBenefNomBenef.Location = New System.Drawing.Point(161, 56)
        lblFrame3SCTEncoursDetailBenefNomBenef.Name = "lblFrame3SCTEncoursDetailBenefNomBenef"
        lblFrame3SCTEncoursDetailBenefNomBenef.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefNomBenef.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefNomBenef.TabIndex = 5
        '
        'lblFrame3SCTEncoursDetailBenefCodeBenef
        '
        lblFrame3SCTEncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(161, 32)
        lblFrame3SCTEncoursDetailBenefCodeBenef.Name = "lblFrame3SCTEncoursDetailBenefCodeBenef"
        lblFrame3SCTEncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(349, 20)
        lblFrame3SCTEncoursDetailBenefCodeBenef.StyleController = lcFrame3SCTEncoursDetailBenef
        lblFrame3SCTEncoursDetailBenefCodeBenef.TabIndex = 4
        '
        'lcgFrame3SCTEncoursDetailBenef
        '
        lcgFrame3SCTEncoursDetailBenef.CustomizationFormText = "Root"
        lcgFrame3SCTEncoursDetailBenef.GroupBordersVisible = False
        ' The children tile the 1083 by 333 root exactly. Widths across the pane are 524 for the
        ' left column, 5 for the splitter and 554 for the right column (524 + 5 + 554 = 1083).
        ' Heights down the left column are 222 + 107 + 4 = 333, and down the right column 216 +
        ' 117 = 333. Resizing any child means adjusting its neighbours so these sums still hold.
        lcgFrame3SCTEncoursDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SCTEncoursDetailBenef4, siFrame3SCTEncours1, esiFrame3SCTEncoursDetailBenef5, lcgFrame3SCTEncoursDetailBenefDetailBenef, lcgFrame3SCTEncoursDetailBenefDetailBanque, lcgFrame3SCTEncoursDetailEurovirDetailEurovir})
        lcgFrame3SCTEncoursDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTEncoursDetailBenef.Name = "Root"
        lcgFrame3SCTEncoursDetailBenef.Size = New System.Drawing.Size(1083, 333)
        ' Zero spacing is what lets the sizes above add up without gaps between the root's
        ' children.
        lcgFrame3SCTEncoursDetailBenef.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SCTEncoursDetailBenef.Text = "Root"
        lcgFrame3SCTEncoursDetailBenef.TextVisible = False
        '
        'esiFrame3SCTEncoursDetailBenef4
        '
        esiFrame3SCTEncoursDetailBenef4.CustomizationFormText = "EmptySpaceItem2"
        ' This spacer fills the bottom of the left column, from y 329 to 333: 333 minus the 222 of
        ' the beneficiary group minus the 107 of the bank group leaves 4 pixels.
        esiFrame3SCTEncoursDetailBenef4.Location = New System.Drawing.Point(0, 329)
        esiFrame3SCTEncoursDetailBenef4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SCTEncoursDetailBenef4.Name = "esiFrame3SCTEncoursDetailBenef4"
        esiFrame3SCTEncoursDetailBenef4.Size = New System.Drawing.Size(524, 4)
        ' The Custom size constraint type is what makes MinSize and MaxSize take effect. Here it
        ' lets the spacer shrink to 1 by 1 when the pane gets smaller.
        esiFrame3SCTEncoursDetailBenef4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEncoursDetailBenef4.Text = "esiFrame3SCTEncoursDetailBenef4"
        esiFrame3SCTEncoursDetailBenef4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SCTEncours1
        '
        siFrame3SCTEncours1.AllowHotTrack = True
        siFrame3SCTEncours1.CustomizationFormText = "SplitterItem1"
        ' The splitter is placed at x 524, right where the left column ends, and takes 5 pixels of
        ' width over the full 333-pixel height.
        siFrame3SCTEncours1.Location = New System.Drawing.Point(524, 0)
        siFrame3SCTEncours1.Name = "siFrame3SCTEncours1"
        siFrame3SCTEncours1.Size = New System.Drawing.Size(5, 333)
        '
        'esiFrame3SCTEncoursDetailBenef5
        '
        esiFrame3SCTEncoursDetailBenef5.CustomizationFormText = "EmptySpaceItem6"
        ' This spacer fills the right column below the transfer group: 216 + 117 = 333. Its
        ' MinSize of 110 by 30 keeps at least 30 pixels of blank area there when the pane is made
        ' shorter.
        esiFrame3SCTEncoursDetailBenef5.Location = New System.Drawing.Point(529, 216)
        esiFrame3SCTEncoursDetailBenef5.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3SCTEncoursDetailBenef5.Name = "esiFrame3SCTEncoursDetailBenef5"
        esiFrame3SCTEncoursDetailBenef5.Size = New System.Drawing.Size(554, 117)
        esiFrame3SCTEncoursDetailBenef5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEncoursDetailBenef5.Text = "esiFrame3SCTEncoursDetailBenef5"
        esiFrame3SCTEncoursDetailBenef5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SCTEncoursDetailBenefDetailBenef
        '
        lcgFrame3SCTEncoursDetailBenefDetailBenef.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' The AddRange order is not the screen order. On screen the rows run: code, name, spacer,
        ' account, IBAN/BBAN, spacer, two address lines, then country code. Each item's Location
        ' sets its row.
        lcgFrame3SCTEncoursDetailBenefDetailBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTEncoursDetailBenefCodeBenef, lciFrame3SCTEncoursDetailBenefNomBenef, esiFrame3SCTEncoursDetailBenef1, lciFrame3SCTEncoursDetailBenefAdresseBenef1, lciFrame3SCTEncoursDetailBenefAdresseBenef2, lciFrame3SCTEncoursDetailBenefCodePaysBDF, lciFrame3SCTEncoursDetailBenefCompteBancaire, lciFrame3SCTEncoursDetailBenefIbanBban, esiFrame3SCTEncoursDetailBenef6})
        lcgFrame3SCTEncoursDetailBenefDetailBenef.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTEncoursDetailBenefDetailBenef.Name = "lcgFrame3SCTEncoursDetailBenefDetailBenef"
        ' A padding of 9 pixels left and right and 1 pixel top and bottom leaves room for the
        ' 500-wide items inside the 524-wide group, together with the group frame.
        lcgFrame3SCTEncoursDetailBenefDetailBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The items end at y 188 (the last row at 164 plus 24). The rest of the group's 222-pixel
        ' height goes to its caption, frame and padding.
        lcgFrame3SCTEncoursDetailBenefDetailBenef.Size = New System.Drawing.Size(524, 222)
        lcgFrame3SCTEncoursDetailBenefDetailBenef.Text = "Détail du bénéficiaire lié au virement SEPA sélectionné"
        '
        'lciFrame3SCTEncoursDetailBenefCodeBenef
        '
        lciFrame3SCTEncoursDetailBenefCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefCodeBenef.Control = lblFrame3SCTEncoursDetailBenefCodeBenef
        lciFrame3SCTEncoursDetailBenefCodeBenef.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SCTEncoursDetailBenefCodeBenef.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unbounded while the height is fixed at 24, because
        ' MaxSize and MinSize heights are equal. A minimum width of 330 limits how far the
        ' splitter can narrow this row.
        lciFrame3SCTEncoursDetailBenefCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefCodeBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTEncoursDetailBenefCodeBenef.Name = "lciFrame3SCTEncoursDetailBenefCodeBenef"
        ' Items are 500 wide at design size. The label inside is 349 wide, which is 500 minus the
        ' 143-pixel caption minus 8 pixels of item padding.
        lciFrame3SCTEncoursDetailBenefCodeBenef.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefCodeBenef.Text = "Code bénéficiaire :"
        ' Each caption in the pane reserves 143 pixels, forming one aligned caption column. That
        ' is why every value control starts at the same x offset within its group. Changing one
        ' TextSize would break that alignment.
        lciFrame3SCTEncoursDetailBenefCodeBenef.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailBenefNomBenef
        '
        lciFrame3SCTEncoursDetailBenefNomBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefNomBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefNomBenef.Control = lblFrame3SCTEncoursDetailBenefNomBenef
        lciFrame3SCTEncoursDetailBenefNomBenef.CustomizationFormText = "LayoutControlItem2"
        ' The name row starts at y 24, directly under the code row, which takes y 0 to 24.
        lciFrame3SCTEncoursDetailBenefNomBenef.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTEncoursDetailBenefNomBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefNomBenef.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTEncoursDetailBenefNomBenef.Name = "lciFrame3SCTEncoursDetailBenefNomBenef"
        lciFrame3SCTEncoursDetailBenefNomBenef.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefNomBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefNomBenef.Text = "Nom ou raison sociale :"
        lciFrame3SCTEncoursDetailBenefNomBenef.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SCTEncoursDetailBenef1
        '
        esiFrame3SCTEncoursDetailBenef1.CustomizationFormText = "EmptySpaceItem3"
        ' This spacer has equal minimum and maximum heights of 10, so it stays a fixed 10-pixel
        ' gap between the identity rows (y 0 to 48) and the account rows (from y 58).
        esiFrame3SCTEncoursDetailBenef1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SCTEncoursDetailBenef1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SCTEncoursDetailBenef1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SCTEncoursDetailBenef1.Name = "esiFrame3SCTEncoursDetailBenef1"
        esiFrame3SCTEncoursDetailBenef1.Size = New System.Drawing.Size(500, 10)
        esiFrame3SCTEncoursDetailBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEncoursDetailBenef1.Text = "esiFrame3SCTEncoursDetailBenef1"
        esiFrame3SCTEncoursDetailBenef1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SCTEncoursDetailBenefAdresseBenef1
        '
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.Control = lblFrame3SCTEncoursDetailBenefAdresseBenef1
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.CustomizationFormText = "LayoutControlItem5"
        ' The address block starts at y 116, just after the second 10-pixel spacer that runs from
        ' 106 to 116.
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.Location = New System.Drawing.Point(0, 116)
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.Name = "lciFrame3SCTEncoursDetailBenefAdresseBenef1"
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.Text = "Adresse :"
        lciFrame3SCTEncoursDetailBenefAdresseBenef1.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailBenefAdresseBenef2
        '
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.Control = lblFrame3SCTEncoursDetailBenefAdresseBenef2
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.Location = New System.Drawing.Point(0, 140)
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.MaxSize = New System.Drawing.Size(0, 24)
        ' A minimum width of 334 is four pixels more than the 330 of its siblings. In a single
        ' vertical stack the widest minimum governs, so this row sets how narrow the beneficiary
        ' group can become.
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.Name = "lciFrame3SCTEncoursDetailBenefAdresseBenef2"
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3SCTEncoursDetailBenefAdresseBenef2.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailBenefCodePaysBDF
        '
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.Control = lblFrame3SCTEncoursDetailBenefCodePaysBDF
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' This is the bottom row of the beneficiary group, from y 164 to 188.
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.Location = New System.Drawing.Point(0, 164)
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.Name = "lciFrame3SCTEncoursDetailBenefCodePaysBDF"
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.Text = "Code pays :"
        lciFrame3SCTEncoursDetailBenefCodePaysBDF.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailBenefCompteBancaire
        '
        lciFrame3SCTEncoursDetailBenefCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefCompteBancaire.Control = lblFrame3SCTEncoursDetailBenefCompteBancaire
        ' A minimum width of 210 is lower than most rows. It does not let the column get narrower,
        ' though, since the 334 minimum of the second address row in the same group still governs.
        lciFrame3SCTEncoursDetailBenefCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3SCTEncoursDetailBenefCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3SCTEncoursDetailBenefCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTEncoursDetailBenefCompteBancaire.Name = "lciFrame3SCTEncoursDetailBenefCompteBancaire"
        lciFrame3SCTEncoursDetailBenefCompteBancaire.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SCTEncoursDetailBenefCompteBancaire.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailBenefIbanBban
        '
        lciFrame3SCTEncoursDetailBenefIbanBban.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefIbanBban.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefIbanBban.Control = lblFrame3SCTEncoursDetailBenefIbanBban
        lciFrame3SCTEncoursDetailBenefIbanBban.CustomizationFormText = "IBAN / BBAN :"
        ' The IBAN/BBAN row at y 82 directly follows the account row at 58. The fixed spacer then
        ' starts at 106.
        lciFrame3SCTEncoursDetailBenefIbanBban.Location = New System.Drawing.Point(0, 82)
        lciFrame3SCTEncoursDetailBenefIbanBban.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefIbanBban.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTEncoursDetailBenefIbanBban.Name = "lciFrame3SCTEncoursDetailBenefIbanBban"
        lciFrame3SCTEncoursDetailBenefIbanBban.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefIbanBban.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefIbanBban.Text = "IBAN / BBAN :"
        lciFrame3SCTEncoursDetailBenefIbanBban.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SCTEncoursDetailBenef6
        '
        esiFrame3SCTEncoursDetailBenef6.CustomizationFormText = "esiFrame3SCTEncoursDetailBenef6"
        ' The second spacer at y 106, fixed at 10 pixels high, separates the account rows from the
        ' address block.
        esiFrame3SCTEncoursDetailBenef6.Location = New System.Drawing.Point(0, 106)
        esiFrame3SCTEncoursDetailBenef6.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SCTEncoursDetailBenef6.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SCTEncoursDetailBenef6.Name = "esiFrame3SCTEncoursDetailBenef6"
        esiFrame3SCTEncoursDetailBenef6.Size = New System.Drawing.Size(500, 10)
        esiFrame3SCTEncoursDetailBenef6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SCTEncoursDetailBenef6.Text = "esiFrame3SCTEncoursDetailBenef6"
        esiFrame3SCTEncoursDetailBenef6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SCTEncoursDetailBenefDetailBanque
        '
        lcgFrame3SCTEncoursDetailBenefDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        lcgFrame3SCTEncoursDetailBenefDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTEncoursDetailBenefNomBanque, lciFrame3SCTEncoursDetailBenefBIC, lciFrame3SCTEncoursDetailBenefCodePays})
        lcgFrame3SCTEncoursDetailBenefDetailBanque.Location = New System.Drawing.Point(0, 222)
        lcgFrame3SCTEncoursDetailBenefDetailBanque.Name = "lcgFrame3SCTEncoursDetailBenefDetailBanque"
        ' It uses the same 9-pixel side padding as the other two captioned groups, so captions
        ' line up across the left column.
        lcgFrame3SCTEncoursDetailBenefDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SCTEncoursDetailBenefDetailBanque.Size = New System.Drawing.Size(524, 107)
        lcgFrame3SCTEncoursDetailBenefDetailBanque.Text = "Détail de la banque du bénéficiaire"
        '
        'lciFrame3SCTEncoursDetailBenefNomBanque
        '
        lciFrame3SCTEncoursDetailBenefNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefNomBanque.Control = lblFrame3SCTEncoursDetailBenefNomBanque
        lciFrame3SCTEncoursDetailBenefNomBanque.CustomizationFormText = "LayoutControlItem11"
        ' The bank name is the first row of the bank group at y 0, followed by BIC at 24 and
        ' country code at 48.
        lciFrame3SCTEncoursDetailBenefNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTEncoursDetailBenefNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTEncoursDetailBenefNomBanque.Name = "lciFrame3SCTEncoursDetailBenefNomBanque"
        lciFrame3SCTEncoursDetailBenefNomBanque.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefNomBanque.Text = "Nom :"
        lciFrame3SCTEncoursDetailBenefNomBanque.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailBenefBIC
        '
        lciFrame3SCTEncoursDetailBenefBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefBIC.Control = lblFrame3SCTEncoursDetailBenefBIC
        lciFrame3SCTEncoursDetailBenefBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SCTEncoursDetailBenefBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTEncoursDetailBenefBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailBenefBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SCTEncoursDetailBenefBIC.Name = "lciFrame3SCTEncoursDetailBenefBIC"
        lciFrame3SCTEncoursDetailBenefBIC.Size = New System.Drawing.Size(500, 24)
        lciFrame3SCTEncoursDetailBenefBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefBIC.Text = "BIC :"
        lciFrame3SCTEncoursDetailBenefBIC.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailBenefCodePays
        '
        lciFrame3SCTEncoursDetailBenefCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailBenefCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailBenefCodePays.Control = lblFrame3SCTEncoursDetailBenefCodePays
        lciFrame3SCTEncoursDetailBenefCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SCTEncoursDetailBenefCodePays.Location = New System.Drawing.Point(0, 48)
        ' Maximum and minimum heights of 25 fix this row at one pixel taller than the others. That
        ' is why its label is 21 high instead of 20.
        lciFrame3SCTEncoursDetailBenefCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SCTEncoursDetailBenefCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3SCTEncoursDetailBenefCodePays.Name = "lciFrame3SCTEncoursDetailBenefCodePays"
        lciFrame3SCTEncoursDetailBenefCodePays.Size = New System.Drawing.Size(500, 25)
        lciFrame3SCTEncoursDetailBenefCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailBenefCodePays.Text = "Code pays :"
        lciFrame3SCTEncoursDetailBenefCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'lcgFrame3SCTEncoursDetailEurovirDetailEurovir
        '
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir.CustomizationFormText = "Détail du virement SEPA sélectionné"
        ' As in the left groups, the item list order is not the screen order. From top to bottom
        ' the rows are amount, blank-caption row, planned execution, reference, group, then
        ' motive.
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTEncoursDetailEurovirGroupe, lciFrame3SCTEncoursDetailEurovirReference, lciFrame3SCTEncoursDetailEurovirExecutionPrev, lciFrame3SCTEncoursDetailEurovirEquivalent, lciFrame3SCTEncoursDetailEurovirMontant, lciFrame3SCTEncoursDetailEurovirMotif})
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir.Location = New System.Drawing.Point(529, 0)
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir.Name = "lcgFrame3SCTEncoursDetailEurovirDetailEurovir"
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir.Size = New System.Drawing.Size(554, 216)
        lcgFrame3SCTEncoursDetailEurovirDetailEurovir.Text = "Détail du virement SEPA"
        '
        'lciFrame3SCTEncoursDetailEurovirGroupe
        '
        lciFrame3SCTEncoursDetailEurovirGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailEurovirGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailEurovirGroupe.Control = lblFrame3SCTEncoursDetailEurovirGroupe
        lciFrame3SCTEncoursDetailEurovirGroupe.CustomizationFormText = "Groupe :"
        ' The group row is at y 96, the last single-line row before the motive memo starts at 120.
        lciFrame3SCTEncoursDetailEurovirGroupe.Location = New System.Drawing.Point(0, 96)
        lciFrame3SCTEncoursDetailEurovirGroupe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailEurovirGroupe.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTEncoursDetailEurovirGroupe.Name = "lciFrame3SCTEncoursDetailEurovirGroupe"
        lciFrame3SCTEncoursDetailEurovirGroupe.Size = New System.Drawing.Size(530, 24)
        lciFrame3SCTEncoursDetailEurovirGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailEurovirGroupe.Text = "Groupe :"
        lciFrame3SCTEncoursDetailEurovirGroupe.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailEurovirReference
        '
        lciFrame3SCTEncoursDetailEurovirReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailEurovirReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailEurovirReference.Control = lblFrame3SCTEncoursDetailEurovirReference
        lciFrame3SCTEncoursDetailEurovirReference.CustomizationFormText = "Référence :"
        ' The reference row is at y 72, between planned execution (48) and group (96).
        lciFrame3SCTEncoursDetailEurovirReference.Location = New System.Drawing.Point(0, 72)
        lciFrame3SCTEncoursDetailEurovirReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailEurovirReference.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTEncoursDetailEurovirReference.Name = "lciFrame3SCTEncoursDetailEurovirReference"
        lciFrame3SCTEncoursDetailEurovirReference.Size = New System.Drawing.Size(530, 24)
        lciFrame3SCTEncoursDetailEurovirReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailEurovirReference.Text = "Référence :"
        lciFrame3SCTEncoursDetailEurovirReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailEurovirExecutionPrev
        '
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.Control = lblFrame3SCTEncoursDetailEurovirExecutionPrev
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.CustomizationFormText = "Exécution prévisionnelle :"
        ' The planned execution row is at y 48, the third row of the transfer group.
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.Location = New System.Drawing.Point(0, 48)
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.Name = "lciFrame3SCTEncoursDetailEurovirExecutionPrev"
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.Size = New System.Drawing.Size(530, 24)
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3SCTEncoursDetailEurovirExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailEurovirEquivalent
        '
        lciFrame3SCTEncoursDetailEurovirEquivalent.Control = lblFrame3SCTEncoursDetailEurovirEquivalent
        lciFrame3SCTEncoursDetailEurovirEquivalent.CustomizationFormText = " "
        lciFrame3SCTEncoursDetailEurovirEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SCTEncoursDetailEurovirEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailEurovirEquivalent.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTEncoursDetailEurovirEquivalent.Name = "lciFrame3SCTEncoursDetailEurovirEquivalent"
        lciFrame3SCTEncoursDetailEurovirEquivalent.Size = New System.Drawing.Size(530, 24)
        lciFrame3SCTEncoursDetailEurovirEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailEurovirEquivalent.Text = " "
        lciFrame3SCTEncoursDetailEurovirEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailEurovirMontant
        '
        lciFrame3SCTEncoursDetailEurovirMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailEurovirMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailEurovirMontant.Control = lblFrame3SCTEncoursDetailEurovirMontant
        lciFrame3SCTEncoursDetailEurovirMontant.CustomizationFormText = "Montant :"
        lciFrame3SCTEncoursDetailEurovirMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTEncoursDetailEurovirMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SCTEncoursDetailEurovirMontant.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SCTEncoursDetailEurovirMontant.Name = "lciFrame3SCTEncoursDetailEurovirMontant"
        lciFrame3SCTEncoursDetailEurovirMontant.Size = New System.Drawing.Size(530, 24)
        lciFrame3SCTEncoursDetailEurovirMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailEurovirMontant.Text = "Montant :"
        lciFrame3SCTEncoursDetailEurovirMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SCTEncoursDetailEurovirMotif
        '
        lciFrame3SCTEncoursDetailEurovirMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTEncoursDetailEurovirMotif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTEncoursDetailEurovirMotif.Control = meFrame3SCTEncoursDetailEurovirMotif
        lciFrame3SCTEncoursDetailEurovirMotif.CustomizationFormText = "Motif :"
        lciFrame3SCTEncoursDetailEurovirMotif.Location = New System.Drawing.Point(0, 120)
        lciFrame3SCTEncoursDetailEurovirMotif.MaxSize = New System.Drawing.Size(0, 62)
        ' A minimum width of 169 is the smallest in the transfer group. The 210 minimum of the
        ' label rows therefore governs how narrow the right column can become.
        lciFrame3SCTEncoursDetailEurovirMotif.MinSize = New System.Drawing.Size(169, 62)
        lciFrame3SCTEncoursDetailEurovirMotif.Name = "lciFrame3SCTEncoursDetailEurovirMotif"
        lciFrame3SCTEncoursDetailEurovirMotif.Size = New System.Drawing.Size(530, 62)
        lciFrame3SCTEncoursDetailEurovirMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTEncoursDetailEurovirMotif.Text = "Motif :"
        lciFrame3SCTEncoursDetailEurovirMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'pcFrame3SCTEncours
        '
        pcFrame3SCTEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SCTEncours.Controls.Add(lcFrame3SCTEncoursDetailBenef)
        pcFrame3SCTEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SCTEncours.Location = New System.Drawing.Point(0, 0)
        pcFrame3SCTEncours.Name = "pcFrame3SCTEncours"
        pcFrame3SCTEncours.Size = New System.Drawing.Size(1083, 333)
        pcFrame3SCTEncours.TabIndex = 29
        '
        'gfrmMainForm.kpFrame3_SCT6
        '
        gfrmMainForm.kpFrame3_SCT6.Controls.Add(pcFrame3SCTEncours)
        ' EndInit follows the same order as the BeginInit calls, starting with the layout control.
        ' Each component ends its initialization after all of its properties and children are set.
        CType(lcFrame3SCTEncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with False lifts the suspension without forcing an immediate layout pass. The
        ' layout is left to the ResumeLayout(True) calls on the panel and host at the end.
        lcFrame3SCTEncoursDetailBenef.ResumeLayout(False)
        ' The memo's Properties object leaves initialization mode here, after its appearance,
        ' read-only flag and scroll-bar settings were applied.
        CType(meFrame3SCTEncoursDetailEurovirMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEncoursDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEncoursDetailBenef4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SCTEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEncoursDetailBenef5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEncoursDetailBenefDetailBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefNomBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEncoursDetailBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefAdresseBenef1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefAdresseBenef2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SCTEncoursDetailBenef6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEncoursDetailBenefDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailBenefCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SCTEncoursDetailEurovirDetailEurovir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailEurovirGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailEurovirReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailEurovirExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailEurovirEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailEurovirMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTEncoursDetailEurovirMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel's EndInit is the last of the ISupportInitialize pairs. The host got no
        ' BeginInit, so it has no EndInit either.
        CType(pcFrame3SCTEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with True performs the pending layout for the panel and its docked layout
        ' control.
        pcFrame3SCTEncours.ResumeLayout(True)
        ' Resuming the host with True runs the final layout pass. The design sizes above are then
        ' adjusted to the host's actual size through the Fill docking of the panel and the layout
        ' control.
        gfrmMainForm.kpFrame3_SCT6.ResumeLayout(True)
    End Sub
#End Region
End Module
