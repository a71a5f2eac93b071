' Builds a read-only panel that shows a company's details and its contact person, then docks that
' panel into the page kpFrame3_71 of the main form. A DevExpress LayoutControl holds a borderless
' root group containing two captioned groups, "Détail de la société sélectionnée" and "Contact de
' la société", with fixed empty space around them. Each row is a LayoutControlItem that pairs a
' bold caption with an empty LabelControl. The sub has three phases: it creates the components,
' suspends their initialization and layout, sets properties and builds the item tree, and then
' ends initialization and resumes layout in reverse order.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Module Details
    ''' <summary>
    ''' Takes no arguments and returns nothing, and its only effect is on module-level variables and
    ''' on the host page of gfrmMainForm. Each call creates a completely new set of components and
    ''' adds another panel to kpFrame3_71, and the module variables then refer to the newest set.
    ''' Code that fills the value labels must run after this sub, or it would write to controls that
    ''' have not been created yet.
    ''' </summary>
    Public Sub CreerDetailSOC_DOMICILIATION()
        ' The layout control is created first because each label below names it as its
        ' StyleController and it becomes the owner of every item in the tree.
        lcFrame3SocieteSociete = New DevExpress.XtraLayout.LayoutControl
        ' Nine value labels appear in the order email, fax, telephone, contact name, SIRET,
        ' postcode-city, complement, address and company name. None of them gets any Text in this
        ' sub, so each row shows only its caption until other code sets the value.
        lblFrame3SocieteSocieteEmailContact = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteFaxContact = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteTelContact = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteNomContact = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteNumSiret = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteCPVille = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteComplement = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteAdresse = New DevExpress.XtraEditors.LabelControl
        lblFrame3SocieteSocieteRaisonSociale = New DevExpress.XtraEditors.LabelControl
        ' The root group with its two empty-space items and two captioned groups (contact and
        ' detail) make up the whole layout tree that is assigned to Root further down.
        lcgFrame3SocieteSociete = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SocieteSociete2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3SocieteSociete1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3SocieteSocieteContact = New DevExpress.XtraLayout.LayoutControlGroup
        ' Four items hold the contact rows and five hold the detail rows. Each item wraps exactly
        ' one of the labels created above through its Control property.
        lciFrame3SocieteSocieteEmailContact = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteSocieteFaxContact = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteSocieteTelContact = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteSocieteNomContact = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3SocieteSocieteDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SocieteSocieteNumSiret = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteSocieteCPVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteSocieteComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteSocieteAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SocieteSocieteRaisonSociale = New DevExpress.XtraLayout.LayoutControlItem
        ' The outer panel has no border and only carries the layout control into the host page.
        pcFrame3SocieteSociete = New DevExpress.XtraEditors.PanelControl
        ' BeginInit and SuspendLayout stop each component from recalculating while its properties
        ' are set one at a time. Without them, every Size or Location assignment could trigger a
        ' layout pass against a tree that is only partly built.
        CType(lcFrame3SocieteSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SocieteSociete.SuspendLayout()
        CType(lcgFrame3SocieteSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SocieteSociete2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SocieteSociete1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteSocieteContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteEmailContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteFaxContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteTelContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteNomContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SocieteSocieteDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteNumSiret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteCPVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SocieteSocieteRaisonSociale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SocieteSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is suspended after its BeginInit, matching the pattern used for the layout
        ' control above it.
        pcFrame3SocieteSociete.SuspendLayout()
        ' The host page is suspended too, because the panel is added to its Controls collection
        ' near the end and should be laid out only once.
        gfrmMainForm.kpFrame3_71.SuspendLayout()
        '
        'lcFrame3SocieteSociete
        '
        lcFrame3SocieteSociete.AllowCustomizationMenu = False
        ' The labels must be children of the layout control before the items that reference them
        ' are bound, because the layout control positions only controls that it hosts.
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteEmailContact)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteFaxContact)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteTelContact)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteNomContact)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteNumSiret)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteCPVille)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteComplement)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteAdresse)
        lcFrame3SocieteSociete.Controls.Add(lblFrame3SocieteSocieteRaisonSociale)
        ' Fill docking makes the layout control follow the panel's size, and the panel in turn
        ' fills the host page. The 772 by 313 sizes below are therefore only the starting size at
        ' design scale.
        lcFrame3SocieteSociete.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SocieteSociete.Location = New System.Drawing.Point(0, 0)
        lcFrame3SocieteSociete.Name = "lcFrame3SocieteSociete"
        ' Assigning Root connects the group tree to the control, and every item reaches the
        ' control only through this group.
        lcFrame3SocieteSociete.Root = lcgFrame3SocieteSociete
        ' At this size the root group's 20-pixel padding leaves 732 by 273 pixels of inner space,
        ' although the items below are still given the design-time coordinates of the full
        ' 772-pixel width.
        lcFrame3SocieteSociete.Size = New System.Drawing.Size(772, 313)
        lcFrame3SocieteSociete.TabIndex = 0
        lcFrame3SocieteSociete.Text = "LayoutControl1"
        '
        'lblFrame3SocieteSocieteEmailContact
        '
        lblFrame3SocieteSocieteEmailContact.Location = New System.Drawing.Point(124, 278)
        ' The label's Name matches its variable name, which lets code that searches controls by
        ' name find it.
        lblFrame3SocieteSocieteEmailContact.Name = "lblFrame3SocieteSocieteEmailContact"
        ' The 10-pixel left padding moves each value away from its bold caption column. Every
        ' value label uses the same padding, so the values line up vertically.
        lblFrame3SocieteSocieteEmailContact.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        ' The 634 by 20 size is the same for every value label, and the 20-pixel height fits
        ' inside the 24-pixel row height that the items enforce.
        lblFrame3SocieteSocieteEmailContact.Size = New System.Drawing.Size(634, 20)
        ' Using the layout control as StyleController makes the label take its appearance from
        ' that control rather than from its own defaults.
        lblFrame3SocieteSocieteEmailContact.StyleController = lcFrame3SocieteSociete
        ' Value labels use tab indexes 4 to 12, running from the company name at the top to the
        ' email at the bottom, and the panel takes 13.
        lblFrame3SocieteSocieteEmailContact.TabIndex = 12
        '
        'lblFrame3SocieteSocieteFaxContact
        '
        lblFrame3SocieteSocieteFaxContact.Location = New System.Drawing.Point(124, 254)
        lblFrame3SocieteSocieteFaxContact.Name = "lblFrame3SocieteSocieteFaxContact"
        lblFrame3SocieteSocieteFaxContact.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteFaxContact.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteFaxContact.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteFaxContact.TabIndex = 11
        '
        'lblFrame3SocieteSocieteTelContact
        '
        lblFrame3SocieteSocieteTelContact.Location = New System.Drawing.Point(124, 230)
        lblFrame3SocieteSocieteTelContact.Name = "lblFrame3SocieteSocieteTelContact"
        lblFrame3SocieteSocieteTelContact.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteTelContact.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteTelContact.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteTelContact.TabIndex = 10
        '
        'lblFrame3SocieteSocieteNomContact
        '
        lblFrame3SocieteSocieteNomContact.Location = New System.Drawing.Point(124, 206)
        lblFrame3SocieteSocieteNomContact.Name = "lblFrame3SocieteSocieteNomContact"
        lblFrame3SocieteSocieteNomContact.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteNomContact.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteNomContact.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteNomContact.TabIndex = 9
        '
        'lblFrame3SocieteSocieteNumSiret
        '
        lblFrame3SocieteSocieteNumSiret.Location = New System.Drawing.Point(124, 128)
        lblFrame3SocieteSocieteNumSiret.Name = "lblFrame3SocieteSocieteNumSiret"
        lblFrame3SocieteSocieteNumSiret.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteNumSiret.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteNumSiret.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteNumSiret.TabIndex = 8
        '
        'lblFrame3SocieteSocieteCPVille
        '
        lblFrame3SocieteSocieteCPVille.Location = New System.Drawing.Point(124, 104)
        lblFrame3SocieteSocieteCPVille.Name = "lblFrame3SocieteSocieteCPVille"
        lblFrame3SocieteSocieteCPVille.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteCPVille.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteCPVille.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteCPVille.TabIndex = 7
        '
        'lblFrame3SocieteSocieteComplement
        '
        lblFrame3SocieteSocieteComplement.Location = New System.Drawing.Point(124, 80)
        lblFrame3SocieteSocieteComplement.Name = "lblFrame3SocieteSocieteComplement"
        lblFrame3SocieteSocieteComplement.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteComplement.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteComplement.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteComplement.TabIndex = 6
        '
        'lblFrame3SocieteSocieteAdresse
        '
        lblFrame3SocieteSocieteAdresse.Location = New System.Drawing.Point(124, 56)
        lblFrame3SocieteSocieteAdresse.Name = "lblFrame3SocieteSocieteAdresse"
        lblFrame3SocieteSocieteAdresse.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteAdresse.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteAdresse.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteAdresse.TabIndex = 5
        '
        'lblFrame3SocieteSocieteRaisonSociale
        '
        lblFrame3SocieteSocieteRaisonSociale.Location = New System.Drawing.Point(124, 32)
        lblFrame3SocieteSocieteRaisonSociale.Name = "lblFrame3SocieteSocieteRaisonSociale"
        lblFrame3SocieteSocieteRaisonSociale.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        lblFrame3SocieteSocieteRaisonSociale.Size = New System.Drawing.Size(634, 20)
        lblFrame3SocieteSocieteRaisonSociale.StyleController = lcFrame3SocieteSociete
        lblFrame3SocieteSocieteRaisonSociale.TabIndex = 4
        '
        'lcgFrame3SocieteSociete
        '
        lcgFrame3SocieteSociete.CustomizationFormText = "lcgFrame3SocieteSociete"
        ' Hiding the root's borders means only the two inner groups draw captions and frames, so
        ' the outer level acts as an invisible container.
        lcgFrame3SocieteSociete.GroupBordersVisible = False
        ' The root holds exactly four items. The vertical stack is detail (0 to 154), a 20-pixel
        ' gap (154 to 174), contact (174 to 304) and a 9-pixel filler (304 to 313). Their heights
        ' add up to the root's 313 pixels.
        lcgFrame3SocieteSociete.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SocieteSociete2, esiFrame3SocieteSociete1, lcgFrame3SocieteSocieteContact, lcgFrame3SocieteSocieteDetail})
        lcgFrame3SocieteSociete.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SocieteSociete.Name = "lcgFrame3SocieteSociete"
        ' A 20-pixel padding on each side keeps the groups away from the panel edges.
        lcgFrame3SocieteSociete.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 20, 20)
        lcgFrame3SocieteSociete.Size = New System.Drawing.Size(772, 313)
        ' With zero spacing the root adds no gap between its children, so the empty-space items
        ' are the only thing that separates the groups.
        lcgFrame3SocieteSociete.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SocieteSociete.Text = "lcgFrame3SocieteSociete"
        lcgFrame3SocieteSociete.TextVisible = False
        '
        'esiFrame3SocieteSociete2
        '
        esiFrame3SocieteSociete2.CustomizationFormText = "esiFrame3SocieteSociete2"
        ' This gap sits directly below the detail group, since 0 + 154 = 154, and it ends where
        ' the contact group begins at 174.
        esiFrame3SocieteSociete2.Location = New System.Drawing.Point(0, 154)
        ' With MinSize and MaxSize both 20 pixels high and Custom constraints, the gap between the
        ' groups stays fixed at 20 pixels however the panel is resized. The zero width in MaxSize
        ' leaves its width free to follow the root.
        esiFrame3SocieteSociete2.MaxSize = New System.Drawing.Size(0, 20)
        esiFrame3SocieteSociete2.MinSize = New System.Drawing.Size(1, 20)
        esiFrame3SocieteSociete2.Name = "esiFrame3SocieteSociete2"
        esiFrame3SocieteSociete2.Size = New System.Drawing.Size(772, 20)
        esiFrame3SocieteSociete2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SocieteSociete2.Text = "esiFrame3SocieteSociete2"
        esiFrame3SocieteSociete2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3SocieteSociete1
        '
        esiFrame3SocieteSociete1.CustomizationFormText = "esiFrame3SocieteSociete1"
        ' This filler starts where the contact group ends, since 174 + 130 = 304, and takes up the
        ' last 9 pixels of the 313-pixel root.
        esiFrame3SocieteSociete1.Location = New System.Drawing.Point(0, 304)
        ' A 1 by 1 minimum and no height limit let this bottom filler absorb any extra height when
        ' the panel grows, which keeps the two groups at the top.
        esiFrame3SocieteSociete1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SocieteSociete1.Name = "esiFrame3SocieteSociete1"
        esiFrame3SocieteSociete1.Size = New System.Drawing.Size(772, 9)
        esiFrame3SocieteSociete1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SocieteSociete1.Text = "esiFrame3SocieteSociete1"
        esiFrame3SocieteSociete1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3SocieteSocieteContact
        '
        lcgFrame3SocieteSocieteContact.CustomizationFormText = "Contact de la société"
        ' The contact group holds four rows, listed from bottom to top. Their Location values
        ' (name 0, telephone 24, fax 48, email 72), not the order of this array, decide where they
        ' appear.
        lcgFrame3SocieteSocieteContact.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteSocieteEmailContact, lciFrame3SocieteSocieteFaxContact, lciFrame3SocieteSocieteTelContact, lciFrame3SocieteSocieteNomContact})
        ' The contact group is placed 174 pixels down, below the 154-pixel detail group and the
        ' 20-pixel gap.
        lcgFrame3SocieteSocieteContact.Location = New System.Drawing.Point(0, 174)
        lcgFrame3SocieteSocieteContact.Name = "lcgFrame3SocieteSocieteContact"
        ' The 9-pixel side padding and 1-pixel top and bottom padding make the group 130 pixels
        ' high: four 24-pixel rows take 96 pixels and the caption and borders take the remaining
        ' 34.
        lcgFrame3SocieteSocieteContact.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SocieteSocieteContact.Size = New System.Drawing.Size(772, 130)
        lcgFrame3SocieteSocieteContact.Text = "Contact de la société"
        '
        'lciFrame3SocieteSocieteEmailContact
        '
        lciFrame3SocieteSocieteEmailContact.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True or the bold Tahoma font assigned on the previous line is ignored
        ' and the caption keeps the default appearance.
        lciFrame3SocieteSocieteEmailContact.AppearanceItemCaption.Options.UseFont = True
        ' Binding Control to this item is what places the email label in this row. Each label is
        ' bound to exactly one item.
        lciFrame3SocieteSocieteEmailContact.Control = lblFrame3SocieteSocieteEmailContact
        lciFrame3SocieteSocieteEmailContact.CustomizationFormText = "E-mail :"
        ' At row offset 72 the email is the last of the four contact rows, so 72 + 24 = 96 matches
        ' the rows' total height.
        lciFrame3SocieteSocieteEmailContact.Location = New System.Drawing.Point(0, 72)
        ' The zero width in MaxSize leaves the row width unbounded, while both heights pin every
        ' row at 24 pixels. That fixed height is the step used in all the Y positions above.
        lciFrame3SocieteSocieteEmailContact.MaxSize = New System.Drawing.Size(0, 24)
        ' The 300-pixel minimum width stops the row from shrinking until the caption and value no
        ' longer fit.
        lciFrame3SocieteSocieteEmailContact.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteEmailContact.Name = "lciFrame3SocieteSocieteEmailContact"
        lciFrame3SocieteSocieteEmailContact.Size = New System.Drawing.Size(748, 24)
        ' Custom constraints make the layout use the MinSize and MaxSize set here instead of sizes
        ' computed from the label's content.
        lciFrame3SocieteSocieteEmailContact.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteSocieteEmailContact.Text = "E-mail :"
        ' Every caption in both groups uses the same 106 by 13 text size, so all values start at
        ' the same X position regardless of caption length.
        lciFrame3SocieteSocieteEmailContact.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFrame3SocieteSocieteFaxContact
        '
        lciFrame3SocieteSocieteFaxContact.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteSocieteFaxContact.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteSocieteFaxContact.Control = lblFrame3SocieteSocieteFaxContact
        lciFrame3SocieteSocieteFaxContact.CustomizationFormText = "Fax :"
        lciFrame3SocieteSocieteFaxContact.Location = New System.Drawing.Point(0, 48)
        lciFrame3SocieteSocieteFaxContact.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteFaxContact.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteFaxContact.Name = "lciFrame3SocieteSocieteFaxContact"
        lciFrame3SocieteSocieteFaxContact.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteFaxContact.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteSocieteFaxContact.Text = "Fax :"
        lciFrame3SocieteSocieteFaxContact.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFrame3SocieteSocieteTelContact
        '
        lciFrame3SocieteSocieteTelContact.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteSocieteTelContact.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteSocieteTelContact.Control = lblFrame3SocieteSocieteTelContact
        lciFrame3SocieteSocieteTelContact.CustomizationFormText = "Téléphone :"
        lciFrame3SocieteSocieteTelContact.Location = New System.Drawing.Point(0, 24)
        lciFrame3SocieteSocieteTelContact.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteTelContact.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteTelContact.Name = "lciFrame3SocieteSocieteTelContact"
        lciFrame3SocieteSocieteTelContact.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteTelContact.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteSocieteTelContact.Text = "Téléphone :"
        lciFrame3SocieteSocieteTelContact.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFrame3SocieteSocieteNomContact
        '
        lciFrame3SocieteSocieteNomContact.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteSocieteNomContact.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteSocieteNomContact.Control = lblFrame3SocieteSocieteNomContact
        lciFrame3SocieteSocieteNomContact.CustomizationFormText = "Nom :"
        lciFrame3SocieteSocieteNomContact.Location = New System.Drawing.Point(0, 0)
        lciFrame3SocieteSocieteNomContact.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteNomContact.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteNomContact.Name = "lciFrame3SocieteSocieteNomContact"
        lciFrame3SocieteSocieteNomContact.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteNomContact.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteSocieteNomContact.Text = "Nom :"
        lciFrame3SocieteSocieteNomContact.TextSize = New System.Drawing.Size(106, 13)
        '
        'lcgFrame3SocieteSocieteDetail
        '
        lcgFrame3SocieteSocieteDetail.CustomizationFormText = "Détail de la société sélectionnée"
        ' The detail group holds five rows listed from bottom to top: company name at 0, address
        ' at 24, complement at 48, postcode-city at 72 and SIRET at 96.
        lcgFrame3SocieteSocieteDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SocieteSocieteNumSiret, lciFrame3SocieteSocieteCPVille, lciFrame3SocieteSocieteComplement, lciFrame3SocieteSocieteAdresse, lciFrame3SocieteSocieteRaisonSociale})
        ' At Y 0 the detail group sits at the top of the root, inside the root's 20-pixel padding.
        lcgFrame3SocieteSocieteDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SocieteSocieteDetail.Name = "lcgFrame3SocieteSocieteDetail"
        lcgFrame3SocieteSocieteDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The height is 154 because five 24-pixel rows take 120 pixels and the caption and padding
        ' take 34, the same overhead as in the contact group.
        lcgFrame3SocieteSocieteDetail.Size = New System.Drawing.Size(772, 154)
        lcgFrame3SocieteSocieteDetail.Text = "Détail de la société sélectionnée"
        '
        'lciFrame3SocieteSocieteNumSiret
        '
        lciFrame3SocieteSocieteNumSiret.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteSocieteNumSiret.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteSocieteNumSiret.Control = lblFrame3SocieteSocieteNumSiret
        lciFrame3SocieteSocieteNumSiret.CustomizationFormText = "Numéro de SIRET :"
        ' At offset 96, SIRET is the fifth and last detail row, so 96 + 24 = 120 is the rows'
        ' total height.
        lciFrame3SocieteSocieteNumSiret.Location = New System.Drawing.Point(0, 96)
        lciFrame3SocieteSocieteNumSiret.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteNumSiret.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteNumSiret.Name = "lciFrame3SocieteSocieteNumSiret"
        lciFrame3SocieteSocieteNumSiret.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteNumSiret.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteSocieteNumSiret.Text = "Numéro de SIRET :"
        lciFrame3SocieteSocieteNumSiret.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFrame3SocieteSocieteCPVille
        '
        lciFrame3SocieteSocieteCPVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteSocieteCPVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteSocieteCPVille.Control = lblFrame3SocieteSocieteCPVille
        lciFrame3SocieteSocieteCPVille.CustomizationFormText = "Code postal - ville :"
        lciFrame3SocieteSocieteCPVille.Location = New System.Drawing.Point(0, 72)
        lciFrame3SocieteSocieteCPVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteCPVille.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteCPVille.Name = "lciFrame3SocieteSocieteCPVille"
        lciFrame3SocieteSocieteCPVille.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteCPVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteSocieteCPVille.Text = "Code postal - ville :"
        lciFrame3SocieteSocieteCPVille.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFrame3SocieteSocieteComplement
        '
        lciFrame3SocieteSocieteComplement.Control = lblFrame3SocieteSocieteComplement
        lciFrame3SocieteSocieteComplement.CustomizationFormText = " "
        lciFrame3SocieteSocieteComplement.Location = New System.Drawing.Point(0, 48)
        lciFrame3SocieteSocieteComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteComplement.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteComplement.Name = "lciFrame3SocieteSocieteComplement"
        lciFrame3SocieteSocieteComplement.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A space is used rather than an empty string so the caption cell keeps its place and the
        ' value stays aligned with the other rows.
        lciFrame3SocieteSocieteComplement.Text = " "
        ' The text size is still 106 wide even though the caption is blank, which is what keeps
        ' this value aligned with the labeled rows.
        lciFrame3SocieteSocieteComplement.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFrame3SocieteSocieteAdresse
        '
        lciFrame3SocieteSocieteAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteSocieteAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteSocieteAdresse.Control = lblFrame3SocieteSocieteAdresse
        lciFrame3SocieteSocieteAdresse.CustomizationFormText = "Adresse :"
        lciFrame3SocieteSocieteAdresse.Location = New System.Drawing.Point(0, 24)
        lciFrame3SocieteSocieteAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteAdresse.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteAdresse.Name = "lciFrame3SocieteSocieteAdresse"
        lciFrame3SocieteSocieteAdresse.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The address row is at offset 24, directly below the company name, and its label is at 0
        ' + 32 + 24 = 56.
        lciFrame3SocieteSocieteAdresse.Text = "Adresse :"
        lciFrame3SocieteSocieteAdresse.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFrame3SocieteSocieteRaisonSociale
        '
        lciFrame3SocieteSocieteRaisonSociale.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SocieteSocieteRaisonSociale.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SocieteSocieteRaisonSociale.Control = lblFrame3SocieteSocieteRaisonSociale
        lciFrame3SocieteSocieteRaisonSociale.CustomizationFormText = "Raison sociale :"
        ' The company name row is at offset 0, the top of the detail group.
        lciFrame3SocieteSocieteRaisonSociale.Location = New System.Drawing.Point(0, 0)
        lciFrame3SocieteSocieteRaisonSociale.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SocieteSocieteRaisonSociale.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3SocieteSocieteRaisonSociale.Name = "lciFrame3SocieteSocieteRaisonSociale"
        lciFrame3SocieteSocieteRaisonSociale.Size = New System.Drawing.Size(748, 24)
        lciFrame3SocieteSocieteRaisonSociale.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SocieteSocieteRaisonSociale.Text = "Raison sociale :"
        lciFrame3SocieteSocieteRaisonSociale.TextSize = New System.Drawing.Size(106, 13)
        '
        'pcFrame3SocieteSociete
        '
        pcFrame3SocieteSociete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is the only parent of the layout control, so the whole detail view is added to
        ' or removed from the host as a single control.
        pcFrame3SocieteSociete.Controls.Add(lcFrame3SocieteSociete)
        ' Fill docking in both the panel and the layout control passes the host page's size down
        ' to the layout tree.
        pcFrame3SocieteSociete.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SocieteSociete.Location = New System.Drawing.Point(0, 0)
        pcFrame3SocieteSociete.Name = "pcFrame3SocieteSociete"
        pcFrame3SocieteSociete.Size = New System.Drawing.Size(772, 313)
        ' Tab index 13 places the panel after the value labels in tab order.
        pcFrame3SocieteSociete.TabIndex = 13
        '
        'gfrmMainForm.kpFrame3_71
        '
        gfrmMainForm.kpFrame3_71.Controls.Add(pcFrame3SocieteSociete)
        ' EndInit runs in the same order as BeginInit, starting with the layout control, so every
        ' component applies its collected properties only once the whole tree is complete.
        CType(lcFrame3SocieteSociete, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing False resumes layout without forcing an immediate pass. The ResumeLayout(True)
        ' calls on the panel and host page at the end perform the actual layout.
        lcFrame3SocieteSociete.ResumeLayout(False)
        CType(lcgFrame3SocieteSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SocieteSociete2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SocieteSociete1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteSocieteContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteEmailContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteFaxContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteTelContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteNomContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SocieteSocieteDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteNumSiret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteCPVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SocieteSocieteRaisonSociale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SocieteSociete, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True here makes the panel apply its pending layout now that its child is fully
        ' initialized.
        pcFrame3SocieteSociete.ResumeLayout(True)
        ' The host page is resumed last, after every component inside it has ended initialization,
        ' so it lays out the finished panel once.
        gfrmMainForm.kpFrame3_71.ResumeLayout(True)

    End Sub

End Module
