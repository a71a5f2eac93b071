' Builds in code the detail view for a selected bank transmission operation and mounts it on the
' main form's kpFrame3_63 page. One method creates every DevExpress control, puts each in
' initialization mode and suspends its layout, sets sizes, captions and nesting, and then closes
' initialization and resumes layout in the same order. The view has three parts: a top strip for
' the flow state, a right-hand column of three read-only list boxes for signers and validators,
' and a tab control with hidden headers that holds one page each for ETEBAC, EBICS and FTP. The
' method sets no values on the transport pages' value labels; only the two flow-state labels get
' an initial text, N.C.
Partial Module Details

    ''' <summary>
    ''' Runs on the UI thread and needs General.gfrmMainForm to exist, because it ends by adding the
    ''' finished panel to that form's kpFrame3_63 and calling SuspendLayout and ResumeLayout on it.
    ''' The steps always come in the same order: create, open initialization and suspend layout,
    ''' configure and nest, attach, then close initialization and resume layout. Each call puts a
    ''' new set of controls into the shared variables and adds one more panel to kpFrame3_63, so
    ''' repeated calls stack panels on the same page.
    ''' </summary>
    Public Sub CreerDetailTRANS_OPERATION()
        ' Creation comes first and sets no properties, so every control exists before anything
        ' refers to it. Layout items point at labels through Control, groups list their items, and
        ' the tab control lists its pages. If a New were moved below its first use, that use would
        ' see Nothing, or the instance left by a previous call. None of these names is declared
        ' inside the method, so each assignment stores the new instance in the variable of that
        ' name that the rest of the module sees.
        knFrame3TransmissionOperations = New DevExpress.XtraTab.XtraTabControl
        kpFrame3TransmissionOperationsETEBAC = New DevExpress.XtraTab.XtraTabPage
        pcFrame3TransmissionOperationsETEBAC = New DevExpress.XtraEditors.PanelControl
        lcFrame3TransmissionOperationsETEBAC = New DevExpress.XtraLayout.LayoutControl
        ' The ETEBAC values are shown in LabelControls, so the page displays data and accepts no
        ' input. Each label is later wrapped by the layout item that has the same suffix, for
        ' example the TypeServeur label inside lciFrame3TransmissionOperationsETEBACTypeServeur.
        lblFrame3TransmissionOperationsETEBACTypeServeur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACPlageHoraire = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACTrame = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACCarteParam = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACTailleEnregistrements = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACTypeEnvoi = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACNomFichier = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACSens = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACNomServeur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsETEBACNomOperation = New DevExpress.XtraEditors.LabelControl
        ' Item tree for the ETEBAC page. A borderless root group holds an empty space item and
        ' three captioned groups (Detail, CarteParam, InfoCompl), and those groups hold the layout
        ' items that position the labels.
        lcgFrame3TransmissionOperationsETEBAC = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TransmissionOperationsETEBAC1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3TransmissionOperationsETEBACDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsETEBACNomServeur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsETEBACNomOperation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsETEBACSens = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsETEBACNomFichier = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsETEBACTypeEnvoi = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsETEBACTypeServeur = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3TransmissionOperationsETEBACCarteParam = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsETEBACCarteParam = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3TransmissionOperationsETEBACInfoCompl = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsETEBACTrame = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsETEBACPlageHoraire = New DevExpress.XtraLayout.LayoutControlItem
        ' The right-hand column is shared by all three transport pages. It is a panel with its own
        ' layout control and three list boxes: signers who have already signed, possible signers
        ' and possible validators. The column sits outside the tab control, so it stays visible
        ' whichever page is selected.
        pcFrame3TransmissionOperationsListeValideurSignataire = New DevExpress.XtraEditors.PanelControl
        lcFrame3TransmissionOperationsDetail = New DevExpress.XtraLayout.LayoutControl
        lbcFrame3TransmissionOperationsValideurPossible = New DevExpress.XtraEditors.ListBoxControl
        lbcFrame3TransmissionOperationsSignatairePossible = New DevExpress.XtraEditors.ListBoxControl
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne = New DevExpress.XtraEditors.ListBoxControl
        lcgFrame3TransmissionOperationsDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsSignataireAyantSigne = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsSignaturePossible = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsValideurPossible = New DevExpress.XtraLayout.LayoutControlItem
        ' The EBICS page mirrors the ETEBAC one with fewer fields. It has no send type, record
        ' size, parameter card or frame row, but it adds a file format label, and its second
        ' captioned group is called Emission.
        kpFrame3TransmissionOperationsEBICS = New DevExpress.XtraTab.XtraTabPage
        pcFrame3TransmissionOperationsEBICS = New DevExpress.XtraEditors.PanelControl
        lcFrame3TransmissionOperationsEBICS = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TransmissionOperationsEBICSTypeServeur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsEBICSPlageHoraire = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsEBICSFileFormat = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsEBICSNomFichier = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsEBICSSens = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsEBICSNomServeur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsEBICSNomOperation = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TransmissionOperationsEBICS = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TransmissionOperationsEBICS1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3TransmissionOperationsEBICSDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsEBICSNomServeur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsEBICSNomOperation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsEBICSNomFichier = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsEBICSTypeServeur = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3TransmissionOperationsEBICSEmission = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsEBICSFileFormat = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsEBICSSens = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsEBICSPlageHoraire = New DevExpress.XtraLayout.LayoutControlItem
        ' The FTP page holds the only editor in the whole view, a RadioGroup, plus a label for the
        ' application code. Its groups follow the same Detail and Emission split as the EBICS
        ' page.
        kpFrame3TransmissionOperationsFTP = New DevExpress.XtraTab.XtraTabPage
        pcFrame3TransmissionOperationsFTP = New DevExpress.XtraEditors.PanelControl
        lcFrame3TransmissionOperationsFTP = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TransmissionOperationsFTPTypeServeur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsFTPNomFichier = New DevExpress.XtraEditors.LabelControl
        rgFrame3TransmissionOperationsFTPUtiliserCode = New DevExpress.XtraEditors.RadioGroup
        lblFrame3TransmissionOperationsFTPPlageHoraire = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsFTPCodeApplication = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsFTPSens = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsFTPNomServeur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsFTPNomOperation = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TransmissionOperationsFTP = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TransmissionOperationsFTP1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3TransmissionOperationsFTPDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsFTPNomServeur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsFTPNomOperation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsFTPUtiliserCode = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsFTPNomFichier = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsFTPCodeApplication = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsFTPTypeServeur = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3TransmissionOperationsFTPEmission = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsFTPSens = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsFTPPlageHoraire = New DevExpress.XtraLayout.LayoutControlItem
        ' Top strip above the tabs: a separate layout control with two flow-state labels, one with
        ' a caption and one caption-less line below it. pcFrame3TransmissionOperations is the
        ' outer panel that will hold the strip, the tab control and the right-hand column.
        lcFrame3TransmissionOperations = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TransmissionOperationsEtatDuFlux2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionOperationsEtatDuFlux1 = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TransmissionOperations = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionOperationsEtat = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionOperationsEtatDuFlux2 = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3TransmissionOperations = New DevExpress.XtraEditors.PanelControl
        ' Every component that implements ISupportInitialize enters initialization mode before any
        ' of its properties is set. DevExpress then defers validation and recalculation until
        ' EndInit instead of reacting to each of the many assignments below. Each BeginInit here
        ' has exactly one EndInit in the closing block, in the same order. A control added later
        ' needs both calls, or it is left in initialization mode.
        CType(knFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout is called on every container (the tab control, the pages, the panels and
        ' the layout controls). Adding children and setting Dock, Location and Size therefore
        ' trigger no layout passes until the matching ResumeLayout at the end.
        knFrame3TransmissionOperations.SuspendLayout()
        kpFrame3TransmissionOperationsETEBAC.SuspendLayout()
        CType(pcFrame3TransmissionOperationsETEBAC, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionOperationsETEBAC.SuspendLayout()
        CType(lcFrame3TransmissionOperationsETEBAC, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionOperationsETEBAC.SuspendLayout()
        CType(lcgFrame3TransmissionOperationsETEBAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TransmissionOperationsETEBAC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsETEBACDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACNomServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACNomOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACSens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACNomFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACTypeEnvoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACTailleEnregistrements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACTypeServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsETEBACCarteParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACCarteParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsETEBACInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACTrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsETEBACPlageHoraire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3TransmissionOperationsListeValideurSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionOperationsListeValideurSignataire.SuspendLayout()
        CType(lcFrame3TransmissionOperationsDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionOperationsDetail.SuspendLayout()
        CType(lbcFrame3TransmissionOperationsValideurPossible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lbcFrame3TransmissionOperationsSignatairePossible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lbcFrame3TransmissionOperationsSignataireAyantDejaSigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsSignataireAyantSigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsSignaturePossible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsValideurPossible, System.ComponentModel.ISupportInitialize).BeginInit()
        kpFrame3TransmissionOperationsEBICS.SuspendLayout()
        CType(pcFrame3TransmissionOperationsEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionOperationsEBICS.SuspendLayout()
        CType(lcFrame3TransmissionOperationsEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionOperationsEBICS.SuspendLayout()
        CType(lcgFrame3TransmissionOperationsEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TransmissionOperationsEBICS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsEBICSDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEBICSNomServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEBICSNomOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEBICSNomFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEBICSTypeServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsEBICSEmission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEBICSFileFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEBICSSens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEBICSPlageHoraire, System.ComponentModel.ISupportInitialize).BeginInit()
        kpFrame3TransmissionOperationsFTP.SuspendLayout()
        CType(pcFrame3TransmissionOperationsFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionOperationsFTP.SuspendLayout()
        CType(lcFrame3TransmissionOperationsFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionOperationsFTP.SuspendLayout()
        ' The RadioGroup itself is not put in initialization mode; its Properties object is. That
        ' object is where the items list, the background appearance and the ReadOnly flag are set
        ' further down.
        CType(rgFrame3TransmissionOperationsFTPUtiliserCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TransmissionOperationsFTP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsFTPDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPNomServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPNomOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPUtiliserCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPNomFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPCodeApplication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPTypeServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionOperationsFTPEmission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPSens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsFTPPlageHoraire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionOperations.SuspendLayout()
        CType(lcgFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEtat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionOperationsEtatDuFlux2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionOperations.SuspendLayout()
        ' The host page on the main form is suspended too, because the outer panel is added to it
        ' near the end. Its layout is resumed last, with a forced pass, so the page only lays out
        ' once the whole tree is ready.
        General.gfrmMainForm.kpFrame3_63.SuspendLayout()
        '
        'knFrame3TransmissionOperations
        '
        knFrame3TransmissionOperations.Dock = System.Windows.Forms.DockStyle.Fill
        ' At layout time Dock Fill overrides this Location and Size. The stored values match the
        ' final arrangement: y 57 is just under the 57-pixel top strip. The sizes add up: 479 +
        ' 210 (right column) = 689 wide, and 57 + 305 = 362 tall, which is the outer panel's 689 x
        ' 362.
        knFrame3TransmissionOperations.Location = New System.Drawing.Point(0, 57)
        knFrame3TransmissionOperations.Name = "knFrame3TransmissionOperations"
        ' ETEBAC is the page shown at start. With the header hidden the user cannot switch pages,
        ' so the EBICS or FTP details only appear if code sets SelectedTabPage to one of those
        ' pages.
        knFrame3TransmissionOperations.SelectedTabPage = kpFrame3TransmissionOperationsETEBAC
        ' With the tab header hidden, the tab control acts as a switcher between three stacked
        ' layouts. The page Text values (ETEBAC, EBICS, FTP) are not shown as tabs while this
        ' stays False.
        knFrame3TransmissionOperations.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        knFrame3TransmissionOperations.Size = New System.Drawing.Size(479, 305)
        knFrame3TransmissionOperations.TabIndex = 1
        ' The collection order is ETEBAC, EBICS, FTP. Any code that selects pages by index
        ' therefore gets ETEBAC at 0, EBICS at 1 and FTP at 2, and reordering this array would
        ' change that mapping.
        knFrame3TransmissionOperations.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {kpFrame3TransmissionOperationsETEBAC, kpFrame3TransmissionOperationsEBICS, kpFrame3TransmissionOperationsFTP})
        '
        'kpFrame3TransmissionOperationsETEBAC
        '
        kpFrame3TransmissionOperationsETEBAC.Controls.Add(pcFrame3TransmissionOperationsETEBAC)
        ' MinimumSize 50 x 50 stops each page from collapsing to nothing when the outer panel is
        ' shrunk. The EBICS and FTP pages get the same value.
        kpFrame3TransmissionOperationsETEBAC.MinimumSize = New System.Drawing.Size(50, 50)
        kpFrame3TransmissionOperationsETEBAC.Name = "kpFrame3TransmissionOperationsETEBAC"
        ' The ETEBAC page is stored at 472 x 298, seven pixels smaller each way than the 479 x 305
        ' tab control. The tab control hosts and sizes its pages, so the page's actual size is set
        ' at layout time, not by this value.
        kpFrame3TransmissionOperationsETEBAC.Size = New System.Drawing.Size(472, 298)
        kpFrame3TransmissionOperationsETEBAC.Text = "ETEBAC"
        kpFrame3TransmissionOperationsETEBAC.TooltipTitle = "Page ToolTip"
        '
        'pcFrame3TransmissionOperationsETEBAC
        '
        pcFrame3TransmissionOperationsETEBAC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Each transport page holds one borderless panel docked Fill, and that panel holds one
        ' layout control docked Fill. The layout control therefore always covers the whole page,
        ' and its item tree decides everything that is visible on the page.
        pcFrame3TransmissionOperationsETEBAC.Controls.Add(lcFrame3TransmissionOperationsETEBAC)
        pcFrame3TransmissionOperationsETEBAC.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionOperationsETEBAC.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionOperationsETEBAC.Name = "pcFrame3TransmissionOperationsETEBAC"
        pcFrame3TransmissionOperationsETEBAC.Size = New System.Drawing.Size(472, 298)
        pcFrame3TransmissionOperationsETEBAC.TabIndex = 14
        '
        'lcFrame3TransmissionOperationsETEBAC
        '
        lcFrame3TransmissionOperationsETEBAC.AllowCustomizationMenu = False
        ' Labels are added to the layout control's Controls here and bound to layout items further
        ' down. The layout control positions each label from its item, which is why every label
        ' Location below can be worked out from the item positions, caption widths and padding.
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACTypeServeur)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACPlageHoraire)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACTrame)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACCarteParam)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACTailleEnregistrements)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACTypeEnvoi)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACNomFichier)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACSens)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACNomServeur)
        lcFrame3TransmissionOperationsETEBAC.Controls.Add(lblFrame3TransmissionOperationsETEBACNomOperation)
        lcFrame3TransmissionOperationsETEBAC.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TransmissionOperationsETEBAC.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionOperationsETEBAC.Name = "lcFrame3TransmissionOperationsETEBAC"
        ' Root makes lcgFrame3TransmissionOperationsETEBAC the top of the item tree. Every group
        ' and item on this page must be reachable from it through Items.AddRange, otherwise the
        ' layout control has no place for it.
        lcFrame3TransmissionOperationsETEBAC.Root = lcgFrame3TransmissionOperationsETEBAC
        lcFrame3TransmissionOperationsETEBAC.Size = New System.Drawing.Size(472, 298)
        lcFrame3TransmissionOperationsETEBAC.TabIndex = 1
        lcFrame3TransmissionOperationsETEBAC.Text = "LayoutControl1"
        '
        'lblFrame3TransmissionOperationsETEBACTypeServeur
        '
        lblFrame3TransmissionOperationsETEBACTypeServeur.Location = New System.Drawing.Point(412, 26)
        lblFrame3TransmissionOperationsETEBACTypeServeur.Name = "lblFrame3TransmissionOperationsETEBACTypeServeur"
        ' Width 218 is what remains of the 325-wide item after the 98-pixel caption, the 5-pixel
        ' gap and 2 pixels of item padding on each side: 325 - 98 - 5 - 4 = 218. Height 20 is the
        ' 24-pixel row minus the same 2 + 2 padding.
        lblFrame3TransmissionOperationsETEBACTypeServeur.Size = New System.Drawing.Size(218, 20)
        ' StyleController links the label's appearance to the page's layout control. Appearance
        ' set once on lcFrame3TransmissionOperationsETEBAC therefore applies to every ETEBAC
        ' label.
        lblFrame3TransmissionOperationsETEBACTypeServeur.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACTypeServeur.TabIndex = 13
        '
        'lblFrame3TransmissionOperationsETEBACPlageHoraire
        '
        lblFrame3TransmissionOperationsETEBACPlageHoraire.Location = New System.Drawing.Point(433, 202)
        lblFrame3TransmissionOperationsETEBACPlageHoraire.Name = "lblFrame3TransmissionOperationsETEBACPlageHoraire"
        ' Width 197 = 420 - 215 - 4 - 4: the item width minus the caption, the 4-pixel gap and the
        ' item padding.
        lblFrame3TransmissionOperationsETEBACPlageHoraire.Size = New System.Drawing.Size(197, 20)
        lblFrame3TransmissionOperationsETEBACPlageHoraire.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACPlageHoraire.TabIndex = 12
        '
        'lblFrame3TransmissionOperationsETEBACTrame
        '
        lblFrame3TransmissionOperationsETEBACTrame.Location = New System.Drawing.Point(143, 202)
        lblFrame3TransmissionOperationsETEBACTrame.Name = "lblFrame3TransmissionOperationsETEBACTrame"
        ' Width 67 = 200 - 124 - 5 - 4, where 200 is the Trame item's width.
        lblFrame3TransmissionOperationsETEBACTrame.Size = New System.Drawing.Size(67, 20)
        lblFrame3TransmissionOperationsETEBACTrame.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACTrame.TabIndex = 11
        '
        'lblFrame3TransmissionOperationsETEBACCarteParam
        '
        lblFrame3TransmissionOperationsETEBACCarteParam.Location = New System.Drawing.Point(14, 150)
        lblFrame3TransmissionOperationsETEBACCarteParam.Name = "lblFrame3TransmissionOperationsETEBACCarteParam"
        lblFrame3TransmissionOperationsETEBACCarteParam.Size = New System.Drawing.Size(616, 20)
        lblFrame3TransmissionOperationsETEBACCarteParam.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACCarteParam.TabIndex = 10
        '
        'lblFrame3TransmissionOperationsETEBACTailleEnregistrements
        '
        lblFrame3TransmissionOperationsETEBACTailleEnregistrements.Location = New System.Drawing.Point(576, 74)
        lblFrame3TransmissionOperationsETEBACTailleEnregistrements.Name = "lblFrame3TransmissionOperationsETEBACTailleEnregistrements"
        lblFrame3TransmissionOperationsETEBACTailleEnregistrements.Size = New System.Drawing.Size(54, 20)
        lblFrame3TransmissionOperationsETEBACTailleEnregistrements.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACTailleEnregistrements.TabIndex = 9
        '
        'lblFrame3TransmissionOperationsETEBACTypeEnvoi
        '
        lblFrame3TransmissionOperationsETEBACTypeEnvoi.Location = New System.Drawing.Point(297, 74)
        lblFrame3TransmissionOperationsETEBACTypeEnvoi.Name = "lblFrame3TransmissionOperationsETEBACTypeEnvoi"
        lblFrame3TransmissionOperationsETEBACTypeEnvoi.Size = New System.Drawing.Size(113, 20)
        lblFrame3TransmissionOperationsETEBACTypeEnvoi.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACTypeEnvoi.TabIndex = 8
        '
        'lblFrame3TransmissionOperationsETEBACNomFichier
        '
        lblFrame3TransmissionOperationsETEBACNomFichier.Location = New System.Drawing.Point(139, 98)
        lblFrame3TransmissionOperationsETEBACNomFichier.Name = "lblFrame3TransmissionOperationsETEBACNomFichier"
        lblFrame3TransmissionOperationsETEBACNomFichier.Size = New System.Drawing.Size(491, 20)
        lblFrame3TransmissionOperationsETEBACNomFichier.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACNomFichier.TabIndex = 7
        '
        'lblFrame3TransmissionOperationsETEBACSens
        '
        lblFrame3TransmissionOperationsETEBACSens.Location = New System.Drawing.Point(139, 74)
        lblFrame3TransmissionOperationsETEBACSens.Name = "lblFrame3TransmissionOperationsETEBACSens"
        lblFrame3TransmissionOperationsETEBACSens.Size = New System.Drawing.Size(71, 20)
        lblFrame3TransmissionOperationsETEBACSens.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACSens.TabIndex = 6
        '
        'lblFrame3TransmissionOperationsETEBACNomServeur
        '
        lblFrame3TransmissionOperationsETEBACNomServeur.Location = New System.Drawing.Point(139, 26)
        lblFrame3TransmissionOperationsETEBACNomServeur.Name = "lblFrame3TransmissionOperationsETEBACNomServeur"
        lblFrame3TransmissionOperationsETEBACNomServeur.Size = New System.Drawing.Size(166, 20)
        lblFrame3TransmissionOperationsETEBACNomServeur.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACNomServeur.TabIndex = 5
        '
        'lblFrame3TransmissionOperationsETEBACNomOperation
        '
        lblFrame3TransmissionOperationsETEBACNomOperation.Location = New System.Drawing.Point(139, 50)
        lblFrame3TransmissionOperationsETEBACNomOperation.Name = "lblFrame3TransmissionOperationsETEBACNomOperation"
        lblFrame3TransmissionOperationsETEBACNomOperation.Size = New System.Drawing.Size(491, 20)
        lblFrame3TransmissionOperationsETEBACNomOperation.StyleController = lcFrame3TransmissionOperationsETEBAC
        lblFrame3TransmissionOperationsETEBACNomOperation.TabIndex = 4
        '
        'lcgFrame3TransmissionOperationsETEBAC
        '
        lcgFrame3TransmissionOperationsETEBAC.CustomizationFormText = "Root"
        lcgFrame3TransmissionOperationsETEBAC.GroupBordersVisible = False
        ' Heights stack from the top: Detail 124 at y 0, CarteParam 52 at y 124, InfoCompl 52 at y
        ' 176, and the empty space 53 at y 228. 124 + 52 + 52 + 53 = 281, the root's height.
        lcgFrame3TransmissionOperationsETEBAC.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TransmissionOperationsETEBAC1, lcgFrame3TransmissionOperationsETEBACDetail, lcgFrame3TransmissionOperationsETEBACCarteParam, lcgFrame3TransmissionOperationsETEBACInfoCompl})
        lcgFrame3TransmissionOperationsETEBAC.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperationsETEBAC.Name = "lcgFrame3TransmissionOperationsETEBAC"
        lcgFrame3TransmissionOperationsETEBAC.Size = New System.Drawing.Size(644, 281)
        lcgFrame3TransmissionOperationsETEBAC.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionOperationsETEBAC.Text = "lcgFrame3TransmissionOperationsETEBAC"
        lcgFrame3TransmissionOperationsETEBAC.TextVisible = False
        '
        'esiFrame3TransmissionOperationsETEBAC1
        '
        esiFrame3TransmissionOperationsETEBAC1.CustomizationFormText = "EmptySpaceItem1"
        ' The bottom empty space item takes the height the groups do not need. When the page is
        ' taller than the groups' 228 pixels, the three groups stay packed at the top instead of
        ' stretching.
        esiFrame3TransmissionOperationsETEBAC1.Location = New System.Drawing.Point(0, 228)
        ' MinSize 1 x 1 with Custom constraints lets this filler shrink almost to nothing on a
        ' short page, instead of keeping its 53-pixel design height.
        esiFrame3TransmissionOperationsETEBAC1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3TransmissionOperationsETEBAC1.Name = "esiFrame3TransmissionOperationsETEBAC1"
        esiFrame3TransmissionOperationsETEBAC1.Size = New System.Drawing.Size(644, 53)
        esiFrame3TransmissionOperationsETEBAC1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3TransmissionOperationsETEBAC1.Text = "esiFrame3TransmissionOperationsETEBAC1"
        esiFrame3TransmissionOperationsETEBAC1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3TransmissionOperationsETEBACDetail
        '
        lcgFrame3TransmissionOperationsETEBACDetail.CustomizationFormText = "Détail de l'opération bancaire sélectionnée"
        ' NomServeur and TypeServeur share the row at y 0. NomOperation and NomFichier take full
        ' rows at y 24 and y 72. Sens, TypeEnvoi and TailleEnregistrements share the row at y 48.
        ' Each item's place comes from the Location set on it further down.
        lcgFrame3TransmissionOperationsETEBACDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsETEBACNomServeur, lciFrame3TransmissionOperationsETEBACNomOperation, lciFrame3TransmissionOperationsETEBACSens, lciFrame3TransmissionOperationsETEBACNomFichier, lciFrame3TransmissionOperationsETEBACTypeEnvoi, lciFrame3TransmissionOperationsETEBACTailleEnregistrements, lciFrame3TransmissionOperationsETEBACTypeServeur})
        lcgFrame3TransmissionOperationsETEBACDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperationsETEBACDetail.Name = "lcgFrame3TransmissionOperationsETEBACDetail"
        ' Padding 9, 9, 1, 1 gives horizontal breathing room and keeps the rows tight vertically.
        ' Together with the group's own border, content starts 14 pixels from the group's left
        ' edge, which is the 14 in every label x worked out above.
        lcgFrame3TransmissionOperationsETEBACDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 124 = four 24-pixel rows (96) + 28 pixels of caption, border and padding. The
        ' same 28-pixel overhead gives 52 for the one-row groups (24 + 28).
        lcgFrame3TransmissionOperationsETEBACDetail.Size = New System.Drawing.Size(644, 124)
        lcgFrame3TransmissionOperationsETEBACDetail.Text = "Détail de l'opération bancaire sélectionnée"
        '
        'lciFrame3TransmissionOperationsETEBACNomServeur
        '
        lciFrame3TransmissionOperationsETEBACNomServeur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont True is required for the caption to use the font above. Without it the item
        ' keeps the layout control's default caption font, and the bold styling disappears.
        lciFrame3TransmissionOperationsETEBACNomServeur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACNomServeur.Control = lblFrame3TransmissionOperationsETEBACNomServeur
        lciFrame3TransmissionOperationsETEBACNomServeur.CustomizationFormText = "LayoutControlItem2"
        lciFrame3TransmissionOperationsETEBACNomServeur.Location = New System.Drawing.Point(0, 0)
        ' MaxSize width 0 means no width limit, while height 24 fixes the row height. MinSize
        ' stops the item from narrowing below 266. SizeConstraintsType Custom is what makes both
        ' limits take effect; without it MinSize and MaxSize are ignored.
        lciFrame3TransmissionOperationsETEBACNomServeur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACNomServeur.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsETEBACNomServeur.Name = "lciFrame3TransmissionOperationsETEBACNomServeur"
        lciFrame3TransmissionOperationsETEBACNomServeur.Size = New System.Drawing.Size(295, 24)
        lciFrame3TransmissionOperationsETEBACNomServeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACNomServeur.Text = "Nom du serveur :"
        ' CustomSize makes the caption area exactly TextSize wide (120), whatever the text. That
        ' is how Nom du serveur, Nom de l'opération, Sens and Nom du fichier all start their
        ' labels at the same x of 139.
        lciFrame3TransmissionOperationsETEBACNomServeur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsETEBACNomServeur.TextSize = New System.Drawing.Size(120, 13)
        ' TextToControlDistance 5 is the 5 in 14 + 120 + 5 = 139. Changing it on one fixed-caption
        ' item moves that item's label out of line with the others.
        lciFrame3TransmissionOperationsETEBACNomServeur.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsETEBACNomOperation
        '
        lciFrame3TransmissionOperationsETEBACNomOperation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACNomOperation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACNomOperation.Control = lblFrame3TransmissionOperationsETEBACNomOperation
        lciFrame3TransmissionOperationsETEBACNomOperation.CustomizationFormText = "LayoutControlItem1"
        lciFrame3TransmissionOperationsETEBACNomOperation.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionOperationsETEBACNomOperation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACNomOperation.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsETEBACNomOperation.Name = "lciFrame3TransmissionOperationsETEBACNomOperation"
        lciFrame3TransmissionOperationsETEBACNomOperation.Size = New System.Drawing.Size(620, 24)
        lciFrame3TransmissionOperationsETEBACNomOperation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACNomOperation.Text = "Nom de l'opération :"
        lciFrame3TransmissionOperationsETEBACNomOperation.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsETEBACNomOperation.TextSize = New System.Drawing.Size(120, 13)
        lciFrame3TransmissionOperationsETEBACNomOperation.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsETEBACSens
        '
        lciFrame3TransmissionOperationsETEBACSens.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACSens.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACSens.Control = lblFrame3TransmissionOperationsETEBACSens
        lciFrame3TransmissionOperationsETEBACSens.CustomizationFormText = "LayoutControlItem3"
        lciFrame3TransmissionOperationsETEBACSens.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionOperationsETEBACSens.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACSens.MinSize = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsETEBACSens.Name = "lciFrame3TransmissionOperationsETEBACSens"
        lciFrame3TransmissionOperationsETEBACSens.Size = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsETEBACSens.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACSens.Text = "Sens :"
        lciFrame3TransmissionOperationsETEBACSens.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsETEBACSens.TextSize = New System.Drawing.Size(120, 13)
        lciFrame3TransmissionOperationsETEBACSens.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsETEBACNomFichier
        '
        lciFrame3TransmissionOperationsETEBACNomFichier.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACNomFichier.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACNomFichier.Control = lblFrame3TransmissionOperationsETEBACNomFichier
        lciFrame3TransmissionOperationsETEBACNomFichier.CustomizationFormText = "LayoutControlItem4"
        lciFrame3TransmissionOperationsETEBACNomFichier.Location = New System.Drawing.Point(0, 72)
        lciFrame3TransmissionOperationsETEBACNomFichier.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACNomFichier.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsETEBACNomFichier.Name = "lciFrame3TransmissionOperationsETEBACNomFichier"
        lciFrame3TransmissionOperationsETEBACNomFichier.Size = New System.Drawing.Size(620, 24)
        lciFrame3TransmissionOperationsETEBACNomFichier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACNomFichier.Text = "Nom du fichier :"
        lciFrame3TransmissionOperationsETEBACNomFichier.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsETEBACNomFichier.TextSize = New System.Drawing.Size(120, 13)
        lciFrame3TransmissionOperationsETEBACNomFichier.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsETEBACTypeEnvoi
        '
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.Control = lblFrame3TransmissionOperationsETEBACTypeEnvoi
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.CustomizationFormText = "LayoutControlItem5"
        ' Placed at x 200 on the Sens row, right after the 200-wide Sens item. The three items on
        ' this row fill 200 + 200 + 220 = 620 pixels, the group's content width.
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.Location = New System.Drawing.Point(200, 48)
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.MinSize = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.Name = "lciFrame3TransmissionOperationsETEBACTypeEnvoi"
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.Size = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.Text = "Type d'envoi :"
        ' AutoSize measures the caption from its text (78 pixels here). Unlike the fixed-width
        ' rows, this label's x moves whenever the caption text or its font changes.
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.TextSize = New System.Drawing.Size(78, 13)
        lciFrame3TransmissionOperationsETEBACTypeEnvoi.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsETEBACTailleEnregistrements
        '
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.Control = lblFrame3TransmissionOperationsETEBACTailleEnregistrements
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.CustomizationFormText = "LayoutControlItem6"
        ' TailleEnregistrements starts at x 400, where TypeEnvoi ends (200 + 200), and closes the
        ' row at 620.
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.Location = New System.Drawing.Point(400, 48)
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.MinSize = New System.Drawing.Size(220, 24)
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.Name = "lciFrame3TransmissionOperationsETEBACTailleEnregistrements"
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.Size = New System.Drawing.Size(220, 24)
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.Text = "Taille des enregistrements :"
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.TextSize = New System.Drawing.Size(157, 13)
        lciFrame3TransmissionOperationsETEBACTailleEnregistrements.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsETEBACTypeServeur
        '
        lciFrame3TransmissionOperationsETEBACTypeServeur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACTypeServeur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACTypeServeur.Control = lblFrame3TransmissionOperationsETEBACTypeServeur
        lciFrame3TransmissionOperationsETEBACTypeServeur.CustomizationFormText = "Type de serveur :"
        ' TypeServeur starts at x 295, where the 295-wide NomServeur ends, so 295 + 325 = 620
        ' fills the first row.
        lciFrame3TransmissionOperationsETEBACTypeServeur.Location = New System.Drawing.Point(295, 0)
        lciFrame3TransmissionOperationsETEBACTypeServeur.MaxSize = New System.Drawing.Size(0, 24)
        ' MinSize 231 keeps room for the 98-pixel caption and a readable value when the page
        ' narrows.
        lciFrame3TransmissionOperationsETEBACTypeServeur.MinSize = New System.Drawing.Size(231, 24)
        lciFrame3TransmissionOperationsETEBACTypeServeur.Name = "lciFrame3TransmissionOperationsETEBACTypeServeur"
        lciFrame3TransmissionOperationsETEBACTypeServeur.Size = New System.Drawing.Size(325, 24)
        lciFrame3TransmissionOperationsETEBACTypeServeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACTypeServeur.Text = "Type de serveur :"
        lciFrame3TransmissionOperationsETEBACTypeServeur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lciFrame3TransmissionOperationsETEBACTypeServeur.TextSize = New System.Drawing.Size(98, 13)
        lciFrame3TransmissionOperationsETEBACTypeServeur.TextToControlDistance = 5
        '
        'lcgFrame3TransmissionOperationsETEBACCarteParam
        '
        lcgFrame3TransmissionOperationsETEBACCarteParam.CustomizationFormText = "Carte paramètre liée à l'opération"
        ' The parameter-card group holds a single caption-less item, so its label can use the
        ' whole 620-pixel width for one line of text.
        lcgFrame3TransmissionOperationsETEBACCarteParam.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsETEBACCarteParam})
        lcgFrame3TransmissionOperationsETEBACCarteParam.Location = New System.Drawing.Point(0, 124)
        lcgFrame3TransmissionOperationsETEBACCarteParam.Name = "lcgFrame3TransmissionOperationsETEBACCarteParam"
        lcgFrame3TransmissionOperationsETEBACCarteParam.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TransmissionOperationsETEBACCarteParam.Size = New System.Drawing.Size(644, 52)
        lcgFrame3TransmissionOperationsETEBACCarteParam.Text = "Carte paramètre liée à l'opération"
        '
        'lciFrame3TransmissionOperationsETEBACCarteParam
        '
        lciFrame3TransmissionOperationsETEBACCarteParam.Control = lblFrame3TransmissionOperationsETEBACCarteParam
        lciFrame3TransmissionOperationsETEBACCarteParam.CustomizationFormText = "LayoutControlItem7"
        lciFrame3TransmissionOperationsETEBACCarteParam.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionOperationsETEBACCarteParam.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACCarteParam.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3TransmissionOperationsETEBACCarteParam.Name = "lciFrame3TransmissionOperationsETEBACCarteParam"
        lciFrame3TransmissionOperationsETEBACCarteParam.Size = New System.Drawing.Size(620, 24)
        lciFrame3TransmissionOperationsETEBACCarteParam.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACCarteParam.Text = "lciFrame3TransmissionOperationsETEBACCarteParam"
        lciFrame3TransmissionOperationsETEBACCarteParam.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TransmissionOperationsETEBACCarteParam.TextToControlDistance = 0
        ' TextVisible False, together with TextSize 0 and distance 0, removes the caption area
        ' completely. The group caption above already names the content.
        lciFrame3TransmissionOperationsETEBACCarteParam.TextVisible = False
        '
        'lcgFrame3TransmissionOperationsETEBACInfoCompl
        '
        lcgFrame3TransmissionOperationsETEBACInfoCompl.CustomizationFormText = "Informations complémentaires"
        ' Trame (200 wide) and PlageHoraire (420 wide) share the one row of this group: 200 + 420
        ' = 620.
        lcgFrame3TransmissionOperationsETEBACInfoCompl.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsETEBACTrame, lciFrame3TransmissionOperationsETEBACPlageHoraire})
        lcgFrame3TransmissionOperationsETEBACInfoCompl.Location = New System.Drawing.Point(0, 176)
        lcgFrame3TransmissionOperationsETEBACInfoCompl.Name = "lcgFrame3TransmissionOperationsETEBACInfoCompl"
        lcgFrame3TransmissionOperationsETEBACInfoCompl.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TransmissionOperationsETEBACInfoCompl.Size = New System.Drawing.Size(644, 52)
        lcgFrame3TransmissionOperationsETEBACInfoCompl.Text = "Informations complémentaires"
        '
        'lciFrame3TransmissionOperationsETEBACTrame
        '
        lciFrame3TransmissionOperationsETEBACTrame.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACTrame.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACTrame.Control = lblFrame3TransmissionOperationsETEBACTrame
        lciFrame3TransmissionOperationsETEBACTrame.CustomizationFormText = "LayoutControlItem8"
        lciFrame3TransmissionOperationsETEBACTrame.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionOperationsETEBACTrame.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACTrame.MinSize = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsETEBACTrame.Name = "lciFrame3TransmissionOperationsETEBACTrame"
        lciFrame3TransmissionOperationsETEBACTrame.Size = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsETEBACTrame.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACTrame.Text = "Trame (rang) :"
        lciFrame3TransmissionOperationsETEBACTrame.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' Trame uses a fixed 124-pixel caption, not 120, which is why its label starts at x 143
        ' rather than 139.
        lciFrame3TransmissionOperationsETEBACTrame.TextSize = New System.Drawing.Size(124, 13)
        lciFrame3TransmissionOperationsETEBACTrame.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsETEBACPlageHoraire
        '
        lciFrame3TransmissionOperationsETEBACPlageHoraire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsETEBACPlageHoraire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsETEBACPlageHoraire.Control = lblFrame3TransmissionOperationsETEBACPlageHoraire
        lciFrame3TransmissionOperationsETEBACPlageHoraire.CustomizationFormText = "LayoutControlItem9"
        lciFrame3TransmissionOperationsETEBACPlageHoraire.Location = New System.Drawing.Point(200, 0)
        lciFrame3TransmissionOperationsETEBACPlageHoraire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsETEBACPlageHoraire.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsETEBACPlageHoraire.Name = "lciFrame3TransmissionOperationsETEBACPlageHoraire"
        lciFrame3TransmissionOperationsETEBACPlageHoraire.Size = New System.Drawing.Size(420, 24)
        lciFrame3TransmissionOperationsETEBACPlageHoraire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsETEBACPlageHoraire.Text = "Plage horaire d'ouverture du serveur :"
        ' This item sets no TextAlignMode or TextToControlDistance, only a 215-pixel TextSize. Its
        ' label position therefore follows the 215-pixel caption and not the 120-pixel column used
        ' by the Detail rows.
        lciFrame3TransmissionOperationsETEBACPlageHoraire.TextSize = New System.Drawing.Size(215, 13)
        '
        'pcFrame3TransmissionOperationsListeValideurSignataire
        '
        pcFrame3TransmissionOperationsListeValideurSignataire.Controls.Add(lcFrame3TransmissionOperationsDetail)
        ' Dock Right keeps the column on the right edge at its own width, while the tab control
        ' fills the remaining space. At 210 wide, the column starts at x 479 in the 689-wide outer
        ' panel.
        pcFrame3TransmissionOperationsListeValideurSignataire.Dock = System.Windows.Forms.DockStyle.Right
        pcFrame3TransmissionOperationsListeValideurSignataire.Location = New System.Drawing.Point(479, 0)
        ' MinimumSize 210 x 273 stops the column from being narrowed or shortened past that point,
        ' which keeps the three stacked lists usable.
        pcFrame3TransmissionOperationsListeValideurSignataire.MinimumSize = New System.Drawing.Size(210, 273)
        pcFrame3TransmissionOperationsListeValideurSignataire.Name = "pcFrame3TransmissionOperationsListeValideurSignataire"
        pcFrame3TransmissionOperationsListeValideurSignataire.Size = New System.Drawing.Size(210, 362)
        pcFrame3TransmissionOperationsListeValideurSignataire.TabIndex = 3
        '
        'lcFrame3TransmissionOperationsDetail
        '
        lcFrame3TransmissionOperationsDetail.Controls.Add(lbcFrame3TransmissionOperationsValideurPossible)
        lcFrame3TransmissionOperationsDetail.Controls.Add(lbcFrame3TransmissionOperationsSignatairePossible)
        lcFrame3TransmissionOperationsDetail.Controls.Add(lbcFrame3TransmissionOperationsSignataireAyantDejaSigne)
        lcFrame3TransmissionOperationsDetail.Dock = System.Windows.Forms.DockStyle.Fill
        ' The layout control fills the panel's client area; its stored (2, 2) position and size
        ' 206 x 358 reflect the panel's 2-pixel border.
        lcFrame3TransmissionOperationsDetail.Location = New System.Drawing.Point(2, 2)
        lcFrame3TransmissionOperationsDetail.Name = "lcFrame3TransmissionOperationsDetail"
        lcFrame3TransmissionOperationsDetail.Root = lcgFrame3TransmissionOperationsDetail
        lcFrame3TransmissionOperationsDetail.Size = New System.Drawing.Size(206, 358)
        lcFrame3TransmissionOperationsDetail.TabIndex = 19
        lcFrame3TransmissionOperationsDetail.Text = "LayoutControl1"
        '
        'lbcFrame3TransmissionOperationsValideurPossible
        '
        lbcFrame3TransmissionOperationsValideurPossible.HorizontalScrollbar = True
        lbcFrame3TransmissionOperationsValideurPossible.Location = New System.Drawing.Point(12, 251)
        lbcFrame3TransmissionOperationsValideurPossible.Name = "lbcFrame3TransmissionOperationsValideurPossible"
        ' SelectionMode None makes the list display-only. No item can be selected, so nothing in
        ' this view reacts to a selection in these lists.
        lbcFrame3TransmissionOperationsValideurPossible.SelectionMode = System.Windows.Forms.SelectionMode.None
        lbcFrame3TransmissionOperationsValideurPossible.Size = New System.Drawing.Size(182, 95)
        lbcFrame3TransmissionOperationsValideurPossible.StyleController = lcFrame3TransmissionOperationsDetail
        lbcFrame3TransmissionOperationsValideurPossible.TabIndex = 7
        '
        'lbcFrame3TransmissionOperationsSignatairePossible
        '
        lbcFrame3TransmissionOperationsSignatairePossible.HorizontalScrollbar = True
        lbcFrame3TransmissionOperationsSignatairePossible.Location = New System.Drawing.Point(12, 139)
        lbcFrame3TransmissionOperationsSignatairePossible.Name = "lbcFrame3TransmissionOperationsSignatairePossible"
        lbcFrame3TransmissionOperationsSignatairePossible.SelectionMode = System.Windows.Forms.SelectionMode.None
        lbcFrame3TransmissionOperationsSignatairePossible.Size = New System.Drawing.Size(182, 92)
        lbcFrame3TransmissionOperationsSignatairePossible.StyleController = lcFrame3TransmissionOperationsDetail
        lbcFrame3TransmissionOperationsSignatairePossible.TabIndex = 5
        '
        'lbcFrame3TransmissionOperationsSignataireAyantDejaSigne
        '
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.HorizontalScrollbar = True
        ' This is the top list: its item is at y 0 and the control at y 28. Each list sits 28
        ' pixels below its item (111 + 28 = 139, 223 + 28 = 251) and is 20 pixels shorter than it
        ' (111 - 20 = 91, 112 - 20 = 92, 115 - 20 = 95).
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.Location = New System.Drawing.Point(12, 28)
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.Name = "lbcFrame3TransmissionOperationsSignataireAyantDejaSigne"
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.SelectionMode = System.Windows.Forms.SelectionMode.None
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.Size = New System.Drawing.Size(182, 91)
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.StyleController = lcFrame3TransmissionOperationsDetail
        lbcFrame3TransmissionOperationsSignataireAyantDejaSigne.TabIndex = 4
        '
        'lcgFrame3TransmissionOperationsDetail
        '
        lcgFrame3TransmissionOperationsDetail.CustomizationFormText = "lcgFrame3TransmissionOperationsDetail"
        ' EnableIndentsWithoutBorders keeps the root's padding even though its borders are hidden.
        ' That is why the lists start at x 12 (10 + 2 of item padding) and why the items fill only
        ' 338 of the 358-pixel height, with 10 pixels above and below.
        lcgFrame3TransmissionOperationsDetail.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3TransmissionOperationsDetail.GroupBordersVisible = False
        ' The three items stack with no gaps: heights 111, 112 and 115 at y 0, 111 and 223, which
        ' add up to 338.
        lcgFrame3TransmissionOperationsDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsSignataireAyantSigne, lciFrame3TransmissionOperationsSignaturePossible, lciFrame3TransmissionOperationsValideurPossible})
        lcgFrame3TransmissionOperationsDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperationsDetail.Name = "lcgFrame3TransmissionOperationsDetail"
        lcgFrame3TransmissionOperationsDetail.Size = New System.Drawing.Size(206, 358)
        lcgFrame3TransmissionOperationsDetail.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionOperationsDetail.Text = "lcgFrame3TransmissionOperationsDetail"
        lcgFrame3TransmissionOperationsDetail.TextVisible = False
        '
        'lciFrame3TransmissionOperationsSignataireAyantSigne
        '
        lciFrame3TransmissionOperationsSignataireAyantSigne.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionOperationsSignataireAyantSigne.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsSignataireAyantSigne.Control = lbcFrame3TransmissionOperationsSignataireAyantDejaSigne
        lciFrame3TransmissionOperationsSignataireAyantSigne.CustomizationFormText = "Signataire(s) ayant déjà signé :"
        lciFrame3TransmissionOperationsSignataireAyantSigne.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionOperationsSignataireAyantSigne.Name = "lciFrame3TransmissionOperationsSignataireAyantSigne"
        lciFrame3TransmissionOperationsSignataireAyantSigne.Size = New System.Drawing.Size(186, 111)
        lciFrame3TransmissionOperationsSignataireAyantSigne.Text = "Signataire(s) ayant déjà signé :"
        ' TextLocation Top puts each bold caption above its list instead of to the left, which is
        ' why each list is shorter than its item while keeping the full 182-pixel width.
        lciFrame3TransmissionOperationsSignataireAyantSigne.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionOperationsSignataireAyantSigne.TextSize = New System.Drawing.Size(177, 13)
        '
        'lciFrame3TransmissionOperationsSignaturePossible
        '
        lciFrame3TransmissionOperationsSignaturePossible.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionOperationsSignaturePossible.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsSignaturePossible.Control = lbcFrame3TransmissionOperationsSignatairePossible
        lciFrame3TransmissionOperationsSignaturePossible.CustomizationFormText = "Signataire(s) possible(s) :"
        lciFrame3TransmissionOperationsSignaturePossible.Location = New System.Drawing.Point(0, 111)
        lciFrame3TransmissionOperationsSignaturePossible.Name = "lciFrame3TransmissionOperationsSignaturePossible"
        lciFrame3TransmissionOperationsSignaturePossible.Size = New System.Drawing.Size(186, 112)
        lciFrame3TransmissionOperationsSignaturePossible.Text = "Signataire(s) possible(s) :"
        lciFrame3TransmissionOperationsSignaturePossible.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionOperationsSignaturePossible.TextSize = New System.Drawing.Size(177, 13)
        '
        'lciFrame3TransmissionOperationsValideurPossible
        '
        lciFrame3TransmissionOperationsValideurPossible.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionOperationsValideurPossible.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsValideurPossible.Control = lbcFrame3TransmissionOperationsValideurPossible
        lciFrame3TransmissionOperationsValideurPossible.CustomizationFormText = "Valideur(s) possible(s) :"
        lciFrame3TransmissionOperationsValideurPossible.Location = New System.Drawing.Point(0, 223)
        ' Only the validators item has Custom constraints, with MinSize 50 x 36, so it alone can
        ' shrink down to 36 pixels tall. The two lists above keep the layout's default
        ' constraints.
        lciFrame3TransmissionOperationsValideurPossible.MinSize = New System.Drawing.Size(50, 36)
        lciFrame3TransmissionOperationsValideurPossible.Name = "lciFrame3TransmissionOperationsValideurPossible"
        lciFrame3TransmissionOperationsValideurPossible.Size = New System.Drawing.Size(186, 115)
        lciFrame3TransmissionOperationsValideurPossible.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsValideurPossible.Text = "Valideur(s) possible(s) :"
        lciFrame3TransmissionOperationsValideurPossible.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionOperationsValideurPossible.TextSize = New System.Drawing.Size(177, 13)
        '
        'kpFrame3TransmissionOperationsEBICS
        '
        kpFrame3TransmissionOperationsEBICS.Controls.Add(pcFrame3TransmissionOperationsEBICS)
        ' Like the other pages, EBICS gets MinimumSize 50 x 50. It is stored at 682 x 298, but its
        ' actual size comes from the hosting tab control.
        kpFrame3TransmissionOperationsEBICS.MinimumSize = New System.Drawing.Size(50, 50)
        kpFrame3TransmissionOperationsEBICS.Name = "kpFrame3TransmissionOperationsEBICS"
        kpFrame3TransmissionOperationsEBICS.Size = New System.Drawing.Size(682, 298)
        kpFrame3TransmissionOperationsEBICS.Text = "EBICS"
        kpFrame3TransmissionOperationsEBICS.TooltipTitle = "Page ToolTip"
        '
        'pcFrame3TransmissionOperationsEBICS
        '
        pcFrame3TransmissionOperationsEBICS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3TransmissionOperationsEBICS.Controls.Add(lcFrame3TransmissionOperationsEBICS)
        pcFrame3TransmissionOperationsEBICS.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionOperationsEBICS.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionOperationsEBICS.Name = "pcFrame3TransmissionOperationsEBICS"
        pcFrame3TransmissionOperationsEBICS.Size = New System.Drawing.Size(682, 298)
        pcFrame3TransmissionOperationsEBICS.TabIndex = 14
        '
        'lcFrame3TransmissionOperationsEBICS
        '
        lcFrame3TransmissionOperationsEBICS.AllowCustomizationMenu = False
        ' EBICS labels are added the same way as the ETEBAC ones: seven labels, each bound to one
        ' layout item of this page.
        lcFrame3TransmissionOperationsEBICS.Controls.Add(lblFrame3TransmissionOperationsEBICSTypeServeur)
        lcFrame3TransmissionOperationsEBICS.Controls.Add(lblFrame3TransmissionOperationsEBICSPlageHoraire)
        lcFrame3TransmissionOperationsEBICS.Controls.Add(lblFrame3TransmissionOperationsEBICSFileFormat)
        lcFrame3TransmissionOperationsEBICS.Controls.Add(lblFrame3TransmissionOperationsEBICSNomFichier)
        lcFrame3TransmissionOperationsEBICS.Controls.Add(lblFrame3TransmissionOperationsEBICSSens)
        lcFrame3TransmissionOperationsEBICS.Controls.Add(lblFrame3TransmissionOperationsEBICSNomServeur)
        lcFrame3TransmissionOperationsEBICS.Controls.Add(lblFrame3TransmissionOperationsEBICSNomOperation)
        lcFrame3TransmissionOperationsEBICS.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TransmissionOperationsEBICS.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionOperationsEBICS.Name = "lcFrame3TransmissionOperationsEBICS"
        lcFrame3TransmissionOperationsEBICS.Root = lcgFrame3TransmissionOperationsEBICS
        lcFrame3TransmissionOperationsEBICS.Size = New System.Drawing.Size(682, 298)
        lcFrame3TransmissionOperationsEBICS.TabIndex = 1
        lcFrame3TransmissionOperationsEBICS.Text = "LayoutControl1"
        '
        'lblFrame3TransmissionOperationsEBICSTypeServeur
        '
        lblFrame3TransmissionOperationsEBICSTypeServeur.Location = New System.Drawing.Point(641, 26)
        lblFrame3TransmissionOperationsEBICSTypeServeur.Name = "lblFrame3TransmissionOperationsEBICSTypeServeur"
        lblFrame3TransmissionOperationsEBICSTypeServeur.Size = New System.Drawing.Size(27, 20)
        lblFrame3TransmissionOperationsEBICSTypeServeur.StyleController = lcFrame3TransmissionOperationsEBICS
        lblFrame3TransmissionOperationsEBICSTypeServeur.TabIndex = 13
        '
        'lblFrame3TransmissionOperationsEBICSPlageHoraire
        '
        lblFrame3TransmissionOperationsEBICSPlageHoraire.Location = New System.Drawing.Point(233, 174)
        lblFrame3TransmissionOperationsEBICSPlageHoraire.Name = "lblFrame3TransmissionOperationsEBICSPlageHoraire"
        lblFrame3TransmissionOperationsEBICSPlageHoraire.Size = New System.Drawing.Size(435, 20)
        lblFrame3TransmissionOperationsEBICSPlageHoraire.StyleController = lcFrame3TransmissionOperationsEBICS
        lblFrame3TransmissionOperationsEBICSPlageHoraire.TabIndex = 12
        '
        'lblFrame3TransmissionOperationsEBICSFileFormat
        '
        lblFrame3TransmissionOperationsEBICSFileFormat.Location = New System.Drawing.Point(233, 150)
        lblFrame3TransmissionOperationsEBICSFileFormat.Name = "lblFrame3TransmissionOperationsEBICSFileFormat"
        lblFrame3TransmissionOperationsEBICSFileFormat.Size = New System.Drawing.Size(435, 20)
        lblFrame3TransmissionOperationsEBICSFileFormat.StyleController = lcFrame3TransmissionOperationsEBICS
        lblFrame3TransmissionOperationsEBICSFileFormat.TabIndex = 10
        '
        'lblFrame3TransmissionOperationsEBICSNomFichier
        '
        lblFrame3TransmissionOperationsEBICSNomFichier.Location = New System.Drawing.Point(139, 74)
        lblFrame3TransmissionOperationsEBICSNomFichier.Name = "lblFrame3TransmissionOperationsEBICSNomFichier"
        lblFrame3TransmissionOperationsEBICSNomFichier.Size = New System.Drawing.Size(529, 20)
        lblFrame3TransmissionOperationsEBICSNomFichier.StyleController = lcFrame3TransmissionOperationsEBICS
        lblFrame3TransmissionOperationsEBICSNomFichier.TabIndex = 7
        '
        'lblFrame3TransmissionOperationsEBICSSens
        '
        lblFrame3TransmissionOperationsEBICSSens.Location = New System.Drawing.Point(139, 126)
        lblFrame3TransmissionOperationsEBICSSens.Name = "lblFrame3TransmissionOperationsEBICSSens"
        lblFrame3TransmissionOperationsEBICSSens.Size = New System.Drawing.Size(529, 20)
        lblFrame3TransmissionOperationsEBICSSens.StyleController = lcFrame3TransmissionOperationsEBICS
        lblFrame3TransmissionOperationsEBICSSens.TabIndex = 6
        '
        'lblFrame3TransmissionOperationsEBICSNomServeur
        '
        lblFrame3TransmissionOperationsEBICSNomServeur.Location = New System.Drawing.Point(139, 26)
        lblFrame3TransmissionOperationsEBICSNomServeur.Name = "lblFrame3TransmissionOperationsEBICSNomServeur"
        lblFrame3TransmissionOperationsEBICSNomServeur.Size = New System.Drawing.Size(279, 20)
        lblFrame3TransmissionOperationsEBICSNomServeur.StyleController = lcFrame3TransmissionOperationsEBICS
        lblFrame3TransmissionOperationsEBICSNomServeur.TabIndex = 5
        '
        'lblFrame3TransmissionOperationsEBICSNomOperation
        '
        lblFrame3TransmissionOperationsEBICSNomOperation.Location = New System.Drawing.Point(139, 50)
        lblFrame3TransmissionOperationsEBICSNomOperation.Name = "lblFrame3TransmissionOperationsEBICSNomOperation"
        lblFrame3TransmissionOperationsEBICSNomOperation.Size = New System.Drawing.Size(529, 20)
        lblFrame3TransmissionOperationsEBICSNomOperation.StyleController = lcFrame3TransmissionOperationsEBICS
        lblFrame3TransmissionOperationsEBICSNomOperation.TabIndex = 4
        '
        'lcgFrame3TransmissionOperationsEBICS
        '
        lcgFrame3TransmissionOperationsEBICS.CustomizationFormText = "Root"
        lcgFrame3TransmissionOperationsEBICS.GroupBordersVisible = False
        ' The root stacks Detail (100) at y 0, Emission (100) at y 100 and a 98-pixel empty space
        ' at y 200: 100 + 100 + 98 = 298, the page height.
        lcgFrame3TransmissionOperationsEBICS.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TransmissionOperationsEBICS1, lcgFrame3TransmissionOperationsEBICSDetail, lcgFrame3TransmissionOperationsEBICSEmission})
        lcgFrame3TransmissionOperationsEBICS.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperationsEBICS.Name = "lcgFrame3TransmissionOperationsEBICS"
        lcgFrame3TransmissionOperationsEBICS.Size = New System.Drawing.Size(682, 298)
        lcgFrame3TransmissionOperationsEBICS.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionOperationsEBICS.Text = "lcgFrame3TransmissionOperationsEBICS"
        lcgFrame3TransmissionOperationsEBICS.TextVisible = False
        '
        'esiFrame3TransmissionOperationsEBICS1
        '
        esiFrame3TransmissionOperationsEBICS1.CustomizationFormText = "EmptySpaceItem1"
        ' The filler under the two groups absorbs extra height, so on a taller page the groups
        ' stay at the top; MinSize 1 x 1 lets it nearly vanish on a short one.
        esiFrame3TransmissionOperationsEBICS1.Location = New System.Drawing.Point(0, 200)
        esiFrame3TransmissionOperationsEBICS1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3TransmissionOperationsEBICS1.Name = "esiFrame3TransmissionOperationsEBICS1"
        esiFrame3TransmissionOperationsEBICS1.Size = New System.Drawing.Size(682, 98)
        esiFrame3TransmissionOperationsEBICS1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3TransmissionOperationsEBICS1.Text = "esiFrame3TransmissionOperationsEBICS1"
        esiFrame3TransmissionOperationsEBICS1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3TransmissionOperationsEBICSDetail
        '
        lcgFrame3TransmissionOperationsEBICSDetail.CustomizationFormText = "Détail de l'opération bancaire sélectionnée"
        ' Three rows of items (72 pixels) plus the 28-pixel overhead give the group's height of
        ' 100. TypeServeur sits next to NomServeur on the first row.
        lcgFrame3TransmissionOperationsEBICSDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsEBICSNomServeur, lciFrame3TransmissionOperationsEBICSNomOperation, lciFrame3TransmissionOperationsEBICSNomFichier, lciFrame3TransmissionOperationsEBICSTypeServeur})
        lcgFrame3TransmissionOperationsEBICSDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperationsEBICSDetail.Name = "lcgFrame3TransmissionOperationsEBICSDetail"
        lcgFrame3TransmissionOperationsEBICSDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TransmissionOperationsEBICSDetail.Size = New System.Drawing.Size(682, 100)
        lcgFrame3TransmissionOperationsEBICSDetail.Text = "Détail de l'opération bancaire sélectionnée"
        '
        'lciFrame3TransmissionOperationsEBICSNomServeur
        '
        lciFrame3TransmissionOperationsEBICSNomServeur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEBICSNomServeur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEBICSNomServeur.Control = lblFrame3TransmissionOperationsEBICSNomServeur
        lciFrame3TransmissionOperationsEBICSNomServeur.CustomizationFormText = "LayoutControlItem2"
        lciFrame3TransmissionOperationsEBICSNomServeur.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionOperationsEBICSNomServeur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsEBICSNomServeur.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsEBICSNomServeur.Name = "lciFrame3TransmissionOperationsEBICSNomServeur"
        lciFrame3TransmissionOperationsEBICSNomServeur.Size = New System.Drawing.Size(408, 24)
        lciFrame3TransmissionOperationsEBICSNomServeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEBICSNomServeur.Text = "Nom du serveur :"
        lciFrame3TransmissionOperationsEBICSNomServeur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsEBICSNomServeur.TextSize = New System.Drawing.Size(120, 13)
        lciFrame3TransmissionOperationsEBICSNomServeur.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsEBICSNomOperation
        '
        lciFrame3TransmissionOperationsEBICSNomOperation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEBICSNomOperation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEBICSNomOperation.Control = lblFrame3TransmissionOperationsEBICSNomOperation
        lciFrame3TransmissionOperationsEBICSNomOperation.CustomizationFormText = "LayoutControlItem1"
        lciFrame3TransmissionOperationsEBICSNomOperation.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionOperationsEBICSNomOperation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsEBICSNomOperation.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsEBICSNomOperation.Name = "lciFrame3TransmissionOperationsEBICSNomOperation"
        ' The group is 682 wide and its content 658 wide (682 - 24), so a full row is 658 pixels
        ' and its label is 658 - 125 - 4 = 529.
        lciFrame3TransmissionOperationsEBICSNomOperation.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsEBICSNomOperation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEBICSNomOperation.Text = "Nom de l'opération :"
        lciFrame3TransmissionOperationsEBICSNomOperation.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsEBICSNomOperation.TextSize = New System.Drawing.Size(120, 13)
        lciFrame3TransmissionOperationsEBICSNomOperation.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsEBICSNomFichier
        '
        lciFrame3TransmissionOperationsEBICSNomFichier.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEBICSNomFichier.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEBICSNomFichier.Control = lblFrame3TransmissionOperationsEBICSNomFichier
        lciFrame3TransmissionOperationsEBICSNomFichier.CustomizationFormText = "LayoutControlItem4"
        lciFrame3TransmissionOperationsEBICSNomFichier.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionOperationsEBICSNomFichier.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsEBICSNomFichier.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsEBICSNomFichier.Name = "lciFrame3TransmissionOperationsEBICSNomFichier"
        lciFrame3TransmissionOperationsEBICSNomFichier.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsEBICSNomFichier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEBICSNomFichier.Text = "Nom du fichier :"
        lciFrame3TransmissionOperationsEBICSNomFichier.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsEBICSNomFichier.TextSize = New System.Drawing.Size(120, 13)
        lciFrame3TransmissionOperationsEBICSNomFichier.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsEBICSTypeServeur
        '
        lciFrame3TransmissionOperationsEBICSTypeServeur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEBICSTypeServeur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEBICSTypeServeur.Control = lblFrame3TransmissionOperationsEBICSTypeServeur
        lciFrame3TransmissionOperationsEBICSTypeServeur.CustomizationFormText = "Type de serveur :"
        ' TypeServeur starts at x 408, where the 408-wide NomServeur ends, so the first row totals
        ' 408 + 250 = 658.
        lciFrame3TransmissionOperationsEBICSTypeServeur.Location = New System.Drawing.Point(408, 0)
        lciFrame3TransmissionOperationsEBICSTypeServeur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsEBICSTypeServeur.MinSize = New System.Drawing.Size(231, 24)
        lciFrame3TransmissionOperationsEBICSTypeServeur.Name = "lciFrame3TransmissionOperationsEBICSTypeServeur"
        lciFrame3TransmissionOperationsEBICSTypeServeur.Size = New System.Drawing.Size(250, 24)
        lciFrame3TransmissionOperationsEBICSTypeServeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEBICSTypeServeur.Text = "Type de serveur :"
        ' The caption keeps 215 pixels in a 250-wide item, which leaves the 27-pixel label worked
        ' out above for the server type value.
        lciFrame3TransmissionOperationsEBICSTypeServeur.TextSize = New System.Drawing.Size(215, 13)
        '
        'lcgFrame3TransmissionOperationsEBICSEmission
        '
        lcgFrame3TransmissionOperationsEBICSEmission.CustomizationFormText = "Carte paramètre liée à l'opération"
        ' Emission group rows: Sens at y 0, FileFormat at 24 and PlageHoraire at 48, each a full
        ' 658-pixel row.
        lcgFrame3TransmissionOperationsEBICSEmission.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsEBICSFileFormat, lciFrame3TransmissionOperationsEBICSSens, lciFrame3TransmissionOperationsEBICSPlageHoraire})
        lcgFrame3TransmissionOperationsEBICSEmission.Location = New System.Drawing.Point(0, 100)
        lcgFrame3TransmissionOperationsEBICSEmission.Name = "lcgFrame3TransmissionOperationsEBICSEmission"
        lcgFrame3TransmissionOperationsEBICSEmission.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TransmissionOperationsEBICSEmission.Size = New System.Drawing.Size(682, 100)
        lcgFrame3TransmissionOperationsEBICSEmission.Text = "Emission / réception"
        '
        'lciFrame3TransmissionOperationsEBICSFileFormat
        '
        lciFrame3TransmissionOperationsEBICSFileFormat.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEBICSFileFormat.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEBICSFileFormat.Control = lblFrame3TransmissionOperationsEBICSFileFormat
        lciFrame3TransmissionOperationsEBICSFileFormat.CustomizationFormText = "LayoutControlItem7"
        lciFrame3TransmissionOperationsEBICSFileFormat.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionOperationsEBICSFileFormat.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsEBICSFileFormat.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3TransmissionOperationsEBICSFileFormat.Name = "lciFrame3TransmissionOperationsEBICSFileFormat"
        lciFrame3TransmissionOperationsEBICSFileFormat.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsEBICSFileFormat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEBICSFileFormat.Text = "File format :"
        lciFrame3TransmissionOperationsEBICSFileFormat.TextSize = New System.Drawing.Size(215, 13)
        '
        'lciFrame3TransmissionOperationsEBICSSens
        '
        lciFrame3TransmissionOperationsEBICSSens.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEBICSSens.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEBICSSens.Control = lblFrame3TransmissionOperationsEBICSSens
        lciFrame3TransmissionOperationsEBICSSens.CustomizationFormText = "LayoutControlItem3"
        ' Sens comes first in this group, so the direction is shown above the file format and the
        ' opening hours.
        lciFrame3TransmissionOperationsEBICSSens.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionOperationsEBICSSens.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsEBICSSens.MinSize = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsEBICSSens.Name = "lciFrame3TransmissionOperationsEBICSSens"
        lciFrame3TransmissionOperationsEBICSSens.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsEBICSSens.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEBICSSens.Text = "Sens :"
        lciFrame3TransmissionOperationsEBICSSens.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionOperationsEBICSSens.TextSize = New System.Drawing.Size(120, 13)
        lciFrame3TransmissionOperationsEBICSSens.TextToControlDistance = 5
        '
        'lciFrame3TransmissionOperationsEBICSPlageHoraire
        '
        lciFrame3TransmissionOperationsEBICSPlageHoraire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEBICSPlageHoraire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEBICSPlageHoraire.Control = lblFrame3TransmissionOperationsEBICSPlageHoraire
        lciFrame3TransmissionOperationsEBICSPlageHoraire.CustomizationFormText = "LayoutControlItem9"
        lciFrame3TransmissionOperationsEBICSPlageHoraire.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionOperationsEBICSPlageHoraire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsEBICSPlageHoraire.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsEBICSPlageHoraire.Name = "lciFrame3TransmissionOperationsEBICSPlageHoraire"
        lciFrame3TransmissionOperationsEBICSPlageHoraire.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsEBICSPlageHoraire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEBICSPlageHoraire.Text = "Plage horaire d'ouverture du serveur :"
        lciFrame3TransmissionOperationsEBICSPlageHoraire.TextSize = New System.Drawing.Size(215, 13)
        '
        'kpFrame3TransmissionOperationsFTP
        '
        kpFrame3TransmissionOperationsFTP.Controls.Add(pcFrame3TransmissionOperationsFTP)
        ' The FTP page gets the same 50 x 50 minimum and the same 682 x 298 stored size as EBICS.
        kpFrame3TransmissionOperationsFTP.MinimumSize = New System.Drawing.Size(50, 50)
        kpFrame3TransmissionOperationsFTP.Name = "kpFrame3TransmissionOperationsFTP"
        kpFrame3TransmissionOperationsFTP.Size = New System.Drawing.Size(682, 298)
        kpFrame3TransmissionOperationsFTP.Text = "FTP"
        kpFrame3TransmissionOperationsFTP.TooltipTitle = "Page ToolTip"
        '
        'pcFrame3TransmissionOperationsFTP
        '
        pcFrame3TransmissionOperationsFTP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3TransmissionOperationsFTP.Controls.Add(lcFrame3TransmissionOperationsFTP)
        pcFrame3TransmissionOperationsFTP.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionOperationsFTP.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionOperationsFTP.Name = "pcFrame3TransmissionOperationsFTP"
        pcFrame3TransmissionOperationsFTP.Size = New System.Drawing.Size(682, 298)
        pcFrame3TransmissionOperationsFTP.TabIndex = 16
        '
        'lcFrame3TransmissionOperationsFTP
        '
        lcFrame3TransmissionOperationsFTP.AllowCustomizationMenu = False
        ' Eight controls join the FTP layout: seven labels and the RadioGroup, each bound to one
        ' layout item below.
        lcFrame3TransmissionOperationsFTP.Controls.Add(lblFrame3TransmissionOperationsFTPTypeServeur)
        lcFrame3TransmissionOperationsFTP.Controls.Add(lblFrame3TransmissionOperationsFTPNomFichier)
        lcFrame3TransmissionOperationsFTP.Controls.Add(rgFrame3TransmissionOperationsFTPUtiliserCode)
        lcFrame3TransmissionOperationsFTP.Controls.Add(lblFrame3TransmissionOperationsFTPPlageHoraire)
        lcFrame3TransmissionOperationsFTP.Controls.Add(lblFrame3TransmissionOperationsFTPCodeApplication)
        lcFrame3TransmissionOperationsFTP.Controls.Add(lblFrame3TransmissionOperationsFTPSens)
        lcFrame3TransmissionOperationsFTP.Controls.Add(lblFrame3TransmissionOperationsFTPNomServeur)
        lcFrame3TransmissionOperationsFTP.Controls.Add(lblFrame3TransmissionOperationsFTPNomOperation)
        lcFrame3TransmissionOperationsFTP.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TransmissionOperationsFTP.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionOperationsFTP.Name = "lcFrame3TransmissionOperationsFTP"
        lcFrame3TransmissionOperationsFTP.Root = lcgFrame3TransmissionOperationsFTP
        lcFrame3TransmissionOperationsFTP.Size = New System.Drawing.Size(682, 298)
        lcFrame3TransmissionOperationsFTP.TabIndex = 2
        lcFrame3TransmissionOperationsFTP.Text = "LayoutControl2"
        '
        'lblFrame3TransmissionOperationsFTPTypeServeur
        '
        lblFrame3TransmissionOperationsFTPTypeServeur.Location = New System.Drawing.Point(620, 26)
        lblFrame3TransmissionOperationsFTPTypeServeur.Name = "lblFrame3TransmissionOperationsFTPTypeServeur"
        lblFrame3TransmissionOperationsFTPTypeServeur.Size = New System.Drawing.Size(48, 20)
        lblFrame3TransmissionOperationsFTPTypeServeur.StyleController = lcFrame3TransmissionOperationsFTP
        lblFrame3TransmissionOperationsFTPTypeServeur.TabIndex = 15
        '
        'lblFrame3TransmissionOperationsFTPNomFichier
        '
        lblFrame3TransmissionOperationsFTPNomFichier.Location = New System.Drawing.Point(233, 74)
        lblFrame3TransmissionOperationsFTPNomFichier.Name = "lblFrame3TransmissionOperationsFTPNomFichier"
        lblFrame3TransmissionOperationsFTPNomFichier.Size = New System.Drawing.Size(435, 20)
        lblFrame3TransmissionOperationsFTPNomFichier.StyleController = lcFrame3TransmissionOperationsFTP
        lblFrame3TransmissionOperationsFTPNomFichier.TabIndex = 14
        '
        'rgFrame3TransmissionOperationsFTPUtiliserCode
        '
        rgFrame3TransmissionOperationsFTPUtiliserCode.EditValue = True
        rgFrame3TransmissionOperationsFTPUtiliserCode.Location = New System.Drawing.Point(233, 98)
        rgFrame3TransmissionOperationsFTPUtiliserCode.Name = "rgFrame3TransmissionOperationsFTPUtiliserCode"
        ' A transparent background, with UseBackColor enabled, lets the group's background show
        ' behind the radio buttons so they blend with the surrounding labels.
        rgFrame3TransmissionOperationsFTPUtiliserCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        rgFrame3TransmissionOperationsFTPUtiliserCode.Properties.Appearance.Options.UseBackColor = True
        ' Order sets the display: the True item is shown first and the False item second. Their
        ' values are the Booleans that EditValue is compared against.
        rgFrame3TransmissionOperationsFTPUtiliserCode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Utiliser le nom du fichier d'origine", False), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Utiliser le code application", False)})
        ' ReadOnly lets the user see which option is selected but not change it, matching the
        ' read-only labels around it.
        rgFrame3TransmissionOperationsFTPUtiliserCode.Properties.ReadOnly = True
        ' Height 58 fits both stacked options in the 62-pixel item (62 - 2 - 2). Width 435 = 658 -
        ' 215 - 4 - 4.
        rgFrame3TransmissionOperationsFTPUtiliserCode.Size = New System.Drawing.Size(435, 58)
        rgFrame3TransmissionOperationsFTPUtiliserCode.StyleController = lcFrame3TransmissionOperationsFTP
        rgFrame3TransmissionOperationsFTPUtiliserCode.TabIndex = 13
        '
        'lblFrame3TransmissionOperationsFTPPlageHoraire
        '
        lblFrame3TransmissionOperationsFTPPlageHoraire.Location = New System.Drawing.Point(233, 236)
        lblFrame3TransmissionOperationsFTPPlageHoraire.Name = "lblFrame3TransmissionOperationsFTPPlageHoraire"
        lblFrame3TransmissionOperationsFTPPlageHoraire.Size = New System.Drawing.Size(435, 20)
        lblFrame3TransmissionOperationsFTPPlageHoraire.StyleController = lcFrame3TransmissionOperationsFTP
        lblFrame3TransmissionOperationsFTPPlageHoraire.TabIndex = 12
        '
        'lblFrame3TransmissionOperationsFTPCodeApplication
        '
        lblFrame3TransmissionOperationsFTPCodeApplication.Location = New System.Drawing.Point(233, 160)
        lblFrame3TransmissionOperationsFTPCodeApplication.Name = "lblFrame3TransmissionOperationsFTPCodeApplication"
        lblFrame3TransmissionOperationsFTPCodeApplication.Size = New System.Drawing.Size(435, 20)
        lblFrame3TransmissionOperationsFTPCodeApplication.StyleController = lcFrame3TransmissionOperationsFTP
        lblFrame3TransmissionOperationsFTPCodeApplication.TabIndex = 10
        '
        'lblFrame3TransmissionOperationsFTPSens
        '
        lblFrame3TransmissionOperationsFTPSens.Location = New System.Drawing.Point(233, 212)
        lblFrame3TransmissionOperationsFTPSens.Name = "lblFrame3TransmissionOperationsFTPSens"
        lblFrame3TransmissionOperationsFTPSens.Size = New System.Drawing.Size(435, 20)
        lblFrame3TransmissionOperationsFTPSens.StyleController = lcFrame3TransmissionOperationsFTP
        lblFrame3TransmissionOperationsFTPSens.TabIndex = 6
        '
        'lblFrame3TransmissionOperationsFTPNomServeur
        '
        lblFrame3TransmissionOperationsFTPNomServeur.Location = New System.Drawing.Point(233, 26)
        lblFrame3TransmissionOperationsFTPNomServeur.Name = "lblFrame3TransmissionOperationsFTPNomServeur"
        lblFrame3TransmissionOperationsFTPNomServeur.Size = New System.Drawing.Size(164, 20)
        lblFrame3TransmissionOperationsFTPNomServeur.StyleController = lcFrame3TransmissionOperationsFTP
        lblFrame3TransmissionOperationsFTPNomServeur.TabIndex = 5
        '
        'lblFrame3TransmissionOperationsFTPNomOperation
        '
        lblFrame3TransmissionOperationsFTPNomOperation.Location = New System.Drawing.Point(233, 50)
        lblFrame3TransmissionOperationsFTPNomOperation.Name = "lblFrame3TransmissionOperationsFTPNomOperation"
        lblFrame3TransmissionOperationsFTPNomOperation.Size = New System.Drawing.Size(435, 20)
        lblFrame3TransmissionOperationsFTPNomOperation.StyleController = lcFrame3TransmissionOperationsFTP
        lblFrame3TransmissionOperationsFTPNomOperation.TabIndex = 4
        '
        'lcgFrame3TransmissionOperationsFTP
        '
        lcgFrame3TransmissionOperationsFTP.CustomizationFormText = "Root"
        lcgFrame3TransmissionOperationsFTP.GroupBordersVisible = False
        ' Root heights: Detail 186 + Emission 76 + empty space 36 = 298, the page height.
        lcgFrame3TransmissionOperationsFTP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TransmissionOperationsFTP1, lcgFrame3TransmissionOperationsFTPDetail, lcgFrame3TransmissionOperationsFTPEmission})
        lcgFrame3TransmissionOperationsFTP.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperationsFTP.Name = "lcgFrame3TransmissionOperationsFTP"
        lcgFrame3TransmissionOperationsFTP.Size = New System.Drawing.Size(682, 298)
        lcgFrame3TransmissionOperationsFTP.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionOperationsFTP.Text = "lcgFrame3TransmissionOperationsFTP"
        lcgFrame3TransmissionOperationsFTP.TextVisible = False
        '
        'esiFrame3TransmissionOperationsFTP1
        '
        esiFrame3TransmissionOperationsFTP1.CustomizationFormText = "EmptySpaceItem1"
        ' The filler starts at y 262, right after Emission (186 + 76), and takes the remaining 36
        ' pixels.
        esiFrame3TransmissionOperationsFTP1.Location = New System.Drawing.Point(0, 262)
        esiFrame3TransmissionOperationsFTP1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3TransmissionOperationsFTP1.Name = "esiFrame3TransmissionOperationsFTP1"
        esiFrame3TransmissionOperationsFTP1.Size = New System.Drawing.Size(682, 36)
        esiFrame3TransmissionOperationsFTP1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3TransmissionOperationsFTP1.Text = "esiFrame3TransmissionOperationsFTP1"
        esiFrame3TransmissionOperationsFTP1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3TransmissionOperationsFTPDetail
        '
        lcgFrame3TransmissionOperationsFTPDetail.CustomizationFormText = "Détail de l'opération bancaire sélectionnée"
        ' FTP detail rows: NomServeur beside TypeServeur at y 0, NomOperation at 24, NomFichier at
        ' 48, the 62-tall radio group at 72, and CodeApplication at 134.
        lcgFrame3TransmissionOperationsFTPDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsFTPNomServeur, lciFrame3TransmissionOperationsFTPNomOperation, lciFrame3TransmissionOperationsFTPUtiliserCode, lciFrame3TransmissionOperationsFTPNomFichier, lciFrame3TransmissionOperationsFTPCodeApplication, lciFrame3TransmissionOperationsFTPTypeServeur})
        lcgFrame3TransmissionOperationsFTPDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperationsFTPDetail.Name = "lcgFrame3TransmissionOperationsFTPDetail"
        lcgFrame3TransmissionOperationsFTPDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' 186 = rows of 24 + 24 + 24 + 62 + 24 (158) + the 28-pixel overhead.
        lcgFrame3TransmissionOperationsFTPDetail.Size = New System.Drawing.Size(682, 186)
        lcgFrame3TransmissionOperationsFTPDetail.Text = "Détail de l'opération bancaire sélectionnée"
        '
        'lciFrame3TransmissionOperationsFTPNomServeur
        '
        lciFrame3TransmissionOperationsFTPNomServeur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPNomServeur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPNomServeur.Control = lblFrame3TransmissionOperationsFTPNomServeur
        lciFrame3TransmissionOperationsFTPNomServeur.CustomizationFormText = "LayoutControlItem2"
        lciFrame3TransmissionOperationsFTPNomServeur.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionOperationsFTPNomServeur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsFTPNomServeur.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsFTPNomServeur.Name = "lciFrame3TransmissionOperationsFTPNomServeur"
        lciFrame3TransmissionOperationsFTPNomServeur.Size = New System.Drawing.Size(387, 24)
        lciFrame3TransmissionOperationsFTPNomServeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPNomServeur.Text = "Nom du serveur :"
        ' Unlike the EBICS and ETEBAC server names, this caption uses 215 pixels, so the FTP value
        ' column starts at 233 rather than 139.
        lciFrame3TransmissionOperationsFTPNomServeur.TextSize = New System.Drawing.Size(215, 13)
        '
        'lciFrame3TransmissionOperationsFTPNomOperation
        '
        lciFrame3TransmissionOperationsFTPNomOperation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPNomOperation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPNomOperation.Control = lblFrame3TransmissionOperationsFTPNomOperation
        lciFrame3TransmissionOperationsFTPNomOperation.CustomizationFormText = "LayoutControlItem1"
        lciFrame3TransmissionOperationsFTPNomOperation.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionOperationsFTPNomOperation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsFTPNomOperation.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsFTPNomOperation.Name = "lciFrame3TransmissionOperationsFTPNomOperation"
        lciFrame3TransmissionOperationsFTPNomOperation.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsFTPNomOperation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPNomOperation.Text = "Nom de l'opération :"
        lciFrame3TransmissionOperationsFTPNomOperation.TextSize = New System.Drawing.Size(215, 13)
        '
        'lciFrame3TransmissionOperationsFTPUtiliserCode
        '
        lciFrame3TransmissionOperationsFTPUtiliserCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPUtiliserCode.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPUtiliserCode.Control = rgFrame3TransmissionOperationsFTPUtiliserCode
        lciFrame3TransmissionOperationsFTPUtiliserCode.CustomizationFormText = "Utiliser le code application ?"
        ' Item y 72 puts the radio group at 72 + 26 = 98, directly under the file name row.
        lciFrame3TransmissionOperationsFTPUtiliserCode.Location = New System.Drawing.Point(0, 72)
        ' Equal maximum and minimum heights of 62 fix this row taller than the others so both
        ' options fit. MinSize width 281 keeps room for the 215-pixel caption and the options.
        lciFrame3TransmissionOperationsFTPUtiliserCode.MaxSize = New System.Drawing.Size(0, 62)
        lciFrame3TransmissionOperationsFTPUtiliserCode.MinSize = New System.Drawing.Size(281, 62)
        lciFrame3TransmissionOperationsFTPUtiliserCode.Name = "lciFrame3TransmissionOperationsFTPUtiliserCode"
        lciFrame3TransmissionOperationsFTPUtiliserCode.Size = New System.Drawing.Size(658, 62)
        lciFrame3TransmissionOperationsFTPUtiliserCode.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPUtiliserCode.Text = "Utiliser le code application ?"
        lciFrame3TransmissionOperationsFTPUtiliserCode.TextSize = New System.Drawing.Size(215, 13)
        '
        'lciFrame3TransmissionOperationsFTPNomFichier
        '
        lciFrame3TransmissionOperationsFTPNomFichier.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPNomFichier.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPNomFichier.Control = lblFrame3TransmissionOperationsFTPNomFichier
        lciFrame3TransmissionOperationsFTPNomFichier.CustomizationFormText = "Nom de fichier :"
        ' The file name row sits at y 48, above the radio choice. Its label is at 48 + 26 = 74.
        lciFrame3TransmissionOperationsFTPNomFichier.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionOperationsFTPNomFichier.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsFTPNomFichier.MinSize = New System.Drawing.Size(231, 24)
        lciFrame3TransmissionOperationsFTPNomFichier.Name = "lciFrame3TransmissionOperationsFTPNomFichier"
        lciFrame3TransmissionOperationsFTPNomFichier.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsFTPNomFichier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPNomFichier.Text = "Nom de fichier :"
        lciFrame3TransmissionOperationsFTPNomFichier.TextSize = New System.Drawing.Size(215, 13)
        '
        'lciFrame3TransmissionOperationsFTPCodeApplication
        '
        lciFrame3TransmissionOperationsFTPCodeApplication.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPCodeApplication.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPCodeApplication.Control = lblFrame3TransmissionOperationsFTPCodeApplication
        lciFrame3TransmissionOperationsFTPCodeApplication.CustomizationFormText = "LayoutControlItem7"
        ' y 134 = 72 + 62, right below the radio row, so the label is at 134 + 26 = 160.
        lciFrame3TransmissionOperationsFTPCodeApplication.Location = New System.Drawing.Point(0, 134)
        lciFrame3TransmissionOperationsFTPCodeApplication.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsFTPCodeApplication.MinSize = New System.Drawing.Size(11, 24)
        lciFrame3TransmissionOperationsFTPCodeApplication.Name = "lciFrame3TransmissionOperationsFTPCodeApplication"
        lciFrame3TransmissionOperationsFTPCodeApplication.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsFTPCodeApplication.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPCodeApplication.Text = "Code application :"
        lciFrame3TransmissionOperationsFTPCodeApplication.TextSize = New System.Drawing.Size(215, 13)
        '
        'lciFrame3TransmissionOperationsFTPTypeServeur
        '
        lciFrame3TransmissionOperationsFTPTypeServeur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPTypeServeur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPTypeServeur.Control = lblFrame3TransmissionOperationsFTPTypeServeur
        lciFrame3TransmissionOperationsFTPTypeServeur.CustomizationFormText = "Type de serveur :"
        lciFrame3TransmissionOperationsFTPTypeServeur.Location = New System.Drawing.Point(387, 0)
        lciFrame3TransmissionOperationsFTPTypeServeur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsFTPTypeServeur.MinSize = New System.Drawing.Size(231, 24)
        lciFrame3TransmissionOperationsFTPTypeServeur.Name = "lciFrame3TransmissionOperationsFTPTypeServeur"
        lciFrame3TransmissionOperationsFTPTypeServeur.Size = New System.Drawing.Size(271, 24)
        lciFrame3TransmissionOperationsFTPTypeServeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPTypeServeur.Text = "Type de serveur :"
        lciFrame3TransmissionOperationsFTPTypeServeur.TextSize = New System.Drawing.Size(215, 13)
        '
        'lcgFrame3TransmissionOperationsFTPEmission
        '
        lcgFrame3TransmissionOperationsFTPEmission.CustomizationFormText = "Carte paramètre liée à l'opération"
        lcgFrame3TransmissionOperationsFTPEmission.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsFTPSens, lciFrame3TransmissionOperationsFTPPlageHoraire})
        ' The Emission group starts at y 186 and holds Sens and PlageHoraire, whose labels land at
        ' 186 + 26 = 212 and 212 + 24 = 236.
        lcgFrame3TransmissionOperationsFTPEmission.Location = New System.Drawing.Point(0, 186)
        lcgFrame3TransmissionOperationsFTPEmission.Name = "lcgFrame3TransmissionOperationsFTPEmission"
        lcgFrame3TransmissionOperationsFTPEmission.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TransmissionOperationsFTPEmission.Size = New System.Drawing.Size(682, 76)
        lcgFrame3TransmissionOperationsFTPEmission.Text = "Émission / réception"
        '
        'lciFrame3TransmissionOperationsFTPSens
        '
        lciFrame3TransmissionOperationsFTPSens.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPSens.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPSens.Control = lblFrame3TransmissionOperationsFTPSens
        lciFrame3TransmissionOperationsFTPSens.CustomizationFormText = "LayoutControlItem3"
        lciFrame3TransmissionOperationsFTPSens.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionOperationsFTPSens.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsFTPSens.MinSize = New System.Drawing.Size(200, 24)
        lciFrame3TransmissionOperationsFTPSens.Name = "lciFrame3TransmissionOperationsFTPSens"
        lciFrame3TransmissionOperationsFTPSens.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsFTPSens.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPSens.Text = "Sens :"
        lciFrame3TransmissionOperationsFTPSens.TextSize = New System.Drawing.Size(215, 13)
        '
        'lciFrame3TransmissionOperationsFTPPlageHoraire
        '
        lciFrame3TransmissionOperationsFTPPlageHoraire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsFTPPlageHoraire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsFTPPlageHoraire.Control = lblFrame3TransmissionOperationsFTPPlageHoraire
        lciFrame3TransmissionOperationsFTPPlageHoraire.CustomizationFormText = "LayoutControlItem9"
        lciFrame3TransmissionOperationsFTPPlageHoraire.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionOperationsFTPPlageHoraire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionOperationsFTPPlageHoraire.MinSize = New System.Drawing.Size(266, 24)
        lciFrame3TransmissionOperationsFTPPlageHoraire.Name = "lciFrame3TransmissionOperationsFTPPlageHoraire"
        lciFrame3TransmissionOperationsFTPPlageHoraire.Size = New System.Drawing.Size(658, 24)
        lciFrame3TransmissionOperationsFTPPlageHoraire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsFTPPlageHoraire.Text = "Plage horaire d'ouverture du serveur :"
        lciFrame3TransmissionOperationsFTPPlageHoraire.TextSize = New System.Drawing.Size(215, 13)
        '
        'lcFrame3TransmissionOperations
        '
        lcFrame3TransmissionOperations.AllowCustomizationMenu = False
        lcFrame3TransmissionOperations.Controls.Add(lblFrame3TransmissionOperationsEtatDuFlux2)
        lcFrame3TransmissionOperations.Controls.Add(lblFrame3TransmissionOperationsEtatDuFlux1)
        ' Dock Top gives the strip a fixed 57-pixel height. The tab control's y of 57 starts just
        ' below it.
        lcFrame3TransmissionOperations.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3TransmissionOperations.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionOperations.Name = "lcFrame3TransmissionOperations"
        lcFrame3TransmissionOperations.Root = lcgFrame3TransmissionOperations
        lcFrame3TransmissionOperations.Size = New System.Drawing.Size(479, 57)
        lcFrame3TransmissionOperations.TabIndex = 18
        lcFrame3TransmissionOperations.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3TransmissionOperationsEtatDuFlux2
        '
        lblFrame3TransmissionOperationsEtatDuFlux2.Location = New System.Drawing.Point(6, 30)
        ' MaximumSize height 13 keeps this label to a single text line; its width is capped at
        ' 1269.
        lblFrame3TransmissionOperationsEtatDuFlux2.MaximumSize = New System.Drawing.Size(1269, 13)
        lblFrame3TransmissionOperationsEtatDuFlux2.MinimumSize = New System.Drawing.Size(18, 13)
        lblFrame3TransmissionOperationsEtatDuFlux2.Name = "lblFrame3TransmissionOperationsEtatDuFlux2"
        lblFrame3TransmissionOperationsEtatDuFlux2.Size = New System.Drawing.Size(492, 13)
        lblFrame3TransmissionOperationsEtatDuFlux2.StyleController = lcFrame3TransmissionOperations
        lblFrame3TransmissionOperationsEtatDuFlux2.TabIndex = 10
        ' Both flow-state labels start with the text N.C. Nothing in this method replaces it.
        lblFrame3TransmissionOperationsEtatDuFlux2.Text = "N.C"
        '
        'lblFrame3TransmissionOperationsEtatDuFlux1
        '
        lblFrame3TransmissionOperationsEtatDuFlux1.Location = New System.Drawing.Point(79, 2)
        ' MinimumSize width 400 keeps room for the state text even if the strip is squeezed.
        lblFrame3TransmissionOperationsEtatDuFlux1.MinimumSize = New System.Drawing.Size(400, 0)
        lblFrame3TransmissionOperationsEtatDuFlux1.Name = "lblFrame3TransmissionOperationsEtatDuFlux1"
        lblFrame3TransmissionOperationsEtatDuFlux1.Size = New System.Drawing.Size(419, 24)
        lblFrame3TransmissionOperationsEtatDuFlux1.StyleController = lcFrame3TransmissionOperations
        lblFrame3TransmissionOperationsEtatDuFlux1.TabIndex = 8
        lblFrame3TransmissionOperationsEtatDuFlux1.Text = "N.C"
        '
        'lcgFrame3TransmissionOperations
        '
        lcgFrame3TransmissionOperations.CustomizationFormText = "Root"
        lcgFrame3TransmissionOperations.GroupBordersVisible = False
        ' Two rows: the captioned state item (28 tall) at y 0 and the caption-less second line (17
        ' tall) at y 28. The root is therefore 28 + 17 = 45 tall.
        lcgFrame3TransmissionOperations.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionOperationsEtat, lciFrame3TransmissionOperationsEtatDuFlux2})
        lcgFrame3TransmissionOperations.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionOperations.Name = "lcgFrame3TransmissionOperations"
        ' The 500 width matches the state item's MinSize of 500, so the root cannot be narrower
        ' than its first row.
        lcgFrame3TransmissionOperations.Size = New System.Drawing.Size(500, 45)
        lcgFrame3TransmissionOperations.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionOperations.Text = "lcgFrame3TransmissionOperations"
        lcgFrame3TransmissionOperations.TextVisible = False
        '
        'lciFrame3TransmissionOperationsEtat
        '
        lciFrame3TransmissionOperationsEtat.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionOperationsEtat.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionOperationsEtat.Control = lblFrame3TransmissionOperationsEtatDuFlux1
        lciFrame3TransmissionOperationsEtat.CustomizationFormText = "Remise créée le :"
        lciFrame3TransmissionOperationsEtat.Location = New System.Drawing.Point(0, 0)
        ' With Custom constraints, MaxSize (0, 28) fixes the row height at 28 and leaves the width
        ' free, while MinSize keeps the row at least 500 wide.
        lciFrame3TransmissionOperationsEtat.MaxSize = New System.Drawing.Size(0, 28)
        lciFrame3TransmissionOperationsEtat.MinSize = New System.Drawing.Size(500, 28)
        lciFrame3TransmissionOperationsEtat.Name = "lciFrame3TransmissionOperationsEtat"
        ' Padding 5, 2, 2, 2 sets the item's inner margins. The 5 on the left is part of the
        ' label's x of 79.
        lciFrame3TransmissionOperationsEtat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3TransmissionOperationsEtat.Size = New System.Drawing.Size(500, 28)
        lciFrame3TransmissionOperationsEtat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionOperationsEtat.Text = "État du flux :"
        lciFrame3TransmissionOperationsEtat.TextSize = New System.Drawing.Size(70, 13)
        '
        'lciFrame3TransmissionOperationsEtatDuFlux2
        '
        lciFrame3TransmissionOperationsEtatDuFlux2.Control = lblFrame3TransmissionOperationsEtatDuFlux2
        lciFrame3TransmissionOperationsEtatDuFlux2.CustomizationFormText = "lciFrame3TransmissionOperationsEtatDuFlux2"
        lciFrame3TransmissionOperationsEtatDuFlux2.Location = New System.Drawing.Point(0, 28)
        lciFrame3TransmissionOperationsEtatDuFlux2.Name = "lciFrame3TransmissionOperationsEtatDuFlux2"
        ' Height 17 = the label's 13 + item spacing/padding; the line sits at y 28, directly under
        ' the 28-pixel state row.
        lciFrame3TransmissionOperationsEtatDuFlux2.Size = New System.Drawing.Size(500, 17)
        ' A left spacing of 4 indents the second line so its text starts at x 6, under the caption
        ' of the row above rather than under its value.
        lciFrame3TransmissionOperationsEtatDuFlux2.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 0, 0, 0)
        lciFrame3TransmissionOperationsEtatDuFlux2.Text = "lciFrame3TransmissionOperationsEtatDuFlux2"
        lciFrame3TransmissionOperationsEtatDuFlux2.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TransmissionOperationsEtatDuFlux2.TextToControlDistance = 0
        ' The second line has no caption: TextVisible False, with zero TextSize and zero distance,
        ' lets its label use the full width.
        lciFrame3TransmissionOperationsEtatDuFlux2.TextVisible = False
        '
        'pcFrame3TransmissionOperations
        '
        pcFrame3TransmissionOperations.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Add order matters for docking. WinForms docks controls in reverse order of the Controls
        ' collection, so the tab control, added first, is docked last, and Fill then takes only
        ' the area left by the Right column and the Top strip.
        pcFrame3TransmissionOperations.Controls.Add(knFrame3TransmissionOperations)
        ' Added between the two, the right column is docked before the tab control, so the tab
        ' control's Fill area ends at x 479.
        pcFrame3TransmissionOperations.Controls.Add(pcFrame3TransmissionOperationsListeValideurSignataire)
        pcFrame3TransmissionOperations.Controls.Add(lcFrame3TransmissionOperations)
        pcFrame3TransmissionOperations.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionOperations.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionOperations.Name = "pcFrame3TransmissionOperations"
        ' 689 x 362 is the sum of the parts: 479 + 210 wide, and 57 + 305 tall on the tab side.
        pcFrame3TransmissionOperations.Size = New System.Drawing.Size(689, 362)
        pcFrame3TransmissionOperations.TabIndex = 9
        '
        'General.gfrmMainForm.kpFrame3_63
        '
        General.gfrmMainForm.kpFrame3_63.Controls.Add(pcFrame3TransmissionOperations)
        ' Closing block: EndInit and ResumeLayout run in the same order as the opening BeginInit
        ' and SuspendLayout calls. Each component therefore ends initialization with all of its
        ' properties and children already set.
        CType(knFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the inner containers re-enables layout without running it yet.
        ' The pending layout runs once, when the outer controls resume with True.
        knFrame3TransmissionOperations.ResumeLayout(False)
        kpFrame3TransmissionOperationsETEBAC.ResumeLayout(False)
        CType(pcFrame3TransmissionOperationsETEBAC, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionOperationsETEBAC.ResumeLayout(False)
        CType(lcFrame3TransmissionOperationsETEBAC, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionOperationsETEBAC.ResumeLayout(False)
        CType(lcgFrame3TransmissionOperationsETEBAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TransmissionOperationsETEBAC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsETEBACDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACNomServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACNomOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACSens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACNomFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACTypeEnvoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACTailleEnregistrements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACTypeServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsETEBACCarteParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACCarteParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsETEBACInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACTrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsETEBACPlageHoraire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3TransmissionOperationsListeValideurSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionOperationsListeValideurSignataire.ResumeLayout(False)
        CType(lcFrame3TransmissionOperationsDetail, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionOperationsDetail.ResumeLayout(False)
        CType(lbcFrame3TransmissionOperationsValideurPossible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lbcFrame3TransmissionOperationsSignatairePossible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lbcFrame3TransmissionOperationsSignataireAyantDejaSigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsSignataireAyantSigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsSignaturePossible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsValideurPossible, System.ComponentModel.ISupportInitialize).EndInit()
        kpFrame3TransmissionOperationsEBICS.ResumeLayout(False)
        CType(pcFrame3TransmissionOperationsEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionOperationsEBICS.ResumeLayout(False)
        CType(lcFrame3TransmissionOperationsEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionOperationsEBICS.ResumeLayout(False)
        CType(lcgFrame3TransmissionOperationsEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TransmissionOperationsEBICS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsEBICSDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEBICSNomServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEBICSNomOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEBICSNomFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEBICSTypeServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsEBICSEmission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEBICSFileFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEBICSSens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEBICSPlageHoraire, System.ComponentModel.ISupportInitialize).EndInit()
        kpFrame3TransmissionOperationsFTP.ResumeLayout(False)
        CType(pcFrame3TransmissionOperationsFTP, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionOperationsFTP.ResumeLayout(False)
        CType(lcFrame3TransmissionOperationsFTP, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionOperationsFTP.ResumeLayout(False)
        ' Closes the initialization of the RadioGroup's Properties, which was opened before its
        ' items, appearance and ReadOnly flag were set.
        CType(rgFrame3TransmissionOperationsFTPUtiliserCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TransmissionOperationsFTP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsFTPDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPNomServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPNomOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPUtiliserCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPNomFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPCodeApplication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPTypeServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionOperationsFTPEmission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPSens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsFTPPlageHoraire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        ' This is the first forced layout pass: the top strip's layout control resumes with True,
        ' so its two labels are positioned immediately.
        lcFrame3TransmissionOperations.ResumeLayout(True)
        CType(lcgFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEtat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionOperationsEtatDuFlux2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3TransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        ' The outer panel resumes with a forced pass, which docks the strip, the right column and
        ' the tab control inside it.
        pcFrame3TransmissionOperations.ResumeLayout(True)
        ' The host page is resumed last, with True, so the newly added panel is laid out in one
        ' final pass and the page never shows a half-built state.
        General.gfrmMainForm.kpFrame3_63.ResumeLayout(True)

    End Sub


End Module
