' Builds the read-only detail pane for the selected SEPA direct debit (by its captions) entirely
' in code and docks it into kpFrame3_SDD7 on General.gfrmMainForm. The sub creates a DevExpress
' LayoutControl holding sixteen controls (fifteen LabelControls and one MemoEdit), each wrapped in
' its own LayoutControlItem. Those items sit in three captioned groups: the recipient and the
' recipient's bank in a left column, and the debit itself in a right column, with a splitter
' between the columns. Every component is stored in a variable that lives outside the sub, in the
' Details module, and no label receives a Text value here. Work is bracketed: all BeginInit and
' SuspendLayout calls come first, then property settings and parenting, then the matching EndInit
' and ResumeLayout calls.
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList.Nodes
Imports System.Windows.Forms
Imports DevExpress.XtraTreeList
Imports ControlUtil
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit.KryptonColorButton
Imports System.Globalization.CultureInfo
Imports System.Web
Imports System.Net.Mail
Imports System.Drawing.Color
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Printing

Partial Friend Module Details

    ''' <summary>
    ''' Needs General.gfrmMainForm and its kpFrame3_SDD7 to exist before it runs, because both are
    ''' dereferenced without a check. Each call creates a fresh set of components, overwrites the
    ''' module variables and adds one more panel to kpFrame3_SDD7. Nothing here removes a panel
    ''' added by an earlier call.
    ''' </summary>
    Friend Sub CreerDetailSDD_EN_COURS()

        ' Only the constructors run in this block. No component has a parent or any geometry yet;
        ' the parenting happens further down through Controls.Add and the Control and Items
        ' assignments.
        lciFrame3SDDEncoursDetailDestCodePaysBDF = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3SDDEncoursDetailDestCodePaysBDF = New DevExpress.XtraEditors.LabelControl
        ' This LayoutControl becomes the single host for all sixteen value controls. Every label
        ' and the memo also takes its appearance from it through StyleController.
        lcFrame3SDDEncoursDetailDest = New DevExpress.XtraLayout.LayoutControl
        ' The only editor in the pane. It is configured further down as a borderless, read-only
        ' text block for the multi-line "Motif" value, unlike the single-line labels.
        meFrame3SDDEncoursDetailEuroprelMotif = New DevExpress.XtraEditors.MemoEdit
        lblFrame3SDDEncoursDetailEuroprelGroupe = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailEuroprelReference = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailEuroprelExecutionPrev = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailEuroprelEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailEuroprelMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestIbanBban = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestNomBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestAdresseDest2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestAdresseDest1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestNomDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDEncoursDetailDestCodeDest = New DevExpress.XtraEditors.LabelControl
        ' Becomes the LayoutControl's Root group. All other groups, empty spaces and the splitter
        ' hang beneath it.
        lcgFrame3SDDEncoursDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        ' The two EmptySpaceItems and the splitter created here fill the parts of the root that
        ' the three groups leave free. Without them the columns would not add up to the full
        ' 344-pixel height.
        esiFrame3SDDEncoursDetailDest4 = New DevExpress.XtraLayout.EmptySpaceItem
        siFrame3SDDEncours1 = New DevExpress.XtraLayout.SplitterItem
        esiFrame3SDDEncoursDetailDest5 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDDEncoursDetailDestDetailDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDDEncoursDetailDestCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailDestNomDest = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDDEncoursDetailDest1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDDEncoursDetailDestAdresseDest1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailDestAdresseDest2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailDestCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailDestIbanBban = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDDEncoursDetailDest6 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SDDEncoursDetailDestDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDDEncoursDetailDestNomBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailDestBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailDestCodePays = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDDEncoursDetailEuroprelGroupe = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailEuroprelReference = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailEuroprelEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailEuroprelMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDEncoursDetailEuroprelMotif = New DevExpress.XtraLayout.LayoutControlItem
        ' The outer panel that is finally docked into kpFrame3_SDD7. The layout control is placed
        ' inside this panel rather than added to the host directly.
        pcFrame3SDDEncours = New DevExpress.XtraEditors.PanelControl
        ' ISupportInitialize.BeginInit on every component lets the interdependent properties that
        ' follow (Control, Location, Size, MinSize, MaxSize, Items) be set in any order.
        ' Validation and layout are deferred until the matching EndInit calls at the end of the
        ' sub.
        CType(lciFrame3SDDEncoursDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SDDEncoursDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the layout control from recomputing positions while its sixteen
        ' child controls are added one by one. It is paired with ResumeLayout(False) near the end.
        lcFrame3SDDEncoursDetailDest.SuspendLayout()
        ' A MemoEdit keeps its settings in a separate Properties object. That object gets its own
        ' BeginInit/EndInit pair so that ReadOnly, ScrollBars and the appearance settings are
        ' applied as a batch.
        CType(meFrame3SDDEncoursDetailEuroprelMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEncoursDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEncoursDetailDest4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDDEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEncoursDetailDest5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEncoursDetailDestDetailDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestNomDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEncoursDetailDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDEncoursDetailDest6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEncoursDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailDestCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailEuroprelGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailEuroprelReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailEuroprelExecutionPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailEuroprelEquivalent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailEuroprelMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDEncoursDetailEuroprelMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDDEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host page are also suspended, so adding the layout control to the
        ' panel and the panel to kpFrame3_SDD7 causes no intermediate layout passes.
        pcFrame3SDDEncours.SuspendLayout()
        ' The host page belongs to the main form, not to this module. It must be resumed with
        ' ResumeLayout(True) at the end, or it stays suspended.
        General.gfrmMainForm.kpFrame3_SDD7.SuspendLayout()
        '
        'lciFrame3SDDEncoursDetailDestCodePaysBDF
        '
        lciFrame3SDDEncoursDetailDestCodePaysBDF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' A DevExpress appearance ignores a Font value unless UseFont is True, so each bold
        ' caption in this sub needs both lines.
        lciFrame3SDDEncoursDetailDestCodePaysBDF.AppearanceItemCaption.Options.UseFont = True
        ' Binding Control makes this item position and size
        ' lblFrame3SDDEncoursDetailDestCodePaysBDF. Each of the sixteen items points at a
        ' different one of the sixteen controls added to the layout control.
        lciFrame3SDDEncoursDetailDestCodePaysBDF.Control = lblFrame3SDDEncoursDetailDestCodePaysBDF
        lciFrame3SDDEncoursDetailDestCodePaysBDF.CustomizationFormText = "LayoutControlItem10"
        ' Y = 164 places the item directly under the second address row: that row starts at 140
        ' and is 24 tall, so it ends at 164. This item is the last row of the recipient group.
        lciFrame3SDDEncoursDetailDestCodePaysBDF.Location = New System.Drawing.Point(0, 164)
        ' Because SizeConstraintsType is Custom, MinSize and MaxSize apply. A MaxSize width of 0
        ' leaves the width unbounded, while equal minimum and maximum heights of 17 pin the row to
        ' 17 pixels.
        lciFrame3SDDEncoursDetailDestCodePaysBDF.MaxSize = New System.Drawing.Size(0, 17)
        lciFrame3SDDEncoursDetailDestCodePaysBDF.MinSize = New System.Drawing.Size(4, 17)
        lciFrame3SDDEncoursDetailDestCodePaysBDF.Name = "lciFrame3SDDEncoursDetailDestCodePaysBDF"
        lciFrame3SDDEncoursDetailDestCodePaysBDF.Size = New System.Drawing.Size(458, 17)
        lciFrame3SDDEncoursDetailDestCodePaysBDF.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption text is set but hidden: TextVisible is False, and TextSize and
        ' TextToControlDistance are both 0. As a result, no caption column is reserved and the
        ' bound label takes the full row width.
        lciFrame3SDDEncoursDetailDestCodePaysBDF.Text = "Code pays :"
        lciFrame3SDDEncoursDetailDestCodePaysBDF.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SDDEncoursDetailDestCodePaysBDF.TextToControlDistance = 0
        lciFrame3SDDEncoursDetailDestCodePaysBDF.TextVisible = False
        '
        'lblFrame3SDDEncoursDetailDestCodePaysBDF
        '
        lblFrame3SDDEncoursDetailDestCodePaysBDF.Location = New System.Drawing.Point(14, 196)
        ' The label's position follows from its item. The recipient group starts at root y = 0,
        ' and in this pane each label sits 32 pixels below its item's top, so 164 + 32 = 196. Its
        ' x of 14, instead of 161, reflects the missing caption column.
        lblFrame3SDDEncoursDetailDestCodePaysBDF.Name = "lblFrame3SDDEncoursDetailDestCodePaysBDF"
        ' A width of 454 against 307 for the captioned labels shows the effect of the hidden
        ' caption. It is the 458-pixel row minus a small inset, with no 143-pixel caption column
        ' taken out.
        lblFrame3SDDEncoursDetailDestCodePaysBDF.Size = New System.Drawing.Size(454, 13)
        ' Because StyleController is set to the layout control, the label follows the layout
        ' control's look rather than its own defaults.
        lblFrame3SDDEncoursDetailDestCodePaysBDF.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestCodePaysBDF.TabIndex = 13
        '
        'lcFrame3SDDEncoursDetailDest
        '
        lcFrame3SDDEncoursDetailDest.AllowCustomizationMenu = False
        ' These sixteen Controls.Add calls parent the value controls to the layout control. They
        ' are added in a different order from their on-screen arrangement, because their positions
        ' are taken from the layout items' Location values, not from this order.
        lcFrame3SDDEncoursDetailDest.Controls.Add(meFrame3SDDEncoursDetailEuroprelMotif)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailEuroprelGroupe)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailEuroprelReference)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailEuroprelExecutionPrev)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailEuroprelEquivalent)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailEuroprelMontant)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestIbanBban)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestCompteBancaire)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestCodePays)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestBIC)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestNomBanque)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestCodePaysBDF)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestAdresseDest2)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestAdresseDest1)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestNomDest)
        lcFrame3SDDEncoursDetailDest.Controls.Add(lblFrame3SDDEncoursDetailDestCodeDest)
        ' With Dock set to Fill, the layout control always takes the panel's client area. The Size
        ' of 997x344 set below is only the starting size, which the layout items' geometry is
        ' built from.
        lcFrame3SDDEncoursDetailDest.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDDEncoursDetailDest.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDEncoursDetailDest.Name = "lcFrame3SDDEncoursDetailDest"
        ' Connects the root group created above. Everything the layout control arranges must be
        ' reachable from this Root through Items collections.
        lcFrame3SDDEncoursDetailDest.Root = lcgFrame3SDDEncoursDetailDest
        lcFrame3SDDEncoursDetailDest.Size = New System.Drawing.Size(997, 344)
        lcFrame3SDDEncoursDetailDest.TabIndex = 3
        lcFrame3SDDEncoursDetailDest.Text = "LayoutControl1"
        '
        'meFrame3SDDEncoursDetailEuroprelMotif
        '
        meFrame3SDDEncoursDetailEuroprelMotif.Location = New System.Drawing.Point(648, 152)
        meFrame3SDDEncoursDetailEuroprelMotif.Name = "meFrame3SDDEncoursDetailEuroprelMotif"
        ' The fixed RGB back colour is assigned to the memo's appearance unconditionally, but it
        ' only takes effect when UseBackColor is True on the next line.
        meFrame3SDDEncoursDetailEuroprelMotif.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' UseBackColor is tied to TurboDLL.General.gblnAfficherLogoTurbo. When that flag is False,
        ' the colour above is stored but ignored and the memo keeps the skin's default background.
        meFrame3SDDEncoursDetailEuroprelMotif.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        ' No border, ReadOnly and no scroll bars make the memo look like the surrounding labels
        ' while still wrapping text over several lines. With ScrollBars set to None, text taller
        ' than the 58-pixel box cannot be scrolled into view.
        meFrame3SDDEncoursDetailEuroprelMotif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        meFrame3SDDEncoursDetailEuroprelMotif.Properties.ReadOnly = True
        meFrame3SDDEncoursDetailEuroprelMotif.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' 335 x 58 fits inside its 486 x 62 item after the 143-pixel caption column and small
        ' insets. 58 is 4 less than the item's fixed height of 62, matching the 20-in-24 pattern
        ' of the label rows.
        meFrame3SDDEncoursDetailEuroprelMotif.Size = New System.Drawing.Size(335, 58)
        meFrame3SDDEncoursDetailEuroprelMotif.StyleController = lcFrame3SDDEncoursDetailDest
        meFrame3SDDEncoursDetailEuroprelMotif.TabIndex = 28
        '
        'lblFrame3SDDEncoursDetailEuroprelGroupe
        '
        lblFrame3SDDEncoursDetailEuroprelGroupe.Location = New System.Drawing.Point(648, 128)
        ' The right-hand labels start at x = 648, which is the right group's x of 487 plus the
        ' same 161-pixel offset used on the left. The "Groupe" item sits at y = 96 in its group,
        ' so its label is at 96 + 32 = 128.
        lblFrame3SDDEncoursDetailEuroprelGroupe.Name = "lblFrame3SDDEncoursDetailEuroprelGroupe"
        lblFrame3SDDEncoursDetailEuroprelGroupe.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDEncoursDetailEuroprelGroupe.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailEuroprelGroupe.TabIndex = 27
        '
        'lblFrame3SDDEncoursDetailEuroprelReference
        '
        lblFrame3SDDEncoursDetailEuroprelReference.Location = New System.Drawing.Point(648, 104)
        ' The reference row is at item y = 72, giving a label y of 104. Each right-column label is
        ' exactly 24 pixels below the previous one because every row above the memo is 24 tall.
        lblFrame3SDDEncoursDetailEuroprelReference.Name = "lblFrame3SDDEncoursDetailEuroprelReference"
        lblFrame3SDDEncoursDetailEuroprelReference.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDEncoursDetailEuroprelReference.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailEuroprelReference.TabIndex = 26
        '
        'lblFrame3SDDEncoursDetailEuroprelExecutionPrev
        '
        lblFrame3SDDEncoursDetailEuroprelExecutionPrev.Location = New System.Drawing.Point(648, 80)
        ' The execution row is at item y = 48, giving a label y of 80.
        lblFrame3SDDEncoursDetailEuroprelExecutionPrev.Name = "lblFrame3SDDEncoursDetailEuroprelExecutionPrev"
        lblFrame3SDDEncoursDetailEuroprelExecutionPrev.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDEncoursDetailEuroprelExecutionPrev.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailEuroprelExecutionPrev.TabIndex = 25
        '
        'lblFrame3SDDEncoursDetailEuroprelEquivalent
        '
        lblFrame3SDDEncoursDetailEuroprelEquivalent.Location = New System.Drawing.Point(648, 56)
        ' This label is bound to the item with a blank caption, so its value appears directly
        ' under the amount without a heading of its own.
        lblFrame3SDDEncoursDetailEuroprelEquivalent.Name = "lblFrame3SDDEncoursDetailEuroprelEquivalent"
        lblFrame3SDDEncoursDetailEuroprelEquivalent.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDEncoursDetailEuroprelEquivalent.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailEuroprelEquivalent.TabIndex = 24
        '
        'lblFrame3SDDEncoursDetailEuroprelMontant
        '
        lblFrame3SDDEncoursDetailEuroprelMontant.Location = New System.Drawing.Point(648, 32)
        ' The amount is the top row of the right group (item y = 0), giving a label y of 32. Its
        ' width of 335 is the left labels' 307 plus 28, the same 28 pixels by which the right rows
        ' (486) are wider than the left rows (458).
        lblFrame3SDDEncoursDetailEuroprelMontant.Name = "lblFrame3SDDEncoursDetailEuroprelMontant"
        lblFrame3SDDEncoursDetailEuroprelMontant.Size = New System.Drawing.Size(335, 20)
        lblFrame3SDDEncoursDetailEuroprelMontant.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailEuroprelMontant.TabIndex = 23
        '
        'lblFrame3SDDEncoursDetailDestIbanBban
        '
        lblFrame3SDDEncoursDetailDestIbanBban.Location = New System.Drawing.Point(161, 114)
        ' The IBAN/BBAN item sits at y = 82 in the recipient group, so its label is at 82 + 32 =
        ' 114, the row after the bank-account line.
        lblFrame3SDDEncoursDetailDestIbanBban.Name = "lblFrame3SDDEncoursDetailDestIbanBban"
        lblFrame3SDDEncoursDetailDestIbanBban.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestIbanBban.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestIbanBban.TabIndex = 22
        '
        'lblFrame3SDDEncoursDetailDestCompteBancaire
        '
        lblFrame3SDDEncoursDetailDestCompteBancaire.Location = New System.Drawing.Point(161, 90)
        ' The bank-account item sits at y = 58, just after the 10-pixel gap that ends at 58. Its
        ' label is therefore at 58 + 32 = 90.
        lblFrame3SDDEncoursDetailDestCompteBancaire.Name = "lblFrame3SDDEncoursDetailDestCompteBancaire"
        lblFrame3SDDEncoursDetailDestCompteBancaire.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestCompteBancaire.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestCompteBancaire.TabIndex = 21
        '
        'lblFrame3SDDEncoursDetailDestCodePays
        '
        lblFrame3SDDEncoursDetailDestCodePays.Location = New System.Drawing.Point(161, 295)
        ' The bank group starts at root y = 215, and the country row is at y = 48 inside it, so
        ' the label y is 215 + 48 + 32 = 295. Its height is 21 rather than 20 because this item is
        ' fixed at 25 pixels instead of 24.
        lblFrame3SDDEncoursDetailDestCodePays.Name = "lblFrame3SDDEncoursDetailDestCodePays"
        lblFrame3SDDEncoursDetailDestCodePays.Size = New System.Drawing.Size(307, 21)
        lblFrame3SDDEncoursDetailDestCodePays.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestCodePays.TabIndex = 19
        '
        'lblFrame3SDDEncoursDetailDestBIC
        '
        lblFrame3SDDEncoursDetailDestBIC.Location = New System.Drawing.Point(161, 271)
        ' The BIC row is at y = 24 in the bank group, giving a label y of 215 + 24 + 32 = 271.
        lblFrame3SDDEncoursDetailDestBIC.Name = "lblFrame3SDDEncoursDetailDestBIC"
        lblFrame3SDDEncoursDetailDestBIC.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestBIC.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestBIC.TabIndex = 18
        '
        'lblFrame3SDDEncoursDetailDestNomBanque
        '
        lblFrame3SDDEncoursDetailDestNomBanque.Location = New System.Drawing.Point(161, 247)
        ' The bank-name row is the first row of the bank group, giving a label y of 215 + 0 + 32 =
        ' 247.
        lblFrame3SDDEncoursDetailDestNomBanque.Name = "lblFrame3SDDEncoursDetailDestNomBanque"
        lblFrame3SDDEncoursDetailDestNomBanque.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestNomBanque.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestNomBanque.TabIndex = 14
        '
        'lblFrame3SDDEncoursDetailDestAdresseDest2
        '
        lblFrame3SDDEncoursDetailDestAdresseDest2.Location = New System.Drawing.Point(161, 172)
        ' The second address line is at item y = 140, giving a label y of 172. Its item has a
        ' blank caption, so this label lines up under the first address line.
        lblFrame3SDDEncoursDetailDestAdresseDest2.Name = "lblFrame3SDDEncoursDetailDestAdresseDest2"
        lblFrame3SDDEncoursDetailDestAdresseDest2.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestAdresseDest2.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestAdresseDest2.TabIndex = 9
        '
        'lblFrame3SDDEncoursDetailDestAdresseDest1
        '
        lblFrame3SDDEncoursDetailDestAdresseDest1.Location = New System.Drawing.Point(161, 148)
        ' The first address line is at item y = 116, after the second 10-pixel gap (106 to 116),
        ' giving a label y of 148.
        lblFrame3SDDEncoursDetailDestAdresseDest1.Name = "lblFrame3SDDEncoursDetailDestAdresseDest1"
        lblFrame3SDDEncoursDetailDestAdresseDest1.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestAdresseDest1.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestAdresseDest1.TabIndex = 8
        '
        'lblFrame3SDDEncoursDetailDestNomDest
        '
        lblFrame3SDDEncoursDetailDestNomDest.Location = New System.Drawing.Point(161, 56)
        ' The name row is at item y = 24, giving a label y of 56.
        lblFrame3SDDEncoursDetailDestNomDest.Name = "lblFrame3SDDEncoursDetailDestNomDest"
        lblFrame3SDDEncoursDetailDestNomDest.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestNomDest.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestNomDest.TabIndex = 5
        '
        'lblFrame3SDDEncoursDetailDestCodeDest
        '
        lblFrame3SDDEncoursDetailDestCodeDest.Location = New System.Drawing.Point(161, 32)
        ' The recipient-code row is the very first row of the pane (item y = 0), so its label at
        ' (161, 32) anchors the offsets used by every other label. The TabIndex values across the
        ' pane are not consecutive.
        lblFrame3SDDEncoursDetailDestCodeDest.Name = "lblFrame3SDDEncoursDetailDestCodeDest"
        lblFrame3SDDEncoursDetailDestCodeDest.Size = New System.Drawing.Size(307, 20)
        lblFrame3SDDEncoursDetailDestCodeDest.StyleController = lcFrame3SDDEncoursDetailDest
        lblFrame3SDDEncoursDetailDestCodeDest.TabIndex = 4
        '
        'lcgFrame3SDDEncoursDetailDest
        '
        lcgFrame3SDDEncoursDetailDest.CustomizationFormText = "Root"
        ' Hiding the root group's borders and caption leaves only the three inner groups visibly
        ' framed.
        lcgFrame3SDDEncoursDetailDest.GroupBordersVisible = False
        ' The root holds six items arranged as two columns. On the left, the recipient group
        ' (0–215), the bank group (215–322) and an empty space (322–344) are stacked. On the
        ' right, starting at x = 487, the debit group (0–216) sits above an empty space (216–344).
        ' The splitter occupies x = 482 to 487 between them.
        lcgFrame3SDDEncoursDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDEncoursDetailDest4, siFrame3SDDEncours1, esiFrame3SDDEncoursDetailDest5, lcgFrame3SDDEncoursDetailDestDetailDest, lcgFrame3SDDEncoursDetailDestDetailBanque, lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel})
        lcgFrame3SDDEncoursDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDEncoursDetailDest.Name = "Root"
        ' With a 1-pixel padding and zero spacing, the root's children can touch each other and
        ' almost the edge, so the column widths add up exactly: 482 + 5 + 510 = 997.
        lcgFrame3SDDEncoursDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDDEncoursDetailDest.Size = New System.Drawing.Size(997, 344)
        lcgFrame3SDDEncoursDetailDest.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDEncoursDetailDest.Text = "Root"
        lcgFrame3SDDEncoursDetailDest.TextVisible = False
        '
        'esiFrame3SDDEncoursDetailDest4
        '
        esiFrame3SDDEncoursDetailDest4.CustomizationFormText = "EmptySpaceItem2"
        ' This empty space closes the left column: 215 + 107 = 322, and 322 + 22 = 344, the full
        ' root height. It absorbs any extra height when the pane grows.
        esiFrame3SDDEncoursDetailDest4.Location = New System.Drawing.Point(0, 322)
        ' A MinSize of 1x1 under Custom constraints, with no MaxSize set, lets this filler shrink
        ' to almost nothing or grow without limit. This leaves the groups above it at their own
        ' sizes.
        esiFrame3SDDEncoursDetailDest4.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDEncoursDetailDest4.Name = "esiFrame3SDDEncoursDetailDest4"
        esiFrame3SDDEncoursDetailDest4.Size = New System.Drawing.Size(482, 22)
        esiFrame3SDDEncoursDetailDest4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEncoursDetailDest4.Text = "esiFrame3SDDEncoursDetailDest4"
        esiFrame3SDDEncoursDetailDest4.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3SDDEncours1
        '
        siFrame3SDDEncours1.AllowHotTrack = True
        ' The splitter lies between the two columns at x = 482 and spans the full 344-pixel
        ' height, so dragging it moves the boundary between the left column and the right column.
        ' AllowHotTrack highlights it under the mouse.
        siFrame3SDDEncours1.CustomizationFormText = "SplitterItem1"
        siFrame3SDDEncours1.Location = New System.Drawing.Point(482, 0)
        siFrame3SDDEncours1.Name = "siFrame3SDDEncours1"
        siFrame3SDDEncours1.Size = New System.Drawing.Size(5, 344)
        '
        'esiFrame3SDDEncoursDetailDest5
        '
        esiFrame3SDDEncoursDetailDest5.CustomizationFormText = "EmptySpaceItem6"
        ' This empty space fills the right column below the debit group: 216 + 128 = 344. Its
        ' MinSize of 110x30 under Custom constraints keeps it from collapsing below that size when
        ' the splitter or the host shrinks the column.
        esiFrame3SDDEncoursDetailDest5.Location = New System.Drawing.Point(487, 216)
        esiFrame3SDDEncoursDetailDest5.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3SDDEncoursDetailDest5.Name = "esiFrame3SDDEncoursDetailDest5"
        esiFrame3SDDEncoursDetailDest5.Size = New System.Drawing.Size(510, 128)
        esiFrame3SDDEncoursDetailDest5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEncoursDetailDest5.Text = "esiFrame3SDDEncoursDetailDest5"
        esiFrame3SDDEncoursDetailDest5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDEncoursDetailDestDetailDest
        '
        lcgFrame3SDDEncoursDetailDestDetailDest.CustomizationFormText = "Détail du bénéficiaire lié au vir. euro sélectionné"
        ' The array order here does not match the screen order. The bank-account and IBAN rows (y
        ' = 58 and y = 82) are listed after the address rows (y = 116, 140, 164), yet they appear
        ' above them because each item's Location decides its position.
        lcgFrame3SDDEncoursDetailDestDetailDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDEncoursDetailDestCodeDest, lciFrame3SDDEncoursDetailDestNomDest, esiFrame3SDDEncoursDetailDest1, lciFrame3SDDEncoursDetailDestAdresseDest1, lciFrame3SDDEncoursDetailDestAdresseDest2, lciFrame3SDDEncoursDetailDestCodePaysBDF, lciFrame3SDDEncoursDetailDestCompteBancaire, lciFrame3SDDEncoursDetailDestIbanBban, esiFrame3SDDEncoursDetailDest6})
        lcgFrame3SDDEncoursDetailDestDetailDest.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDEncoursDetailDestDetailDest.Name = "lcgFrame3SDDEncoursDetailDestDetailDest"
        ' A horizontal padding of 9 on each side inside the group, plus borders, explains why its
        ' rows are 458 wide inside a 482-wide group: 24 pixels are lost in total.
        lcgFrame3SDDEncoursDetailDestDetailDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The rows stack to 164 + 17 = 181 pixels: 24 + 24 + 10 + 24 + 24 + 10 + 24 + 24 + 17. The
        ' remaining 34 of the 215 pixels go to the group caption, borders and padding, and the
        ' same 34-pixel overhead appears in the other two groups.
        lcgFrame3SDDEncoursDetailDestDetailDest.Size = New System.Drawing.Size(482, 215)
        ' The header shown on screen comes from Text. CustomizationFormText is only the label used
        ' in the layout customization form, so the two strings can differ without affecting the
        ' pane.
        lcgFrame3SDDEncoursDetailDestDetailDest.Text = "Détail du destinataire lié au prélèvement SEPA"
        '
        'lciFrame3SDDEncoursDetailDestCodeDest
        '
        lciFrame3SDDEncoursDetailDestCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Like most captioned rows, this one is bold through the Font and UseFont pair. The two
        ' blank-caption rows skip it because they show no text.
        lciFrame3SDDEncoursDetailDestCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestCodeDest.Control = lblFrame3SDDEncoursDetailDestCodeDest
        lciFrame3SDDEncoursDetailDestCodeDest.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SDDEncoursDetailDestCodeDest.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize of 0x24 and a MinSize of 330x24 let this row stretch sideways but never
        ' narrower than 330, while its height stays fixed at 24.
        lciFrame3SDDEncoursDetailDestCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestCodeDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDEncoursDetailDestCodeDest.Name = "lciFrame3SDDEncoursDetailDestCodeDest"
        lciFrame3SDDEncoursDetailDestCodeDest.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestCodeDest.Text = "Code destinataire :"
        ' Every captioned item uses the same 143x13 caption size. This reserved column is why all
        ' values start at x = 161 in the left column and 648 in the right, whatever the caption
        ' length.
        lciFrame3SDDEncoursDetailDestCodeDest.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailDestNomDest
        '
        lciFrame3SDDEncoursDetailDestNomDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailDestNomDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestNomDest.Control = lblFrame3SDDEncoursDetailDestNomDest
        lciFrame3SDDEncoursDetailDestNomDest.CustomizationFormText = "LayoutControlItem2"
        ' Directly under the code row. Rows 0 and 24 form the identity block, which is followed by
        ' a 10-pixel gap.
        lciFrame3SDDEncoursDetailDestNomDest.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDEncoursDetailDestNomDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestNomDest.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDEncoursDetailDestNomDest.Name = "lciFrame3SDDEncoursDetailDestNomDest"
        lciFrame3SDDEncoursDetailDestNomDest.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestNomDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestNomDest.Text = "Nom ou raison sociale :"
        lciFrame3SDDEncoursDetailDestNomDest.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDDEncoursDetailDest1
        '
        esiFrame3SDDEncoursDetailDest1.CustomizationFormText = "EmptySpaceItem3"
        ' A fixed 10-pixel separator: minimum and maximum heights are both 10 and the maximum
        ' width of 0 means unbounded. It spans y = 48 to 58 and separates the identity rows from
        ' the bank-account rows.
        esiFrame3SDDEncoursDetailDest1.Location = New System.Drawing.Point(0, 48)
        esiFrame3SDDEncoursDetailDest1.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDEncoursDetailDest1.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDDEncoursDetailDest1.Name = "esiFrame3SDDEncoursDetailDest1"
        esiFrame3SDDEncoursDetailDest1.Size = New System.Drawing.Size(458, 10)
        esiFrame3SDDEncoursDetailDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEncoursDetailDest1.Text = "esiFrame3SDDEncoursDetailDest1"
        esiFrame3SDDEncoursDetailDest1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3SDDEncoursDetailDestAdresseDest1
        '
        lciFrame3SDDEncoursDetailDestAdresseDest1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailDestAdresseDest1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestAdresseDest1.Control = lblFrame3SDDEncoursDetailDestAdresseDest1
        lciFrame3SDDEncoursDetailDestAdresseDest1.CustomizationFormText = "LayoutControlItem5"
        ' The address starts at y = 116, after the second separator (106 to 116). This is why its
        ' label sits lower than its position in the Items array suggests.
        lciFrame3SDDEncoursDetailDestAdresseDest1.Location = New System.Drawing.Point(0, 116)
        lciFrame3SDDEncoursDetailDestAdresseDest1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestAdresseDest1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDEncoursDetailDestAdresseDest1.Name = "lciFrame3SDDEncoursDetailDestAdresseDest1"
        lciFrame3SDDEncoursDetailDestAdresseDest1.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestAdresseDest1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestAdresseDest1.Text = "Adresse :"
        lciFrame3SDDEncoursDetailDestAdresseDest1.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailDestAdresseDest2
        '
        lciFrame3SDDEncoursDetailDestAdresseDest2.Control = lblFrame3SDDEncoursDetailDestAdresseDest2
        ' A caption of a single space keeps the 143-pixel caption column so that the second
        ' address line aligns with the first. No bold font is set because there is nothing to
        ' show. Its minimum width is 334 instead of 330.
        lciFrame3SDDEncoursDetailDestAdresseDest2.CustomizationFormText = "LayoutControlItem6"
        lciFrame3SDDEncoursDetailDestAdresseDest2.Location = New System.Drawing.Point(0, 140)
        lciFrame3SDDEncoursDetailDestAdresseDest2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestAdresseDest2.MinSize = New System.Drawing.Size(334, 24)
        lciFrame3SDDEncoursDetailDestAdresseDest2.Name = "lciFrame3SDDEncoursDetailDestAdresseDest2"
        lciFrame3SDDEncoursDetailDestAdresseDest2.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestAdresseDest2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestAdresseDest2.Text = " "
        lciFrame3SDDEncoursDetailDestAdresseDest2.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailDestCompteBancaire
        '
        lciFrame3SDDEncoursDetailDestCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailDestCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestCompteBancaire.Control = lblFrame3SDDEncoursDetailDestCompteBancaire
        ' The bank-account and IBAN rows allow a narrower minimum width of 210, compared with 330
        ' for most other rows, so the splitter can squeeze the left column further before these
        ' rows stop it.
        lciFrame3SDDEncoursDetailDestCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3SDDEncoursDetailDestCompteBancaire.Location = New System.Drawing.Point(0, 58)
        lciFrame3SDDEncoursDetailDestCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestCompteBancaire.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDEncoursDetailDestCompteBancaire.Name = "lciFrame3SDDEncoursDetailDestCompteBancaire"
        lciFrame3SDDEncoursDetailDestCompteBancaire.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestCompteBancaire.Text = "Compte bancaire :"
        lciFrame3SDDEncoursDetailDestCompteBancaire.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailDestIbanBban
        '
        lciFrame3SDDEncoursDetailDestIbanBban.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailDestIbanBban.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestIbanBban.Control = lblFrame3SDDEncoursDetailDestIbanBban
        lciFrame3SDDEncoursDetailDestIbanBban.CustomizationFormText = "IBAN / BBAN :"
        ' The IBAN/BBAN row occupies y = 82 to 106 and is followed by the second 10-pixel
        ' separator.
        lciFrame3SDDEncoursDetailDestIbanBban.Location = New System.Drawing.Point(0, 82)
        lciFrame3SDDEncoursDetailDestIbanBban.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestIbanBban.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDEncoursDetailDestIbanBban.Name = "lciFrame3SDDEncoursDetailDestIbanBban"
        lciFrame3SDDEncoursDetailDestIbanBban.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestIbanBban.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestIbanBban.Text = "IBAN / BBAN :"
        lciFrame3SDDEncoursDetailDestIbanBban.TextSize = New System.Drawing.Size(143, 13)
        '
        'esiFrame3SDDEncoursDetailDest6
        '
        esiFrame3SDDEncoursDetailDest6.CustomizationFormText = "esiFrame3SDDEncoursDetailDest6"
        ' The second fixed separator, at y = 106 to 116. Like the first, it is pinned to 10 pixels
        ' in height and free in width.
        esiFrame3SDDEncoursDetailDest6.Location = New System.Drawing.Point(0, 106)
        esiFrame3SDDEncoursDetailDest6.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDEncoursDetailDest6.MinSize = New System.Drawing.Size(1, 10)
        esiFrame3SDDEncoursDetailDest6.Name = "esiFrame3SDDEncoursDetailDest6"
        esiFrame3SDDEncoursDetailDest6.Size = New System.Drawing.Size(458, 10)
        esiFrame3SDDEncoursDetailDest6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDEncoursDetailDest6.Text = "esiFrame3SDDEncoursDetailDest6"
        esiFrame3SDDEncoursDetailDest6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SDDEncoursDetailDestDetailBanque
        '
        lcgFrame3SDDEncoursDetailDestDetailBanque.CustomizationFormText = "Détail de la banque du bénéficiaire"
        ' The bank group holds three rows (name, BIC, country), and their Items order matches
        ' their vertical order.
        lcgFrame3SDDEncoursDetailDestDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDEncoursDetailDestNomBanque, lciFrame3SDDEncoursDetailDestBIC, lciFrame3SDDEncoursDetailDestCodePays})
        ' y = 215 places the group exactly under the recipient group, which is 215 pixels tall.
        lcgFrame3SDDEncoursDetailDestDetailBanque.Location = New System.Drawing.Point(0, 215)
        lcgFrame3SDDEncoursDetailDestDetailBanque.Name = "lcgFrame3SDDEncoursDetailDestDetailBanque"
        lcgFrame3SDDEncoursDetailDestDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The rows total 24 + 24 + 25 = 73 pixels. Adding the same 34-pixel overhead as the
        ' recipient group gives the height of 107.
        lcgFrame3SDDEncoursDetailDestDetailBanque.Size = New System.Drawing.Size(482, 107)
        lcgFrame3SDDEncoursDetailDestDetailBanque.Text = "Détail de la banque du destinataire"
        '
        'lciFrame3SDDEncoursDetailDestNomBanque
        '
        lciFrame3SDDEncoursDetailDestNomBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailDestNomBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestNomBanque.Control = lblFrame3SDDEncoursDetailDestNomBanque
        lciFrame3SDDEncoursDetailDestNomBanque.CustomizationFormText = "LayoutControlItem11"
        ' The first bank row, at y = 0 within the bank group.
        lciFrame3SDDEncoursDetailDestNomBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDEncoursDetailDestNomBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestNomBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDEncoursDetailDestNomBanque.Name = "lciFrame3SDDEncoursDetailDestNomBanque"
        lciFrame3SDDEncoursDetailDestNomBanque.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestNomBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestNomBanque.Text = "Nom :"
        lciFrame3SDDEncoursDetailDestNomBanque.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailDestBIC
        '
        lciFrame3SDDEncoursDetailDestBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailDestBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestBIC.Control = lblFrame3SDDEncoursDetailDestBIC
        lciFrame3SDDEncoursDetailDestBIC.CustomizationFormText = "LayoutControlItem15"
        ' The second bank row, at y = 24.
        lciFrame3SDDEncoursDetailDestBIC.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDEncoursDetailDestBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailDestBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SDDEncoursDetailDestBIC.Name = "lciFrame3SDDEncoursDetailDestBIC"
        lciFrame3SDDEncoursDetailDestBIC.Size = New System.Drawing.Size(458, 24)
        lciFrame3SDDEncoursDetailDestBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestBIC.Text = "BIC :"
        lciFrame3SDDEncoursDetailDestBIC.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailDestCodePays
        '
        lciFrame3SDDEncoursDetailDestCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailDestCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailDestCodePays.Control = lblFrame3SDDEncoursDetailDestCodePays
        lciFrame3SDDEncoursDetailDestCodePays.CustomizationFormText = "LayoutControlItem16"
        ' The last bank row, at y = 48, is 25 pixels tall because its minimum and maximum heights
        ' are both 25. This brings the group's rows to 73 pixels.
        lciFrame3SDDEncoursDetailDestCodePays.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDEncoursDetailDestCodePays.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3SDDEncoursDetailDestCodePays.MinSize = New System.Drawing.Size(330, 25)
        lciFrame3SDDEncoursDetailDestCodePays.Name = "lciFrame3SDDEncoursDetailDestCodePays"
        lciFrame3SDDEncoursDetailDestCodePays.Size = New System.Drawing.Size(458, 25)
        lciFrame3SDDEncoursDetailDestCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailDestCodePays.Text = "Code pays :"
        lciFrame3SDDEncoursDetailDestCodePays.TextSize = New System.Drawing.Size(143, 13)
        '
        'lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel
        '
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel.CustomizationFormText = "Détail du prélèvement SEPA sélectionné"
        ' As in the recipient group, the array lists the rows in a different order from the
        ' screen. Groupe comes first here but sits at y = 96, while Montant comes fifth but sits
        ' at y = 0.
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDEncoursDetailEuroprelGroupe, lciFrame3SDDEncoursDetailEuroprelReference, lciFrame3SDDEncoursDetailEuroprelExecutionPrev, lciFrame3SDDEncoursDetailEuroprelEquivalent, lciFrame3SDDEncoursDetailEuroprelMontant, lciFrame3SDDEncoursDetailEuroprelMotif})
        ' x = 487 is just past the splitter (482 + 5). The group starts at the top of the root.
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel.Location = New System.Drawing.Point(487, 0)
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel.Name = "lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel"
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Five 24-pixel rows plus the 62-pixel memo row total 182. Adding the 34-pixel overhead
        ' gives 216, which is one pixel more than the recipient group on the left.
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel.Size = New System.Drawing.Size(510, 216)
        lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel.Text = "Détail du prélèvement SEPA"
        '
        'lciFrame3SDDEncoursDetailEuroprelGroupe
        '
        lciFrame3SDDEncoursDetailEuroprelGroupe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailEuroprelGroupe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailEuroprelGroupe.Control = lblFrame3SDDEncoursDetailEuroprelGroupe
        lciFrame3SDDEncoursDetailEuroprelGroupe.CustomizationFormText = "Groupe :"
        ' The Groupe row is at y = 96, between the reference row (72) and the memo row (120).
        lciFrame3SDDEncoursDetailEuroprelGroupe.Location = New System.Drawing.Point(0, 96)
        lciFrame3SDDEncoursDetailEuroprelGroupe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailEuroprelGroupe.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDEncoursDetailEuroprelGroupe.Name = "lciFrame3SDDEncoursDetailEuroprelGroupe"
        ' Right-column rows are 486 wide: the group's 510 minus the same 24 pixels of padding and
        ' borders that the left groups lose.
        lciFrame3SDDEncoursDetailEuroprelGroupe.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDDEncoursDetailEuroprelGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailEuroprelGroupe.Text = "Groupe :"
        lciFrame3SDDEncoursDetailEuroprelGroupe.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailEuroprelReference
        '
        lciFrame3SDDEncoursDetailEuroprelReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailEuroprelReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailEuroprelReference.Control = lblFrame3SDDEncoursDetailEuroprelReference
        lciFrame3SDDEncoursDetailEuroprelReference.CustomizationFormText = "Référence :"
        ' The reference row sits at y = 72, the fourth 24-pixel row.
        lciFrame3SDDEncoursDetailEuroprelReference.Location = New System.Drawing.Point(0, 72)
        lciFrame3SDDEncoursDetailEuroprelReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailEuroprelReference.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDEncoursDetailEuroprelReference.Name = "lciFrame3SDDEncoursDetailEuroprelReference"
        lciFrame3SDDEncoursDetailEuroprelReference.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDDEncoursDetailEuroprelReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailEuroprelReference.Text = "Référence :"
        lciFrame3SDDEncoursDetailEuroprelReference.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailEuroprelExecutionPrev
        '
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.Control = lblFrame3SDDEncoursDetailEuroprelExecutionPrev
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.CustomizationFormText = "Exécution prévisionnelle :"
        ' The execution row sits at y = 48, the third 24-pixel row.
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.Name = "lciFrame3SDDEncoursDetailEuroprelExecutionPrev"
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.Text = "Exécution prévisionnelle :"
        lciFrame3SDDEncoursDetailEuroprelExecutionPrev.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailEuroprelEquivalent
        '
        lciFrame3SDDEncoursDetailEuroprelEquivalent.Control = lblFrame3SDDEncoursDetailEuroprelEquivalent
        ' Like the second address line, this row uses a one-space caption and no bold font. Its
        ' value therefore appears as a continuation of the amount row above it, at y = 24.
        lciFrame3SDDEncoursDetailEuroprelEquivalent.CustomizationFormText = " "
        lciFrame3SDDEncoursDetailEuroprelEquivalent.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDEncoursDetailEuroprelEquivalent.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailEuroprelEquivalent.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDEncoursDetailEuroprelEquivalent.Name = "lciFrame3SDDEncoursDetailEuroprelEquivalent"
        lciFrame3SDDEncoursDetailEuroprelEquivalent.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDDEncoursDetailEuroprelEquivalent.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailEuroprelEquivalent.Text = " "
        lciFrame3SDDEncoursDetailEuroprelEquivalent.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailEuroprelMontant
        '
        lciFrame3SDDEncoursDetailEuroprelMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailEuroprelMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDEncoursDetailEuroprelMontant.Control = lblFrame3SDDEncoursDetailEuroprelMontant
        lciFrame3SDDEncoursDetailEuroprelMontant.CustomizationFormText = "Montant :"
        ' The amount is the top row (y = 0) of the right group.
        lciFrame3SDDEncoursDetailEuroprelMontant.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDEncoursDetailEuroprelMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDEncoursDetailEuroprelMontant.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDEncoursDetailEuroprelMontant.Name = "lciFrame3SDDEncoursDetailEuroprelMontant"
        lciFrame3SDDEncoursDetailEuroprelMontant.Size = New System.Drawing.Size(486, 24)
        lciFrame3SDDEncoursDetailEuroprelMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailEuroprelMontant.Text = "Montant :"
        lciFrame3SDDEncoursDetailEuroprelMontant.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFrame3SDDEncoursDetailEuroprelMotif
        '
        lciFrame3SDDEncoursDetailEuroprelMotif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDEncoursDetailEuroprelMotif.AppearanceItemCaption.Options.UseFont = True
        ' This item binds the MemoEdit rather than a label. Its height is fixed at 62 (equal
        ' MinSize and MaxSize heights), which leaves the memo its 58 pixels. Its minimum width of
        ' 169 is the smallest of any row.
        lciFrame3SDDEncoursDetailEuroprelMotif.Control = meFrame3SDDEncoursDetailEuroprelMotif
        lciFrame3SDDEncoursDetailEuroprelMotif.CustomizationFormText = "Motif :"
        lciFrame3SDDEncoursDetailEuroprelMotif.Location = New System.Drawing.Point(0, 120)
        ' With both the maximum and minimum height at 62 and an unbounded width, only the memo's
        ' width follows the splitter. Its visible line count stays the same.
        lciFrame3SDDEncoursDetailEuroprelMotif.MaxSize = New System.Drawing.Size(0, 62)
        lciFrame3SDDEncoursDetailEuroprelMotif.MinSize = New System.Drawing.Size(169, 62)
        lciFrame3SDDEncoursDetailEuroprelMotif.Name = "lciFrame3SDDEncoursDetailEuroprelMotif"
        lciFrame3SDDEncoursDetailEuroprelMotif.Size = New System.Drawing.Size(486, 62)
        lciFrame3SDDEncoursDetailEuroprelMotif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDEncoursDetailEuroprelMotif.Text = "Motif :"
        lciFrame3SDDEncoursDetailEuroprelMotif.TextSize = New System.Drawing.Size(143, 13)
        '
        'pcFrame3SDDEncours
        '
        pcFrame3SDDEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel has no border and contains only the layout control, so the pane looks like the
        ' host page itself.
        pcFrame3SDDEncours.Controls.Add(lcFrame3SDDEncoursDetailDest)
        ' Fill docking makes the panel follow the size of kpFrame3_SDD7. The 997x344 size set just
        ' below is replaced once the host lays it out.
        pcFrame3SDDEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDDEncours.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDDEncours.Name = "pcFrame3SDDEncours"
        pcFrame3SDDEncours.Size = New System.Drawing.Size(997, 344)
        ' The panel is the control added to kpFrame3_SDD7 in the next statement, so the host page
        ' contains this pane after the call.
        pcFrame3SDDEncours.TabIndex = 29
        '
        'kpFrame3_SDD7
        '
        General.gfrmMainForm.kpFrame3_SDD7.Controls.Add(pcFrame3SDDEncours)
        '
        'Details
        '
        CType(lciFrame3SDDEncoursDetailDestCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        ' The EndInit calls follow the same component order as the BeginInit calls at the top, and
        ' each closes one of them. Only after these calls do the deferred constraint checks and
        ' item placement run.
        CType(lcFrame3SDDEncoursDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        ' False resumes the layout control without forcing an immediate layout pass. The pass
        ' happens when the panel and host resume with True below.
        lcFrame3SDDEncoursDetailDest.ResumeLayout(False)
        ' Applies the memo's batched property changes (ReadOnly, ScrollBars, border and
        ' appearance) in one step.
        CType(meFrame3SDDEncoursDetailEuroprelMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEncoursDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEncoursDetailDest4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDDEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEncoursDetailDest5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEncoursDetailDestDetailDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestNomDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEncoursDetailDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestAdresseDest1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestAdresseDest2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDEncoursDetailDest6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEncoursDetailDestDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailDestCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailEuroprelGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailEuroprelReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailEuroprelExecutionPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailEuroprelEquivalent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailEuroprelMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDEncoursDetailEuroprelMotif, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel is the last component closed before layout is resumed on the panel itself and
        ' then on the host.
        CType(pcFrame3SDDEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' True performs the layout deferred since SuspendLayout, so the docked layout control
        ' takes its final size inside the panel.
        pcFrame3SDDEncours.ResumeLayout(True)
        ' The final resume on the main form's page runs the docking pass that sizes the new panel
        ' to the page. If it were omitted, the page would stay suspended and the pane would not be
        ' arranged.
        General.gfrmMainForm.kpFrame3_SDD7.ResumeLayout(True)

    End Sub


End Module
