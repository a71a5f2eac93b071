' Builds in code a read-only detail pane and docks it into gfrmMainForm.kpFrame3_B2B7. The pane is
' a DevExpress LayoutControl holding caption and value label pairs plus one read-only memo, laid
' out in two columns separated by a draggable splitter. The left column stacks a recipient group
' above a recipient-bank group, the right column holds a direct-debit detail group, and empty
' space items take up the height each column leaves over. The single method first creates every
' component, then opens BeginInit and SuspendLayout on them, sets captions and geometry, attaches
' the outer panel to the host, and finally closes every EndInit and resumes layout. Only captions
' and geometry are set here; no value label receives text.
Partial Module Details
    ''' <summary>
    ''' Assigns every control to variables declared outside this procedure, so the value labels and
    ''' the memo stay reachable after it returns. gfrmMainForm and its kpFrame3_B2B7 must already
    ''' exist; if either is Nothing, a NullReferenceException is raised at the first SuspendLayout
    ''' on the host, after the new controls have been created. A second call would create a fresh
    ''' set of controls, overwrite those variables and add a second panel to kpFrame3_B2B7 beside
    ''' the first.
    ''' </summary>
    Public Sub CreerDetailSDD_B2B_EN_COURS()
        ' All components are created before any property is set because the configuration blocks
        ' below refer to each other. Layout items point at labels through Control, groups list
        ' items in AddRange, and labels name the layout control as StyleController. If any of
        ' these were assigned before its target was created, it would store Nothing.
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        ' The LayoutControl is the single host for all fifteen value labels and the memo; the
        ' group tree attached as its Root decides where each of them is drawn.
        lcFrame3SDD_B2BEncoursDetailDest = New DevExpress.XtraLayout.LayoutControl
        ' The Motif value is the only editor in the pane; every other value is shown in a
        ' LabelControl.
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestIbanBban = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestNomDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BEncoursDetailDestCodeDest = New DevExpress.XtraEditors.LabelControl
        ' Root group of the layout control; it directly contains the three titled groups, the
        ' splitter and two empty space items.
        lcgFrame3SDD_B2BEncoursDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDD_B2BEncoursDetailDest4 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The splitter sits between the left and right columns and lets the user move the boundary
        ' between them at run time.
        siFrame3SDD_B2BEncours1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3SDD_B2BEncoursDetailDest5 = New DevExpress.XtraLayout.EmptySpaceItem
        ' The three titled groups: recipient details and recipient bank in the left column,
        ' direct-debit details in the right column.
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BEncoursDetailDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailDestNomDest = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BEncoursDetailDest1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailDestIbanBban = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BEncoursDetailDest6 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BEncoursDetailDestNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailDestBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailDestCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif = New DevExpress.XtraLayout.LayoutControlItem
        ' Outer panel; it is the only control this method adds to kpFrame3_B2B7, and the layout
        ' control is docked inside it.
        pcFrame3SDD_B2BEncours = New DevExpress.XtraEditors.PanelControl
        ' BeginInit on each ISupportInitialize component makes it hold back processing of the
        ' property changes that follow until the matching EndInit near the end. Sizes, locations
        ' and group membership are therefore applied together rather than one assignment at a
        ' time.
        CType(lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SDD_B2BEncoursDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the layout control from rearranging its children while sixteen
        ' controls are added to it and positioned.
        lcFrame3SDD_B2BEncoursDetailDest.SuspendLayout()
        ' The memo's settings live in its Properties object, which has its own BeginInit and
        ' EndInit pair, separate from the editor itself.
        CType(meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEncoursDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDD_B2BEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEncoursDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestNomDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEncoursDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDD_B2BEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host container on the main form are suspended as well, so attaching
        ' the panel does not start a layout pass before the contents are complete.
        pcFrame3SDD_B2BEncours.SuspendLayout()
        gfrmMainForm.kpFrame3_B2B7.SuspendLayout()
        '
        'lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF
        '
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' This item hosts a row in the recipient group whose caption is switched off. TextVisible
        ' False, a zero TextSize and a zero TextToControlDistance give the whole row to the label,
        ' so the "Code pays :" Text is never drawn. Its height is pinned at 17 by equal MinSize
        ' and MaxSize heights, and those limits take effect only because SizeConstraintsType is
        ' Custom.
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Control = lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Y 164 places this row directly under the second address row, which starts at 140 and is
        ' 24 high (140 + 24 = 164).
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Location = New System.Drawing.Point(0, 164)
        ' A MaxSize width of 0 leaves the width unbounded, so the row can widen with the column
        ' while its height stays fixed.
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.MaxSize = New System.Drawing.Size(0, 17)
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.MinSize = New System.Drawing.Size(4, 17)
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Name = "lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF"
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Size = New System.Drawing.Size(458, 17)
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Text = "Code pays :"
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.TextToControlDistance = 0
        lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF.TextVisible = False
        '
        'lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF
        '
        lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Location = New System.Drawing.Point(14, 196)
        ' With no caption column, this label starts at X 14, the content edge of the recipient
        ' group, instead of X 161 like the captioned labels. Its width of 454 makes it end at X
        ' 468, the same right edge as the 307-wide labels (161 + 307 = 468). Its Y of 196 is the
        ' item's Y of 164 plus the 32-pixel offset that every label in the left column shares.
        lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Name = "lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF"
        lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Size = New System.Drawing.Size(454, 13)
        ' Every value label and the memo take their appearance from the layout control through
        ' StyleController, so appearance settings made on the layout control reach all of them.
        lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF.TabIndex = 13
        '
        'lcFrame3SDD_B2BEncoursDetailDest
        '
        lcFrame3SDD_B2BEncoursDetailDest.AllowCustomizationMenu = False
        ' A LayoutControlItem can only position a control that is in the layout control's Controls
        ' collection. Where each control appears is set by the Location of the item that hosts it,
        ' configured further down, not by the order of these Add calls.
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestIbanBban)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestCompteBancaire)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestCodePays)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestBIC)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestNomBanque)
        ' This label is added among the bank labels, but its item belongs to the recipient group,
        ' so it is drawn in the left upper group at Y 196, not in the bank group.
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestAdresseDest2)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestAdresseDest1)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestNomDest)
        lcFrame3SDD_B2BEncoursDetailDest.Controls.Add(lblFrame3SDD_B2BEncoursDetailDestCodeDest)
        ' The layout control is docked to fill the outer panel, so 997 x 344 is only its starting
        ' size; the Root group is given the same 997 x 344.
        lcFrame3SDD_B2BEncoursDetailDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDD_B2BEncoursDetailDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDD_B2BEncoursDetailDest.Name = "lcFrame3SDD_B2BEncoursDetailDest"
        ' Root links the group tree to this layout control; the groups and items configured below
        ' only appear through this link.
        lcFrame3SDD_B2BEncoursDetailDest.Root = lcgFrame3SDD_B2BEncoursDetailDest
        lcFrame3SDD_B2BEncoursDetailDest.Size = New System.Drawing.Size(997, 344)
        lcFrame3SDD_B2BEncoursDetailDest.TabIndex = 3
        lcFrame3SDD_B2BEncoursDetailDest.Text = "LayoutControl1"
        '
        'meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif
        '
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Location = New System.Drawing.Point(648, 152)
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Name = "meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif"
        ' The memo's back colour is RGB 227, 239, 255. UseBackColor copies the global flag
        ' TurboDLL.General.gblnAfficherLogoTurbo, so the colour is used only when that flag is
        ' True at the moment this line runs. A later change of the flag does not re-evaluate this
        ' assignment.
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' ReadOnly, no border and no scroll bars make the memo look like the labels around it
        ' while still showing several lines of text. Text longer than the 58-pixel height gets no
        ' scroll bar.
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Properties.ReadOnly = True
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' The memo is 58 high inside a 62-high item, the same 4-pixel difference as the 20-high
        ' labels in 24-high items. It is 335 wide like the other right-column values, so its right
        ' edge is 648 + 335 = 983.
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Size = New System.Drawing.Size(335, 58)
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.TabIndex = 28
        '
        'lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe
        '
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Location = New System.Drawing.Point(648, 128)
        ' Right-column labels sit at X 648, which is the right group's X of 487 plus the same 161
        ' offset used in the left column. Each Y is the item's Y inside the group plus 32: the
        ' Groupe item at 96 gives 128.
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Name = "lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe"
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.TabIndex = 27
        '
        'lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference
        '
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Location = New System.Drawing.Point(648, 104)
        ' Référence value: its item is at Y 72 in the right group, giving 72 + 32 = 104.
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Name = "lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference"
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.TabIndex = 26
        '
        'lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev
        '
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Location = New System.Drawing.Point(648, 80)
        ' Exécution prévisionnelle value: its item is at Y 48, giving 80, one 24-pixel row below
        ' the blank-caption value at 56.
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Name = "lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev"
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.TabIndex = 25
        '
        'lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent
        '
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Location = New System.Drawing.Point(648, 56)
        ' This value sits under Montant in a row whose caption is blank (see its item), at Y 24 +
        ' 32 = 56.
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Name = "lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent"
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.TabIndex = 24
        '
        'lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant
        '
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Location = New System.Drawing.Point(648, 32)
        ' Top value of the right column: the Montant item is at Y 0, so the label is at 32.
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Name = "lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant"
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.TabIndex = 23
        '
        'lblFrame3SDD_B2BEncoursDetailDestIbanBban
        '
        lblFrame3SDD_B2BEncoursDetailDestIbanBban.Location = New System.Drawing.Point(161, 114)
        ' Left-column value labels share X 161: the group content edge at 14, plus the 143-wide
        ' caption column, plus 4 pixels before the control (14 + 143 + 4 = 161). IBAN / BBAN's
        ' item is at Y 82 in a group at Y 0, giving 0 + 82 + 32 = 114.
        lblFrame3SDD_B2BEncoursDetailDestIbanBban.Name = "lblFrame3SDD_B2BEncoursDetailDestIbanBban"
        lblFrame3SDD_B2BEncoursDetailDestIbanBban.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestIbanBban.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestIbanBban.TabIndex = 22
        '
        'lblFrame3SDD_B2BEncoursDetailDestCompteBancaire
        '
        lblFrame3SDD_B2BEncoursDetailDestCompteBancaire.Location = New System.Drawing.Point(161, 90)
        ' Compte bancaire value: its item is at Y 58, giving 90. Like the other labels, it is 4
        ' pixels shorter than its 24-high item.
        lblFrame3SDD_B2BEncoursDetailDestCompteBancaire.Name = "lblFrame3SDD_B2BEncoursDetailDestCompteBancaire"
        lblFrame3SDD_B2BEncoursDetailDestCompteBancaire.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestCompteBancaire.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestCompteBancaire.TabIndex = 21
        '
        'lblFrame3SDD_B2BEncoursDetailDestCodePays
        '
        lblFrame3SDD_B2BEncoursDetailDestCodePays.Location = New System.Drawing.Point(161, 295)
        ' The bank group starts at Y 215, so its labels add that offset: the Code pays item at 48
        ' gives 215 + 48 + 32 = 295. This label is 21 high because its item is 25 high, one pixel
        ' taller than the other rows.
        lblFrame3SDD_B2BEncoursDetailDestCodePays.Name = "lblFrame3SDD_B2BEncoursDetailDestCodePays"
        lblFrame3SDD_B2BEncoursDetailDestCodePays.Size = New System.Drawing.Size(307, 21)
        lblFrame3SDD_B2BEncoursDetailDestCodePays.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SDD_B2BEncoursDetailDestBIC
        '
        lblFrame3SDD_B2BEncoursDetailDestBIC.Location = New System.Drawing.Point(161, 271)
        ' BIC value: 215 + 24 + 32 = 271, one row below the bank name.
        lblFrame3SDD_B2BEncoursDetailDestBIC.Name = "lblFrame3SDD_B2BEncoursDetailDestBIC"
        lblFrame3SDD_B2BEncoursDetailDestBIC.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestBIC.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SDD_B2BEncoursDetailDestNomBanque
        '
        lblFrame3SDD_B2BEncoursDetailDestNomBanque.Location = New System.Drawing.Point(161, 247)
        ' Bank name value: 215 + 0 + 32 = 247, the first row of the bank group.
        lblFrame3SDD_B2BEncoursDetailDestNomBanque.Name = "lblFrame3SDD_B2BEncoursDetailDestNomBanque"
        lblFrame3SDD_B2BEncoursDetailDestNomBanque.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestNomBanque.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SDD_B2BEncoursDetailDestAdresseDest2
        '
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest2.Location = New System.Drawing.Point(161, 172)
        ' Second address line: item Y 140 + 32 = 172, directly under the first address line at
        ' 148.
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest2.Name = "lblFrame3SDD_B2BEncoursDetailDestAdresseDest2"
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest2.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest2.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SDD_B2BEncoursDetailDestAdresseDest1
        '
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest1.Location = New System.Drawing.Point(161, 148)
        ' First address line: item Y 116 + 32 = 148, below the second 10-pixel gap.
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest1.Name = "lblFrame3SDD_B2BEncoursDetailDestAdresseDest1"
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest1.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest1.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SDD_B2BEncoursDetailDestNomDest
        '
        lblFrame3SDD_B2BEncoursDetailDestNomDest.Location = New System.Drawing.Point(161, 56)
        ' Recipient name: item Y 24 + 32 = 56, under the code value at 32.
        lblFrame3SDD_B2BEncoursDetailDestNomDest.Name = "lblFrame3SDD_B2BEncoursDetailDestNomDest"
        lblFrame3SDD_B2BEncoursDetailDestNomDest.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestNomDest.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestNomDest.TabIndex = 5
        '
        'lblFrame3SDD_B2BEncoursDetailDestCodeDest
        '
        lblFrame3SDD_B2BEncoursDetailDestCodeDest.Location = New System.Drawing.Point(161, 32)
        ' Recipient code: item Y 0 + 32 = 32, the top value of the left column.
        lblFrame3SDD_B2BEncoursDetailDestCodeDest.Name = "lblFrame3SDD_B2BEncoursDetailDestCodeDest"
        lblFrame3SDD_B2BEncoursDetailDestCodeDest.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDD_B2BEncoursDetailDestCodeDest.StyleController = lcFrame3SDD_B2BEncoursDetailDest
        lblFrame3SDD_B2BEncoursDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SDD_B2BEncoursDetailDest
        '
        lcgFrame3SDD_B2BEncoursDetailDest.CustomizationFormText = "Root"
        ' The root draws no border and no caption, and uses 1-pixel padding with zero spacing, so
        ' the titled groups, fillers and splitter fill the whole 997 x 344 area.
        lcgFrame3SDD_B2BEncoursDetailDest.GroupBordersVisible = False
        ' Root-level geometry: the left column is 482 wide (recipient group 215 high at Y 0, bank
        ' group 107 high at Y 215, filler 22 high at Y 322, totalling 344). The splitter takes X
        ' 482 to 487. The right column is 510 wide (detail group 216 high, filler 128 high, again
        ' 344). Across the width, 482 + 5 + 510 = 997.
        lcgFrame3SDD_B2BEncoursDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDD_B2BEncoursDetailDest4, siFrame3SDD_B2BEncours1, esiFrame3SDD_B2BEncoursDetailDest5, lcgFrame3SDD_B2BEncoursDetailDestDetailDest, lcgFrame3SDD_B2BEncoursDetailDestDetailBanque, lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B})
        lcgFrame3SDD_B2BEncoursDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BEncoursDetailDest.Name = "Root"
        lcgFrame3SDD_B2BEncoursDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDD_B2BEncoursDetailDest.Size = New System.Drawing.Size(997, 344)
        lcgFrame3SDD_B2BEncoursDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BEncoursDetailDest.Text = "Root"
        lcgFrame3SDD_B2BEncoursDetailDest.TextVisible = False
        '
        'esiFrame3SDD_B2BEncoursDetailDest4
        '
        esiFrame3SDD_B2BEncoursDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' Bottom-left filler: 215 + 107 = 322, and its 22-pixel height reaches the bottom at 344.
        ' Its 1 x 1 MinSize, active through the Custom constraints type, lets it shrink almost to
        ' nothing when the area gets smaller.
        esiFrame3SDD_B2BEncoursDetailDest4.Location = New System.Drawing.Point(0, 322)
        esiFrame3SDD_B2BEncoursDetailDest4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDD_B2BEncoursDetailDest4.Name = "esiFrame3SDD_B2BEncoursDetailDest4"
        esiFrame3SDD_B2BEncoursDetailDest4.Size = New System.Drawing.Size(482, 22)
        esiFrame3SDD_B2BEncoursDetailDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEncoursDetailDest4.Text = "esiFrame3SDD_B2BEncoursDetailDest4"
        esiFrame3SDD_B2BEncoursDetailDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SDD_B2BEncours1
        '
        siFrame3SDD_B2BEncours1.AllowHotTrack = True
        siFrame3SDD_B2BEncours1.CustomizationFormText = "SplitterItem1"
        siFrame3SDD_B2BEncours1.Location = New System.Drawing.Point(482, 0)
        siFrame3SDD_B2BEncours1.Name = "siFrame3SDD_B2BEncours1"
        siFrame3SDD_B2BEncours1.Size = New System.Drawing.Size(5, 344)
        '
        'esiFrame3SDD_B2BEncoursDetailDest5
        '
        esiFrame3SDD_B2BEncoursDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' Filler under the right group (216 + 128 = 344). Its MinSize of 110 x 30, applied through
        ' the Custom constraints type, keeps at least that much empty area below the right group
        ' when the layout is resized.
        esiFrame3SDD_B2BEncoursDetailDest5.Location = New System.Drawing.Point(487, 216)
        esiFrame3SDD_B2BEncoursDetailDest5.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3SDD_B2BEncoursDetailDest5.Name = "esiFrame3SDD_B2BEncoursDetailDest5"
        esiFrame3SDD_B2BEncoursDetailDest5.Size = New System.Drawing.Size(510, 128)
        esiFrame3SDD_B2BEncoursDetailDest5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEncoursDetailDest5.Text = "esiFrame3SDD_B2BEncoursDetailDest5"
        esiFrame3SDD_B2BEncoursDetailDest5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDD_B2BEncoursDetailDestDetailDest
        '
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' By Y, the recipient group holds: code 0, name 24, gap 48, account 58, IBAN/BBAN 82, gap
        ' 106, address 116 and 140, then the caption-less row at 164. The array order here differs
        ' from that on-screen order.
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BEncoursDetailDestCodeDest, lciFrame3SDD_B2BEncoursDetailDestNomDest, esiFrame3SDD_B2BEncoursDetailDest1, lciFrame3SDD_B2BEncoursDetailDestAdresseDest1, lciFrame3SDD_B2BEncoursDetailDestAdresseDest2, lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF, lciFrame3SDD_B2BEncoursDetailDestCompteBancaire, lciFrame3SDD_B2BEncoursDetailDestIbanBban, esiFrame3SDD_B2BEncoursDetailDest6})
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest.Name = "lcgFrame3SDD_B2BEncoursDetailDestDetailDest"
        ' Padding is 9 on the left and right and 1 on top and bottom. The rows inside are 458 wide
        ' while the group is 482.
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest.Size = New System.Drawing.Size(482, 215)
        lcgFrame3SDD_B2BEncoursDetailDestDetailDest.Text = "Détail du destinataire lié au prélèvement SEPA"
        '
        'lciFrame3SDD_B2BEncoursDetailDestCodeDest
        '
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The bold Tahoma 8.25 font applies only because UseFont is True. A 143 x 13 TextSize
        ' fixes the caption column width, so every captioned value in the pane starts at the same
        ' offset within its group. MinSize 330 x 24 with MaxSize 0 x 24 pins the row at 24 high
        ' and keeps it at least 330 wide.
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.Control = lblFrame3SDD_B2BEncoursDetailDestCodeDest
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.Name = "lciFrame3SDD_B2BEncoursDetailDestCodeDest"
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.Text = "Code destinataire :"
        lciFrame3SDD_B2BEncoursDetailDestCodeDest.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailDestNomDest
        '
        lciFrame3SDD_B2BEncoursDetailDestNomDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Same constraints as the code row, placed at Y 24 directly below it.
        lciFrame3SDD_B2BEncoursDetailDestNomDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestNomDest.Control = lblFrame3SDD_B2BEncoursDetailDestNomDest
        lciFrame3SDD_B2BEncoursDetailDestNomDest.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SDD_B2BEncoursDetailDestNomDest.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestNomDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestNomDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDD_B2BEncoursDetailDestNomDest.Name = "lciFrame3SDD_B2BEncoursDetailDestNomDest"
        lciFrame3SDD_B2BEncoursDetailDestNomDest.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestNomDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestNomDest.Text = "Nom ou raison sociale :"
        lciFrame3SDD_B2BEncoursDetailDestNomDest.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDD_B2BEncoursDetailDest1
        '
        esiFrame3SDD_B2BEncoursDetailDest1.CustomizationFormText = "EmptySpaceItem3"
        ' A 10-pixel gap between the name row and the account rows. Equal MinSize and MaxSize
        ' heights keep it exactly 10 high while its width follows the group.
        esiFrame3SDD_B2BEncoursDetailDest1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SDD_B2BEncoursDetailDest1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEncoursDetailDest1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDD_B2BEncoursDetailDest1.Name = "esiFrame3SDD_B2BEncoursDetailDest1"
        esiFrame3SDD_B2BEncoursDetailDest1.Size = New System.Drawing.Size(458, 10)
        esiFrame3SDD_B2BEncoursDetailDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEncoursDetailDest1.Text = "esiFrame3SDD_B2BEncoursDetailDest1"
        esiFrame3SDD_B2BEncoursDetailDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDD_B2BEncoursDetailDestAdresseDest1
        '
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' First address row at Y 116, which is the second gap's Y of 106 plus its height of 10.
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.Control = lblFrame3SDD_B2BEncoursDetailDestAdresseDest1
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.CustomizationFormText = "LayoutControlItem5"
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.Location = New System.Drawing.Point(0, 116)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.Name = "lciFrame3SDD_B2BEncoursDetailDestAdresseDest1"
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.Text = "Adresse :"
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest1.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailDestAdresseDest2
        '
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.Control = lblFrame3SDD_B2BEncoursDetailDestAdresseDest2
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.Location = New System.Drawing.Point(0, 140)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.Name = "lciFrame3SDD_B2BEncoursDetailDestAdresseDest2"
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.Text = " "
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailDestCompteBancaire
        '
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Account row at Y 58 = 48 + 10, right after the first gap. Its MinSize width of 210 is
        ' smaller than the 330 of the code and name rows, so it can be narrowed further.
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.Control = lblFrame3SDD_B2BEncoursDetailDestCompteBancaire
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.Name = "lciFrame3SDD_B2BEncoursDetailDestCompteBancaire"
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SDD_B2BEncoursDetailDestCompteBancaire.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailDestIbanBban
        '
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The IBAN / BBAN row follows at 58 + 24 = 82 with the same 24-pixel height and 210
        ' minimum width.
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.Control = lblFrame3SDD_B2BEncoursDetailDestIbanBban
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.CustomizationFormText = "IBAN / BBAN :"
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.Location = New System.Drawing.Point(0, 82)
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.Name = "lciFrame3SDD_B2BEncoursDetailDestIbanBban"
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.Text = "IBAN / BBAN :"
        lciFrame3SDD_B2BEncoursDetailDestIbanBban.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDD_B2BEncoursDetailDest6
        '
        esiFrame3SDD_B2BEncoursDetailDest6.CustomizationFormText = "esiFrame3SDD_B2BEncoursDetailDest6"
        ' Second 10-pixel gap, at 82 + 24 = 106, separating the account rows from the address
        ' rows.
        esiFrame3SDD_B2BEncoursDetailDest6.Location = New System.Drawing.Point(0, 106)
        esiFrame3SDD_B2BEncoursDetailDest6.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BEncoursDetailDest6.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDD_B2BEncoursDetailDest6.Name = "esiFrame3SDD_B2BEncoursDetailDest6"
        esiFrame3SDD_B2BEncoursDetailDest6.Size = New System.Drawing.Size(458, 10)
        esiFrame3SDD_B2BEncoursDetailDest6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BEncoursDetailDest6.Text = "esiFrame3SDD_B2BEncoursDetailDest6"
        esiFrame3SDD_B2BEncoursDetailDest6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDD_B2BEncoursDetailDestDetailBanque
        '
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' The bank group sits at Y 215, directly below the 215-high recipient group, and holds
        ' three rows at Y 0, 24 and 48 (24 + 24 + 25 = 73 pixels of rows).
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BEncoursDetailDestNomBanque, lciFrame3SDD_B2BEncoursDetailDestBIC, lciFrame3SDD_B2BEncoursDetailDestCodePays})
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque.Location = New System.Drawing.Point(0, 215)
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque.Name = "lcgFrame3SDD_B2BEncoursDetailDestDetailBanque"
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque.Size = New System.Drawing.Size(482, 107)
        lcgFrame3SDD_B2BEncoursDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SDD_B2BEncoursDetailDestNomBanque
        '
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Bank name row; its label is drawn at Y 247, the group's 215 plus the shared 32.
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.Control = lblFrame3SDD_B2BEncoursDetailDestNomBanque
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.Name = "lciFrame3SDD_B2BEncoursDetailDestNomBanque"
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.Text = "Nom :"
        lciFrame3SDD_B2BEncoursDetailDestNomBanque.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailDestBIC
        '
        lciFrame3SDD_B2BEncoursDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' BIC row at Y 24 within the bank group, using the same 24-pixel pinned height.
        lciFrame3SDD_B2BEncoursDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestBIC.Control = lblFrame3SDD_B2BEncoursDetailDestBIC
        lciFrame3SDD_B2BEncoursDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SDD_B2BEncoursDetailDestBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailDestBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDD_B2BEncoursDetailDestBIC.Name = "lciFrame3SDD_B2BEncoursDetailDestBIC"
        lciFrame3SDD_B2BEncoursDetailDestBIC.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDD_B2BEncoursDetailDestBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestBIC.Text = "BIC :"
        lciFrame3SDD_B2BEncoursDetailDestBIC.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailDestCodePays
        '
        lciFrame3SDD_B2BEncoursDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The country-code row is 25 high, pinned by MinSize and MaxSize, one pixel taller than
        ' the rows above. Its 21-high label keeps the usual 4-pixel difference.
        lciFrame3SDD_B2BEncoursDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailDestCodePays.Control = lblFrame3SDD_B2BEncoursDetailDestCodePays
        lciFrame3SDD_B2BEncoursDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        lciFrame3SDD_B2BEncoursDetailDestCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDD_B2BEncoursDetailDestCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SDD_B2BEncoursDetailDestCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3SDD_B2BEncoursDetailDestCodePays.Name = "lciFrame3SDD_B2BEncoursDetailDestCodePays"
        lciFrame3SDD_B2BEncoursDetailDestCodePays.Size = New System.Drawing.Size(458, 25)
        lciFrame3SDD_B2BEncoursDetailDestCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailDestCodePays.Text = "Code pays :"
        lciFrame3SDD_B2BEncoursDetailDestCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B
        '
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B.CustomizationFormText = "Détail du virement SEPA sélectionné"
        ' Right-column group at X 487, just past the 5-wide splitter, sized 510 x 216. Its rows
        ' stack by Y: Montant 0, blank-caption row 24, Exécution prévisionnelle 48, Référence 72,
        ' Groupe 96, and Motif 120 (62 high, ending at 182).
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe, lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference, lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev, lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent, lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant, lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif})
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B.Location = New System.Drawing.Point(487, 0)
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B.Name = "lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B"
        ' Same 9, 9, 1, 1 padding as the left groups, leaving 486-wide rows in a 510-wide group.
        ' The difference, 510 - 486 = 24, equals the left column's 482 - 458.
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B.Size = New System.Drawing.Size(510, 216)
        lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B.Text = "Détail du prélèvement SEPA"
        '
        'lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe
        '
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Groupe row at Y 96; like the other right-column label rows, it is pinned to 24 high with
        ' a minimum width of 210.
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Control = lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.CustomizationFormText = "Groupe :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Location = New System.Drawing.Point(0, 96)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Name = "lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Text = "Groupe :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference
        '
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Référence row at Y 72, between the forecast execution row and the Groupe row.
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Control = lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.CustomizationFormText = "Référence :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Location = New System.Drawing.Point(0, 72)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Name = "lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Text = "Référence :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev
        '
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Exécution prévisionnelle row at Y 48, under the blank-caption row.
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Control = lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.CustomizationFormText = "Exécution prévisionnelle :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Name = "lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent
        '
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Control = lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.CustomizationFormText = " "
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Name = "lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Text = " "
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant
        '
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.AppearanceItemCaption.Options.UseFont = True
        ' Montant is the first row of the right group, at Y 0.
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Control = lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.CustomizationFormText = "Montant :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Name = "lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Text = "Montant :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif
        '
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.AppearanceItemCaption.Options.UseFont = True
        ' The Motif row hosts the memo instead of a label. It is pinned at 62 high by equal
        ' MinSize and MaxSize heights, leaving room for several lines of text.
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Control = meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.CustomizationFormText = "Motif :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Location = New System.Drawing.Point(0, 120)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.MaxSize = New System.Drawing.Size(0, 62)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.MinSize = New System.Drawing.Size(169, 62)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Name = "lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Size = New System.Drawing.Size(486, 62)
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Text = "Motif :"
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'pcFrame3SDD_B2BEncours
        '
        pcFrame3SDD_B2BEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is borderless and holds only the layout control, which fills it. The panel
        ' itself fills kpFrame3_B2B7, so the pane grows and shrinks with that container.
        pcFrame3SDD_B2BEncours.Controls.Add(lcFrame3SDD_B2BEncoursDetailDest)
        pcFrame3SDD_B2BEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDD_B2BEncours.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDD_B2BEncours.Name = "pcFrame3SDD_B2BEncours"
        pcFrame3SDD_B2BEncours.Size = New System.Drawing.Size(997, 344)
        ' The next statement attaches the finished panel to kpFrame3_B2B7 while every layout
        ' involved is still suspended.
        pcFrame3SDD_B2BEncours.TabIndex = 29
        '
        'Controls ajout
        '
        gfrmMainForm.kpFrame3_B2B7.Controls.Add(pcFrame3SDD_B2BEncours)

        '
        'Forcage dans le bon ordre
        '
        CType(lciFrame3SDD_B2BEncoursDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        ' The EndInit calls run in the same order as the BeginInit calls, each letting its
        ' component apply the properties set since BeginInit. The layout control ends its
        ' initialisation before the groups and items inside it end theirs.
        CType(lcFrame3SDD_B2BEncoursDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the layout control without forcing an immediate
        ' pass. The ResumeLayout(True) calls on the panel and the host below perform the pending
        ' layout of the containers.
        lcFrame3SDD_B2BEncoursDetailDest.ResumeLayout(False)
        ' Closes the initialisation of the memo's Properties object, opened together with the
        ' other components at the start.
        CType(meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEncoursDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDD_B2BEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEncoursDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestNomDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BEncoursDetailDest6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEncoursDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BEncoursDetailEuroPrel_B2BDetailEuroPrel_B2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel's EndInit comes last among the components, after everything it contains has
        ' finished initialising.
        CType(pcFrame3SDD_B2BEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the panel's pending layout, sizing the Fill-docked layout
        ' control to the panel.
        pcFrame3SDD_B2BEncours.ResumeLayout(True)
        ' Finally the host container lays out its children, so the Fill-docked panel takes the
        ' host's size; before this runs, the pane keeps its 997 x 344 starting size.
        gfrmMainForm.kpFrame3_B2B7.ResumeLayout(True)

End Sub

End Module
