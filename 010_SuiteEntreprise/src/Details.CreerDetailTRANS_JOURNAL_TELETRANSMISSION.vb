' Builds a two-part detail view in code and docks it into gfrmMainForm.kpFrame3_66. On the left is
' a DevExpress LayoutControl with five bold caption rows (Profil, Poste utilisé, Date/heure,
' Module impacté, Type), each paired with an empty LabelControl. On the right is a "Détails :"
' heading over a read-only RichTextBox. CreerDetailTRANS_JOURNAL_TELETRANSMISSION creates every
' control into variables of the Details module and brackets the setup between
' BeginInit/SuspendLayout and EndInit/ResumeLayout before attaching the tree to the host panel.
' Nothing here writes a value to the labels or the rich text box, so code that shows an entry must
' fill them through these module variables after this method has run.
Imports System.Data.OleDb
Imports System.Reflection
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames

Partial Module Details

#Region "Transmission - Journal de Télétransmission"

    ''' <summary>
    ''' Builds the whole control tree on every call. The variables are plain assignments, so a
    ''' second call replaces their references with new controls and adds another root panel to
    ''' kpFrame3_66 beside the first. The earlier controls stay in the host's Controls collection
    ''' but can no longer be reached through these names.
    ''' </summary>
    Public Sub CreerDetailTRANS_JOURNAL_TELETRANSMISSION()
        ' Every control is created before any property is set, so the containers and layout items
        ' can refer to each other below in any order, for example through Root, Control and
        ' StyleController.
        pcFrame3TransmissionJournalTeletransmission = New DevExpress.XtraEditors.PanelControl
        pcFrame3TransmissionJournalTeletransmissionDetails = New DevExpress.XtraEditors.PanelControl
        lblFrame3TransmissionJournalTeletransmissionDetails = New DevExpress.XtraEditors.LabelControl
        lcFrame3TransmissionJournalTeletransmission = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TransmissionJournalTeletransmissionType = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionJournalTeletransmissionModuleImpacte = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionJournalTeletransmissionPosteUtilise = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionJournalTeletransmissionDateHeure = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionJournalTeletransmissionProfils = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TransmissionJournalTeletransmission = New DevExpress.XtraLayout.LayoutControlGroup
        lcgFrame3TransmissionJournalTeletransmissionGeneral = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionJournalTeletransmissionDateHeure = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionJournalTeletransmissionProfils = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionJournalTeletransmissionType = New DevExpress.XtraLayout.LayoutControlItem
        ' The details area is a standard WinForms RichTextBox, not a DevExpress editor, so it
        ' takes no StyleController and its colours are set directly further down.
        meFrame3TransmissionJournalTeletransmissionDetails = New System.Windows.Forms.RichTextBox
        pcFrame3TransmissionJournalTeletransmissionDetails2 = New DevExpress.XtraEditors.PanelControl
        ' Each BeginInit here is paired with an EndInit at the end of the method, and each
        ' SuspendLayout with a ResumeLayout. This defers internal recalculation and WinForms
        ' layout until all sizes, items and parents are set, so an early property assignment does
        ' not lay out a half-built tree. Adding or removing a control means updating both ends of
        ' this bracket.
        CType(pcFrame3TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionJournalTeletransmission.SuspendLayout()
        CType(pcFrame3TransmissionJournalTeletransmissionDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionJournalTeletransmissionDetails.SuspendLayout()
        CType(lcFrame3TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionJournalTeletransmission.SuspendLayout()
        ' The layout groups and items get BeginInit but no SuspendLayout because they are layout
        ' items, not WinForms controls; their layout is held by suspending the layout control
        ' above.
        CType(lcgFrame3TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionJournalTeletransmissionGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionJournalTeletransmissionModuleImpacte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionJournalTeletransmissionDateHeure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionJournalTeletransmissionProfils, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionJournalTeletransmissionPosteUtilise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionJournalTeletransmissionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3TransmissionJournalTeletransmissionDetails2, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionJournalTeletransmissionDetails2.SuspendLayout()
        ' The host panel on the main form is suspended as well, because the root panel is added to
        ' it at the end and its Fill docking would otherwise trigger a layout pass at once.
        gfrmMainForm.kpFrame3_66.SuspendLayout()
        '
        'pcFrame3TransmissionJournalTeletransmission
        '
        pcFrame3TransmissionJournalTeletransmission.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The root panel holds two siblings, the details panel and the layout control, and
        ' positions both absolutely instead of docking them.
        pcFrame3TransmissionJournalTeletransmission.Controls.Add(pcFrame3TransmissionJournalTeletransmissionDetails)
        pcFrame3TransmissionJournalTeletransmission.Controls.Add(lcFrame3TransmissionJournalTeletransmission)
        ' Fill docking makes the root panel follow kpFrame3_66. The Size of 906 by 282 below is
        ' only the design size from which the children's anchored margins are measured.
        pcFrame3TransmissionJournalTeletransmission.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionJournalTeletransmission.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionJournalTeletransmission.Name = "pcFrame3TransmissionJournalTeletransmission"
        pcFrame3TransmissionJournalTeletransmission.Size = New System.Drawing.Size(906, 282)
        pcFrame3TransmissionJournalTeletransmission.TabIndex = 14
        '
        'pcFrame3TransmissionJournalTeletransmissionDetails
        '
        pcFrame3TransmissionJournalTeletransmissionDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        pcFrame3TransmissionJournalTeletransmissionDetails.Controls.Add(pcFrame3TransmissionJournalTeletransmissionDetails2)
        pcFrame3TransmissionJournalTeletransmissionDetails.Controls.Add(lblFrame3TransmissionJournalTeletransmissionDetails)
        ' The panel starts 6 pixels to the right of the 350-pixel-wide layout control (350 + 6 =
        ' 356). With a width of 547 its right edge is at 903, and its bottom is at 2 + 277 = 279.
        ' That leaves 3-pixel margins inside the 906 by 282 root, which the four-side anchor keeps
        ' as the root grows or shrinks.
        pcFrame3TransmissionJournalTeletransmissionDetails.Location = New System.Drawing.Point(356, 2)
        pcFrame3TransmissionJournalTeletransmissionDetails.Name = "pcFrame3TransmissionJournalTeletransmissionDetails"
        pcFrame3TransmissionJournalTeletransmissionDetails.Size = New System.Drawing.Size(547, 277)
        pcFrame3TransmissionJournalTeletransmissionDetails.TabIndex = 2
        '
        'lblFrame3TransmissionJournalTeletransmissionDetails
        '
        lblFrame3TransmissionJournalTeletransmissionDetails.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' UseFont must be True for the bold Appearance.Font to take effect on a DevExpress
        ' control; without it the label keeps its default font.
        lblFrame3TransmissionJournalTeletransmissionDetails.Appearance.Options.UseFont = True
        ' The heading sits at y 5 with a height of 13, so it ends at y 18, just above the inner
        ' panel that starts at y 24.
        lblFrame3TransmissionJournalTeletransmissionDetails.Location = New System.Drawing.Point(12, 5)
        lblFrame3TransmissionJournalTeletransmissionDetails.Name = "lblFrame3TransmissionJournalTeletransmissionDetails"
        lblFrame3TransmissionJournalTeletransmissionDetails.Size = New System.Drawing.Size(45, 13)
        lblFrame3TransmissionJournalTeletransmissionDetails.TabIndex = 0
        lblFrame3TransmissionJournalTeletransmissionDetails.Text = "Détails :"
        '
        'lcFrame3TransmissionJournalTeletransmission
        '
        lcFrame3TransmissionJournalTeletransmission.AllowCustomizationMenu = False
        ' Only the five value labels are children of the layout control. Their captions are not
        ' separate controls but the Text of the layout items that wrap them.
        lcFrame3TransmissionJournalTeletransmission.Controls.Add(lblFrame3TransmissionJournalTeletransmissionType)
        lcFrame3TransmissionJournalTeletransmission.Controls.Add(lblFrame3TransmissionJournalTeletransmissionModuleImpacte)
        lcFrame3TransmissionJournalTeletransmission.Controls.Add(lblFrame3TransmissionJournalTeletransmissionPosteUtilise)
        lcFrame3TransmissionJournalTeletransmission.Controls.Add(lblFrame3TransmissionJournalTeletransmissionDateHeure)
        lcFrame3TransmissionJournalTeletransmission.Controls.Add(lblFrame3TransmissionJournalTeletransmissionProfils)
        lcFrame3TransmissionJournalTeletransmission.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionJournalTeletransmission.Name = "lcFrame3TransmissionJournalTeletransmission"
        ' Root links the control to the borderless outer group, which holds the single General
        ' group containing the five items.
        lcFrame3TransmissionJournalTeletransmission.Root = lcgFrame3TransmissionJournalTeletransmission
        ' No Anchor is set on the layout control, so it keeps this 350 by 129 size at the top-left
        ' while the details panel to its right stretches.
        lcFrame3TransmissionJournalTeletransmission.Size = New System.Drawing.Size(350, 129)
        lcFrame3TransmissionJournalTeletransmission.TabIndex = 1
        lcFrame3TransmissionJournalTeletransmission.Text = "LayoutControl1"
        '
        'lblFrame3TransmissionJournalTeletransmissionType
        '
        lblFrame3TransmissionJournalTeletransmissionType.Location = New System.Drawing.Point(114, 102)
        lblFrame3TransmissionJournalTeletransmissionType.Name = "lblFrame3TransmissionJournalTeletransmissionType"
        lblFrame3TransmissionJournalTeletransmissionType.Size = New System.Drawing.Size(222, 20)
        ' StyleController ties each value label's appearance to the layout control. The labels'
        ' positions are managed by the layout items hosting them, so a row is moved by editing its
        ' item's Location, not the label's.
        lblFrame3TransmissionJournalTeletransmissionType.StyleController = lcFrame3TransmissionJournalTeletransmission
        lblFrame3TransmissionJournalTeletransmissionType.TabIndex = 11
        '
        'lblFrame3TransmissionJournalTeletransmissionModuleImpacte
        '
        lblFrame3TransmissionJournalTeletransmissionModuleImpacte.Location = New System.Drawing.Point(114, 78)
        lblFrame3TransmissionJournalTeletransmissionModuleImpacte.Name = "lblFrame3TransmissionJournalTeletransmissionModuleImpacte"
        lblFrame3TransmissionJournalTeletransmissionModuleImpacte.Size = New System.Drawing.Size(222, 20)
        lblFrame3TransmissionJournalTeletransmissionModuleImpacte.StyleController = lcFrame3TransmissionJournalTeletransmission
        lblFrame3TransmissionJournalTeletransmissionModuleImpacte.TabIndex = 10
        '
        'lblFrame3TransmissionJournalTeletransmissionPosteUtilise
        '
        lblFrame3TransmissionJournalTeletransmissionPosteUtilise.Location = New System.Drawing.Point(114, 30)
        lblFrame3TransmissionJournalTeletransmissionPosteUtilise.Name = "lblFrame3TransmissionJournalTeletransmissionPosteUtilise"
        lblFrame3TransmissionJournalTeletransmissionPosteUtilise.Size = New System.Drawing.Size(222, 20)
        lblFrame3TransmissionJournalTeletransmissionPosteUtilise.StyleController = lcFrame3TransmissionJournalTeletransmission
        lblFrame3TransmissionJournalTeletransmissionPosteUtilise.TabIndex = 7
        '
        'lblFrame3TransmissionJournalTeletransmissionDateHeure
        '
        lblFrame3TransmissionJournalTeletransmissionDateHeure.Location = New System.Drawing.Point(114, 54)
        lblFrame3TransmissionJournalTeletransmissionDateHeure.Name = "lblFrame3TransmissionJournalTeletransmissionDateHeure"
        lblFrame3TransmissionJournalTeletransmissionDateHeure.Size = New System.Drawing.Size(222, 20)
        lblFrame3TransmissionJournalTeletransmissionDateHeure.StyleController = lcFrame3TransmissionJournalTeletransmission
        lblFrame3TransmissionJournalTeletransmissionDateHeure.TabIndex = 6
        '
        'lblFrame3TransmissionJournalTeletransmissionProfils
        '
        lblFrame3TransmissionJournalTeletransmissionProfils.Location = New System.Drawing.Point(114, 6)
        ' Each value label sits 6 pixels below the top of its item, at x 114 after the 96-pixel
        ' caption area. For example, the Profil item at y 0 puts its label at y 6, then 24 gives
        ' 30, 48 gives 54, 72 gives 78, and 96 gives 102 for the Type row.
        lblFrame3TransmissionJournalTeletransmissionProfils.Name = "lblFrame3TransmissionJournalTeletransmissionProfils"
        lblFrame3TransmissionJournalTeletransmissionProfils.Size = New System.Drawing.Size(222, 20)
        lblFrame3TransmissionJournalTeletransmissionProfils.StyleController = lcFrame3TransmissionJournalTeletransmission
        lblFrame3TransmissionJournalTeletransmissionProfils.TabIndex = 4
        '
        'lcgFrame3TransmissionJournalTeletransmission
        '
        lcgFrame3TransmissionJournalTeletransmission.CustomizationFormText = "lcgFrame3TransmissionJournalTeletransmission"
        ' The outer group draws no border, no caption and no spacing, so only the General group's
        ' frame and padding are visible.
        lcgFrame3TransmissionJournalTeletransmission.GroupBordersVisible = False
        ' The root holds exactly one item, the General group; rows belong in that group, not here.
        lcgFrame3TransmissionJournalTeletransmission.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcgFrame3TransmissionJournalTeletransmissionGeneral})
        lcgFrame3TransmissionJournalTeletransmission.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionJournalTeletransmission.Name = "Root"
        lcgFrame3TransmissionJournalTeletransmission.Size = New System.Drawing.Size(350, 129)
        lcgFrame3TransmissionJournalTeletransmission.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionJournalTeletransmission.Text = "Root"
        lcgFrame3TransmissionJournalTeletransmission.TextVisible = False
        '
        'lcgFrame3TransmissionJournalTeletransmissionGeneral
        '
        lcgFrame3TransmissionJournalTeletransmissionGeneral.CustomizationFormText = "Détail de l'écriture sélectionnée"
        ' Each item's Location below decides where it appears, stacking the rows from y 0 to y 96
        ' in steps of 24.
        lcgFrame3TransmissionJournalTeletransmissionGeneral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionJournalTeletransmissionModuleImpacte, lciFrame3TransmissionJournalTeletransmissionDateHeure, lciFrame3TransmissionJournalTeletransmissionProfils, lciFrame3TransmissionJournalTeletransmissionPosteUtilise, lciFrame3TransmissionJournalTeletransmissionType})
        lcgFrame3TransmissionJournalTeletransmissionGeneral.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionJournalTeletransmissionGeneral.Name = "lcgFrame3TransmissionJournalTeletransmissionGeneral"
        ' The padding of 9 on the left and right and 1 on the top and bottom is the inner gap
        ' between the group frame and its rows.
        lcgFrame3TransmissionJournalTeletransmissionGeneral.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TransmissionJournalTeletransmissionGeneral.Size = New System.Drawing.Size(350, 129)
        lcgFrame3TransmissionJournalTeletransmissionGeneral.Text = "Général"
        ' With TextVisible False the group shows no "Général" caption header, so the rows begin
        ' directly under the group's top edge.
        lcgFrame3TransmissionJournalTeletransmissionGeneral.TextVisible = False
        '
        'lciFrame3TransmissionJournalTeletransmissionModuleImpacte
        '
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.AppearanceItemCaption.Options.UseFont = True
        ' Control binds this item to its value label. The item draws its caption from Text and
        ' gives the rest of its width to the label.
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.Control = lblFrame3TransmissionJournalTeletransmissionModuleImpacte
        ' CustomizationFormText only names the item in the layout customization form; the caption
        ' the user sees in the row is Text below.
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.CustomizationFormText = "Libellé :"
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.Location = New System.Drawing.Point(0, 72)
        ' A MaxSize width of 0 means no width limit, while the height is capped at 24. Because
        ' MinSize height is also 24, the row stays exactly 24 pixels tall and takes all horizontal
        ' resizing.
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width is 1 here, as on the Type row, against 300 on the Profil, Poste
        ' utilisé and Date/heure rows. Within the shared column, the group's minimum width is
        ' still set by those 300-pixel rows.
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.MinSize = New System.Drawing.Size(1, 24)
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.Name = "lciFrame3TransmissionJournalTeletransmissionModuleImpacte"
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.Size = New System.Drawing.Size(326, 24)
        ' SizeConstraintsType.Custom is what makes the layout apply the MinSize and MaxSize set on
        ' this item instead of sizes derived from its control.
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.Text = "Module impacté :"
        ' All five items use the same 96 by 13 caption area, which lines the value labels up in
        ' one column at x 114.
        lciFrame3TransmissionJournalTeletransmissionModuleImpacte.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3TransmissionJournalTeletransmissionDateHeure
        '
        lciFrame3TransmissionJournalTeletransmissionDateHeure.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionJournalTeletransmissionDateHeure.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionJournalTeletransmissionDateHeure.Control = lblFrame3TransmissionJournalTeletransmissionDateHeure
        lciFrame3TransmissionJournalTeletransmissionDateHeure.CustomizationFormText = "Date de valeur :"
        lciFrame3TransmissionJournalTeletransmissionDateHeure.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionJournalTeletransmissionDateHeure.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionJournalTeletransmissionDateHeure.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionJournalTeletransmissionDateHeure.Name = "lciFrame3TransmissionJournalTeletransmissionDateHeure"
        lciFrame3TransmissionJournalTeletransmissionDateHeure.Size = New System.Drawing.Size(326, 24)
        lciFrame3TransmissionJournalTeletransmissionDateHeure.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionJournalTeletransmissionDateHeure.Text = "Date/heure :"
        lciFrame3TransmissionJournalTeletransmissionDateHeure.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3TransmissionJournalTeletransmissionProfils
        '
        lciFrame3TransmissionJournalTeletransmissionProfils.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionJournalTeletransmissionProfils.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionJournalTeletransmissionProfils.Control = lblFrame3TransmissionJournalTeletransmissionProfils
        lciFrame3TransmissionJournalTeletransmissionProfils.CustomizationFormText = "Date d'opération :"
        ' Profil is the top row at y 0, followed by Poste utilisé at 24, Date/heure at 48, Module
        ' impacté at 72 and Type at 96. A new row needs its own y, and the rows after it must move
        ' down by 24.
        lciFrame3TransmissionJournalTeletransmissionProfils.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionJournalTeletransmissionProfils.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionJournalTeletransmissionProfils.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionJournalTeletransmissionProfils.Name = "lciFrame3TransmissionJournalTeletransmissionProfils"
        lciFrame3TransmissionJournalTeletransmissionProfils.Size = New System.Drawing.Size(326, 24)
        lciFrame3TransmissionJournalTeletransmissionProfils.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionJournalTeletransmissionProfils.Text = "Profil :"
        lciFrame3TransmissionJournalTeletransmissionProfils.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3TransmissionJournalTeletransmissionPosteUtilise
        '
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.Control = lblFrame3TransmissionJournalTeletransmissionPosteUtilise
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.CustomizationFormText = "N° de pièce :"
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.Name = "lciFrame3TransmissionJournalTeletransmissionPosteUtilise"
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.Size = New System.Drawing.Size(326, 24)
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.Text = "Poste utilisé :"
        lciFrame3TransmissionJournalTeletransmissionPosteUtilise.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3TransmissionJournalTeletransmissionType
        '
        lciFrame3TransmissionJournalTeletransmissionType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionJournalTeletransmissionType.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionJournalTeletransmissionType.Control = lblFrame3TransmissionJournalTeletransmissionType
        lciFrame3TransmissionJournalTeletransmissionType.CustomizationFormText = "LayoutControlItem1"
        lciFrame3TransmissionJournalTeletransmissionType.Location = New System.Drawing.Point(0, 96)
        lciFrame3TransmissionJournalTeletransmissionType.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionJournalTeletransmissionType.MinSize = New System.Drawing.Size(1, 24)
        lciFrame3TransmissionJournalTeletransmissionType.Name = "lciFrame3TransmissionJournalTeletransmissionType"
        ' The listed row heights add up to 24 × 4 + 25 = 121 pixels, which together with the
        ' group's padding and frame fit inside the 129-pixel group.
        lciFrame3TransmissionJournalTeletransmissionType.Size = New System.Drawing.Size(326, 25)
        lciFrame3TransmissionJournalTeletransmissionType.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionJournalTeletransmissionType.Text = "Type :"
        lciFrame3TransmissionJournalTeletransmissionType.TextSize = New System.Drawing.Size(96, 13)
        '
        'meFrame3TransmissionJournalTeletransmissionDetails
        '
        meFrame3TransmissionJournalTeletransmissionDetails.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' The inner panel is 526 by 248, and the text box fills it from (2, 2) at 522 by 244,
        ' leaving 2 pixels on each side for the panel's border.
        meFrame3TransmissionJournalTeletransmissionDetails.Dock = System.Windows.Forms.DockStyle.Fill
        meFrame3TransmissionJournalTeletransmissionDetails.Location = New System.Drawing.Point(2, 2)
        meFrame3TransmissionJournalTeletransmissionDetails.Name = "meFrame3TransmissionJournalTeletransmissionDetails"
        ' ReadOnly stops the user from editing the details, but code can still assign the content
        ' through Text or Rtf.
        meFrame3TransmissionJournalTeletransmissionDetails.ReadOnly = True
        meFrame3TransmissionJournalTeletransmissionDetails.Size = New System.Drawing.Size(522, 244)
        meFrame3TransmissionJournalTeletransmissionDetails.TabIndex = 1
        ' The box starts empty; nothing in this method fills it.
        meFrame3TransmissionJournalTeletransmissionDetails.Text = ""
        ' A read-only RichTextBox otherwise takes the system control colour, so white is set
        ' explicitly to keep it looking like a text area.
        meFrame3TransmissionJournalTeletransmissionDetails.BackColor = Color.White
        '
        'pcFrame3TransmissionJournalTeletransmissionDetails2
        '
        pcFrame3TransmissionJournalTeletransmissionDetails2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' This extra panel gives the text box a bordered frame, since the RichTextBox itself has
        ' BorderStyle None.
        pcFrame3TransmissionJournalTeletransmissionDetails2.Controls.Add(meFrame3TransmissionJournalTeletransmissionDetails)
        ' The panel is inset 12 pixels from the left, like the "Détails :" heading, and starts at
        ' y 24 below it. Its right edge at 12 + 526 = 538 and its bottom at 24 + 248 = 272 leave
        ' margins of 9 and 5 pixels inside the 547 by 277 details panel, which the four-side
        ' anchor keeps when that panel resizes.
        pcFrame3TransmissionJournalTeletransmissionDetails2.Location = New System.Drawing.Point(12, 24)
        pcFrame3TransmissionJournalTeletransmissionDetails2.Name = "pcFrame3TransmissionJournalTeletransmissionDetails2"
        pcFrame3TransmissionJournalTeletransmissionDetails2.Size = New System.Drawing.Size(526, 248)
        pcFrame3TransmissionJournalTeletransmissionDetails2.TabIndex = 2
        '
        'Details
        '
        gfrmMainForm.kpFrame3_66.Controls.Add(pcFrame3TransmissionJournalTeletransmission)
        ' With the root panel now attached to kpFrame3_66, the EndInit and ResumeLayout calls run
        ' in roughly the same order as the BeginInit calls. The layout control therefore computes
        ' its rows with the final parent and sizes in place.
        CType(pcFrame3TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without an immediate layout pass; the actual
        ' passes come from the PerformLayout and ResumeLayout(True) calls further down.
        pcFrame3TransmissionJournalTeletransmission.ResumeLayout(False)
        CType(pcFrame3TransmissionJournalTeletransmissionDetails, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionJournalTeletransmissionDetails.ResumeLayout(False)
        ' The details panel gets an explicit PerformLayout so its anchored heading and inner panel
        ' are arranged once, now that its parent is set.
        pcFrame3TransmissionJournalTeletransmissionDetails.PerformLayout()
        CType(lcFrame3TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionJournalTeletransmission.ResumeLayout(False)
        CType(lcgFrame3TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionJournalTeletransmissionGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionJournalTeletransmissionModuleImpacte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionJournalTeletransmissionDateHeure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionJournalTeletransmissionProfils, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionJournalTeletransmissionPosteUtilise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionJournalTeletransmissionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3TransmissionJournalTeletransmissionDetails2, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True forces a layout of the inner panel, which applies the Fill docking of the
        ' rich text box.
        pcFrame3TransmissionJournalTeletransmissionDetails2.ResumeLayout(True)
        ' The host panel is resumed last with True, so the Fill-docked root panel is laid out at
        ' the host's real size. The anchors then carry that size down to the details panel and its
        ' contents.
        gfrmMainForm.kpFrame3_66.ResumeLayout(True)

    End Sub

#End Region

End Module
