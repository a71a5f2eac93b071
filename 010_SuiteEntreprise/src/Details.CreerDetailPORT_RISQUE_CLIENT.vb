' Builds the Frame 3 client-risk portfolio view at run time and docks it into the main form's
' kpFrame3_15 panel. A header layout control shows a count label on the left, with a fixed-width
' rating panel beside it holding a black caption band and a bordered strip of date, score and
' trend controls. Below the header sits a read-only grid with six columns. The method creates
' every control first, then suspends initialisation and layout, sets properties, attaches the tree
' to the main form, and finally ends initialisation and resumes layout. Each call creates a fresh
' set of controls, stores them in the same variables outside the method, and adds one more panel
' to kpFrame3_15.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraCharts
Imports SuiteEntreprise.ClassImpression
Imports DevExpress.XtraPrinting

Partial Module Details

#Region "Frame 3 - Portefeuille"
   
    ''' <summary>
    ''' Each control is wired to its parent by Controls.Add, and each layout item is linked to its
    ''' control through Control, Root or StyleController. The layout items, not the Location values,
    ''' decide where the controls inside the two layout controls finally sit. The Location values
    ''' are set to match what the layout computes, so the first paint before layout runs looks the
    ''' same.
    ''' </summary>
    Public Sub CreerDetailPORT_RISQUE_CLIENT()

        ' Every object is created before any property is set, because later assignments such as
        ' Root, StyleController, MainView and the layout items' Control link these instances to
        ' one another, and each must already exist when it is referenced.
        lcFrame3PortGestionRisqueClient = New DevExpress.XtraLayout.LayoutControl
        lblFrame3PortGestionRisqueClientNomBreEffet = New DevExpress.XtraEditors.LabelControl
        pcFrame3GestionRisqueClientTurboRating = New DevExpress.XtraEditors.PanelControl
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance = New DevExpress.XtraLayout.LayoutControl
        peFrame3PortGestionRisqueClientTurboRatingTendance = New DevExpress.XtraEditors.PictureEdit
        lbcFrame3PortGestionRisqueClientTurboRatingScore = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortGestionRisqueClientTurboRatingDateScore = New DevExpress.XtraEditors.LabelControl
        lcgFrame3GestionRisqueClientDateScoreTendance = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortGestionRisqueClientTurboRatingTendance = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortGestionRisqueClientTurboRatingScore = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortGestionRisqueClientTurboRatingDateScore = New DevExpress.XtraLayout.LayoutControlItem
        lbcFrame3PortGestionRisqueClientTurboRatingRisque = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PortGestionRisqueClient = New DevExpress.XtraLayout.LayoutControlGroup
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating = New DevExpress.XtraLayout.SimpleLabelItem
        lciFrame3PortGestionRisqueClientNombreEffet = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortGestionRisqueClientPanel = New DevExpress.XtraLayout.LayoutControlItem
        ' The grid, its view and the six columns are created here as well. The grid lives outside
        ' the header layout control; it is docked beside it inside the host panel.
        gcFrame3PortGestionRisqueClient = New DevExpress.XtraGrid.GridControl
        gvFrame3PortGestionRisqueClient = New DevExpress.XtraGrid.Views.Grid.GridView
        colPortGestionRisqueClientGrilleFrame3EFF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION = New DevExpress.XtraGrid.Columns.GridColumn
        pcFrame3PortGestionRisqueClient = New DevExpress.XtraEditors.PanelControl
        ' Each BeginInit/SuspendLayout here has a matching EndInit/ResumeLayout at the end of the
        ' method. This defers validation and layout passes until all properties are in place, so
        ' intermediate sizes and half-linked items do not trigger a relayout on every assignment.
        CType(lcFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortGestionRisqueClient.SuspendLayout()
        CType(pcFrame3GestionRisqueClientTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3GestionRisqueClientTurboRating.SuspendLayout()
        CType(kgFrame3PortGestionRisqueClientTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The Krypton group hosts its children in its Panel, so the Panel gets its own BeginInit
        ' and SuspendLayout, separate from the group itself.
        CType(kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Panel.SuspendLayout()
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.SuspendLayout()
        CType(lcFrame3PortGestionRisqueClientTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.SuspendLayout()
        CType(peFrame3PortGestionRisqueClientTurboRatingTendance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3GestionRisqueClientDateScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortGestionRisqueClientTurboRatingTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortGestionRisqueClientTurboRatingScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortGestionRisqueClientTurboRatingDateScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortGestionRisqueClientNombreEffet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortGestionRisqueClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortGestionRisqueClient.SuspendLayout()
        ' The main form's host panel is suspended too, because the finished tree is added to it
        ' before the EndInit calls run; this keeps the form from laying out a partly initialised
        ' panel.
        General.gfrmMainForm.kpFrame3_15.SuspendLayout()
        '
        'lcFrame3PortGestionRisqueClient
        '
        lcFrame3PortGestionRisqueClient.AllowCustomizationMenu = False
        ' Only two controls are hosted directly: the count label and the rating panel. Their
        ' positions come from the items in the root group lcgFrame3PortGestionRisqueClient.
        lcFrame3PortGestionRisqueClient.Controls.Add(lblFrame3PortGestionRisqueClientNomBreEffet)
        lcFrame3PortGestionRisqueClient.Controls.Add(pcFrame3GestionRisqueClientTurboRating)
        ' Docked Top at a height of 57, which equals the two stacked left-hand items (28 + 29) and
        ' the height of the right-hand panel item. The grid, docked Fill in the same host panel,
        ' takes the remaining height.
        lcFrame3PortGestionRisqueClient.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3PortGestionRisqueClient.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortGestionRisqueClient.Name = "lcFrame3PortGestionRisqueClient"
        ' Root links the layout control to the group configured further down. That group's three
        ' items define the header's arrangement.
        lcFrame3PortGestionRisqueClient.Root = lcgFrame3PortGestionRisqueClient
        lcFrame3PortGestionRisqueClient.Size = New System.Drawing.Size(1020, 57)
        lcFrame3PortGestionRisqueClient.TabIndex = 6
        lcFrame3PortGestionRisqueClient.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3PortGestionRisqueClientNomBreEffet
        '
        lblFrame3PortGestionRisqueClientNomBreEffet.Location = New System.Drawing.Point(102, 2)
        lblFrame3PortGestionRisqueClientNomBreEffet.Name = "lblFrame3PortGestionRisqueClientNomBreEffet"
        ' The size is derived from the item: width 735 − 5 − 5 − 92 − 5 = 628, and height 28 − 2 −
        ' 2 = 24.
        lblFrame3PortGestionRisqueClientNomBreEffet.Size = New System.Drawing.Size(628, 24)
        ' StyleController makes the label take its appearance defaults from the header layout
        ' control.
        lblFrame3PortGestionRisqueClientNomBreEffet.StyleController = lcFrame3PortGestionRisqueClient
        lblFrame3PortGestionRisqueClientNomBreEffet.TabIndex = 7
        ' The label starts with the text "N.C" and keeps showing it until another part of the
        ' program assigns Text.
        lblFrame3PortGestionRisqueClientNomBreEffet.Text = "N.C"
        '
        'pcFrame3GestionRisqueClientTurboRating
        '
        pcFrame3GestionRisqueClientTurboRating.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Both children of this panel are docked. The caption label is added after the group, so
        ' WinForms docks it first, because docking runs in reverse z-order. The Top label
        ' therefore claims its 17 pixels, and the Fill group takes the rest.
        pcFrame3GestionRisqueClientTurboRating.Controls.Add(kgFrame3PortGestionRisqueClientTurboRatingScoreTendance)
        pcFrame3GestionRisqueClientTurboRating.Controls.Add(lbcFrame3PortGestionRisqueClientTurboRatingRisque)
        ' The panel sits inside the item at x 735 with 2 pixels of default padding, giving x 737.
        ' Its width is 285 − 2 − 2 = 281.
        pcFrame3GestionRisqueClientTurboRating.Location = New System.Drawing.Point(737, 2)
        pcFrame3GestionRisqueClientTurboRating.Name = "pcFrame3GestionRisqueClientTurboRating"
        pcFrame3GestionRisqueClientTurboRating.Size = New System.Drawing.Size(281, 51)
        pcFrame3GestionRisqueClientTurboRating.TabIndex = 6
        '
        'kgFrame3PortGestionRisqueClientTurboRatingScoreTendance
        '
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Dock = System.Windows.Forms.DockStyle.Fill
        ' y 17 is directly below the 17-pixel caption band, and the height 51 − 17 = 34 matches
        ' the size set below.
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 17)
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Name = "kgFrame3PortGestionRisqueClientTurboRatingScoreTendance"
        '
        'kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Panel
        '
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Panel.Controls.Add(lcFrame3PortGestionRisqueClientTurboRatingScoreTendance)
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Size = New System.Drawing.Size(281, 34)
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.StateNormal.Border.Color1 = System.Drawing.Color.Black
        ' The four PaletteDrawBorders flags are OR-ed together and cast back to the enum, so the
        ' frame is drawn on all four sides in the black colour set just above.
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                        Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                        Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.TabIndex = 6
        '
        'lcFrame3PortGestionRisqueClientTurboRatingScoreTendance
        '
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.AutoScroll = False
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Controls.Add(peFrame3PortGestionRisqueClientTurboRatingTendance)
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Controls.Add(lbcFrame3PortGestionRisqueClientTurboRatingScore)
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Controls.Add(lcFrame3PortGestionRisqueClientTurboRatingDateScore)
        ' Fill docking makes it take the whole group panel, 279 by 32.
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Name = "lcFrame3PortGestionRisqueClientTurboRatingScoreTendance"
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Root = lcgFrame3GestionRisqueClientDateScoreTendance
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Size = New System.Drawing.Size(279, 32)
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.TabIndex = 6
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.Text = "lcFrame2DemarrageIntervention"
        '
        'peFrame3PortGestionRisqueClientTurboRatingTendance
        '
        peFrame3PortGestionRisqueClientTurboRatingTendance.Location = New System.Drawing.Point(235, 0)
        peFrame3PortGestionRisqueClientTurboRatingTendance.Name = "peFrame3PortGestionRisqueClientTurboRatingTendance"
        peFrame3PortGestionRisqueClientTurboRatingTendance.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        peFrame3PortGestionRisqueClientTurboRatingTendance.Properties.Appearance.Options.UseBackColor = True
        peFrame3PortGestionRisqueClientTurboRatingTendance.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' A single space as NullText means nothing is shown when the editor holds no image.
        peFrame3PortGestionRisqueClientTurboRatingTendance.Properties.NullText = " "
        ' With ReadOnly set and the context menu turned off, the user cannot load, paste or clear
        ' an image. Only code can set its value.
        peFrame3PortGestionRisqueClientTurboRatingTendance.Properties.ReadOnly = True
        peFrame3PortGestionRisqueClientTurboRatingTendance.Properties.ShowMenu = False
        peFrame3PortGestionRisqueClientTurboRatingTendance.Size = New System.Drawing.Size(44, 32)
        peFrame3PortGestionRisqueClientTurboRatingTendance.StyleController = lcFrame3PortGestionRisqueClientTurboRatingScoreTendance
        peFrame3PortGestionRisqueClientTurboRatingTendance.TabIndex = 6
        peFrame3PortGestionRisqueClientTurboRatingTendance.Visible = False
        '
        'lbcFrame3PortGestionRisqueClientTurboRatingScore
        '
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' The colour is RGB (0, 192, 0), green, written with the designer's Byte-to-Integer casts.
        ' UseForeColor must be True or the colour is ignored.
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Appearance.Options.UseFont = True
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Appearance.Options.UseForeColor = True
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Appearance.Options.UseTextOptions = True
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' AutoSizeMode None keeps the label at its fixed 50 by 32 size, whatever text it gets, so
        ' the centred HAlignment has room to act.
        lbcFrame3PortGestionRisqueClientTurboRatingScore.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' The item starts at x 175 with a left padding of 5, giving x 180. The item is 60 wide
        ' with 5 pixels of padding on each side, leaving 50.
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Location = New System.Drawing.Point(180, 0)
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Name = "lbcFrame3PortGestionRisqueClientTurboRatingScore"
        lbcFrame3PortGestionRisqueClientTurboRatingScore.Size = New System.Drawing.Size(50, 32)
        lbcFrame3PortGestionRisqueClientTurboRatingScore.StyleController = lcFrame3PortGestionRisqueClientTurboRatingScoreTendance
        lbcFrame3PortGestionRisqueClientTurboRatingScore.TabIndex = 5
        '
        'lcFrame3PortGestionRisqueClientTurboRatingDateScore
        '
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.Appearance.Options.UseFont = True
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.Appearance.Options.UseTextOptions = True
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' The item starts at x 0 with a left padding of 5, giving x 5. The width is 175 − 5 − 5 =
        ' 165, with the text centred and a fixed size as for the score label.
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.Location = New System.Drawing.Point(5, 0)
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.Name = "lcFrame3PortGestionRisqueClientTurboRatingDateScore"
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.Size = New System.Drawing.Size(165, 32)
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.StyleController = lcFrame3PortGestionRisqueClientTurboRatingScoreTendance
        lcFrame3PortGestionRisqueClientTurboRatingDateScore.TabIndex = 4
        '
        'lcgFrame3GestionRisqueClientDateScoreTendance
        '
        lcgFrame3GestionRisqueClientDateScoreTendance.CustomizationFormText = "LayoutControlGroup13"
        lcgFrame3GestionRisqueClientDateScoreTendance.GroupBordersVisible = False
        ' The three items tile the 279-pixel row from left to right: date 0–175, score 175–235,
        ' trend 235–279. Together 175 + 60 + 44 = 279, the group width.
        lcgFrame3GestionRisqueClientDateScoreTendance.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortGestionRisqueClientTurboRatingTendance, lciFrame3PortGestionRisqueClientTurboRatingScore, lciFrame3PortGestionRisqueClientTurboRatingDateScore})
        lcgFrame3GestionRisqueClientDateScoreTendance.Location = New System.Drawing.Point(0, 0)
        lcgFrame3GestionRisqueClientDateScoreTendance.Name = "lcgFrame3GestionRisqueClientDateScoreTendance"
        lcgFrame3GestionRisqueClientDateScoreTendance.Size = New System.Drawing.Size(279, 32)
        ' Zero spacing lets the items touch with no gaps, which the widths above rely on to add up
        ' exactly to 279.
        lcgFrame3GestionRisqueClientDateScoreTendance.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3GestionRisqueClientDateScoreTendance.Text = "lcgFrame3GestionRisqueClientDateScoreTendance"
        lcgFrame3GestionRisqueClientDateScoreTendance.TextVisible = False
        '
        'lciFrame3PortGestionRisqueClientTurboRatingTendance
        '
        lciFrame3PortGestionRisqueClientTurboRatingTendance.Control = peFrame3PortGestionRisqueClientTurboRatingTendance
        lciFrame3PortGestionRisqueClientTurboRatingTendance.CustomizationFormText = "lciFrame3PortGestionRisqueClientTurboRatingTendance"
        lciFrame3PortGestionRisqueClientTurboRatingTendance.Location = New System.Drawing.Point(235, 0)
        ' MinSize and the other size limits only apply because SizeConstraintsType is Custom.
        ' Without Custom, the layout would use default limits derived from the control.
        lciFrame3PortGestionRisqueClientTurboRatingTendance.MinSize = New System.Drawing.Size(21, 21)
        lciFrame3PortGestionRisqueClientTurboRatingTendance.Name = "lciFrame3PortClientsTurboRatingTendance"
        lciFrame3PortGestionRisqueClientTurboRatingTendance.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lciFrame3PortGestionRisqueClientTurboRatingTendance.Size = New System.Drawing.Size(44, 32)
        lciFrame3PortGestionRisqueClientTurboRatingTendance.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortGestionRisqueClientTurboRatingTendance.Text = "lciFrame3PortClientsTurboRatingTendance"
        ' A zero TextSize, zero distance and a hidden caption give the control the whole item
        ' area. The Text strings on these items are never displayed.
        lciFrame3PortGestionRisqueClientTurboRatingTendance.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortGestionRisqueClientTurboRatingTendance.TextToControlDistance = 0
        lciFrame3PortGestionRisqueClientTurboRatingTendance.TextVisible = False
        '
        'lciFrame3PortGestionRisqueClientTurboRatingScore
        '
        lciFrame3PortGestionRisqueClientTurboRatingScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortGestionRisqueClientTurboRatingScore.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lciFrame3PortGestionRisqueClientTurboRatingScore.Control = lbcFrame3PortGestionRisqueClientTurboRatingScore
        lciFrame3PortGestionRisqueClientTurboRatingScore.CustomizationFormText = "lciFrame3PortGestionRisqueClientTurboRatingScore"
        lciFrame3PortGestionRisqueClientTurboRatingScore.Location = New System.Drawing.Point(175, 0)
        lciFrame3PortGestionRisqueClientTurboRatingScore.MinSize = New System.Drawing.Size(21, 14)
        lciFrame3PortGestionRisqueClientTurboRatingScore.Name = "lciFrame3PortGestionRisqueClientTurboRatingScore"
        ' The padding is horizontal only (5, 5, 0, 0), so the 32-pixel item height goes entirely
        ' to the label.
        lciFrame3PortGestionRisqueClientTurboRatingScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciFrame3PortGestionRisqueClientTurboRatingScore.Size = New System.Drawing.Size(60, 32)
        lciFrame3PortGestionRisqueClientTurboRatingScore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortGestionRisqueClientTurboRatingScore.Text = "lciFrame3PortGestionRisqueClientTurboRatingScore"
        lciFrame3PortGestionRisqueClientTurboRatingScore.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortGestionRisqueClientTurboRatingScore.TextToControlDistance = 0
        lciFrame3PortGestionRisqueClientTurboRatingScore.TextVisible = False
        '
        'lciFrame3PortGestionRisqueClientTurboRatingDateScore
        '
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.Control = lcFrame3PortGestionRisqueClientTurboRatingDateScore
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.CustomizationFormText = "lciFrame3PortGestionRisqueClientTurboRatingDateScore"
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.Location = New System.Drawing.Point(0, 0)
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.MinSize = New System.Drawing.Size(21, 14)
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.Name = "lciFrame3PortGestionRisqueClientTurboRatingDateScore"
        ' This uses the same padding as the score item. Combined with the 175 width, it yields the
        ' label's 165 by 32 size.
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.Size = New System.Drawing.Size(175, 32)
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.Text = "lciFrame3PortGestionRisqueClientTurboRatingDateScore"
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.TextToControlDistance = 0
        lciFrame3PortGestionRisqueClientTurboRatingDateScore.TextVisible = False
        '
        'lbcFrame3PortGestionRisqueClientTurboRatingRisque
        '
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.BackColor = System.Drawing.Color.Black
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.ForeColor = System.Drawing.Color.White
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.Options.UseBackColor = True
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.Options.UseFont = True
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.Options.UseForeColor = True
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.Options.UseTextOptions = True
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Dock = System.Windows.Forms.DockStyle.Top
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Location = New System.Drawing.Point(0, 0)
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Name = "lbcFrame3PortGestionRisqueClientTurboRatingRisque"
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Size = New System.Drawing.Size(281, 17)
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.TabIndex = 5
        lbcFrame3PortGestionRisqueClientTurboRatingRisque.Text = "N.C"
        '
        'lcgFrame3PortGestionRisqueClient
        '
        lcgFrame3PortGestionRisqueClient.CustomizationFormText = "Root"
        lcgFrame3PortGestionRisqueClient.GroupBordersVisible = False
        ' The root group has three items. The count item sits at (0,0), 735 by 28. The message
        ' item sits below it at (0,28), 735 by 29. The rating panel item sits at (735,0), 285 by
        ' 57. The widths add up as 735 + 285 = 1020, and the heights as 28 + 29 = 57.
        lcgFrame3PortGestionRisqueClient.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating, lciFrame3PortGestionRisqueClientNombreEffet, lciFrame3PortGestionRisqueClientPanel})
        lcgFrame3PortGestionRisqueClient.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortGestionRisqueClient.Name = "lcgFrame3PortGestionRisqueClient"
        lcgFrame3PortGestionRisqueClient.Size = New System.Drawing.Size(1020, 57)
        ' Zero spacing keeps these coordinates exact, so the items meet edge to edge within the
        ' 1020 by 57 group.
        lcgFrame3PortGestionRisqueClient.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortGestionRisqueClient.Text = "lcgFrame3PortGestionRisqueClient"
        lcgFrame3PortGestionRisqueClient.TextVisible = False
        '
        'sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating
        '
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.AppearanceItemCaption.Options.UseFont = True
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.CustomizationFormText = "Les informations Ellisphere sont mises à jours quotidiennement."
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.Location = New System.Drawing.Point(0, 28)
        ' The minimum width is the caption width plus the horizontal padding: 389 + 5 + 5 = 399.
        ' The minimum height is 13 + 2 + 2 = 17, rounded up here to 22.
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.MinSize = New System.Drawing.Size(399, 22)
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.Name = "sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating"
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.Size = New System.Drawing.Size(735, 29)
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.Text = "Les informations Ellisphere sont mises à jours quotidiennement."
        ' A fixed TextSize reserves 389 pixels for the caption, whatever the measured text width
        ' is.
        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.TextSize = New System.Drawing.Size(389, 13)
        '
        'lciFrame3PortGestionRisqueClientNombreEffet
        '
        lciFrame3PortGestionRisqueClientNombreEffet.Control = lblFrame3PortGestionRisqueClientNomBreEffet
        lciFrame3PortGestionRisqueClientNombreEffet.CustomizationFormText = "LayoutControlItem1"
        lciFrame3PortGestionRisqueClientNombreEffet.Location = New System.Drawing.Point(0, 0)
        ' With Custom constraints, this minimum stops the left column from shrinking below 471
        ' pixels when the header is resized.
        lciFrame3PortGestionRisqueClientNombreEffet.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3PortGestionRisqueClientNombreEffet.Name = "lciFrame3PortGestionRisqueClientNombreEffet"
        lciFrame3PortGestionRisqueClientNombreEffet.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3PortGestionRisqueClientNombreEffet.Size = New System.Drawing.Size(735, 28)
        lciFrame3PortGestionRisqueClientNombreEffet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortGestionRisqueClientNombreEffet.Text = "Nombre d'effet(s) :"
        ' CustomSize makes the layout honour the 92-pixel TextSize and the 5-pixel distance,
        ' instead of aligning the caption with other items. This is what places the count label at
        ' x 102.
        lciFrame3PortGestionRisqueClientNombreEffet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3PortGestionRisqueClientNombreEffet.TextSize = New System.Drawing.Size(92, 13)
        lciFrame3PortGestionRisqueClientNombreEffet.TextToControlDistance = 5
        '
        'lciFrame3PortGestionRisqueClientPanel
        '
        lciFrame3PortGestionRisqueClientPanel.Control = pcFrame3GestionRisqueClientTurboRating
        lciFrame3PortGestionRisqueClientPanel.CustomizationFormText = "LayoutControlItem2"
        lciFrame3PortGestionRisqueClientPanel.Location = New System.Drawing.Point(735, 0)
        ' MinSize and MaxSize are equal, which pins this item at 285 wide. When the header is
        ' resized, the left column gains or loses all the width.
        lciFrame3PortGestionRisqueClientPanel.MaxSize = New System.Drawing.Size(285, 55)
        lciFrame3PortGestionRisqueClientPanel.MinSize = New System.Drawing.Size(285, 55)
        lciFrame3PortGestionRisqueClientPanel.Name = "lciFrame3PortGestionRisqueClientPanel"
        lciFrame3PortGestionRisqueClientPanel.Size = New System.Drawing.Size(285, 57)
        lciFrame3PortGestionRisqueClientPanel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortGestionRisqueClientPanel.Text = "lciFrame3PortGestionRisqueClientPanel"
        lciFrame3PortGestionRisqueClientPanel.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortGestionRisqueClientPanel.TextToControlDistance = 0
        lciFrame3PortGestionRisqueClientPanel.TextVisible = False
        '
        'gcFrame3PortGestionRisqueClient
        '
        gcFrame3PortGestionRisqueClient.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame3PortGestionRisqueClient.Location = New System.Drawing.Point(0, 57)
        ' MainView and ViewCollection both refer to the one GridView, so that view is the only one
        ' the grid shows.
        gcFrame3PortGestionRisqueClient.MainView = gvFrame3PortGestionRisqueClient
        gcFrame3PortGestionRisqueClient.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3PortGestionRisqueClient.Name = "gcFrame3PortGestionRisqueClient"
        gcFrame3PortGestionRisqueClient.Size = New System.Drawing.Size(1020, 235)
        gcFrame3PortGestionRisqueClient.TabIndex = 7
        gcFrame3PortGestionRisqueClient.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3PortGestionRisqueClient})
        '
        'gvFrame3PortGestionRisqueClient
        '
        gvFrame3PortGestionRisqueClient.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array is not the display order. VisibleIndex gives: name 0, amount 1,
        ' due date 2, creation 3, acceptance 4, state 5.
        gvFrame3PortGestionRisqueClient.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortGestionRisqueClientGrilleFrame3EFF_RS, colPortGestionRisqueClientGrilleFrame3EFF_MONTANT, colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE, colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT, colPortGestionRisqueClientGrilleFrame3EFF_ETAT, colPortGestionRisqueClientGrilleFrame3EFF_CREATION})
        gvFrame3PortGestionRisqueClient.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        gvFrame3PortGestionRisqueClient.GridControl = gcFrame3PortGestionRisqueClient
        gvFrame3PortGestionRisqueClient.Name = "gvFrame3PortGestionRisqueClient"
        gvFrame3PortGestionRisqueClient.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type characters to jump to the first row whose value in
        ' the focused column starts with them.
        gvFrame3PortGestionRisqueClient.OptionsBehavior.AllowIncrementalSearch = True
        ' The view is made non-editable, and each column also sets AllowEdit False, so no cell can
        ' enter edit mode.
        gvFrame3PortGestionRisqueClient.OptionsBehavior.Editable = False
        ' The grid compares LayoutVersion against the version stored in a saved layout when
        ' restoring it. If they differ, the grid treats the stored layout as one that needs
        ' upgrading.
        gvFrame3PortGestionRisqueClient.OptionsLayout.LayoutVersion = "1"
        ' These three options remove the visual focus cues: no highlighted focused cell or row,
        ' and no selection through the indicator. The indicator column itself is hidden just
        ' below.
        gvFrame3PortGestionRisqueClient.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3PortGestionRisqueClient.OptionsSelection.EnableAppearanceFocusedRow = False
        gvFrame3PortGestionRisqueClient.OptionsSelection.UseIndicatorForSelection = False
        gvFrame3PortGestionRisqueClient.OptionsView.ShowGroupPanel = False
        gvFrame3PortGestionRisqueClient.OptionsView.ShowIndicator = False
        ' With AllowFilter False, the column headers show no filter buttons, so the user cannot
        ' filter rows.
        gvFrame3PortGestionRisqueClient.OptionsCustomization.AllowFilter = False
        gvFrame3PortGestionRisqueClient.PaintStyleName = "Skin"
        gvFrame3PortGestionRisqueClient.ViewCaption = "Portefeuille"
        '
        'colPortGestionRisqueClientGrilleFrame3EFF_RS
        '
        colPortGestionRisqueClientGrilleFrame3EFF_RS.Caption = "Nom ou raison sociale"
        ' FieldName is the key that ties the column to the value named EFF_RS. The other five
        ' columns follow the same EFF_ naming.
        colPortGestionRisqueClientGrilleFrame3EFF_RS.FieldName = "EFF_RS"
        colPortGestionRisqueClientGrilleFrame3EFF_RS.Name = "colPortGestionRisqueClientGrilleFrame3EFF_RS"
        colPortGestionRisqueClientGrilleFrame3EFF_RS.OptionsColumn.AllowEdit = False
        ' UnboundType gives the grid the value type to use for the column: String here, and
        ' Decimal, DateTime or Integer for the others. Sorting and formatting follow that type.
        colPortGestionRisqueClientGrilleFrame3EFF_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortGestionRisqueClientGrilleFrame3EFF_RS.Visible = True
        colPortGestionRisqueClientGrilleFrame3EFF_RS.VisibleIndex = 0
        colPortGestionRisqueClientGrilleFrame3EFF_RS.Width = 229
        '
        'colPortGestionRisqueClientGrilleFrame3EFF_MONTANT
        '
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Far alignment right-aligns both the amounts and their header, so decimal points line up.
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.Caption = "Montant (EUR)"
        ' "#.00" always prints two decimals with no thousands separator, and omits a leading zero.
        ' So 1234.5 becomes 1234.50, and 0.5 becomes .50. The decimal separator follows the
        ' current culture, so a French culture shows 1234,50.
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.DisplayFormat.FormatString = "#.00"
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.FieldName = "EFF_MONTANT"
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.Name = "colPortGestionRisqueClientGrilleFrame3EFF_MONTANT"
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.Visible = True
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.VisibleIndex = 1
        colPortGestionRisqueClientGrilleFrame3EFF_MONTANT.Width = 143
        '
        'colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE
        '
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.Caption = "Date d'échéance"
        ' "d" is the short-date pattern of the current culture. It shows only the date part of the
        ' due date.
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.DisplayFormat.FormatString = "d"
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.FieldName = "EFF_ECHEANCE"
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.Name = "colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE"
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.Visible = True
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.VisibleIndex = 2
        colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE.Width = 199
        '
        'colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT
        '
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.Caption = "Acceptation"
        ' The format type is set to Custom, and no FormatString is given for this column.
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.FieldName = "EFF_ACCEPT"
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.Name = "colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT"
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.Visible = True
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.VisibleIndex = 4
        colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT.Width = 149
        '
        'colPortGestionRisqueClientGrilleFrame3EFF_ETAT
        '
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.Caption = "Etat"
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.FieldName = "EFF_ETAT"
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.Name = "colPortGestionRisqueClientGrilleFrame3EFF_ETAT"
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.OptionsColumn.AllowEdit = False
        ' AllowSize False fixes the state column at its 172-pixel width, so the user cannot resize
        ' it.
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.OptionsColumn.AllowSize = False
        ' With Custom sort mode, the order of this column is decided by the view's
        ' CustomColumnSort event, not by comparing the string values.
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.Visible = True
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.VisibleIndex = 5
        colPortGestionRisqueClientGrilleFrame3EFF_ETAT.Width = 172
        '
        'colPortGestionRisqueClientGrilleFrame3EFF_CREATION
        '
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.Caption = "Création"
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.FieldName = "EFF_CREATION"
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.Name = "colPortGestionRisqueClientGrilleFrame3EFF_CREATION"
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.Visible = True
        ' Although this column is created and listed last, VisibleIndex 3 places it between the
        ' due date and the acceptance columns.
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.VisibleIndex = 3
        colPortGestionRisqueClientGrilleFrame3EFF_CREATION.Width = 149
        '
        'pcFrame3PortGestionRisqueClient
        '
        pcFrame3PortGestionRisqueClient.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The grid is added before the header. Because WinForms docks in reverse z-order, the Top
        ' header then claims its 57 pixels first, and the Fill grid takes only what is left.
        ' Adding them in the opposite order would let the grid fill the whole panel, with the
        ' header drawn over it.
        pcFrame3PortGestionRisqueClient.Controls.Add(gcFrame3PortGestionRisqueClient)
        pcFrame3PortGestionRisqueClient.Controls.Add(lcFrame3PortGestionRisqueClient)
        pcFrame3PortGestionRisqueClient.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PortGestionRisqueClient.Location = New System.Drawing.Point(0, 0)
        pcFrame3PortGestionRisqueClient.Name = "pcFrame3PortGestionRisqueClient"
        pcFrame3PortGestionRisqueClient.Size = New System.Drawing.Size(1020, 292)
        pcFrame3PortGestionRisqueClient.TabIndex = 8
        '
        General.gfrmMainForm.kpFrame3_15.Controls.Add(pcFrame3PortGestionRisqueClient)
        ' EndInit runs for every object that got BeginInit. For each suspended container, EndInit
        ' is followed by ResumeLayout(False), which re-enables layout without forcing an immediate
        ' pass.
        CType(lcFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortGestionRisqueClient.ResumeLayout(False)
        CType(pcFrame3GestionRisqueClientTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3GestionRisqueClientTurboRating.ResumeLayout(False)
        ' The group's Panel is finished before the group itself, so the group ends initialisation
        ' with its content already in place.
        CType(kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.Panel.ResumeLayout(False)
        CType(kgFrame3PortGestionRisqueClientTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.ResumeLayout(False)
        CType(lcFrame3PortGestionRisqueClientTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortGestionRisqueClientTurboRatingScoreTendance.ResumeLayout(False)
        CType(peFrame3PortGestionRisqueClientTurboRatingTendance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3GestionRisqueClientDateScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortGestionRisqueClientTurboRatingTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortGestionRisqueClientTurboRatingScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortGestionRisqueClientTurboRatingDateScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortGestionRisqueClientNombreEffet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortGestionRisqueClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) triggers one layout pass over the whole tree. This is when the header
        ' and the grid are actually docked and sized.
        pcFrame3PortGestionRisqueClient.ResumeLayout(True)
        ' The main form's panel is resumed last, with an immediate layout, so the newly added
        ' panel is arranged and shown in a single pass.
        General.gfrmMainForm.kpFrame3_15.ResumeLayout(True)

    End Sub
#End Region

End Module
