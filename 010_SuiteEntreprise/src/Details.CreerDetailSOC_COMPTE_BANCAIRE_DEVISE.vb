' Builds in code a read-only panel that shows a selected bank account (title, IBAN, currency), its
' bank (name, three address lines, country code, BIC, fax) and the payment applications attached
' to it, then docks that panel into gfrmMainForm.kpFrame3_73. One method creates every component
' into fields and sets them up between BeginInit/SuspendLayout and EndInit/ResumeLayout. It wires
' a tree of panel, layout control and root group, then a left column of two groups, a splitter and
' a right column group. Labels get no text here and the five check edits are read-only, so the
' panel only displays values later written into these fields.
Partial Module Details

#Region "Creation"

#Region "Société"

#Region "Compte bancaire en devises"

    ''' <summary>
    ''' Creates and assembles the whole panel in one pass. Each call assigns new instances to every
    ''' field it touches and adds a new panel to kpFrame3_73, so the fields refer to the latest set
    ''' built. The order of steps matters: components are created, put into initialisation mode,
    ''' given their properties and parent-child links, and the panel is added to its host. Only
    ''' after that are initialisation and layout ended, so the layout is computed with the final
    ''' values rather than with half-set ones.
    ''' </summary>
    Public Sub CreerDetailSOC_COMPTE_BANCAIRE_DEVISE()
        ' All components are instantiated before any property is set because the property blocks
        ' below cross-reference them. Items point at controls, groups list items, and the layout
        ' control's Root points at the root group, so each of those references must find an object
        ' already assigned to its field.
        esiFrame3SocieteComptesEnDevises2 = New DevExpress.XtraLayout.EmptySpaceItem
        lcFrame3SocieteComptesEnDevises = New DevExpress.XtraLayout.LayoutControl
        ' None of the label controls created here gets a Text value in this method, so they render
        ' empty until something assigns their Text.
        lblFrame3SocieteComptesEnDevisesICS = New DevExpress.XtraEditors.LabelControl
        ' The five check edits follow one pattern below: a caption naming a payment application,
        ' and ReadOnly set to True. They can show a checked state, but the user cannot toggle
        ' them.
        ceFrame3SocieteComptesEnDevisesAPPLSDD = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesEnDevisesAPPLSCT = New DevExpress.XtraEditors.CheckEdit
        lblFrame3SocieteComptesEnDevisesTypeRemiseMT101 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesBanqueCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesBanqueAD3 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesBanqueAD2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesBanqueAD1 = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesNomFichier = New DevExpress.XtraEditors.LabelControl
        ceFrame3SocieteComptesEnDevisesAPPLMT101 = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesEnDevisesAPPLVirInt = New DevExpress.XtraEditors.CheckEdit
        ceFrame3SocieteComptesEnDevisesAPPLReleve = New DevExpress.XtraEditors.CheckEdit
        lblFrame3SocieteComptesEnDevisesNumFax = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesBanqueCodeBIC = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesDevise = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesIntituleDuCompte = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteComptesEnDevisesIBAN = New DevExpress.XtraEditors.LabelControl
        ' The root group, the three captioned groups, the layout items, the two empty-space items
        ' and the splitter make up the layout tree. The labels and check edits are the only
        ' components placed by that tree as hosted controls.
        lcgFrame3SocieteComptesEnDevises = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SocieteComptesEnDevises1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SocieteComptesEnDevisesApplications = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SocieteComptesEnDevisesNomFichier = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesAPPLVirInt = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesAPPLReleve = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesAPPLMT101 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesAPPLSCT = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesAPPLSDD = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesICS = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SocieteComptesEnDevisesDetailCompte = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesIBAN = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesDevise = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SocieteComptesEnDevisesDetailBanque = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SocieteComptesEnDevisesNumFax = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesBanqueAD1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesBanqueAD2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesBanqueAD3 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteComptesEnDevisesBanqueCodePays = New DevExpress.XtraLayout.LayoutControlItem
        siFrame3SocieteComptesEnDevises1 = New DevExpress.XtraLayout.SplitterItem
        ' The panel is the outermost wrapper. It is the one component added to the host container,
        ' and the layout control becomes its only child.
        pcFrame3SocieteComptesEnDevises = New DevExpress.XtraEditors.PanelControl

        ' Each component cast here enters initialisation mode, so the property changes made below
        ' are batched rather than applied one at a time. Every BeginInit in this list has a
        ' matching EndInit near the end of the method, issued in the same order.
        CType(esiFrame3SocieteComptesEnDevises2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the layout control from arranging its children while items and
        ' controls are still being wired. It is resumed with ResumeLayout(False) right after its
        ' EndInit, so no layout pass runs on half-configured items.
        lcFrame3SocieteComptesEnDevises.SuspendLayout()
        ' For check edits, the cast is applied to the Properties object rather than the editor
        ' itself, because the caption and ReadOnly flag set below live on Properties.
        CType(ceFrame3SocieteComptesEnDevisesAPPLSDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLMT101.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLVirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SocieteComptesEnDevises1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteComptesEnDevisesApplications, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesNomFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLVirInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLReleve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLMT101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesTypeRemiseMT101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLSCT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLSDD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteComptesEnDevisesDetailCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesIntituleDuCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteComptesEnDevisesDetailBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesNumFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueCodeBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueAD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueAD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueAD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SocieteComptesEnDevises1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and the host are suspended too, so adding the layout control to the panel and
        ' the panel to the host does not start a layout pass before everything is configured.
        pcFrame3SocieteComptesEnDevises.SuspendLayout()
        ' The host is reached through gfrmMainForm, so that form instance must exist before this
        ' method runs. The host's layout is suspended here and is resumed with ResumeLayout(True)
        ' as the very last statement.
        gfrmMainForm.kpFrame3_73.SuspendLayout()
        '
        'esiFrame3SocieteComptesEnDevises2
        '
        esiFrame3SocieteComptesEnDevises2.CustomizationFormText = "EmptySpaceItem1"
        ' This empty space fills the bottom of the right column under the Applications group. It
        ' starts at y 270, where that group's 270 px height ends, and its 47 px height brings the
        ' column to the full 317 (270 + 47).
        esiFrame3SocieteComptesEnDevises2.Location = New System.Drawing.Point(551, 270)
        esiFrame3SocieteComptesEnDevises2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SocieteComptesEnDevises2.Name = "esiFrame3SocieteComptesEnDevises2"
        esiFrame3SocieteComptesEnDevises2.Size = New System.Drawing.Size(427, 47)
        ' Custom size constraints make the 1 by 1 MinSize apply, so this filler can shrink almost
        ' to nothing when the layout needs the room.
        esiFrame3SocieteComptesEnDevises2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SocieteComptesEnDevises2.Text = "esiFrame3SocieteComptesEnDevises2"
        esiFrame3SocieteComptesEnDevises2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcFrame3SocieteComptesEnDevises
        '
        lcFrame3SocieteComptesEnDevises.AllowCustomizationMenu = False
        ' Only the labels and check edits go into the layout control's Controls collection. The
        ' layout items further down each take one of them through their Control property and
        ' decide where it is drawn.
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesICS)
        lcFrame3SocieteComptesEnDevises.Controls.Add(ceFrame3SocieteComptesEnDevisesAPPLSDD)
        lcFrame3SocieteComptesEnDevises.Controls.Add(ceFrame3SocieteComptesEnDevisesAPPLSCT)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesTypeRemiseMT101)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesBanqueCodePays)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesBanqueAD3)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesBanqueAD2)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesBanqueAD1)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesNomFichier)
        lcFrame3SocieteComptesEnDevises.Controls.Add(ceFrame3SocieteComptesEnDevisesAPPLMT101)
        lcFrame3SocieteComptesEnDevises.Controls.Add(ceFrame3SocieteComptesEnDevisesAPPLVirInt)
        lcFrame3SocieteComptesEnDevises.Controls.Add(ceFrame3SocieteComptesEnDevisesAPPLReleve)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesNumFax)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesBanqueCodeBIC)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesBanque)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesDevise)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesIntituleDuCompte)
        lcFrame3SocieteComptesEnDevises.Controls.Add(lblFrame3SocieteComptesEnDevisesIBAN)
        ' With Fill docking, the layout control takes the panel's whole client area, so the 978 by
        ' 317 size set below is only a starting size until the panel itself is sized by its host.
        lcFrame3SocieteComptesEnDevises.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SocieteComptesEnDevises.Location = New System.Drawing.Point(0, 0)
        lcFrame3SocieteComptesEnDevises.Name = "lcFrame3SocieteComptesEnDevises"
        ' Root ties the layout tree to this control. Every item and group in this method hangs
        ' from lcgFrame3SocieteComptesEnDevises, whose six children are listed further down.
        lcFrame3SocieteComptesEnDevises.Root = lcgFrame3SocieteComptesEnDevises
        lcFrame3SocieteComptesEnDevises.Size = New System.Drawing.Size(978, 317)
        lcFrame3SocieteComptesEnDevises.TabIndex = 1
        lcFrame3SocieteComptesEnDevises.Text = "LayoutControl1"
        '
        'lblFrame3SocieteComptesEnDevisesICS
        '
        lblFrame3SocieteComptesEnDevisesICS.Appearance.Options.UseTextOptions = True
        ' This label is set up unlike the others. Its text is top-aligned, it ends in an ellipsis
        ' when the text is too long, and with AutoSizeMode None it keeps its 153 by 23 size
        ' instead of growing with its content.
        lblFrame3SocieteComptesEnDevisesICS.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblFrame3SocieteComptesEnDevisesICS.AutoEllipsis = True
        lblFrame3SocieteComptesEnDevisesICS.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' The location follows from the layout. The right column starts at x 551, group content
        ' begins 14 px further in (565), the ICS item sits 155 px into the group (720), and its 86
        ' px caption plus the 5 px gap add 91, giving 811. Vertically, item y 58 plus the 26 px
        ' group offset gives 84, the same row as the SDD check edit, and the item's 2 px top
        ' spacing gives 86.
        lblFrame3SocieteComptesEnDevisesICS.Location = New System.Drawing.Point(811, 86)
        lblFrame3SocieteComptesEnDevisesICS.Name = "lblFrame3SocieteComptesEnDevisesICS"
        lblFrame3SocieteComptesEnDevisesICS.Size = New System.Drawing.Size(153, 23)
        ' StyleController ties the editor's look to the layout control. Every label and check edit
        ' in this method sets the same value, so they all share one appearance source.
        lblFrame3SocieteComptesEnDevisesICS.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesICS.TabIndex = 28
        '
        'ceFrame3SocieteComptesEnDevisesAPPLSDD
        '
        ceFrame3SocieteComptesEnDevisesAPPLSDD.Location = New System.Drawing.Point(565, 84)
        ceFrame3SocieteComptesEnDevisesAPPLSDD.Name = "ceFrame3SocieteComptesEnDevisesAPPLSDD"
        ' This check edit is 151 px wide, against 399 px for the other four, because it shares its
        ' row with the ICS item. The SDD item is 155 px wide at x 0 and the ICS item is 248 px
        ' wide at x 155, which together make the group's 403 px inner width.
        ceFrame3SocieteComptesEnDevisesAPPLSDD.Properties.Caption = "Prélèvement SEPA (SDD)"
        ceFrame3SocieteComptesEnDevisesAPPLSDD.Properties.ReadOnly = True
        ceFrame3SocieteComptesEnDevisesAPPLSDD.Size = New System.Drawing.Size(151, 19)
        ceFrame3SocieteComptesEnDevisesAPPLSDD.StyleController = lcFrame3SocieteComptesEnDevises
        ceFrame3SocieteComptesEnDevisesAPPLSDD.TabIndex = 27
        '
        'ceFrame3SocieteComptesEnDevisesAPPLSCT
        '
        ceFrame3SocieteComptesEnDevisesAPPLSCT.Location = New System.Drawing.Point(565, 55)
        ceFrame3SocieteComptesEnDevisesAPPLSCT.Name = "ceFrame3SocieteComptesEnDevisesAPPLSCT"
        ceFrame3SocieteComptesEnDevisesAPPLSCT.Properties.Caption = "Virement SEPA (SCT)"
        ceFrame3SocieteComptesEnDevisesAPPLSCT.Properties.ReadOnly = True
        ceFrame3SocieteComptesEnDevisesAPPLSCT.Size = New System.Drawing.Size(399, 19)
        ceFrame3SocieteComptesEnDevisesAPPLSCT.StyleController = lcFrame3SocieteComptesEnDevises
        ceFrame3SocieteComptesEnDevisesAPPLSCT.TabIndex = 26
        '
        'lblFrame3SocieteComptesEnDevisesTypeRemiseMT101
        '
        lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.Location = New System.Drawing.Point(680, 195)
        lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.Name = "lblFrame3SocieteComptesEnDevisesTypeRemiseMT101"
        ' The width 284 plus the 115 px indent from the check edits' left edge (680 - 565) equals
        ' 399, the width of the full-row check edits, so the indented remise-type rows end flush
        ' with the rows above them.
        lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.Size = New System.Drawing.Size(284, 20)
        lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.TabIndex = 25
        '
        'lblFrame3SocieteComptesEnDevisesBanqueCodePays
        '
        lblFrame3SocieteComptesEnDevisesBanqueCodePays.Location = New System.Drawing.Point(139, 222)
        lblFrame3SocieteComptesEnDevisesBanqueCodePays.Name = "lblFrame3SocieteComptesEnDevisesBanqueCodePays"
        ' Bank labels are 392 px wide and account labels 382 px, yet both end at x 531 (139 + 392
        ' and 149 + 382). The bank group's narrower 120 px captions start its labels 10 px further
        ' left.
        lblFrame3SocieteComptesEnDevisesBanqueCodePays.Size = New System.Drawing.Size(392, 20)
        lblFrame3SocieteComptesEnDevisesBanqueCodePays.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesBanqueCodePays.TabIndex = 24
        '
        'lblFrame3SocieteComptesEnDevisesBanqueAD3
        '
        lblFrame3SocieteComptesEnDevisesBanqueAD3.Location = New System.Drawing.Point(139, 198)
        ' Bank labels step down by 24 px (126, 150, 174, 198, 222, 246, 270), matching the 24 px
        ' height of every item in the bank group. This third address line sits at item y 72, which
        ' gives 72 + 100 for the group top + 26 = 198.
        lblFrame3SocieteComptesEnDevisesBanqueAD3.Name = "lblFrame3SocieteComptesEnDevisesBanqueAD3"
        lblFrame3SocieteComptesEnDevisesBanqueAD3.Size = New System.Drawing.Size(392, 20)
        lblFrame3SocieteComptesEnDevisesBanqueAD3.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesBanqueAD3.TabIndex = 23
        '
        'lblFrame3SocieteComptesEnDevisesBanqueAD2
        '
        lblFrame3SocieteComptesEnDevisesBanqueAD2.Location = New System.Drawing.Point(139, 174)
        lblFrame3SocieteComptesEnDevisesBanqueAD2.Name = "lblFrame3SocieteComptesEnDevisesBanqueAD2"
        lblFrame3SocieteComptesEnDevisesBanqueAD2.Size = New System.Drawing.Size(392, 20)
        lblFrame3SocieteComptesEnDevisesBanqueAD2.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesBanqueAD2.TabIndex = 22
        '
        'lblFrame3SocieteComptesEnDevisesBanqueAD1
        '
        lblFrame3SocieteComptesEnDevisesBanqueAD1.Location = New System.Drawing.Point(139, 150)
        lblFrame3SocieteComptesEnDevisesBanqueAD1.Name = "lblFrame3SocieteComptesEnDevisesBanqueAD1"
        lblFrame3SocieteComptesEnDevisesBanqueAD1.Size = New System.Drawing.Size(392, 20)
        lblFrame3SocieteComptesEnDevisesBanqueAD1.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesBanqueAD1.TabIndex = 21
        '
        'lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt
        '
        lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Location = New System.Drawing.Point(680, 142)
        lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Name = "lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt"
        lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Size = New System.Drawing.Size(284, 20)
        lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.TabIndex = 20
        '
        'lblFrame3SocieteComptesEnDevisesNomFichier
        '
        lblFrame3SocieteComptesEnDevisesNomFichier.Location = New System.Drawing.Point(565, 235)
        lblFrame3SocieteComptesEnDevisesNomFichier.Name = "lblFrame3SocieteComptesEnDevisesNomFichier"
        ' The WinForms padding indents the file-name text 20 px from the label's left edge, so the
        ' value appears set in under the bold caption that its item draws above it.
        lblFrame3SocieteComptesEnDevisesNomFichier.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        ' Height 29 is the label's share of the 49 px file-name item. The remaining height goes to
        ' the 13 px caption placed on top of it.
        lblFrame3SocieteComptesEnDevisesNomFichier.Size = New System.Drawing.Size(399, 29)
        lblFrame3SocieteComptesEnDevisesNomFichier.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesNomFichier.TabIndex = 19
        '
        'ceFrame3SocieteComptesEnDevisesAPPLMT101
        '
        ceFrame3SocieteComptesEnDevisesAPPLMT101.Location = New System.Drawing.Point(565, 166)
        ceFrame3SocieteComptesEnDevisesAPPLMT101.Name = "ceFrame3SocieteComptesEnDevisesAPPLMT101"
        ' The MT101 check edit sits at item y 140, directly above its remise-type row at 169 (140
        ' + 29), which keeps each application's detail line under its check box.
        ceFrame3SocieteComptesEnDevisesAPPLMT101.Properties.Caption = "MT101 (SWIFT)"
        ceFrame3SocieteComptesEnDevisesAPPLMT101.Properties.ReadOnly = True
        ceFrame3SocieteComptesEnDevisesAPPLMT101.Size = New System.Drawing.Size(399, 19)
        ceFrame3SocieteComptesEnDevisesAPPLMT101.StyleController = lcFrame3SocieteComptesEnDevises
        ceFrame3SocieteComptesEnDevisesAPPLMT101.TabIndex = 18
        '
        'ceFrame3SocieteComptesEnDevisesAPPLVirInt
        '
        ceFrame3SocieteComptesEnDevisesAPPLVirInt.Location = New System.Drawing.Point(565, 113)
        ceFrame3SocieteComptesEnDevisesAPPLVirInt.Name = "ceFrame3SocieteComptesEnDevisesAPPLVirInt"
        ceFrame3SocieteComptesEnDevisesAPPLVirInt.Properties.Caption = "Virement international"
        ' The international transfer row is at item y 87, after three 29 px rows (Relevé, SCT, and
        ' SDD with ICS), and its remise-type row follows at 116 (87 + 29).
        ceFrame3SocieteComptesEnDevisesAPPLVirInt.Properties.ReadOnly = True
        ceFrame3SocieteComptesEnDevisesAPPLVirInt.Size = New System.Drawing.Size(399, 19)
        ceFrame3SocieteComptesEnDevisesAPPLVirInt.StyleController = lcFrame3SocieteComptesEnDevises
        ceFrame3SocieteComptesEnDevisesAPPLVirInt.TabIndex = 17
        '
        'ceFrame3SocieteComptesEnDevisesAPPLReleve
        '
        ceFrame3SocieteComptesEnDevisesAPPLReleve.Location = New System.Drawing.Point(565, 26)
        ceFrame3SocieteComptesEnDevisesAPPLReleve.Name = "ceFrame3SocieteComptesEnDevisesAPPLReleve"
        ' Relevé is the first row of the Applications group, at item y 0, which puts its check
        ' edit at y 26: the group's top at 0 plus the 26 px offset to a group's first row.
        ceFrame3SocieteComptesEnDevisesAPPLReleve.Properties.Caption = "Relevé"
        ceFrame3SocieteComptesEnDevisesAPPLReleve.Properties.ReadOnly = True
        ceFrame3SocieteComptesEnDevisesAPPLReleve.Size = New System.Drawing.Size(399, 19)
        ceFrame3SocieteComptesEnDevisesAPPLReleve.StyleController = lcFrame3SocieteComptesEnDevises
        ceFrame3SocieteComptesEnDevisesAPPLReleve.TabIndex = 14
        '
        'lblFrame3SocieteComptesEnDevisesNumFax
        '
        lblFrame3SocieteComptesEnDevisesNumFax.Location = New System.Drawing.Point(139, 270)
        ' The fax label is the seventh and last bank row, at item y 144 (144 + 100 + 26 = 270).
        ' With its 20 px height it ends at 290, inside the bank group, which ends at 296 (100 +
        ' 196).
        lblFrame3SocieteComptesEnDevisesNumFax.Name = "lblFrame3SocieteComptesEnDevisesNumFax"
        lblFrame3SocieteComptesEnDevisesNumFax.Size = New System.Drawing.Size(392, 20)
        lblFrame3SocieteComptesEnDevisesNumFax.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesNumFax.TabIndex = 10
        '
        'lblFrame3SocieteComptesEnDevisesBanqueCodeBIC
        '
        lblFrame3SocieteComptesEnDevisesBanqueCodeBIC.Location = New System.Drawing.Point(139, 246)
        lblFrame3SocieteComptesEnDevisesBanqueCodeBIC.Name = "lblFrame3SocieteComptesEnDevisesBanqueCodeBIC"
        lblFrame3SocieteComptesEnDevisesBanqueCodeBIC.Size = New System.Drawing.Size(392, 20)
        lblFrame3SocieteComptesEnDevisesBanqueCodeBIC.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesBanqueCodeBIC.TabIndex = 9
        '
        'lblFrame3SocieteComptesEnDevisesBanque
        '
        lblFrame3SocieteComptesEnDevisesBanque.Location = New System.Drawing.Point(139, 126)
        lblFrame3SocieteComptesEnDevisesBanque.Name = "lblFrame3SocieteComptesEnDevisesBanque"
        lblFrame3SocieteComptesEnDevisesBanque.Size = New System.Drawing.Size(392, 20)
        lblFrame3SocieteComptesEnDevisesBanque.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesBanque.TabIndex = 8
        '
        'lblFrame3SocieteComptesEnDevisesDevise
        '
        lblFrame3SocieteComptesEnDevisesDevise.Location = New System.Drawing.Point(149, 74)
        ' Account labels start at 149, 10 px right of the bank labels, because their captions are
        ' 130 px wide instead of 120. In each group a label starts at a 14 px inset plus its
        ' caption width plus the 5 px gap (14 + 130 + 5 = 149).
        lblFrame3SocieteComptesEnDevisesDevise.Name = "lblFrame3SocieteComptesEnDevisesDevise"
        lblFrame3SocieteComptesEnDevisesDevise.Size = New System.Drawing.Size(382, 20)
        lblFrame3SocieteComptesEnDevisesDevise.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesDevise.TabIndex = 7
        '
        'lblFrame3SocieteComptesEnDevisesIntituleDuCompte
        '
        lblFrame3SocieteComptesEnDevisesIntituleDuCompte.Location = New System.Drawing.Point(149, 26)
        lblFrame3SocieteComptesEnDevisesIntituleDuCompte.Name = "lblFrame3SocieteComptesEnDevisesIntituleDuCompte"
        lblFrame3SocieteComptesEnDevisesIntituleDuCompte.Size = New System.Drawing.Size(382, 20)
        lblFrame3SocieteComptesEnDevisesIntituleDuCompte.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesIntituleDuCompte.TabIndex = 5
        '
        'lblFrame3SocieteComptesEnDevisesIBAN
        '
        lblFrame3SocieteComptesEnDevisesIBAN.Location = New System.Drawing.Point(149, 50)
        lblFrame3SocieteComptesEnDevisesIBAN.Name = "lblFrame3SocieteComptesEnDevisesIBAN"
        lblFrame3SocieteComptesEnDevisesIBAN.Size = New System.Drawing.Size(382, 20)
        lblFrame3SocieteComptesEnDevisesIBAN.StyleController = lcFrame3SocieteComptesEnDevises
        lblFrame3SocieteComptesEnDevisesIBAN.TabIndex = 4
        '
        'lcgFrame3SocieteComptesEnDevises
        '
        lcgFrame3SocieteComptesEnDevises.CustomizationFormText = "Root"
        ' The root group draws no border and hides its caption (TextVisible False below), and its
        ' spacing is zero. That lets its children tile the full 978 by 317 with no margin around
        ' them.
        lcgFrame3SocieteComptesEnDevises.GroupBordersVisible = False
        ' The six children tile two columns split by the splitter. The left column holds the
        ' account group (y 0, height 100), the bank group (y 100, height 196) and an empty space
        ' (y 296, height 21), totalling 317. The right column holds the Applications group (height
        ' 270) and an empty space (height 47), also 317. The widths across are 545 + 6 + 427 =
        ' 978.
        lcgFrame3SocieteComptesEnDevises.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SocieteComptesEnDevises2, esiFrame3SocieteComptesEnDevises1, lcgFrame3SocieteComptesEnDevisesApplications, lcgFrame3SocieteComptesEnDevisesDetailCompte, lcgFrame3SocieteComptesEnDevisesDetailBanque, siFrame3SocieteComptesEnDevises1})
        lcgFrame3SocieteComptesEnDevises.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SocieteComptesEnDevises.Name = "lcgFrame3SocieteComptesEnDevises"
        lcgFrame3SocieteComptesEnDevises.Size = New System.Drawing.Size(978, 317)
        lcgFrame3SocieteComptesEnDevises.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SocieteComptesEnDevises.Text = "lcgFrame3SocieteComptesEnDevises"
        lcgFrame3SocieteComptesEnDevises.TextVisible = False
        '
        'esiFrame3SocieteComptesEnDevises1
        '
        esiFrame3SocieteComptesEnDevises1.CustomizationFormText = "EmptySpaceItem2"
        ' This filler sits at the bottom of the left column, below the bank group. Its 545 px
        ' width matches the two groups above it, so the left column stays rectangular.
        esiFrame3SocieteComptesEnDevises1.Location = New System.Drawing.Point(0, 296)
        esiFrame3SocieteComptesEnDevises1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SocieteComptesEnDevises1.Name = "esiFrame3SocieteComptesEnDevises1"
        esiFrame3SocieteComptesEnDevises1.Size = New System.Drawing.Size(545, 21)
        esiFrame3SocieteComptesEnDevises1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SocieteComptesEnDevises1.Text = "esiFrame3SocieteComptesEnDevises1"
        esiFrame3SocieteComptesEnDevises1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SocieteComptesEnDevisesApplications
        '
        lcgFrame3SocieteComptesEnDevisesApplications.CustomizationFormText = "Applications rattachées au compte bancaire"
        ' The nine items fill a 403 px-wide column. Relevé is at y 0, SCT at 29, SDD and ICS side
        ' by side at 58, international transfer at 87, its remise type at 116, MT101 at 140, its
        ' remise type at 169 and the file name at 193, ending at 242 (193 + 49). The group's 270
        ' px height leaves 28 px, the same margin the other two groups keep around their items.
        lcgFrame3SocieteComptesEnDevisesApplications.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteComptesEnDevisesNomFichier, lciFrame3SocieteComptesEnDevisesAPPLVirInt, lciFrame3SocieteComptesEnDevisesAPPLReleve, lciFrame3SocieteComptesEnDevisesAPPLMT101, lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt, lciFrame3SocieteComptesEnDevisesTypeRemiseMT101, lciFrame3SocieteComptesEnDevisesAPPLSCT, lciFrame3SocieteComptesEnDevisesAPPLSDD, lciFrame3SocieteComptesEnDevisesICS})
        ' x 551 is the left column's 545 px plus the splitter's 6 px. With a width of 427, the
        ' group reaches 978, the root's right edge.
        lcgFrame3SocieteComptesEnDevisesApplications.Location = New System.Drawing.Point(551, 0)
        lcgFrame3SocieteComptesEnDevisesApplications.Name = "lcgFrame3SocieteComptesEnDevisesApplications"
        ' Layout padding is given as left, right, top, bottom: 9 px at each side and 1 px above
        ' and below. The 9 px left padding is part of the 14 px inset between the group edge at
        ' 551 and its check edits at 565.
        lcgFrame3SocieteComptesEnDevisesApplications.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SocieteComptesEnDevisesApplications.Size = New System.Drawing.Size(427, 270)
        lcgFrame3SocieteComptesEnDevisesApplications.Text = "Applications rattachées au compte bancaire"
        '
        'lciFrame3SocieteComptesEnDevisesNomFichier
        '
        lciFrame3SocieteComptesEnDevisesNomFichier.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma set on the caption appearance to take effect.
        ' Every bold caption in this method sets the same pair.
        lciFrame3SocieteComptesEnDevisesNomFichier.AppearanceItemCaption.Options.UseFont = True
        ' Because this item's caption is drawn above the control (TextLocation Top below), the
        ' label gets the item's full width instead of sharing the row with a caption.
        lciFrame3SocieteComptesEnDevisesNomFichier.Control = lblFrame3SocieteComptesEnDevisesNomFichier
        lciFrame3SocieteComptesEnDevisesNomFichier.CustomizationFormText = "Nom du fichier généré à la création du fichier de remise : "
        lciFrame3SocieteComptesEnDevisesNomFichier.Location = New System.Drawing.Point(0, 193)
        ' A MaxSize width of 0 leaves the width unlimited while the height is capped. With a
        ' MinSize height of 49 as well, the item stays exactly 49 px tall but can stretch
        ' horizontally from its 330 px minimum.
        lciFrame3SocieteComptesEnDevisesNomFichier.MaxSize = New System.Drawing.Size(0, 49)
        lciFrame3SocieteComptesEnDevisesNomFichier.MinSize = New System.Drawing.Size(330, 49)
        lciFrame3SocieteComptesEnDevisesNomFichier.Name = "lciFrame3SocieteComptesEnDevisesNomFichier"
        lciFrame3SocieteComptesEnDevisesNomFichier.Size = New System.Drawing.Size(403, 49)
        lciFrame3SocieteComptesEnDevisesNomFichier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesNomFichier.Text = "Nom du fichier généré à la création du fichier de remise : "
        lciFrame3SocieteComptesEnDevisesNomFichier.TextLocation = DevExpress.Utils.Locations.Top
        ' The 319 by 13 caption area fits within the item's 330 px minimum width, so the caption
        ' still fits at the narrowest allowed width.
        lciFrame3SocieteComptesEnDevisesNomFichier.TextSize = New System.Drawing.Size(319, 13)
        '
        'lciFrame3SocieteComptesEnDevisesAPPLVirInt
        '
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.Control = ceFrame3SocieteComptesEnDevisesAPPLVirInt
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.CustomizationFormText = "LayoutControlItem14"
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.Location = New System.Drawing.Point(0, 87)
        ' Check-edit items are pinned at 29 px tall, since their minimum and maximum heights are
        ' equal, while their width can grow from the minimum.
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.MinSize = New System.Drawing.Size(61, 29)
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.Name = "lciFrame3SocieteComptesEnDevisesAPPLVirInt"
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.Size = New System.Drawing.Size(403, 29)
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.Text = "lciFrame3SocieteComptesEnDevisesAPPLVirInt"
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.TextSize = New System.Drawing.Size(0, 0)
        ' With the item caption hidden and no gap reserved, the check edit uses the item's whole
        ' width. The visible text comes from the check edit's own caption instead.
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.TextToControlDistance = 0
        lciFrame3SocieteComptesEnDevisesAPPLVirInt.TextVisible = False
        '
        'lciFrame3SocieteComptesEnDevisesAPPLReleve
        '
        lciFrame3SocieteComptesEnDevisesAPPLReleve.Control = ceFrame3SocieteComptesEnDevisesAPPLReleve
        lciFrame3SocieteComptesEnDevisesAPPLReleve.CustomizationFormText = "LayoutControlItem11"
        lciFrame3SocieteComptesEnDevisesAPPLReleve.Location = New System.Drawing.Point(0, 0)
        lciFrame3SocieteComptesEnDevisesAPPLReleve.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesEnDevisesAPPLReleve.MinSize = New System.Drawing.Size(61, 29)
        lciFrame3SocieteComptesEnDevisesAPPLReleve.Name = "lciFrame3SocieteComptesEnDevisesAPPLReleve"
        lciFrame3SocieteComptesEnDevisesAPPLReleve.Size = New System.Drawing.Size(403, 29)
        lciFrame3SocieteComptesEnDevisesAPPLReleve.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesAPPLReleve.Text = "lciFrame3SocieteComptesEnDevisesAPPLReleve"
        lciFrame3SocieteComptesEnDevisesAPPLReleve.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesEnDevisesAPPLReleve.TextToControlDistance = 0
        lciFrame3SocieteComptesEnDevisesAPPLReleve.TextVisible = False
        '
        'lciFrame3SocieteComptesEnDevisesAPPLMT101
        '
        lciFrame3SocieteComptesEnDevisesAPPLMT101.Control = ceFrame3SocieteComptesEnDevisesAPPLMT101
        lciFrame3SocieteComptesEnDevisesAPPLMT101.CustomizationFormText = "LayoutControlItem15"
        lciFrame3SocieteComptesEnDevisesAPPLMT101.Location = New System.Drawing.Point(0, 140)
        lciFrame3SocieteComptesEnDevisesAPPLMT101.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesEnDevisesAPPLMT101.MinSize = New System.Drawing.Size(61, 29)
        lciFrame3SocieteComptesEnDevisesAPPLMT101.Name = "lciFrame3SocieteComptesEnDevisesAPPLMT101"
        lciFrame3SocieteComptesEnDevisesAPPLMT101.Size = New System.Drawing.Size(403, 29)
        lciFrame3SocieteComptesEnDevisesAPPLMT101.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesAPPLMT101.Text = "lciFrame3SocieteComptesEnDevisesAPPLMT101"
        lciFrame3SocieteComptesEnDevisesAPPLMT101.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesEnDevisesAPPLMT101.TextToControlDistance = 0
        lciFrame3SocieteComptesEnDevisesAPPLMT101.TextVisible = False
        '
        'lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt
        '
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Control = lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.CustomizationFormText = "Type de remise :"
        ' This row sits at 116, between the international transfer check edit (87 + 29) and the
        ' MT101 one at 140 (116 + 24), so it reads as a detail of the transfer above it.
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Location = New System.Drawing.Point(0, 116)
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.MinSize = New System.Drawing.Size(126, 24)
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Name = "lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt"
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Size = New System.Drawing.Size(403, 24)
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 30 px left spacing indents the row. Together with the 80 px caption and the 5 px
        ' gap, it starts the label 115 px in, at x 680 against the check edits' 565.
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Text = "Type de remise :"
        ' AutoSize sizes the caption area from its own text rather than from a width shared with
        ' other items, so this row's indent does not change when other captions in the group
        ' change.
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.TextSize = New System.Drawing.Size(80, 13)
        lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesTypeRemiseMT101
        '
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.Control = lblFrame3SocieteComptesEnDevisesTypeRemiseMT101
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.CustomizationFormText = "Type de remise :"
        ' This row mirrors the international transfer row, with the same indent, caption and
        ' sizes, placed at 169 under the MT101 check edit (140 + 29).
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.Location = New System.Drawing.Point(0, 169)
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.MinSize = New System.Drawing.Size(126, 24)
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.Name = "lciFrame3SocieteComptesEnDevisesTypeRemiseMT101"
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.Size = New System.Drawing.Size(403, 24)
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.Text = "Type de remise :"
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.TextSize = New System.Drawing.Size(80, 13)
        lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesAPPLSCT
        '
        lciFrame3SocieteComptesEnDevisesAPPLSCT.Control = ceFrame3SocieteComptesEnDevisesAPPLSCT
        lciFrame3SocieteComptesEnDevisesAPPLSCT.CustomizationFormText = "LayoutControlItem1"
        ' SCT sits at y 29, directly under Relevé (0 + 29). Rows in this group are 29 px tall,
        ' except the 24 px remise-type rows and the 49 px file-name row.
        lciFrame3SocieteComptesEnDevisesAPPLSCT.Location = New System.Drawing.Point(0, 29)
        lciFrame3SocieteComptesEnDevisesAPPLSCT.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesEnDevisesAPPLSCT.MinSize = New System.Drawing.Size(121, 29)
        lciFrame3SocieteComptesEnDevisesAPPLSCT.Name = "lciFrame3SocieteComptesEnDevisesAPPLSCT"
        lciFrame3SocieteComptesEnDevisesAPPLSCT.Size = New System.Drawing.Size(403, 29)
        lciFrame3SocieteComptesEnDevisesAPPLSCT.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesAPPLSCT.Text = "lciFrame3SocieteComptesEnDevisesAPPLSCT"
        lciFrame3SocieteComptesEnDevisesAPPLSCT.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesEnDevisesAPPLSCT.TextToControlDistance = 0
        lciFrame3SocieteComptesEnDevisesAPPLSCT.TextVisible = False
        '
        'lciFrame3SocieteComptesEnDevisesAPPLSDD
        '
        lciFrame3SocieteComptesEnDevisesAPPLSDD.Control = ceFrame3SocieteComptesEnDevisesAPPLSDD
        lciFrame3SocieteComptesEnDevisesAPPLSDD.CustomizationFormText = "LayoutControlItem2"
        ' SDD and ICS share the row at y 58. This item's 155 px width is the x where the ICS item
        ' begins.
        lciFrame3SocieteComptesEnDevisesAPPLSDD.Location = New System.Drawing.Point(0, 58)
        lciFrame3SocieteComptesEnDevisesAPPLSDD.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesEnDevisesAPPLSDD.MinSize = New System.Drawing.Size(140, 29)
        lciFrame3SocieteComptesEnDevisesAPPLSDD.Name = "lciFrame3SocieteComptesEnDevisesAPPLSDD"
        lciFrame3SocieteComptesEnDevisesAPPLSDD.Size = New System.Drawing.Size(155, 29)
        lciFrame3SocieteComptesEnDevisesAPPLSDD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesAPPLSDD.Text = "lciFrame3SocieteComptesEnDevisesAPPLSDD"
        lciFrame3SocieteComptesEnDevisesAPPLSDD.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SocieteComptesEnDevisesAPPLSDD.TextToControlDistance = 0
        lciFrame3SocieteComptesEnDevisesAPPLSDD.TextVisible = False
        '
        'lciFrame3SocieteComptesEnDevisesICS
        '
        lciFrame3SocieteComptesEnDevisesICS.AppearanceItemCaption.Options.UseTextOptions = True
        ' The ICS caption is top-aligned like its label, and TopCenter control alignment keeps the
        ' label at the top of the item. The caption and value then line up with the SDD check edit
        ' beside them.
        lciFrame3SocieteComptesEnDevisesICS.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lciFrame3SocieteComptesEnDevisesICS.Control = lblFrame3SocieteComptesEnDevisesICS
        lciFrame3SocieteComptesEnDevisesICS.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        lciFrame3SocieteComptesEnDevisesICS.CustomizationFormText = "Id. du créancier : "
        lciFrame3SocieteComptesEnDevisesICS.Location = New System.Drawing.Point(155, 58)
        lciFrame3SocieteComptesEnDevisesICS.MaxSize = New System.Drawing.Size(0, 29)
        lciFrame3SocieteComptesEnDevisesICS.MinSize = New System.Drawing.Size(105, 29)
        lciFrame3SocieteComptesEnDevisesICS.Name = "lciFrame3SocieteComptesEnDevisesICS"
        lciFrame3SocieteComptesEnDevisesICS.Size = New System.Drawing.Size(248, 29)
        lciFrame3SocieteComptesEnDevisesICS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The 2 px top spacing moves the ICS label from y 84 down to 86.
        lciFrame3SocieteComptesEnDevisesICS.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciFrame3SocieteComptesEnDevisesICS.Text = "Id. du créancier : "
        lciFrame3SocieteComptesEnDevisesICS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciFrame3SocieteComptesEnDevisesICS.TextSize = New System.Drawing.Size(86, 13)
        lciFrame3SocieteComptesEnDevisesICS.TextToControlDistance = 5
        '
        'lcgFrame3SocieteComptesEnDevisesDetailCompte
        '
        lcgFrame3SocieteComptesEnDevisesDetailCompte.CustomizationFormText = "Détail du compte bancaire sélectionné"
        ' Three 24 px rows at 0, 24 and 48 give 72 px of items. The group's 100 px height leaves
        ' the same 28 px margin as the other groups.
        lcgFrame3SocieteComptesEnDevisesDetailCompte.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteComptesEnDevisesIntituleDuCompte, lciFrame3SocieteComptesEnDevisesIBAN, lciFrame3SocieteComptesEnDevisesDevise})
        lcgFrame3SocieteComptesEnDevisesDetailCompte.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SocieteComptesEnDevisesDetailCompte.Name = "lcgFrame3SocieteComptesEnDevisesDetailCompte"
        lcgFrame3SocieteComptesEnDevisesDetailCompte.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The group is 545 px wide, the full left column. Its 100 px height is also the y at which
        ' the bank group starts.
        lcgFrame3SocieteComptesEnDevisesDetailCompte.Size = New System.Drawing.Size(545, 100)
        lcgFrame3SocieteComptesEnDevisesDetailCompte.Text = "Détail du compte bancaire sélectionné"
        '
        'lciFrame3SocieteComptesEnDevisesIntituleDuCompte
        '
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.Control = lblFrame3SocieteComptesEnDevisesIntituleDuCompte
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.CustomizationFormText = "Intitulé du compte :"
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.Location = New System.Drawing.Point(0, 0)
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.Name = "lciFrame3SocieteComptesEnDevisesIntituleDuCompte"
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.Text = "Intitulé du compte :"
        ' CustomSize with a 130 px TextSize sets the same caption width for all three account
        ' rows, so their labels line up at x 149 whatever the caption length.
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.TextSize = New System.Drawing.Size(130, 20)
        lciFrame3SocieteComptesEnDevisesIntituleDuCompte.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesIBAN
        '
        lciFrame3SocieteComptesEnDevisesIBAN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesIBAN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesIBAN.Control = lblFrame3SocieteComptesEnDevisesIBAN
        lciFrame3SocieteComptesEnDevisesIBAN.CustomizationFormText = "IBAN :"
        lciFrame3SocieteComptesEnDevisesIBAN.Location = New System.Drawing.Point(0, 24)
        lciFrame3SocieteComptesEnDevisesIBAN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesIBAN.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesIBAN.Name = "lciFrame3SocieteComptesEnDevisesIBAN"
        lciFrame3SocieteComptesEnDevisesIBAN.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesIBAN.Text = "IBAN :"
        lciFrame3SocieteComptesEnDevisesIBAN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesIBAN.TextSize = New System.Drawing.Size(130, 20)
        lciFrame3SocieteComptesEnDevisesIBAN.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesDevise
        '
        lciFrame3SocieteComptesEnDevisesDevise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesDevise.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesDevise.Control = lblFrame3SocieteComptesEnDevisesDevise
        lciFrame3SocieteComptesEnDevisesDevise.CustomizationFormText = "Devise :"
        ' Currency is the third account row, at item y 48, which becomes label y 74 (48 + 26)
        ' because the group starts at y 0.
        lciFrame3SocieteComptesEnDevisesDevise.Location = New System.Drawing.Point(0, 48)
        lciFrame3SocieteComptesEnDevisesDevise.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesDevise.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesDevise.Name = "lciFrame3SocieteComptesEnDevisesDevise"
        lciFrame3SocieteComptesEnDevisesDevise.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesDevise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesDevise.Text = "Devise :"
        lciFrame3SocieteComptesEnDevisesDevise.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesDevise.TextSize = New System.Drawing.Size(130, 20)
        lciFrame3SocieteComptesEnDevisesDevise.TextToControlDistance = 5
        '
        'lcgFrame3SocieteComptesEnDevisesDetailBanque
        '
        lcgFrame3SocieteComptesEnDevisesDetailBanque.CustomizationFormText = "Détail de la banque liée au compte"
        ' The items are listed in a different order from the one they display in. The vertical
        ' order comes from each item's Location: bank at 0, address lines at 24, 48 and 72,
        ' country code at 96, BIC at 120 and fax at 144.
        lcgFrame3SocieteComptesEnDevisesDetailBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteComptesEnDevisesNumFax, lciFrame3SocieteComptesEnDevisesBanqueCodeBIC, lciFrame3SocieteComptesEnDevisesBanque, lciFrame3SocieteComptesEnDevisesBanqueAD1, lciFrame3SocieteComptesEnDevisesBanqueAD2, lciFrame3SocieteComptesEnDevisesBanqueAD3, lciFrame3SocieteComptesEnDevisesBanqueCodePays})
        ' The group starts at y 100, the account group's height, and its 196 px height ends at
        ' 296, where the left-column empty space begins.
        lcgFrame3SocieteComptesEnDevisesDetailBanque.Location = New System.Drawing.Point(0, 100)
        lcgFrame3SocieteComptesEnDevisesDetailBanque.Name = "lcgFrame3SocieteComptesEnDevisesDetailBanque"
        lcgFrame3SocieteComptesEnDevisesDetailBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SocieteComptesEnDevisesDetailBanque.Size = New System.Drawing.Size(545, 196)
        lcgFrame3SocieteComptesEnDevisesDetailBanque.Text = "Détail de la banque liée au compte"
        '
        'lciFrame3SocieteComptesEnDevisesNumFax
        '
        lciFrame3SocieteComptesEnDevisesNumFax.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesNumFax.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesNumFax.Control = lblFrame3SocieteComptesEnDevisesNumFax
        lciFrame3SocieteComptesEnDevisesNumFax.CustomizationFormText = "Numéro de fax :"
        lciFrame3SocieteComptesEnDevisesNumFax.Location = New System.Drawing.Point(0, 144)
        lciFrame3SocieteComptesEnDevisesNumFax.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesNumFax.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesNumFax.Name = "lciFrame3SocieteComptesEnDevisesNumFax"
        lciFrame3SocieteComptesEnDevisesNumFax.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesNumFax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesNumFax.Text = "Numéro de fax :"
        lciFrame3SocieteComptesEnDevisesNumFax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' Bank rows use a 120 px custom caption width, 10 px less than the account rows, which is
        ' why bank labels start at 139 instead of 149.
        lciFrame3SocieteComptesEnDevisesNumFax.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesEnDevisesNumFax.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesBanqueCodeBIC
        '
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.Control = lblFrame3SocieteComptesEnDevisesBanqueCodeBIC
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.CustomizationFormText = "Siège social :"
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.Location = New System.Drawing.Point(0, 120)
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.Name = "lciFrame3SocieteComptesEnDevisesBanqueCodeBIC"
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.Text = "Code BIC :"
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesEnDevisesBanqueCodeBIC.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesBanque
        '
        lciFrame3SocieteComptesEnDevisesBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesBanque.Control = lblFrame3SocieteComptesEnDevisesBanque
        lciFrame3SocieteComptesEnDevisesBanque.CustomizationFormText = "Banque :"
        ' The bank name is the first bank row, so its label appears at y 126: the group's top at
        ' 100 plus the 26 px offset to a group's first row.
        lciFrame3SocieteComptesEnDevisesBanque.Location = New System.Drawing.Point(0, 0)
        lciFrame3SocieteComptesEnDevisesBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesBanque.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesBanque.Name = "lciFrame3SocieteComptesEnDevisesBanque"
        lciFrame3SocieteComptesEnDevisesBanque.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesBanque.Text = "Banque :"
        lciFrame3SocieteComptesEnDevisesBanque.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesBanque.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesEnDevisesBanque.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesBanqueAD1
        '
        lciFrame3SocieteComptesEnDevisesBanqueAD1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesBanqueAD1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesBanqueAD1.Control = lblFrame3SocieteComptesEnDevisesBanqueAD1
        lciFrame3SocieteComptesEnDevisesBanqueAD1.CustomizationFormText = "Adresse :"
        ' First address line. It keeps a visible bold caption, while the two continuation lines
        ' below use blank captions.
        lciFrame3SocieteComptesEnDevisesBanqueAD1.Location = New System.Drawing.Point(0, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD1.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD1.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD1.Name = "lciFrame3SocieteComptesEnDevisesBanqueAD1"
        lciFrame3SocieteComptesEnDevisesBanqueAD1.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesBanqueAD1.Text = "Adresse :"
        lciFrame3SocieteComptesEnDevisesBanqueAD1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesBanqueAD1.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesEnDevisesBanqueAD1.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesBanqueAD2
        '
        lciFrame3SocieteComptesEnDevisesBanqueAD2.Control = lblFrame3SocieteComptesEnDevisesBanqueAD2
        ' AD2 and AD3 carry a single-space caption with no bold font, marking them as continuation
        ' lines of the address. The 120 px custom caption width still reserves the caption area,
        ' so both labels line up at x 139 under the first address line.
        lciFrame3SocieteComptesEnDevisesBanqueAD2.CustomizationFormText = " "
        lciFrame3SocieteComptesEnDevisesBanqueAD2.Location = New System.Drawing.Point(0, 48)
        lciFrame3SocieteComptesEnDevisesBanqueAD2.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD2.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD2.Name = "lciFrame3SocieteComptesEnDevisesBanqueAD2"
        lciFrame3SocieteComptesEnDevisesBanqueAD2.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesBanqueAD2.Text = " "
        lciFrame3SocieteComptesEnDevisesBanqueAD2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesBanqueAD2.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesEnDevisesBanqueAD2.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesBanqueAD3
        '
        lciFrame3SocieteComptesEnDevisesBanqueAD3.Control = lblFrame3SocieteComptesEnDevisesBanqueAD3
        lciFrame3SocieteComptesEnDevisesBanqueAD3.CustomizationFormText = " "
        lciFrame3SocieteComptesEnDevisesBanqueAD3.Location = New System.Drawing.Point(0, 72)
        lciFrame3SocieteComptesEnDevisesBanqueAD3.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD3.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD3.Name = "lciFrame3SocieteComptesEnDevisesBanqueAD3"
        lciFrame3SocieteComptesEnDevisesBanqueAD3.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesBanqueAD3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesBanqueAD3.Text = " "
        lciFrame3SocieteComptesEnDevisesBanqueAD3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesBanqueAD3.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesEnDevisesBanqueAD3.TextToControlDistance = 5
        '
        'lciFrame3SocieteComptesEnDevisesBanqueCodePays
        '
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.Control = lblFrame3SocieteComptesEnDevisesBanqueCodePays
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.CustomizationFormText = "Code pays :"
        ' The country code row sits at item y 96, after the bank name and three address lines (4 ×
        ' 24), which gives label y 222 (96 + 100 + 26).
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.Location = New System.Drawing.Point(0, 96)
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.MinSize = New System.Drawing.Size(330, 24)
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.Name = "lciFrame3SocieteComptesEnDevisesBanqueCodePays"
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.Size = New System.Drawing.Size(521, 24)
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.Text = "Code pays :"
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.TextSize = New System.Drawing.Size(120, 20)
        lciFrame3SocieteComptesEnDevisesBanqueCodePays.TextToControlDistance = 5
        '
        'siFrame3SocieteComptesEnDevises1
        '
        siFrame3SocieteComptesEnDevises1.AllowHotTrack = True
        ' The splitter covers x 545 to 551 over the full 317 px height between the columns.
        ' Dragging it moves the boundary, widening one column and narrowing the other, and hot
        ' tracking highlights it under the mouse.
        siFrame3SocieteComptesEnDevises1.CustomizationFormText = "SplitterItem1"
        siFrame3SocieteComptesEnDevises1.Location = New System.Drawing.Point(545, 0)
        siFrame3SocieteComptesEnDevises1.Name = "siFrame3SocieteComptesEnDevises1"
        siFrame3SocieteComptesEnDevises1.Size = New System.Drawing.Size(6, 317)
        '
        'pcFrame3SocieteComptesEnDevises
        '
        pcFrame3SocieteComptesEnDevises.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child. With both docked Fill, the host's size
        ' passes down through the panel to the layout control and then to its groups.
        pcFrame3SocieteComptesEnDevises.Controls.Add(lcFrame3SocieteComptesEnDevises)
        pcFrame3SocieteComptesEnDevises.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SocieteComptesEnDevises.Location = New System.Drawing.Point(0, 0)
        pcFrame3SocieteComptesEnDevises.Name = "pcFrame3SocieteComptesEnDevises"
        pcFrame3SocieteComptesEnDevises.Size = New System.Drawing.Size(978, 317)
        pcFrame3SocieteComptesEnDevises.TabIndex = 26

        ' The panel joins the host while all three layouts are still suspended. The actual
        ' arranging waits for the resume calls below.
        gfrmMainForm.kpFrame3_73.Controls.Add(pcFrame3SocieteComptesEnDevises)
        ' The EndInit calls run in the same order as the BeginInit calls above, and they apply the
        ' property changes batched since then.
        CType(esiFrame3SocieteComptesEnDevises2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without forcing an immediate pass. The host's
        ' ResumeLayout(True) at the end performs one pass for the whole tree.
        lcFrame3SocieteComptesEnDevises.ResumeLayout(False)
        CType(ceFrame3SocieteComptesEnDevisesAPPLSDD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLMT101.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLVirInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceFrame3SocieteComptesEnDevisesAPPLReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SocieteComptesEnDevises1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteComptesEnDevisesApplications, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesNomFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLVirInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLReleve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLMT101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesTypeRemiseMT101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLSCT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesAPPLSDD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteComptesEnDevisesDetailCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesIntituleDuCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteComptesEnDevisesDetailBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesNumFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueCodeBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueAD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueAD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueAD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteComptesEnDevisesBanqueCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SocieteComptesEnDevises1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SocieteComptesEnDevises, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel is resumed without a pass, like the layout control, which leaves the single
        ' layout pass to the host below.
        pcFrame3SocieteComptesEnDevises.ResumeLayout(False)
        ' Passing True makes the host lay out its pending changes now, so the newly docked panel
        ' takes the host's size before this method returns.
        gfrmMainForm.kpFrame3_73.ResumeLayout(True)
    End Sub

#End Region

#End Region

#End Region

End Module
