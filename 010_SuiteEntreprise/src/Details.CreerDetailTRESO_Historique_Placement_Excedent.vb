' Builds, in code, the placement history detail panel. It is a tab control with hidden headers,
' docked into gfrmMainForm.kpFrame3_TRESOHISTOPLACEMENT, with one page for a fund (OPCVM)
' purchase, one for a term deposit (DAT) and one with no controls. Each value is a LabelControl
' wrapped by a LayoutControlItem that draws its caption, and the items sit at absolute cell
' positions inside a borderless LayoutControlGroup. Every control is a field of module Details, so
' other code in the module reaches these instances after this method runs. The order is fixed:
' create, BeginInit and SuspendLayout, set properties, attach to the host, then EndInit and
' ResumeLayout.
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit

Partial Module Details


    ''' <summary>
    ''' Must run after gfrmMainForm and its kpFrame3_TRESOHISTOPLACEMENT panel exist, since both are
    ''' dereferenced without any check. Each call builds a fresh set of controls and replaces every
    ''' module field assigned below. It also adds one more tab control to the host panel, and
    ''' nothing here removes controls added by an earlier call, so a single panel needs a single
    ''' call.
    ''' </summary>
    Private Sub CreerDetailTRESO_Historique_Placement_Excedent()

        ' Every assignment targets a module-level field, not a local, so other members of Details
        ' can later read and update the labels created here. All instances are created before any
        ' BeginInit or SuspendLayout call below, because those calls need live objects.
        xtcFrame3TresorerieHistoriquePlacement = New DevExpress.XtraTab.XtraTabControl
        xtpFrame3TresorerieHistoriqueOPCVM = New DevExpress.XtraTab.XtraTabPage
        ' The OPCVM page content is a LayoutControl. The labels created next are its hosted
        ' controls, lcg is its root group, and each lci item binds one label to a caption cell. A
        ' label kept without its item, or an item without its label, leaves the item tree and the
        ' hosted controls out of step.
        lcFrame3TresorerieHistoriquePlacementOPCVM = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TresorerieHistoriquePlacementOPCVMNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMEnStock = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret = New DevExpress.XtraEditors.LabelControl
        ' Layout items are not controls but positioned cells. The LayoutControl uses them to place
        ' each label and to draw the caption text set on the item, so the visible caption comes
        ' from the item and the visible value from the label.
        lcgFrame3TresorerieHistoriquePlacementOPCVM = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TresorerieHistoriquePlacementOPCVMNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle = New DevExpress.XtraLayout.LayoutControlItem
        ' EmptySpaceItem instances host no control; they only reserve a cell so the other items
        ' keep their grid positions.
        esiFrame3TresorerieHistoriquePlacementOPCVM = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3TresorerieHistoriquePlacementOPCVM1 = New DevExpress.XtraLayout.EmptySpaceItem
        ' Section header of the OPCVM page. It is added directly to the tab page, outside the
        ' LayoutControl, so its Location sets its position rather than the item tree.
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM = New DevExpress.XtraEditors.LabelControl
        ' DAT page content has two parts. A LayoutControl with its own group and items holds the
        ' field labels. Two date labels, a remaining-duration label, a track bar and a header sit
        ' directly on the page and are positioned by Location and Anchor.
        xtpFrame3TresorerieHistoriqueDAT = New DevExpress.XtraTab.XtraTabPage
        lblFrame3TresorerieHistoriquePlacementDATDateClotureShow = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow = New DevExpress.XtraEditors.LabelControl
        lcFrame3TresorerieHistoriquePlacementDAT = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATCapital = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATDateCloture = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATInteret = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATDuree = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieHistoriquePlacementDATTaux = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TresorerieHistoriquePlacementDAT = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementDATCapital = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementDATDuree = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementDATDateCloture = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementDATInteret = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieHistoriquePlacementDATTaux = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3TresorerieHistoriquePlacement3 = New DevExpress.XtraLayout.EmptySpaceItem
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante = New DevExpress.XtraEditors.LabelControl
        ' TrackBarControl shown on the DAT page as a read-only indicator; its range and value are
        ' set in its property block further down.
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree = New DevExpress.XtraEditors.TrackBarControl
        lblFrame3TresorerieHistoriquePlacementDAT = New DevExpress.XtraEditors.LabelControl
        ' The third page never receives child controls, so selecting it leaves the panel area
        ' blank.
        xtpFrame3TresorerieHistoriqueEmpty = New DevExpress.XtraTab.XtraTabPage
        lblFrame3TresorerieHistoriquePlacementDAT11 = New DevExpress.XtraEditors.LabelControl
        ' Both empty-space items belong to the DAT group, as its Items.AddRange shows, even though
        ' they are created after the empty page.
        esiFrame3TresorerieHistoriquePlacemen1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3TresorerieHistoriquePlacement2 = New DevExpress.XtraLayout.EmptySpaceItem

        ' BeginInit defers each component's internal handling of property values until the
        ' matching EndInit, so the properties assigned below, in any order, are applied as one
        ' consistent set. Every BeginInit here has a matching EndInit near the end of the method.
        ' Leaving out either side keeps that component in its initializing state.
        CType(xtcFrame3TresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the tab control and its pages stops layout passes while children are
        ' added and sized, so each assignment below does not trigger its own relayout.
        xtcFrame3TresorerieHistoriquePlacement.SuspendLayout()
        xtpFrame3TresorerieHistoriqueOPCVM.SuspendLayout()
        ' A LayoutControl needs both calls. BeginInit holds back processing of its item tree, and
        ' SuspendLayout holds back ordinary WinForms layout. Both are released at the end, EndInit
        ' first and then ResumeLayout.
        CType(lcFrame3TresorerieHistoriquePlacementOPCVM, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TresorerieHistoriquePlacementOPCVM.SuspendLayout()
        ' Groups, layout items and empty-space items each implement ISupportInitialize, so each is
        ' bracketed on its own. A new item added to either page should get a BeginInit in this
        ' block and an EndInit in the closing block to follow the same pattern.
        CType(lcgFrame3TresorerieHistoriquePlacementOPCVM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TresorerieHistoriquePlacementOPCVM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMInteret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMEnStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TresorerieHistoriquePlacementOPCVM1, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The DAT page is suspended here rather than with the OPCVM page, so each page's
        ' suspension is grouped with its own layout control and items.
        xtpFrame3TresorerieHistoriqueDAT.SuspendLayout()
        CType(lcFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TresorerieHistoriquePlacementDAT.SuspendLayout()
        CType(lcgFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATDateOuverture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATDuree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATDateCloture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATInteret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATTaux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TresorerieHistoriquePlacement3, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The track bar and its Properties object are separate ISupportInitialize components, so
        ' both are bracketed. Maximum, ReadOnly, TickStyle and Value set below are then applied
        ' together when they end.
        CType(tbcFrame3TresorerieHistoriquePlacementOPCVMDuree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TresorerieHistoriquePlacemen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TresorerieHistoriquePlacement2, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel on the main form is suspended as well, because the tab control is added
        ' to it near the end. Its ResumeLayout is the very last call, so the docked tab control is
        ' sized in one pass.
        gfrmMainForm.kpFrame3_TRESOHISTOPLACEMENT.SuspendLayout()

        '
        'xtcFrame3TresorerieHistoriquePlacement
        '
        xtcFrame3TresorerieHistoriquePlacement.Dock = System.Windows.Forms.DockStyle.Fill
        ' HeaderButtons None, together with ShowTabHeader False two lines down, hides the whole
        ' tab strip. The user cannot switch pages, so the visible page is whatever code assigns to
        ' SelectedTabPage.
        xtcFrame3TresorerieHistoriquePlacement.HeaderButtons = DevExpress.XtraTab.TabButtons.None
        xtcFrame3TresorerieHistoriquePlacement.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.WhenNeeded
        xtcFrame3TresorerieHistoriquePlacement.Location = New System.Drawing.Point(0, 0)
        xtcFrame3TresorerieHistoriquePlacement.Name = "xtcFrame3TresorerieHistoriquePlacement"
        ' The DAT page is the one visible after construction. Showing the OPCVM page or the blank
        ' page requires code to assign SelectedTabPage, because no headers are drawn.
        xtcFrame3TresorerieHistoriquePlacement.SelectedTabPage = xtpFrame3TresorerieHistoriqueDAT
        xtcFrame3TresorerieHistoriquePlacement.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        ' Dock Fill, set above, makes the host size win once the control is attached, so 1008 x
        ' 207 only holds until the first layout pass.
        xtcFrame3TresorerieHistoriquePlacement.Size = New System.Drawing.Size(1008, 207)
        xtcFrame3TresorerieHistoriquePlacement.TabIndex = 0
        ' Page order is OPCVM at index 0, DAT at 1 and empty at 2, and code that selects pages by
        ' index depends on it. Tell pages apart by field, not by Text, because the OPCVM page and
        ' the empty page both carry the Text XtraTabPage1.
        xtcFrame3TresorerieHistoriquePlacement.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {xtpFrame3TresorerieHistoriqueOPCVM, xtpFrame3TresorerieHistoriqueDAT, xtpFrame3TresorerieHistoriqueEmpty})
        '
        'xtpFrame3TresorerieHistoriqueOPCVM
        '
        xtpFrame3TresorerieHistoriqueOPCVM.Controls.Add(lcFrame3TresorerieHistoriquePlacementOPCVM)
        xtpFrame3TresorerieHistoriqueOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM)
        xtpFrame3TresorerieHistoriqueOPCVM.Name = "xtpFrame3TresorerieHistoriqueOPCVM"
        ' 1001 x 200 is the page area inside the 1008 x 207 tab control. The tab control computes
        ' page bounds itself, so this is only a starting value.
        xtpFrame3TresorerieHistoriqueOPCVM.Size = New System.Drawing.Size(1001, 200)
        ' Never displayed, since the tab headers are hidden.
        xtpFrame3TresorerieHistoriqueOPCVM.Text = "XtraTabPage1"
        '
        'lcFrame3TresorerieHistoriquePlacementOPCVM
        '
        lcFrame3TresorerieHistoriquePlacementOPCVM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' With the anchor set in the previous statement (top, left and right), the layout control
        ' widens with the page while its top and its 155 px height stay fixed.
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMNom)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMEnStock)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Controls.Add(lblFrame3TresorerieHistoriquePlacementOPCVMInteret)
        ' At (10, 29) the layout sits under the header label, which starts at y 10, is 13 px high
        ' and ends at 23, leaving a 6 px gap. A width of 983 starting at x 10 ends at 993, 8 px
        ' inside the page's 1001 width.
        lcFrame3TresorerieHistoriquePlacementOPCVM.Location = New System.Drawing.Point(10, 29)
        lcFrame3TresorerieHistoriquePlacementOPCVM.Name = "lcFrame3TresorerieHistoriquePlacementOPCVM"
        ' Root ties the control to the group whose Items list defines every cell. Item Location
        ' values below are in this group's coordinates, not in page coordinates.
        lcFrame3TresorerieHistoriquePlacementOPCVM.Root = lcgFrame3TresorerieHistoriquePlacementOPCVM
        lcFrame3TresorerieHistoriquePlacementOPCVM.Size = New System.Drawing.Size(983, 155)
        lcFrame3TresorerieHistoriquePlacementOPCVM.TabIndex = 25
        lcFrame3TresorerieHistoriquePlacementOPCVM.Text = "LayoutControl1"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMNom
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.Appearance.Options.UseFont = True
        ' Inside a LayoutControl, control positions come from the item tree. For this label, x 171
        ' = item x 0 + 10 group indent + 5 left padding + 152 caption width + 4, and y 15 = item y
        ' 0 + 10 indent + 5 top padding. Editing Location here does not move the label; change the
        ' matching lci item instead.
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.Location = New System.Drawing.Point(171, 15)
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMNom"
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.Size = New System.Drawing.Size(41, 13)
        ' StyleController links the label to the layout control, so the label's default look comes
        ' from there unless overridden, as with the bold font above.
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.TabIndex = 20
        ' Text on value labels is only the initial content. What the panel shows at run time
        ' depends on whatever assigns Text to these fields after this method.
        lblFrame3TresorerieHistoriquePlacementOPCVMNom.Text = "Intérêt"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Location = New System.Drawing.Point(171, 127)
        lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe"
        lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Size = New System.Drawing.Size(37, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.TabIndex = 24
        lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Text = "Interloc"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Location = New System.Drawing.Point(171, 38)
        lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin"
        lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Size = New System.Drawing.Size(21, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.TabIndex = 22
        lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Text = "ISIN"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Location = New System.Drawing.Point(735, 61)
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale"
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Size = New System.Drawing.Size(73, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.TabIndex = 16
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Text = "VALEUR TOTAL"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Appearance.Options.UseFont = True
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Location = New System.Drawing.Point(171, 61)
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle"
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Size = New System.Drawing.Size(102, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.TabIndex = 10
        lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Text = "Montant actualisé"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Location = New System.Drawing.Point(171, 104)
        lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre"
        lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Size = New System.Drawing.Size(85, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.TabIndex = 18
        lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Text = "Montant actualisé"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Location = New System.Drawing.Point(459, 61)
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe"
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Size = New System.Drawing.Size(90, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.TabIndex = 14
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Text = "Montant d'origine :"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Location = New System.Drawing.Point(459, 15)
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue"
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Size = New System.Drawing.Size(90, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.TabIndex = 1
        lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Text = "Montant d'origine :"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMEnStock
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMEnStock.Location = New System.Drawing.Point(735, 38)
        lblFrame3TresorerieHistoriquePlacementOPCVMEnStock.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMEnStock"
        lblFrame3TresorerieHistoriquePlacementOPCVMEnStock.Size = New System.Drawing.Size(21, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMEnStock.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMEnStock.TabIndex = 8
        lblFrame3TresorerieHistoriquePlacementOPCVMEnStock.Text = "QUT"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Location = New System.Drawing.Point(459, 38)
        lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation"
        lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Size = New System.Drawing.Size(21, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.TabIndex = 12
        lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Text = "QUT"
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMInteret
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.Appearance.Options.UseFont = True
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.Location = New System.Drawing.Point(735, 15)
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMInteret"
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.Size = New System.Drawing.Size(41, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.StyleController = lcFrame3TresorerieHistoriquePlacementOPCVM
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.TabIndex = 6
        lblFrame3TresorerieHistoriquePlacementOPCVMInteret.Text = "Intérêt"
        '
        'lcgFrame3TresorerieHistoriquePlacementOPCVM
        '
        lcgFrame3TresorerieHistoriquePlacementOPCVM.CustomizationFormText = "LayoutControlGroup1"
        lcgFrame3TresorerieHistoriquePlacementOPCVM.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        lcgFrame3TresorerieHistoriquePlacementOPCVM.GroupBordersVisible = False
        ' The 13 entries here are the whole OPCVM grid: three data columns at x 0, 278 and 554,
        ' plus an empty column at 803. An item left out of this list is not laid out and its label
        ' is not positioned, so new items must be added here as well as created.
        lcgFrame3TresorerieHistoriquePlacementOPCVM.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TresorerieHistoriquePlacementOPCVMNom, lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin, lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle, esiFrame3TresorerieHistoriquePlacementOPCVM, lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre, lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe, lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue, lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation, lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe, lciFrame3TresorerieHistoriquePlacementOPCVMInteret, lciFrame3TresorerieHistoriquePlacementOPCVMEnStock, lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale, esiFrame3TresorerieHistoriquePlacementOPCVM1})
        lcgFrame3TresorerieHistoriquePlacementOPCVM.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieHistoriquePlacementOPCVM.Name = "lcgFrame3TresorerieHistoriquePlacementOPCVM"
        ' The size matches the layout control, 983 x 155. The items reach 963 x 135 (empty column
        ' 803 + 160 wide; rows 112 + 23 or 46 + 89 tall), plus the 10 px indent on each side: 963
        ' + 20 = 983 and 135 + 20 = 155.
        lcgFrame3TresorerieHistoriquePlacementOPCVM.Size = New System.Drawing.Size(983, 155)
        ' Zero spacing lets neighbouring cells touch. All gaps between columns come from item
        ' padding instead.
        lcgFrame3TresorerieHistoriquePlacementOPCVM.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieHistoriquePlacementOPCVM.Text = "lcgFrame3TresorerieHistoriquePlacementOPCVM"
        ' Hides the group caption, so no group title appears above the fields.
        lcgFrame3TresorerieHistoriquePlacementOPCVM.TextVisible = False
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMNom
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.Control = lblFrame3TresorerieHistoriquePlacementOPCVMNom
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.CustomizationFormText = "Nom du fonds :"
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.Location = New System.Drawing.Point(0, 0)
        ' The item Name differs from the field name. Anything that looks items up by Name must use
        ' LayoutControlItemNom, not the field identifier.
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.Name = "LayoutControlItemNom"
        ' Padding order is left, right, top, bottom. The first column has 5 px at the outer left
        ' edge and 15 px towards the middle column. Row height 23 = 13 px label + 5 top + 5
        ' bottom.
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.Size = New System.Drawing.Size(278, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.Text = "Nom du fonds :"
        ' All OPCVM captions share a fixed 152 px text width, so the value labels of a column
        ' start at the same x and line up.
        lciFrame3TresorerieHistoriquePlacementOPCVMNom.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Control = lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.CustomizationFormText = "Code ISIN :"
        ' First-column rows step by 23 px: 0, 23, 46, then a 20 px empty item at 69, then 89 and
        ' 112, ending at 135.
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Location = New System.Drawing.Point(0, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Name = "LayoutControlItemCodeIsin"
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Size = New System.Drawing.Size(278, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.Text = "Code ISIN :"
        lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Control = lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.CustomizationFormText = "Valeur liquidative actuelle :"
        ' Third row of the first column; the empty item placed right below it at y 69 ends the
        ' upper block.
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Location = New System.Drawing.Point(0, 46)
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Name = "LayoutControlItemValeurActuelle"
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Size = New System.Drawing.Size(278, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.Text = "Valeur liquidative actuelle :"
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle.TextSize = New System.Drawing.Size(152, 13)
        '
        'esiFrame3TresorerieHistoriquePlacementOPCVM
        '
        esiFrame3TresorerieHistoriquePlacementOPCVM.CustomizationFormText = "esiFrame3TresorerieHistoriquePlacementOPCVM"
        ' A 20 px tall spacer, 278 wide like the column, which separates the first three rows of
        ' the first column from the last two.
        esiFrame3TresorerieHistoriquePlacementOPCVM.Location = New System.Drawing.Point(0, 69)
        esiFrame3TresorerieHistoriquePlacementOPCVM.Name = "esiFrame3TresorerieHistoriquePlacementOPCVM"
        esiFrame3TresorerieHistoriquePlacementOPCVM.Size = New System.Drawing.Size(278, 20)
        esiFrame3TresorerieHistoriquePlacementOPCVM.Text = "esiFrame3TresorerieHistoriquePlacementOPCVM"
        esiFrame3TresorerieHistoriquePlacementOPCVM.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Control = lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.CustomizationFormText = "Référence du compte titre :"
        ' 89 = 69 + 20, the first row after the spacer.
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Location = New System.Drawing.Point(0, 89)
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Name = "LayoutControlItemRefCompteTitre"
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Size = New System.Drawing.Size(278, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.Text = "Référence du compte titre :"
        lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Control = lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.CustomizationFormText = "Interlocuteur opérationnel :"
        ' Last row of the first column; 112 + 23 = 135 is the grid bottom that the other columns
        ' also reach.
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Location = New System.Drawing.Point(0, 112)
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Name = "LayoutControlItemInterlocuteurOpe"
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Size = New System.Drawing.Size(278, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.Text = "Interlocuteur opérationnel :"
        lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Control = lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.CustomizationFormText = "Valeur liquidative à l'achat :"
        ' The middle column starts at 278, where the 278 px first column ends.
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Location = New System.Drawing.Point(278, 0)
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Name = "LayoutControlItemMontantOrigineValue"
        ' 15 px on both sides for the middle column. With the 15 px right padding of the first
        ' column, that puts 30 px between the two columns' contents.
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        ' Width 276, so 278 + 276 = 554, where the third column begins.
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Size = New System.Drawing.Size(276, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.Text = "Valeur liquidative à l'achat :"
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Control = lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.CustomizationFormText = "Quantité achetée :"
        ' Second row of the middle column, at the same y as the second row of the first column.
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Location = New System.Drawing.Point(278, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Name = "LayoutControlItemQuantiteOperation"
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Size = New System.Drawing.Size(276, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.Text = "Quantité achetée :"
        lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Control = lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.CustomizationFormText = "Montant de l'opération :"
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Location = New System.Drawing.Point(278, 46)
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Name = "LayoutControlItemMontantOpe"
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        ' 89 px tall so the middle column also ends at 135 (46 + 89), level with the first
        ' column's last row.
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Size = New System.Drawing.Size(276, 89)
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.Text = "Montant de l'opération :"
        lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMInteret
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.AppearanceItemCaption.BorderColor = System.Drawing.Color.Red
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.AppearanceItemCaption.Options.UseBorderColor = True
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.Control = lblFrame3TresorerieHistoriquePlacementOPCVMInteret
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.CustomizationFormText = "Gain estimé :"
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.Location = New System.Drawing.Point(554, 0)
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.Name = "LayoutControlItemInteret"
        ' The third column uses 15 px on the left towards the middle column and only 5 px on its
        ' right.
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        ' Width 249, so 554 + 249 = 803, where the empty column starts.
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.Size = New System.Drawing.Size(249, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.Text = "Gain estimé :"
        lciFrame3TresorerieHistoriquePlacementOPCVMInteret.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMEnStock
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.Control = lblFrame3TresorerieHistoriquePlacementOPCVMEnStock
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.CustomizationFormText = "Quantité en stock :"
        ' Second row of the third column, y 23, same height as the rows to its left.
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.Location = New System.Drawing.Point(554, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.Name = "LayoutControlItemEnStock"
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.Size = New System.Drawing.Size(249, 23)
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.Text = "Quantité en stock :"
        lciFrame3TresorerieHistoriquePlacementOPCVMEnStock.TextSize = New System.Drawing.Size(152, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale
        '
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Control = lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.CustomizationFormText = "Valeur totale :"
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Location = New System.Drawing.Point(554, 46)
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Name = "LayoutControlItemValeurTotale"
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        ' 89 px tall like the middle column's last item, so the third column also ends at 135.
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Size = New System.Drawing.Size(249, 89)
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.Text = "Valeur totale :"
        lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale.TextSize = New System.Drawing.Size(152, 13)
        '
        'esiFrame3TresorerieHistoriquePlacementOPCVM1
        '
        esiFrame3TresorerieHistoriquePlacementOPCVM1.CustomizationFormText = "EmptySpaceItem1"
        ' The empty column runs from x 803, is 160 wide and the full 135 high. It fills the grid
        ' out to 963, so the three data columns keep their set widths.
        esiFrame3TresorerieHistoriquePlacementOPCVM1.Location = New System.Drawing.Point(803, 0)
        esiFrame3TresorerieHistoriquePlacementOPCVM1.Name = "esiFrame3TresorerieHistoriquePlacementOPCVM1"
        esiFrame3TresorerieHistoriquePlacementOPCVM1.Size = New System.Drawing.Size(160, 135)
        esiFrame3TresorerieHistoriquePlacementOPCVM1.Text = "esiFrame3TresorerieHistoriquePlacementOPCVM1"
        esiFrame3TresorerieHistoriquePlacementOPCVM1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM
        '
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.Appearance.Options.UseFont = True
        ' Vertical auto-size keeps the set width and only adjusts height to the text. LineVisible
        ' draws a horizontal line next to the text.
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.LineVisible = True
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.Location = New System.Drawing.Point(10, 10)
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.Name = "lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM"
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.Size = New System.Drawing.Size(1269, 13)
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.TabIndex = 2
        lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM.Text = "Achat d'OPCVM"
        '
        'xtpFrame3TresorerieHistoriqueDAT
        '
        xtpFrame3TresorerieHistoriqueDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATDateClotureShow)
        xtpFrame3TresorerieHistoriqueDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow)
        xtpFrame3TresorerieHistoriqueDAT.Controls.Add(lcFrame3TresorerieHistoriquePlacementDAT)
        xtpFrame3TresorerieHistoriqueDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATDureeRestante)
        xtpFrame3TresorerieHistoriqueDAT.Controls.Add(tbcFrame3TresorerieHistoriquePlacementOPCVMDuree)
        xtpFrame3TresorerieHistoriqueDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDAT)
        xtpFrame3TresorerieHistoriqueDAT.Name = "xtpFrame3TresorerieHistoriqueDAT"
        ' Same 1001 x 200 starting size as the OPCVM page; the tab control recomputes it.
        xtpFrame3TresorerieHistoriqueDAT.Size = New System.Drawing.Size(1001, 200)
        xtpFrame3TresorerieHistoriqueDAT.Text = "XtraTabPage2"
        '
        'lblFrame3TresorerieHistoriquePlacementDATDateClotureShow
        '
        lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' x 938 + width 56 = 994, which is the right end of the track bar (x 10 + width 984).
        lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.Location = New System.Drawing.Point(938, 177)
        lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.Name = "lblFrame3TresorerieHistoriquePlacementDATDateClotureShow"
        lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.Size = New System.Drawing.Size(56, 13)
        lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.TabIndex = 19
        lblFrame3TresorerieHistoriquePlacementDATDateClotureShow.Text = "12/12/2014"
        '
        'lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow
        '
        lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow.Location = New System.Drawing.Point(10, 177)
        lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow.Name = "lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow"
        lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow.Size = New System.Drawing.Size(56, 13)
        lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow.TabIndex = 22
        lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow.Text = "12/12/2012"
        '
        'lcFrame3TresorerieHistoriquePlacementDAT
        '
        lcFrame3TresorerieHistoriquePlacementDAT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Eight value labels are hosted by the DAT layout control; each is bound to one of the
        ' eight lci items set up below.
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule)
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATCapital)
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATDateOuverture)
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATDateCloture)
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATInteret)
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque)
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATDuree)
        lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(lblFrame3TresorerieHistoriquePlacementDATTaux)
        ' Same origin as the OPCVM layout, just under the header label at y 10.
        lcFrame3TresorerieHistoriquePlacementDAT.Location = New System.Drawing.Point(10, 29)
        lcFrame3TresorerieHistoriquePlacementDAT.Name = "lcFrame3TresorerieHistoriquePlacementDAT"
        lcFrame3TresorerieHistoriquePlacementDAT.Root = lcgFrame3TresorerieHistoriquePlacementDAT
        ' 980 x 124 starting at y 29 ends at y 153, where the track bar (starting at y 152)
        ' begins.
        lcFrame3TresorerieHistoriquePlacementDAT.Size = New System.Drawing.Size(980, 124)
        lcFrame3TresorerieHistoriquePlacementDAT.TabIndex = 21
        lcFrame3TresorerieHistoriquePlacementDAT.Text = "LayoutControl1"
        '
        'lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule
        '
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule.Location = New System.Drawing.Point(130, 15)
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule.Name = "lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule"
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule.Size = New System.Drawing.Size(111, 13)
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule.TabIndex = 2
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule.Text = "Compte de placement :"
        '
        'lblFrame3TresorerieHistoriquePlacementDATCapital
        '
        lblFrame3TresorerieHistoriquePlacementDATCapital.Location = New System.Drawing.Point(549, 15)
        lblFrame3TresorerieHistoriquePlacementDATCapital.Name = "lblFrame3TresorerieHistoriquePlacementDATCapital"
        lblFrame3TresorerieHistoriquePlacementDATCapital.Size = New System.Drawing.Size(78, 13)
        lblFrame3TresorerieHistoriquePlacementDATCapital.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATCapital.TabIndex = 12
        ' Initial text only; run-time values come from whatever sets Text on this field after
        ' construction.
        lblFrame3TresorerieHistoriquePlacementDATCapital.Text = "123 225.00 EUR"
        '
        'lblFrame3TresorerieHistoriquePlacementDATDateOuverture
        '
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.Appearance.Options.UseFont = True
        ' y 38 = item y 23 + 10 indent + 5 top padding, the second row of the middle column.
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.Location = New System.Drawing.Point(549, 38)
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.Name = "lblFrame3TresorerieHistoriquePlacementDATDateOuverture"
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.Size = New System.Drawing.Size(68, 13)
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.TabIndex = 6
        lblFrame3TresorerieHistoriquePlacementDATDateOuverture.Text = "12/12/2012"
        '
        'lblFrame3TresorerieHistoriquePlacementDATDateCloture
        '
        lblFrame3TresorerieHistoriquePlacementDATDateCloture.Location = New System.Drawing.Point(549, 61)
        lblFrame3TresorerieHistoriquePlacementDATDateCloture.Name = "lblFrame3TresorerieHistoriquePlacementDATDateCloture"
        lblFrame3TresorerieHistoriquePlacementDATDateCloture.Size = New System.Drawing.Size(56, 13)
        lblFrame3TresorerieHistoriquePlacementDATDateCloture.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATDateCloture.TabIndex = 18
        lblFrame3TresorerieHistoriquePlacementDATDateCloture.Text = "12/12/2012"
        '
        'lblFrame3TresorerieHistoriquePlacementDATInteret
        '
        lblFrame3TresorerieHistoriquePlacementDATInteret.Location = New System.Drawing.Point(866, 15)
        lblFrame3TresorerieHistoriquePlacementDATInteret.Name = "lblFrame3TresorerieHistoriquePlacementDATInteret"
        lblFrame3TresorerieHistoriquePlacementDATInteret.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresorerieHistoriquePlacementDATInteret.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATInteret.TabIndex = 15
        lblFrame3TresorerieHistoriquePlacementDATInteret.Text = "120 000 000.00 EUR"
        '
        'lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque
        '
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque.Location = New System.Drawing.Point(130, 38)
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque.Name = "lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque"
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque.Size = New System.Drawing.Size(36, 13)
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque.TabIndex = 4
        lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque.Text = "Banque"
        '
        'lblFrame3TresorerieHistoriquePlacementDATDuree
        '
        lblFrame3TresorerieHistoriquePlacementDATDuree.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementDATDuree.Appearance.Options.UseFont = True
        ' y 84 = item y 69 + 10 + 5. Duration is the fourth and last row of the middle column.
        lblFrame3TresorerieHistoriquePlacementDATDuree.Location = New System.Drawing.Point(549, 84)
        lblFrame3TresorerieHistoriquePlacementDATDuree.Name = "lblFrame3TresorerieHistoriquePlacementDATDuree"
        lblFrame3TresorerieHistoriquePlacementDATDuree.Size = New System.Drawing.Size(37, 13)
        lblFrame3TresorerieHistoriquePlacementDATDuree.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATDuree.TabIndex = 7
        lblFrame3TresorerieHistoriquePlacementDATDuree.Text = "3 mois"
        '
        'lblFrame3TresorerieHistoriquePlacementDATTaux
        '
        lblFrame3TresorerieHistoriquePlacementDATTaux.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementDATTaux.Appearance.Options.UseFont = True
        ' Third column, second row: x 866, y 38 = 23 + 10 + 5.
        lblFrame3TresorerieHistoriquePlacementDATTaux.Location = New System.Drawing.Point(866, 38)
        lblFrame3TresorerieHistoriquePlacementDATTaux.Name = "lblFrame3TresorerieHistoriquePlacementDATTaux"
        lblFrame3TresorerieHistoriquePlacementDATTaux.Size = New System.Drawing.Size(30, 13)
        lblFrame3TresorerieHistoriquePlacementDATTaux.StyleController = lcFrame3TresorerieHistoriquePlacementDAT
        lblFrame3TresorerieHistoriquePlacementDATTaux.TabIndex = 14
        lblFrame3TresorerieHistoriquePlacementDATTaux.Text = "3.5%"
        '
        'lcgFrame3TresorerieHistoriquePlacementDAT
        '
        lcgFrame3TresorerieHistoriquePlacementDAT.CustomizationFormText = "LayoutControlGroup1"
        lcgFrame3TresorerieHistoriquePlacementDAT.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        lcgFrame3TresorerieHistoriquePlacementDAT.GroupBordersVisible = False
        ' The 11 entries form the DAT grid: a first column at 0, a spacer at 246, a middle column
        ' at 409, a spacer at 632, a third column at 726, and a full-width bottom strip at y 92.
        ' Items not listed here are not laid out.
        lcgFrame3TresorerieHistoriquePlacementDAT.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule, lciFrame3TresorerieHistoriquePlacementDATCapital, lciFrame3TresorerieHistoriquePlacementDATDateOuverture, lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque, lciFrame3TresorerieHistoriquePlacementDATDuree, lciFrame3TresorerieHistoriquePlacementDATDateCloture, lciFrame3TresorerieHistoriquePlacementDATInteret, lciFrame3TresorerieHistoriquePlacementDATTaux, esiFrame3TresorerieHistoriquePlacemen1, esiFrame3TresorerieHistoriquePlacement2, esiFrame3TresorerieHistoriquePlacement3})
        lcgFrame3TresorerieHistoriquePlacementDAT.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieHistoriquePlacementDAT.Name = "lcgFrame3TresorerieHistoriquePlacementDAT"
        ' 980 x 124 = item extent 960 x 104 plus 10 px indent on each side. 960 is the right end
        ' of the third column (726 + 234), and 104 is the bottom of the 12 px strip at 92.
        lcgFrame3TresorerieHistoriquePlacementDAT.Size = New System.Drawing.Size(980, 124)
        ' Zero spacing between cells, as on the OPCVM page; gaps come from padding and the empty
        ' items.
        lcgFrame3TresorerieHistoriquePlacementDAT.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieHistoriquePlacementDAT.Text = "lcgFrame3TresorerieHistoriquePlacementDAT"
        lcgFrame3TresorerieHistoriquePlacementDAT.TextVisible = False
        '
        'lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule
        '
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.Control = lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.CustomizationFormText = "Compte de placement :"
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.Location = New System.Drawing.Point(0, 0)
        ' Layout item Names use the LayoutControlItem prefix, not the field name, so lookups by
        ' Name must use these strings.
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.Name = "LayoutControlItemComptePlacementIntitule"
        ' Padding (left, right, top, bottom) follows the OPCVM pattern: 5 px on the outer edge, 15
        ' px towards the next column, 5 px above and below.
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.Size = New System.Drawing.Size(246, 23)
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.Text = "Compte de placement :"
        ' Every DAT caption has a 111 px text width, narrower than the 152 px used on the OPCVM
        ' page, which is why DAT values start further left.
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule.TextSize = New System.Drawing.Size(111, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementDATCapital
        '
        lciFrame3TresorerieHistoriquePlacementDATCapital.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieHistoriquePlacementDATCapital.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieHistoriquePlacementDATCapital.Control = lblFrame3TresorerieHistoriquePlacementDATCapital
        lciFrame3TresorerieHistoriquePlacementDATCapital.CustomizationFormText = "Capital :"
        ' The middle column starts at 409 = first column width 246 + spacer width 163.
        lciFrame3TresorerieHistoriquePlacementDATCapital.Location = New System.Drawing.Point(409, 0)
        lciFrame3TresorerieHistoriquePlacementDATCapital.Name = "LayoutControlItemCapital"
        lciFrame3TresorerieHistoriquePlacementDATCapital.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementDATCapital.Size = New System.Drawing.Size(223, 23)
        lciFrame3TresorerieHistoriquePlacementDATCapital.Text = "Capital :"
        lciFrame3TresorerieHistoriquePlacementDATCapital.TextSize = New System.Drawing.Size(111, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementDATDateOuverture
        '
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Control = lblFrame3TresorerieHistoriquePlacementDATDateOuverture
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.CustomizationFormText = "Date d'ouverture :"
        ' Middle-column rows are 23 px apart: 0, 23, 46 and 69, ending at 92.
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Location = New System.Drawing.Point(409, 23)
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Name = "LayoutControlItemDateOuverture"
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Size = New System.Drawing.Size(223, 23)
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Text = "Date d'ouverture :"
        lciFrame3TresorerieHistoriquePlacementDATDateOuverture.TextSize = New System.Drawing.Size(111, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque
        '
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.Control = lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque
        ' The customization form lists this item under LayoutControlItem1, while the panel shows
        ' its Text, Banque :.
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.CustomizationFormText = "LayoutControlItem1"
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.Location = New System.Drawing.Point(0, 23)
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.Name = "LayoutControlItemComptePlacementBanque"
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 15, 5, 5)
        ' 69 px tall so the first column ends at 92 (23 + 69), level with the other columns.
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.Size = New System.Drawing.Size(246, 69)
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.Text = "Banque :"
        lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque.TextSize = New System.Drawing.Size(111, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementDATDuree
        '
        lciFrame3TresorerieHistoriquePlacementDATDuree.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieHistoriquePlacementDATDuree.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieHistoriquePlacementDATDuree.Control = lblFrame3TresorerieHistoriquePlacementDATDuree
        lciFrame3TresorerieHistoriquePlacementDATDuree.CustomizationFormText = "Durée :"
        ' Duration is the bottom row at y 69, below the closing date at 46, even though its block
        ' comes first here.
        lciFrame3TresorerieHistoriquePlacementDATDuree.Location = New System.Drawing.Point(409, 69)
        lciFrame3TresorerieHistoriquePlacementDATDuree.Name = "LayoutControlItemDuree"
        lciFrame3TresorerieHistoriquePlacementDATDuree.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementDATDuree.Size = New System.Drawing.Size(223, 23)
        lciFrame3TresorerieHistoriquePlacementDATDuree.Text = "Durée :"
        lciFrame3TresorerieHistoriquePlacementDATDuree.TextSize = New System.Drawing.Size(111, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementDATDateCloture
        '
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.Control = lblFrame3TresorerieHistoriquePlacementDATDateCloture
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.CustomizationFormText = "Date de clotûre :"
        ' Closing date is the third middle row, at y 46 = 23 + 23.
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.Location = New System.Drawing.Point(409, 46)
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.Name = "LayoutControlItemDateCloture"
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.Size = New System.Drawing.Size(223, 23)
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.Text = "Date de clotûre :"
        lciFrame3TresorerieHistoriquePlacementDATDateCloture.TextSize = New System.Drawing.Size(111, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementDATInteret
        '
        lciFrame3TresorerieHistoriquePlacementDATInteret.Control = lblFrame3TresorerieHistoriquePlacementDATInteret
        lciFrame3TresorerieHistoriquePlacementDATInteret.CustomizationFormText = "Intérêts :"
        ' The third column starts at 726 = 632 + the 94 px spacer before it.
        lciFrame3TresorerieHistoriquePlacementDATInteret.Location = New System.Drawing.Point(726, 0)
        lciFrame3TresorerieHistoriquePlacementDATInteret.Name = "LayoutControlItemInteret"
        lciFrame3TresorerieHistoriquePlacementDATInteret.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        ' Width 234, so the column ends at 726 + 234 = 960, the right edge of the item grid.
        lciFrame3TresorerieHistoriquePlacementDATInteret.Size = New System.Drawing.Size(234, 23)
        lciFrame3TresorerieHistoriquePlacementDATInteret.Text = "Intérêts :"
        lciFrame3TresorerieHistoriquePlacementDATInteret.TextSize = New System.Drawing.Size(111, 13)
        '
        'lciFrame3TresorerieHistoriquePlacementDATTaux
        '
        lciFrame3TresorerieHistoriquePlacementDATTaux.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieHistoriquePlacementDATTaux.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieHistoriquePlacementDATTaux.Control = lblFrame3TresorerieHistoriquePlacementDATTaux
        lciFrame3TresorerieHistoriquePlacementDATTaux.CustomizationFormText = "Taux :"
        lciFrame3TresorerieHistoriquePlacementDATTaux.Location = New System.Drawing.Point(726, 23)
        lciFrame3TresorerieHistoriquePlacementDATTaux.Name = "LayoutControlItemTaux"
        lciFrame3TresorerieHistoriquePlacementDATTaux.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
        ' 69 px tall so the third column also ends at 92.
        lciFrame3TresorerieHistoriquePlacementDATTaux.Size = New System.Drawing.Size(234, 69)
        lciFrame3TresorerieHistoriquePlacementDATTaux.Text = "Taux :"
        lciFrame3TresorerieHistoriquePlacementDATTaux.TextSize = New System.Drawing.Size(111, 13)
        '
        'esiFrame3TresorerieHistoriquePlacement3
        '
        esiFrame3TresorerieHistoriquePlacement3.CustomizationFormText = "esiFrame3TresorerieHistoriquePlacementOPCVM"
        ' A 94 x 92 spacer between the middle column (ending at 632) and the third column,
        ' spanning all four rows.
        esiFrame3TresorerieHistoriquePlacement3.Location = New System.Drawing.Point(632, 0)
        esiFrame3TresorerieHistoriquePlacement3.Name = "esiFrame3TresorerieHistoriquePlacement3"
        esiFrame3TresorerieHistoriquePlacement3.Size = New System.Drawing.Size(94, 92)
        esiFrame3TresorerieHistoriquePlacement3.Text = "esiFrame3TresorerieHistoriquePlacement3"
        esiFrame3TresorerieHistoriquePlacement3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblFrame3TresorerieHistoriquePlacementDATDureeRestante
        '
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' UseTextOptions must be True for the HAlignment on the next line to apply. The text is
        ' then centered across the 980 px width, between the two date labels that share its row at
        ' y 177.
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Appearance.Options.UseTextOptions = True
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Vertical auto-size keeps the 980 px width set below, which the centering relies on, and
        ' adjusts only the height.
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Location = New System.Drawing.Point(10, 177)
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Name = "lblFrame3TresorerieHistoriquePlacementDATDureeRestante"
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Size = New System.Drawing.Size(980, 13)
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.TabIndex = 20
        lblFrame3TresorerieHistoriquePlacementDATDureeRestante.Text = "23 mois restant"
        '
        'tbcFrame3TresorerieHistoriquePlacementOPCVMDuree
        '
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' With Maximum 100 and the default Minimum of 0, a value of 10 puts the thumb one tenth of
        ' the way along the track. EditValue and Value are both set to 10, so they agree after
        ' EndInit.
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.EditValue = 10
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Location = New System.Drawing.Point(10, 152)
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Name = "tbcFrame3TresorerieHistoriquePlacementOPCVMDuree"
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Properties.Maximum = 100
        ' ReadOnly stops the user from dragging the thumb, so only code changes the value.
        ' TickStyle None removes the tick marks.
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Properties.ReadOnly = True
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        ' 45 px tall from y 152 reaches 197, so its lower part lies under the label row at y 177.
        ' Those labels come earlier in the page's Controls and are drawn above it.
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Size = New System.Drawing.Size(984, 45)
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.TabIndex = 17
        tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Value = 10
        '
        'lblFrame3TresorerieHistoriquePlacementDAT
        '
        lblFrame3TresorerieHistoriquePlacementDAT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The DAT header uses the same 10 pt bold, line and vertical auto-size setup as the OPCVM
        ' header, but is also anchored to widen with the page.
        lblFrame3TresorerieHistoriquePlacementDAT.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        lblFrame3TresorerieHistoriquePlacementDAT.Appearance.Options.UseFont = True
        lblFrame3TresorerieHistoriquePlacementDAT.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresorerieHistoriquePlacementDAT.LineVisible = True
        lblFrame3TresorerieHistoriquePlacementDAT.Location = New System.Drawing.Point(10, 10)
        lblFrame3TresorerieHistoriquePlacementDAT.Name = "lblFrame3TresorerieHistoriquePlacementDAT"
        lblFrame3TresorerieHistoriquePlacementDAT.Size = New System.Drawing.Size(984, 13)
        lblFrame3TresorerieHistoriquePlacementDAT.TabIndex = 0
        lblFrame3TresorerieHistoriquePlacementDAT.Text = "Ouverture d'un Dépôt à terme (DAT)"
        '
        'xtpFrame3TresorerieHistoriqueEmpty
        '
        xtpFrame3TresorerieHistoriqueEmpty.Name = "xtpFrame3TresorerieHistoriqueEmpty"
        xtpFrame3TresorerieHistoriqueEmpty.Size = New System.Drawing.Size(1001, 200)
        xtpFrame3TresorerieHistoriqueEmpty.Text = "XtraTabPage1"
        '
        'lblFrame3TresorerieHistoriquePlacementDAT11
        '
        lblFrame3TresorerieHistoriquePlacementDAT11.Location = New System.Drawing.Point(417, 29)
        lblFrame3TresorerieHistoriquePlacementDAT11.Name = "lblFrame3TresorerieHistoriquePlacementDAT11"
        lblFrame3TresorerieHistoriquePlacementDAT11.Size = New System.Drawing.Size(78, 13)
        lblFrame3TresorerieHistoriquePlacementDAT11.TabIndex = 16
        lblFrame3TresorerieHistoriquePlacementDAT11.Text = "200 000.00 EUR"
        '
        'esiFrame3TresorerieHistoriquePlacemen1
        '
        esiFrame3TresorerieHistoriquePlacemen1.CustomizationFormText = "EmptySpaceItem1"
        ' A spacer 163 px wide and 92 tall, between the first column (0 to 246) and the middle
        ' column at 409.
        esiFrame3TresorerieHistoriquePlacemen1.Location = New System.Drawing.Point(246, 0)
        esiFrame3TresorerieHistoriquePlacemen1.Name = "esiFrame3TresorerieHistoriquePlacemen1"
        esiFrame3TresorerieHistoriquePlacemen1.Size = New System.Drawing.Size(163, 92)
        esiFrame3TresorerieHistoriquePlacemen1.Text = "esiFrame3TresorerieHistoriquePlacemen1"
        esiFrame3TresorerieHistoriquePlacemen1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3TresorerieHistoriquePlacement2
        '
        esiFrame3TresorerieHistoriquePlacement2.CustomizationFormText = "EmptySpaceItem2"
        ' A bottom strip from x 0 to 960 and y 92 to 104. It accounts for the 12 px between the
        ' last row and the grid's 104 px height.
        esiFrame3TresorerieHistoriquePlacement2.Location = New System.Drawing.Point(0, 92)
        esiFrame3TresorerieHistoriquePlacement2.Name = "esiFrame3TresorerieHistoriquePlacement2"
        esiFrame3TresorerieHistoriquePlacement2.Size = New System.Drawing.Size(960, 12)
        esiFrame3TresorerieHistoriquePlacement2.Text = "esiFrame3TresorerieHistoriquePlacement2"
        esiFrame3TresorerieHistoriquePlacement2.TextSize = New System.Drawing.Size(0, 0)
        '

        gfrmMainForm.kpFrame3_TRESOHISTOPLACEMENT.Controls.Add(xtcFrame3TresorerieHistoriquePlacement)
        ' Closing mirrors the opening block: each component's EndInit is called after all its
        ' properties are set. The tab control's deferred selection and pages are applied here.
        CType(xtcFrame3TresorerieHistoriquePlacement, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) releases the suspension and runs any pending layout immediately
        ' instead of waiting for the next layout request.
        xtcFrame3TresorerieHistoriquePlacement.ResumeLayout(True)
        xtpFrame3TresorerieHistoriqueOPCVM.ResumeLayout(True)
        ' The layout control's EndInit comes before its ResumeLayout, so the item tree is
        ' processed first and the layout pass then places the labels by that tree.
        CType(lcFrame3TresorerieHistoriquePlacementOPCVM, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TresorerieHistoriquePlacementOPCVM.ResumeLayout(True)
        ' Each group, item and empty-space item leaves initialization in the same grouping in
        ' which it entered.
        CType(lcgFrame3TresorerieHistoriquePlacementOPCVM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TresorerieHistoriquePlacementOPCVM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMInteret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMEnStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TresorerieHistoriquePlacementOPCVM1, System.ComponentModel.ISupportInitialize).EndInit()
        ' The DAT page resumes after its children are set, and PerformLayout then forces a pass so
        ' the anchored labels, track bar and header are placed against the page's current size.
        xtpFrame3TresorerieHistoriqueDAT.ResumeLayout(True)
        xtpFrame3TresorerieHistoriqueDAT.PerformLayout()
        CType(lcFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).EndInit()
        ' After EndInit, the DAT layout control computes the final positions of its eight labels
        ' from the item grid.
        lcFrame3TresorerieHistoriquePlacementDAT.ResumeLayout(True)
        CType(lcgFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATCapital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATDateOuverture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATDuree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATDateCloture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATInteret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieHistoriquePlacementDATTaux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TresorerieHistoriquePlacement3, System.ComponentModel.ISupportInitialize).EndInit()
        ' The track bar's Properties object ends before the control itself, so the range and
        ' read-only setting are in effect when the control applies its value.
        CType(tbcFrame3TresorerieHistoriquePlacementOPCVMDuree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tbcFrame3TresorerieHistoriquePlacementOPCVMDuree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TresorerieHistoriquePlacemen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TresorerieHistoriquePlacement2, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host panel resumes last. Its layout pass sizes the docked tab control to the panel,
        ' which sizes the pages and, through the anchors, the layout controls.
        gfrmMainForm.kpFrame3_TRESOHISTOPLACEMENT.ResumeLayout(True)
    End Sub

End Module
