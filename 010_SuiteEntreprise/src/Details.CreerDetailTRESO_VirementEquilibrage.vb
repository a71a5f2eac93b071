' Builds the detail panel of the balancing-transfer view: a borderless panel holding a root layout
' whose one titled group shows two group boxes side by side, the issuing account on the left and
' the receiving account on the right. Each box holds its own nested layout with five caption/value
' rows (initial balance, balance after balancing, account foot, company, bank) and a red warning
' label beside the second row. Every component is created, then put into initialization and layout
' suspension, configured and attached to its parent, and finally released in matching order so the
' layout engine works on a finished tree. The finished panel is added to the container
' kpFrame3_TRESOVIREQUI of gfrmMainForm.
Imports System.Xml.XPath
Imports DevExpress.LookAndFeel
Imports System.Data.Odbc
Imports DevExpress.Skins
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports SuiteEntreprise.Tools
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraLayout


Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing. Every component lives in a module-level field, so
    ''' each call replaces the previous references with a fresh set and adds one more panel to the
    ''' host. The texts assigned here stay on the labels until something assigns them new Text; no
    ''' data binding is set up.
    ''' </summary>
    Sub CreerDetailTRESO_VirementEquilibrage()

        ' All objects are created before any BeginInit because the suspension block below needs
        ' every one of them to exist; a field touched before its New line would still hold Nothing
        ' or the previous call's instance.
        lcFrame3TresorerieVirementEquilibrage = New DevExpress.XtraLayout.LayoutControl
        ' Receiving side: the group box, its nested layout control and five value labels, then the
        ' layout group that roots that nested layout, one empty-space item and five layout items
        ' that each pair a label with its caption.
        gpFrame3TresorerieVirementEquilibrageDestinataire = New DevExpress.XtraEditors.GroupControl
        lcFrame3TresorerieVirementEquilibrageDestinataire = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TresorerieVirementEquilibrageDestinataireBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageDestinataireSociete = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TresorerieVirementEquilibrageDestinataire = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TresorerieVirementEquilibrageDestinataire = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque = New DevExpress.XtraLayout.LayoutControlItem
        ' The issuing side mirrors the receiving side one for one. Its bank row item is the field
        ' Frame3TresorerieVirementEquilibrageEmetteurBanque, without the lci prefix the other
        ' items carry, so a search by prefix misses it.
        gpFrame3TresorerieVirementEquilibrageEmetteur = New DevExpress.XtraEditors.GroupControl
        lcFrame3TresorerieVirementEquilibrageEmetteur = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TresorerieVirementEquilibrageEmetteurBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageEmetteurSociete = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TresorerieVirementEquilibrageEmetteur = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TresorerieVirementEquilibrageEmetteur = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete = New DevExpress.XtraLayout.LayoutControlItem
        Frame3TresorerieVirementEquilibrageEmetteurBanque = New DevExpress.XtraLayout.LayoutControlItem
        ' Outer structure: the root group of the outer layout, the titled detail group inside it,
        ' the two items that host the group boxes, and the panel that carries everything into the
        ' host.
        lcgFrame3TresorerieVirementEquilibrage = New DevExpress.XtraLayout.LayoutControlGroup
        lcgFrame3TresorerieVirementEquilibrageDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TresorerieVirementEquilibrageEmetteur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TresorerieVirementEquilibrageDestinataire = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3TresorerieVirementEquilibrage = New DevExpress.XtraEditors.PanelControl
        ' The warning label and its layout item for each side are created last, but they are
        ' configured and registered in their side's group like the other rows.
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning = New DevExpress.XtraEditors.LabelControl
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning = New DevExpress.XtraLayout.LayoutControlItem
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning = New DevExpress.XtraEditors.LabelControl
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning = New DevExpress.XtraLayout.LayoutControlItem

        ' BeginInit on each ISupportInitialize component defers its internal recalculation until
        ' the matching EndInit at the end of the sub, so properties can be set in any order
        ' without the layout reacting to half-set values. Each component cast here has exactly one
        ' EndInit below; a new component needs both calls.
        CType(lcFrame3TresorerieVirementEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on each WinForms container (the layout controls, group boxes, panel and
        ' host) stops child repositioning while controls are added; each one has a matching
        ' ResumeLayout at the end.
        lcFrame3TresorerieVirementEquilibrage.SuspendLayout()
        CType(gpFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        gpFrame3TresorerieVirementEquilibrageDestinataire.SuspendLayout()
        CType(lcFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TresorerieVirementEquilibrageDestinataire.SuspendLayout()
        CType(lcgFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Issuing side, in the same order as the receiving side just above, so the two blocks can
        ' be compared line by line.
        CType(gpFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).BeginInit()
        gpFrame3TresorerieVirementEquilibrageEmetteur.SuspendLayout()
        CType(lcFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TresorerieVirementEquilibrageEmetteur.SuspendLayout()
        CType(lcgFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Frame3TresorerieVirementEquilibrageEmetteurBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TresorerieVirementEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TresorerieVirementEquilibrageDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3TresorerieVirementEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TresorerieVirementEquilibrage.SuspendLayout()
        ' The two warning items enter initialization after the rest; their EndInit calls are
        ' likewise the last ones before the host resumes.
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host is suspended too, so adding the panel to it near the end does not start a
        ' layout pass before the panel's contents are finished.
        gfrmMainForm.kpFrame3_TRESOVIREQUI.SuspendLayout()
        '
        'lcFrame3TresorerieVirementEquilibrage
        '
        lcFrame3TresorerieVirementEquilibrage.AllowCustomizationMenu = False
        ' The line above disables the runtime customization menu, so users cannot rearrange items.
        ' Both group boxes are WinForms children of this layout control, but their places come
        ' from the layout items lciFrame3TresorerieVirementEquilibrageEmetteur and
        ' lciFrame3TresorerieVirementEquilibrageDestinataire that point at them further down.
        lcFrame3TresorerieVirementEquilibrage.Controls.Add(gpFrame3TresorerieVirementEquilibrageDestinataire)
        lcFrame3TresorerieVirementEquilibrage.Controls.Add(gpFrame3TresorerieVirementEquilibrageEmetteur)
        ' Dock Fill makes this layout follow the panel's size; the Location and Size that follow
        ' are only initial values and give way to the docked bounds once the panel sits in the
        ' host.
        lcFrame3TresorerieVirementEquilibrage.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TresorerieVirementEquilibrage.Location = New System.Drawing.Point(0, 0)
        lcFrame3TresorerieVirementEquilibrage.Name = "lcFrame3TresorerieVirementEquilibrage"
        ' Root is the group configured further down as lcgFrame3TresorerieVirementEquilibrage; it
        ' holds only the detail group, which in turn holds the two box items.
        lcFrame3TresorerieVirementEquilibrage.Root = lcgFrame3TresorerieVirementEquilibrage
        ' 1032 by 194 is also the size given to the root group, the detail group and the panel, so
        ' the initial sizes agree at every level before docking resizes them.
        lcFrame3TresorerieVirementEquilibrage.Size = New System.Drawing.Size(1032, 194)
        lcFrame3TresorerieVirementEquilibrage.TabIndex = 0
        lcFrame3TresorerieVirementEquilibrage.Text = "LayoutControl1"
        '
        'gpFrame3TresorerieVirementEquilibrageDestinataire
        '
        gpFrame3TresorerieVirementEquilibrageDestinataire.Controls.Add(lcFrame3TresorerieVirementEquilibrageDestinataire)
        ' x 514 is the left box's x of 14 plus the 500 pixel width of the left box's layout item;
        ' both boxes share y 26.
        gpFrame3TresorerieVirementEquilibrageDestinataire.Location = New System.Drawing.Point(514, 26)
        gpFrame3TresorerieVirementEquilibrageDestinataire.Name = "gpFrame3TresorerieVirementEquilibrageDestinataire"
        ' 504 by 162 is the 508 by 166 item hosting this box minus 4 pixels on each axis; the left
        ' box is 496 by 162 inside its 500 by 166 item, the same 4 pixel inset.
        gpFrame3TresorerieVirementEquilibrageDestinataire.Size = New System.Drawing.Size(504, 162)
        gpFrame3TresorerieVirementEquilibrageDestinataire.TabIndex = 5
        gpFrame3TresorerieVirementEquilibrageDestinataire.Text = "Compte destinataire"
        '
        'lcFrame3TresorerieVirementEquilibrageDestinataire
        '
        lcFrame3TresorerieVirementEquilibrageDestinataire.Controls.Add(lblFrame3TresorerieVirementEquilibrageDestinataireWarning)
        ' All six labels of the receiving side, warning first, are children of this nested layout;
        ' each one is placed by the layout item that names it as Control rather than by its own
        ' Location.
        lcFrame3TresorerieVirementEquilibrageDestinataire.Controls.Add(lblFrame3TresorerieVirementEquilibrageDestinataireBanque)
        lcFrame3TresorerieVirementEquilibrageDestinataire.Controls.Add(lblFrame3TresorerieVirementEquilibrageDestinataireSociete)
        lcFrame3TresorerieVirementEquilibrageDestinataire.Controls.Add(lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte)
        lcFrame3TresorerieVirementEquilibrageDestinataire.Controls.Add(lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui)
        lcFrame3TresorerieVirementEquilibrageDestinataire.Controls.Add(lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial)
        ' Fills the group box's client area. Location 2,22 and Size 500 by 138 are that area at
        ' initial size: the 504 by 162 box minus 2 pixels on each side horizontally, 22 at the top
        ' for the box caption and 2 at the bottom.
        lcFrame3TresorerieVirementEquilibrageDestinataire.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TresorerieVirementEquilibrageDestinataire.Location = New System.Drawing.Point(2, 22)
        lcFrame3TresorerieVirementEquilibrageDestinataire.Name = "lcFrame3TresorerieVirementEquilibrageDestinataire"
        ' The root group configured below has the same 500 by 138 size, and its rows add up to it:
        ' 27 + 27 + 24 + 21 + 21 + 18 = 138.
        lcFrame3TresorerieVirementEquilibrageDestinataire.Root = lcgFrame3TresorerieVirementEquilibrageDestinataire
        lcFrame3TresorerieVirementEquilibrageDestinataire.Size = New System.Drawing.Size(500, 138)
        lcFrame3TresorerieVirementEquilibrageDestinataire.TabIndex = 0
        lcFrame3TresorerieVirementEquilibrageDestinataire.Text = "LayoutControl2"
        '
        'lblFrame3TresorerieVirementEquilibrageDestinataireBanque
        '
        lblFrame3TresorerieVirementEquilibrageDestinataireBanque.Location = New System.Drawing.Point(144, 103)
        lblFrame3TresorerieVirementEquilibrageDestinataireBanque.Name = "lblFrame3TresorerieVirementEquilibrageDestinataireBanque"
        lblFrame3TresorerieVirementEquilibrageDestinataireBanque.Size = New System.Drawing.Size(41, 13)
        ' StyleController ties the label's appearance to this side's nested layout control, so
        ' appearance set on that controller applies to every label that names it.
        lblFrame3TresorerieVirementEquilibrageDestinataireBanque.StyleController = lcFrame3TresorerieVirementEquilibrageDestinataire
        lblFrame3TresorerieVirementEquilibrageDestinataireBanque.TabIndex = 15
        ' Text is assigned directly, with no binding, so updating this row means setting this
        ' label's Text.
        lblFrame3TresorerieVirementEquilibrageDestinataireBanque.Text = "BANQUE"
        '
        'lblFrame3TresorerieVirementEquilibrageDestinataireSociete
        '
        lblFrame3TresorerieVirementEquilibrageDestinataireSociete.Location = New System.Drawing.Point(144, 82)
        lblFrame3TresorerieVirementEquilibrageDestinataireSociete.Name = "lblFrame3TresorerieVirementEquilibrageDestinataireSociete"
        lblFrame3TresorerieVirementEquilibrageDestinataireSociete.Size = New System.Drawing.Size(43, 13)
        lblFrame3TresorerieVirementEquilibrageDestinataireSociete.StyleController = lcFrame3TresorerieVirementEquilibrageDestinataire
        lblFrame3TresorerieVirementEquilibrageDestinataireSociete.TabIndex = 14
        lblFrame3TresorerieVirementEquilibrageDestinataireSociete.Text = "SOCIETE"
        '
        'lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte
        '
        lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Location = New System.Drawing.Point(144, 61)
        lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Name = "lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte"
        ' The three amount labels share the 99 by 13 size and the x of 144, so each value column
        ' spans x 144 to 243 on both sides.
        lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.StyleController = lcFrame3TresorerieVirementEquilibrageDestinataire
        lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.TabIndex = 6
        lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Text = "000 000 000,00 EUR"
        '
        'lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui
        '
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Location = New System.Drawing.Point(144, 34)
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Name = "lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui"
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.StyleController = lcFrame3TresorerieVirementEquilibrageDestinataire
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.TabIndex = 5
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Text = "000 000 000,00 EUR"
        '
        'lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial
        '
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Location = New System.Drawing.Point(144, 7)
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Name = "lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial"
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.StyleController = lcFrame3TresorerieVirementEquilibrageDestinataire
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.TabIndex = 4
        lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Text = "000 000 000,00 EUR"
        '
        'lcgFrame3TresorerieVirementEquilibrageDestinataire
        '
        lcgFrame3TresorerieVirementEquilibrageDestinataire.CustomizationFormText = "lcgFrame3TresorerieVirementEquilibrageDestinataire"
        ' Borders are hidden on the next line; EnableIndentsWithoutBorders keeps padding and
        ' spacing in force anyway, and both are set to zero below, so the first row starts flush
        ' at 0,0 of the nested layout.
        lcgFrame3TresorerieVirementEquilibrageDestinataire.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3TresorerieVirementEquilibrageDestinataire.GroupBordersVisible = False
        ' Only items in this array belong to the group and are shown; each row's place comes from
        ' its own Location and Size below. The warning item is listed last but shares the second
        ' row with the after-balancing item.
        lcgFrame3TresorerieVirementEquilibrageDestinataire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TresorerieVirementEquilibrageDestinataire, lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial, lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui, lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte, lciFrame3TresorerieVirementEquilibrageDestinataireSociete, lciFrame3TresorerieVirementEquilibrageDestinataireBanque, lciFrame3TresorerieVirementEquilibrageDestinataireWarning})
        lcgFrame3TresorerieVirementEquilibrageDestinataire.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieVirementEquilibrageDestinataire.Name = "lcgFrame3TresorerieVirementEquilibrageDestinataire"
        lcgFrame3TresorerieVirementEquilibrageDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieVirementEquilibrageDestinataire.Size = New System.Drawing.Size(500, 138)
        lcgFrame3TresorerieVirementEquilibrageDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieVirementEquilibrageDestinataire.Text = "lcgFrame3TresorerieVirementEquilibrageDestinataire"
        ' With no border and no caption the group is invisible itself and leaves the whole 500 by
        ' 138 area to its rows.
        lcgFrame3TresorerieVirementEquilibrageDestinataire.TextVisible = False
        '
        'esiFrame3TresorerieVirementEquilibrageDestinataire
        '
        esiFrame3TresorerieVirementEquilibrageDestinataire.CustomizationFormText = "esiFrame3TresorerieVirementEquilibrageDestinataire"
        ' Occupies the last 18 pixels, y 120 to 138, below the bank row that ends at 99 + 21 =
        ' 120, completing the 138 pixel column.
        esiFrame3TresorerieVirementEquilibrageDestinataire.Location = New System.Drawing.Point(0, 120)
        esiFrame3TresorerieVirementEquilibrageDestinataire.Name = "esiFrame3TresorerieVirementEquilibrageDestinataire"
        esiFrame3TresorerieVirementEquilibrageDestinataire.Size = New System.Drawing.Size(500, 18)
        esiFrame3TresorerieVirementEquilibrageDestinataire.Text = "esiFrame3TresorerieVirementEquilibrageDestinataire"
        esiFrame3TresorerieVirementEquilibrageDestinataire.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial
        '
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' Only the two balance rows get a bold Tahoma 8.25 caption; the account foot, company and
        ' bank captions keep the default font. UseFont must be True or the Font set just above is
        ' ignored.
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.AppearanceItemCaption.Options.UseFont = True
        ' Control links this item to its label; the item draws the caption Solde initial : and
        ' places the label to its right, so the label's own Location is only an initial value.
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Control = lblFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.CustomizationFormText = "Solde initial :"
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Location = New System.Drawing.Point(0, 0)
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Name = "lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial"
        ' Full width of 500, whereas the after-balancing row below is 245 wide so the warning item
        ' can take the remaining 255 pixels of that row (245 + 255 = 500).
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Size = New System.Drawing.Size(500, 27)
        ' 5 pixels above and below make this row 27 tall: 13 of text, 10 of spacing and 4 more
        ' that every row adds (a 2 and 2 spacing row comes to 13 + 4 + 4 = 21).
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.Text = "Solde initial :"
        ' The 138 by 13 caption size is the same on every row of both sides, giving one aligned
        ' caption column with values starting at x 144.
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui
        '
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Control = lblFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.CustomizationFormText = "Solde après équilibrage :"
        ' Second row at y 27, directly under the 27 pixel first row; the same 5 and 5 spacing
        ' keeps it 27 tall.
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Location = New System.Drawing.Point(0, 27)
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Name = "lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui"
        ' 245 wide covers only the left part of the row; the warning item starts at x 245.
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Size = New System.Drawing.Size(245, 27)
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.Text = "Solde après équilibrage :"
        lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte
        '
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Control = lblFrame3TresorerieVirementEquilibrageDestinatairePiedCompte
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.CustomizationFormText = "Pied de compte :"
        ' Third row at y 54 = 27 + 27. Spacing 5 above and 2 below gives height 13 + 7 + 4 = 24.
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Location = New System.Drawing.Point(0, 54)
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Name = "lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte"
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Size = New System.Drawing.Size(500, 24)
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 2)
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.Text = "Pied de compte :"
        lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3TresorerieVirementEquilibrageDestinataireSociete
        '
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.Control = lblFrame3TresorerieVirementEquilibrageDestinataireSociete
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.CustomizationFormText = "Société :"
        ' y 78 = 54 + 24. Rows with 2 and 2 spacing are 21 tall, so the bank row follows at 78 +
        ' 21 = 99.
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.Location = New System.Drawing.Point(0, 78)
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.Name = "lciFrame3TresorerieVirementEquilibrageDestinataireSociete"
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.Size = New System.Drawing.Size(500, 21)
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.Text = "Société :"
        lciFrame3TresorerieVirementEquilibrageDestinataireSociete.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3TresorerieVirementEquilibrageDestinataireBanque
        '
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.Control = lblFrame3TresorerieVirementEquilibrageDestinataireBanque
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.CustomizationFormText = "Banque :"
        ' The label of this row is drawn at 144,103: y is the row top 99 plus its 2 pixel top
        ' spacing plus 2, the same offset that puts the initial balance label at 0 + 5 + 2 = 7. x
        ' 144 is the 138 pixel caption width plus 6.
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.Location = New System.Drawing.Point(0, 99)
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.Name = "lciFrame3TresorerieVirementEquilibrageDestinataireBanque"
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.Size = New System.Drawing.Size(500, 21)
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.Text = "Banque :"
        lciFrame3TresorerieVirementEquilibrageDestinataireBanque.TextSize = New System.Drawing.Size(138, 13)
        '
        'gpFrame3TresorerieVirementEquilibrageEmetteur
        '
        gpFrame3TresorerieVirementEquilibrageEmetteur.Controls.Add(lcFrame3TresorerieVirementEquilibrageEmetteur)
        gpFrame3TresorerieVirementEquilibrageEmetteur.Location = New System.Drawing.Point(14, 26)
        gpFrame3TresorerieVirementEquilibrageEmetteur.Name = "gpFrame3TresorerieVirementEquilibrageEmetteur"
        ' 496 against 504 for the receiving box: the boxes differ by 8 pixels because their
        ' hosting items are 500 and 508 wide.
        gpFrame3TresorerieVirementEquilibrageEmetteur.Size = New System.Drawing.Size(496, 162)
        gpFrame3TresorerieVirementEquilibrageEmetteur.TabIndex = 4
        gpFrame3TresorerieVirementEquilibrageEmetteur.Text = "Compte émetteur"
        '
        'lcFrame3TresorerieVirementEquilibrageEmetteur
        '
        lcFrame3TresorerieVirementEquilibrageEmetteur.Controls.Add(lblFrame3TresorerieVirementEquilibrageEmetteurWarning)
        lcFrame3TresorerieVirementEquilibrageEmetteur.Controls.Add(lblFrame3TresorerieVirementEquilibrageEmetteurBanque)
        lcFrame3TresorerieVirementEquilibrageEmetteur.Controls.Add(lblFrame3TresorerieVirementEquilibrageEmetteurSociete)
        lcFrame3TresorerieVirementEquilibrageEmetteur.Controls.Add(lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte)
        lcFrame3TresorerieVirementEquilibrageEmetteur.Controls.Add(lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui)
        lcFrame3TresorerieVirementEquilibrageEmetteur.Controls.Add(lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial)
        lcFrame3TresorerieVirementEquilibrageEmetteur.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TresorerieVirementEquilibrageEmetteur.Location = New System.Drawing.Point(2, 22)
        lcFrame3TresorerieVirementEquilibrageEmetteur.Name = "lcFrame3TresorerieVirementEquilibrageEmetteur"
        lcFrame3TresorerieVirementEquilibrageEmetteur.Root = lcgFrame3TresorerieVirementEquilibrageEmetteur
        ' 492 is the left box's 496 width minus 4, and every full-width row on this side is 492
        ' wide, 8 pixels narrower than on the receiving side.
        lcFrame3TresorerieVirementEquilibrageEmetteur.Size = New System.Drawing.Size(492, 138)
        lcFrame3TresorerieVirementEquilibrageEmetteur.TabIndex = 0
        lcFrame3TresorerieVirementEquilibrageEmetteur.Text = "LayoutControl1"
        '
        'lblFrame3TresorerieVirementEquilibrageEmetteurBanque
        '
        lblFrame3TresorerieVirementEquilibrageEmetteurBanque.Location = New System.Drawing.Point(144, 103)
        lblFrame3TresorerieVirementEquilibrageEmetteurBanque.Name = "lblFrame3TresorerieVirementEquilibrageEmetteurBanque"
        lblFrame3TresorerieVirementEquilibrageEmetteurBanque.Size = New System.Drawing.Size(41, 13)
        lblFrame3TresorerieVirementEquilibrageEmetteurBanque.StyleController = lcFrame3TresorerieVirementEquilibrageEmetteur
        lblFrame3TresorerieVirementEquilibrageEmetteurBanque.TabIndex = 8
        lblFrame3TresorerieVirementEquilibrageEmetteurBanque.Text = "BANQUE"
        '
        'lblFrame3TresorerieVirementEquilibrageEmetteurSociete
        '
        lblFrame3TresorerieVirementEquilibrageEmetteurSociete.Location = New System.Drawing.Point(144, 82)
        lblFrame3TresorerieVirementEquilibrageEmetteurSociete.Name = "lblFrame3TresorerieVirementEquilibrageEmetteurSociete"
        lblFrame3TresorerieVirementEquilibrageEmetteurSociete.Size = New System.Drawing.Size(43, 13)
        lblFrame3TresorerieVirementEquilibrageEmetteurSociete.StyleController = lcFrame3TresorerieVirementEquilibrageEmetteur
        lblFrame3TresorerieVirementEquilibrageEmetteurSociete.TabIndex = 7
        lblFrame3TresorerieVirementEquilibrageEmetteurSociete.Text = "SOCIETE"
        '
        'lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte
        '
        lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Location = New System.Drawing.Point(144, 61)
        lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Name = "lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte"
        lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.StyleController = lcFrame3TresorerieVirementEquilibrageEmetteur
        lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.TabIndex = 6
        lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Text = "000 000 000,00 EUR"
        '
        'lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui
        '
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Location = New System.Drawing.Point(144, 34)
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Name = "lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui"
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.StyleController = lcFrame3TresorerieVirementEquilibrageEmetteur
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.TabIndex = 5
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Text = "000 000 000,00 EUR"
        '
        'lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial
        '
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Location = New System.Drawing.Point(144, 7)
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Name = "lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial"
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.StyleController = lcFrame3TresorerieVirementEquilibrageEmetteur
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.TabIndex = 4
        lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Text = "000 000 000,00 EUR"
        '
        'lcgFrame3TresorerieVirementEquilibrageEmetteur
        '
        lcgFrame3TresorerieVirementEquilibrageEmetteur.CustomizationFormText = "lcgFrame3TresorerieVirementEquilibrageEmetteur"
        lcgFrame3TresorerieVirementEquilibrageEmetteur.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3TresorerieVirementEquilibrageEmetteur.GroupBordersVisible = False
        ' Same membership rule as the receiving group: the six row items plus the warning item,
        ' with Frame3TresorerieVirementEquilibrageEmetteurBanque as the bank row.
        lcgFrame3TresorerieVirementEquilibrageEmetteur.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TresorerieVirementEquilibrageEmetteur, lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial, lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui, lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte, lciFrame3TresorerieVirementEquilibrageEmetteurSociete, Frame3TresorerieVirementEquilibrageEmetteurBanque, lciFrame3TresorerieVirementEquilibrageEmetteurWarning})
        lcgFrame3TresorerieVirementEquilibrageEmetteur.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieVirementEquilibrageEmetteur.Name = "lcgFrame3TresorerieVirementEquilibrageEmetteur"
        lcgFrame3TresorerieVirementEquilibrageEmetteur.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieVirementEquilibrageEmetteur.Size = New System.Drawing.Size(492, 138)
        lcgFrame3TresorerieVirementEquilibrageEmetteur.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieVirementEquilibrageEmetteur.Text = "lcgFrame3TresorerieVirementEquilibrageEmetteur"
        lcgFrame3TresorerieVirementEquilibrageEmetteur.TextVisible = False
        '
        'esiFrame3TresorerieVirementEquilibrageEmetteur
        '
        esiFrame3TresorerieVirementEquilibrageEmetteur.CustomizationFormText = "esiFrame3TresorerieVirementEquilibrageEmetteur"
        ' Same geometry as the receiving side: the empty space covers y 120 to 138 under the bank
        ' row, here 492 wide.
        esiFrame3TresorerieVirementEquilibrageEmetteur.Location = New System.Drawing.Point(0, 120)
        esiFrame3TresorerieVirementEquilibrageEmetteur.Name = "esiFrame3TresorerieVirementEquilibrageEmetteur"
        esiFrame3TresorerieVirementEquilibrageEmetteur.Size = New System.Drawing.Size(492, 18)
        esiFrame3TresorerieVirementEquilibrageEmetteur.Text = "esiFrame3TresorerieVirementEquilibrageEmetteur"
        esiFrame3TresorerieVirementEquilibrageEmetteur.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial
        '
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Control = lblFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.CustomizationFormText = "Solde initial :"
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Location = New System.Drawing.Point(0, 0)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Name = "lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial"
        ' Full-width rows are 492 here because the nested layout is 492 wide; the after-balancing
        ' row stays 245 and the warning item gets 247 (245 + 247 = 492).
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Size = New System.Drawing.Size(492, 27)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.Text = "Solde initial :"
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui
        '
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Control = lblFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.CustomizationFormText = "Solde après équilibrage :"
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Location = New System.Drawing.Point(0, 27)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Name = "lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui"
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Size = New System.Drawing.Size(245, 27)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.Text = "Solde après équilibrage :"
        lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte
        '
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Control = lblFrame3TresorerieVirementEquilibrageEmetteurPiedCompte
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.CustomizationFormText = "Pied de compte :"
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Location = New System.Drawing.Point(0, 54)
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Name = "lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte"
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Size = New System.Drawing.Size(492, 24)
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 2)
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.Text = "Pied de compte :"
        lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3TresorerieVirementEquilibrageEmetteurSociete
        '
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.Control = lblFrame3TresorerieVirementEquilibrageEmetteurSociete
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.CustomizationFormText = "Société :"
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.Location = New System.Drawing.Point(0, 78)
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.Name = "lciFrame3TresorerieVirementEquilibrageEmetteurSociete"
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.Size = New System.Drawing.Size(492, 21)
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.Text = "Société :"
        lciFrame3TresorerieVirementEquilibrageEmetteurSociete.TextSize = New System.Drawing.Size(138, 13)
        '
        'Frame3TresorerieVirementEquilibrageEmetteurCompte
        '
        If Not lblFrame3TresorerieVirementEquilibrageEmetteurCompte Is Nothing Then
            ' Runs only when the issuing account label already exists; this sub creates neither
            ' that label nor its item, so on a call where the label is Nothing the whole block is
            ' skipped and that item is left as it was.
            Frame3TresorerieVirementEquilibrageEmetteurCompte.Control = lblFrame3TresorerieVirementEquilibrageEmetteurCompte
            Frame3TresorerieVirementEquilibrageEmetteurCompte.CustomizationFormText = "Compte :"
            ' Uses the fifth row slot at y 99, 21 tall, the same slot the bank item below is
            ' given.
            Frame3TresorerieVirementEquilibrageEmetteurCompte.Location = New System.Drawing.Point(0, 99)
            Frame3TresorerieVirementEquilibrageEmetteurCompte.Name = "Frame3TresorerieVirementEquilibrageEmetteurCompte"
            Frame3TresorerieVirementEquilibrageEmetteurCompte.Size = New System.Drawing.Size(492, 21)
            Frame3TresorerieVirementEquilibrageEmetteurCompte.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
            Frame3TresorerieVirementEquilibrageEmetteurCompte.Text = "Compte :"
            Frame3TresorerieVirementEquilibrageEmetteurCompte.TextSize = New System.Drawing.Size(138, 13)
        End If
        '
        'Frame3TresorerieVirementEquilibrageEmetteurBanque
        '
        Frame3TresorerieVirementEquilibrageEmetteurBanque.Control = lblFrame3TresorerieVirementEquilibrageEmetteurBanque
        ' Despite the missing lci prefix this is the issuing side's bank row item; it is listed in
        ' the issuing group's items and goes through BeginInit and EndInit like the others.
        Frame3TresorerieVirementEquilibrageEmetteurBanque.CustomizationFormText = "Banque :"
        ' y 99 on a 21 pixel row ends at 120, where the empty space item starts.
        Frame3TresorerieVirementEquilibrageEmetteurBanque.Location = New System.Drawing.Point(0, 99)
        Frame3TresorerieVirementEquilibrageEmetteurBanque.Name = "Frame3TresorerieVirementEquilibrageEmetteurBanque"
        Frame3TresorerieVirementEquilibrageEmetteurBanque.Size = New System.Drawing.Size(492, 21)
        Frame3TresorerieVirementEquilibrageEmetteurBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        Frame3TresorerieVirementEquilibrageEmetteurBanque.Text = "Banque :"
        Frame3TresorerieVirementEquilibrageEmetteurBanque.TextSize = New System.Drawing.Size(138, 13)
        '
        'lcgFrame3TresorerieVirementEquilibrage
        '
        lcgFrame3TresorerieVirementEquilibrage.CustomizationFormText = "lcgFrame3TresorerieVirementEquilibrage"
        ' Root borders are hidden so only the detail group's titled frame shows around the two
        ' boxes.
        lcgFrame3TresorerieVirementEquilibrage.GroupBordersVisible = False
        ' The root holds just the detail group; the two box items sit one level deeper.
        lcgFrame3TresorerieVirementEquilibrage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcgFrame3TresorerieVirementEquilibrageDetail})
        lcgFrame3TresorerieVirementEquilibrage.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieVirementEquilibrage.Name = "lcgFrame3TresorerieVirementEquilibrage"
        lcgFrame3TresorerieVirementEquilibrage.Size = New System.Drawing.Size(1032, 194)
        ' Zero spacing keeps the detail group at 0,0 with the same 1032 by 194 size as the root.
        lcgFrame3TresorerieVirementEquilibrage.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieVirementEquilibrage.Text = "lcgFrame3TresorerieVirementEquilibrage"
        lcgFrame3TresorerieVirementEquilibrage.TextVisible = False
        '
        'lcgFrame3TresorerieVirementEquilibrageDetail
        '
        lcgFrame3TresorerieVirementEquilibrageDetail.CustomizationFormText = "Détail de l'écriture sélectionnée"
        ' Two items side by side: issuing at x 0 and 500 wide, receiving at x 500 and 508 wide,
        ' together 1008 pixels inside the 1032 wide group.
        lcgFrame3TresorerieVirementEquilibrageDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TresorerieVirementEquilibrageEmetteur, lciFrame3TresorerieVirementEquilibrageDestinataire})
        lcgFrame3TresorerieVirementEquilibrageDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieVirementEquilibrageDetail.Name = "lcgFrame3TresorerieVirementEquilibrageDetail"
        ' 9 pixels of padding on the left and right, 1 on top and bottom; of the 1032 - 1008 = 24
        ' pixels of width not used by the items, this padding takes 18.
        lcgFrame3TresorerieVirementEquilibrageDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TresorerieVirementEquilibrageDetail.Size = New System.Drawing.Size(1032, 194)
        ' Text is the caption shown on the group's frame; CustomizationFormText is only what the
        ' customization form lists, and the two strings are independent.
        lcgFrame3TresorerieVirementEquilibrageDetail.Text = "Détail du virement sélectionné"
        '
        'lciFrame3TresorerieVirementEquilibrageEmetteur
        '
        lciFrame3TresorerieVirementEquilibrageEmetteur.Control = gpFrame3TresorerieVirementEquilibrageEmetteur
        lciFrame3TresorerieVirementEquilibrageEmetteur.CustomizationFormText = "lciFrame3TresorerieVirementEquilibrageEmetteur"
        ' Issuing box at x 0 and receiving box at x 500, so the panel reads left to right from
        ' issuer to recipient.
        lciFrame3TresorerieVirementEquilibrageEmetteur.Location = New System.Drawing.Point(0, 0)
        lciFrame3TresorerieVirementEquilibrageEmetteur.Name = "lciFrame3TresorerieVirementEquilibrageEmetteur"
        ' 166 tall holds the 162 pixel box with the same 4 pixel inset as the width (500 item, 496
        ' box).
        lciFrame3TresorerieVirementEquilibrageEmetteur.Size = New System.Drawing.Size(500, 166)
        lciFrame3TresorerieVirementEquilibrageEmetteur.Text = "lciFrame3TresorerieVirementEquilibrageEmetteur"
        lciFrame3TresorerieVirementEquilibrageEmetteur.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TresorerieVirementEquilibrageEmetteur.TextToControlDistance = 0
        ' TextVisible False, with TextSize 0 and TextToControlDistance 0, leaves the item with no
        ' caption column, so the group box title is the only heading for this side.
        lciFrame3TresorerieVirementEquilibrageEmetteur.TextVisible = False
        '
        'lciFrame3TresorerieVirementEquilibrageDestinataire
        '
        lciFrame3TresorerieVirementEquilibrageDestinataire.Control = gpFrame3TresorerieVirementEquilibrageDestinataire
        lciFrame3TresorerieVirementEquilibrageDestinataire.CustomizationFormText = "lciFrame3TresorerieVirementEquilibrageDestinataire"
        ' Starts where the 500 pixel issuing item ends.
        lciFrame3TresorerieVirementEquilibrageDestinataire.Location = New System.Drawing.Point(500, 0)
        lciFrame3TresorerieVirementEquilibrageDestinataire.Name = "lciFrame3TresorerieVirementEquilibrageDestinataire"
        ' 508 wide, 8 more than the issuing item; the receiving box and its rows are wider by the
        ' same amount (504 and 500 against 496 and 492).
        lciFrame3TresorerieVirementEquilibrageDestinataire.Size = New System.Drawing.Size(508, 166)
        lciFrame3TresorerieVirementEquilibrageDestinataire.Text = "lciFrame3TresorerieVirementEquilibrageDestinataire"
        lciFrame3TresorerieVirementEquilibrageDestinataire.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TresorerieVirementEquilibrageDestinataire.TextToControlDistance = 0
        lciFrame3TresorerieVirementEquilibrageDestinataire.TextVisible = False
        '
        'pcFrame3TresorerieVirementEquilibrage
        '
        pcFrame3TresorerieVirementEquilibrage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The outer layout is the panel's only child, and the panel is the only control added to
        ' the host, so the whole view can be reached through this one control.
        pcFrame3TresorerieVirementEquilibrage.Controls.Add(lcFrame3TresorerieVirementEquilibrage)
        ' Dock Fill on the panel and on the outer layout inside it makes the view take the host's
        ' whole client area; the 1032 by 194 size below is again an initial value.
        pcFrame3TresorerieVirementEquilibrage.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TresorerieVirementEquilibrage.Location = New System.Drawing.Point(0, 0)
        pcFrame3TresorerieVirementEquilibrage.Name = "pcFrame3TresorerieVirementEquilibrage"
        pcFrame3TresorerieVirementEquilibrage.Size = New System.Drawing.Size(1032, 194)
        pcFrame3TresorerieVirementEquilibrage.TabIndex = 13
        '
        'lblFrame3TresorerieVirementEquilibrageEmetteurWarning
        '
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Appearance.ForeColor = System.Drawing.Color.Red
        ' The image comes from the project resource alerte; UseImage and UseForeColor below must
        ' be True for this image and the red set just above to take effect.
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Appearance.Image = My.Resources.Resources.alerte
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Appearance.Options.UseForeColor = True
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Appearance.Options.UseImage = True
        ' LeftCenter puts the image to the left of the text, vertically centred, matching the
        ' MiddleLeft image alignment above.
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        ' 252,30 follows from the warning item at 245,27: 245 + 5 left spacing + 2 and 27 + 1 top
        ' spacing + 2, the same 2 pixel offset the value labels get.
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Location = New System.Drawing.Point(252, 30)
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Name = "lblFrame3TresorerieVirementEquilibrageEmetteurWarning"
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Size = New System.Drawing.Size(220, 20)
        ' Uses the issuing side's nested layout as controller, like the issuing value labels; the
        ' receiving warning uses the receiving layout.
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.StyleController = lcFrame3TresorerieVirementEquilibrageEmetteur
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.TabIndex = 9
        ' This sub leaves the warning visible with this text; it shows beside the after-balancing
        ' balance until its visibility or text is changed.
        lblFrame3TresorerieVirementEquilibrageEmetteurWarning.Text = "Solde en dessous du découvert autorisé !"
        '
        'lciFrame3TresorerieVirementEquilibrageEmetteurWarning
        '
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.Control = lblFrame3TresorerieVirementEquilibrageEmetteurWarning
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.CustomizationFormText = "lciFrame3TresorerieVirementEquilibrageEmetteurWarning"
        ' Takes the right part of the second row, from x 245 next to the 245 wide after-balancing
        ' item, so the warning sits on the same line as that balance.
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.Location = New System.Drawing.Point(245, 27)
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.Name = "lciFrame3TresorerieVirementEquilibrageEmetteurWarning"
        ' 247 = 492 - 245, so this item closes the second row of the issuing layout; the receiving
        ' side uses 255 = 500 - 245.
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.Size = New System.Drawing.Size(247, 27)
        ' 5 pixels of left spacing separate the warning from the balance; 1 pixel above and below
        ' keeps it inside the 27 pixel row.
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 1, 1)
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.Text = "lciFrame3TresorerieVirementEquilibrageEmetteurWarning"
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.TextToControlDistance = 0
        ' No caption: the label's own text is the message, so the caption column the other rows
        ' use is switched off here.
        lciFrame3TresorerieVirementEquilibrageEmetteurWarning.TextVisible = False
        '
        'lblFrame3TresorerieVirementEquilibrageDestinataireWarning
        '
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Appearance.ForeColor = System.Drawing.Color.Red
        ' Same red, image and alignment as the issuing warning; nothing shares these settings
        ' between the two labels, so a change on one side has to be repeated on the other.
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Appearance.Image = My.Resources.Resources.alerte
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Appearance.Options.UseForeColor = True
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Appearance.Options.UseImage = True
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        ' Same position rule as the issuing warning: 245 + 5 + 2 = 252 and 27 + 1 + 2 = 30.
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Location = New System.Drawing.Point(252, 30)
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Name = "lblFrame3TresorerieVirementEquilibrageDestinataireWarning"
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Size = New System.Drawing.Size(220, 20)
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.StyleController = lcFrame3TresorerieVirementEquilibrageDestinataire
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.TabIndex = 14
        lblFrame3TresorerieVirementEquilibrageDestinataireWarning.Text = "Solde en dessous du découvert autorisé !"
        '
        'lciFrame3TresorerieVirementEquilibrageDestinataireWarning
        '
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.Control = lblFrame3TresorerieVirementEquilibrageDestinataireWarning
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.CustomizationFormText = "lciFrame3TresorerieVirementEquilibrageDestinataireWarning"
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.Location = New System.Drawing.Point(245, 27)
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.Name = "lciFrame3TresorerieVirementEquilibrageDestinataireWarning"
        ' 255 = 500 - 245 fills the rest of the second row of the wider receiving layout.
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.Size = New System.Drawing.Size(255, 27)
        ' Same 5 pixel left gap and 1 pixel vertical spacing as the issuing warning item.
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 1, 1)
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.Text = "lciFrame3TresorerieVirementEquilibrageDestinataireWarning"
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.TextToControlDistance = 0
        lciFrame3TresorerieVirementEquilibrageDestinataireWarning.TextVisible = False
        '
        'gfrmMainForm.kpFrame3_TRESOVIREQUI
        '
        gfrmMainForm.kpFrame3_TRESOVIREQUI.Controls.Add(pcFrame3TresorerieVirementEquilibrage)
        ' Release follows the order of the BeginInit and SuspendLayout block above, and it happens
        ' only after the panel is already in the host, so initialization completes with the whole
        ' tree attached.
        CType(lcFrame3TresorerieVirementEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the inner containers re-enables layout without forcing an
        ' immediate pass; the passes are left to the two ResumeLayout(True) calls at the end.
        lcFrame3TresorerieVirementEquilibrage.ResumeLayout(False)
        CType(gpFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        gpFrame3TresorerieVirementEquilibrageDestinataire.ResumeLayout(False)
        CType(lcFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TresorerieVirementEquilibrageDestinataire.ResumeLayout(False)
        CType(lcgFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireSoldeInitial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireSoldeApresEqui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinatairePiedCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gpFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).EndInit()
        gpFrame3TresorerieVirementEquilibrageEmetteur.ResumeLayout(False)
        CType(lcFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TresorerieVirementEquilibrageEmetteur.ResumeLayout(False)
        CType(lcgFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurSoldeInitial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurSoldeApresEqui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurPiedCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Frame3TresorerieVirementEquilibrageEmetteurBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TresorerieVirementEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TresorerieVirementEquilibrageDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageEmetteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3TresorerieVirementEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        ' True runs the pending layout of the panel now that its children are initialized.
        pcFrame3TresorerieVirementEquilibrage.ResumeLayout(True)
        CType(lciFrame3TresorerieVirementEquilibrageEmetteurWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TresorerieVirementEquilibrageDestinataireWarning, System.ComponentModel.ISupportInitialize).EndInit()
        ' Last step: resuming the host with True lays out the docked panel and, through Dock Fill,
        ' the outer and nested layouts at the host's real size.
        gfrmMainForm.kpFrame3_TRESOVIREQUI.ResumeLayout(True)

    End Sub

End Module
