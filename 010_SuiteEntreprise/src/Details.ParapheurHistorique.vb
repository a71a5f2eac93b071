' Builds, at run time, the read-only detail pane for a selected parapheur history entry and docks
' it into the main form's kpFrame3_PARAPH2 container. CreerDetailPARAPH_HISTORIQUE creates every
' editor and layout object into fields of the Details module, then puts each one into
' initialization or suspended-layout mode. It then configures a root layout group holding a
' four-row "Général" group, a two-row "Action" group and a trailing empty space, and wraps the
' layout control in a borderless panel that it adds to the host. Because the labels and memo are
' module fields, they stay reachable through Details after the method has run. The method
' dereferences gfrmMainForm.kpFrame3_PARAPH2, so that container must already exist when it is
' called.
Partial Module Details
    ''' <summary>
    ''' Creation and configuration happen in one pass, and the only existing state it reads is the
    ''' host container. Every call replaces the module fields with new instances and adds another
    ''' panel to kpFrame3_PARAPH2, so running it once per host keeps a single pane in the container.
    ''' </summary>
    Public Sub CreerDetailPARAPH_HISTORIQUE()
        ' All objects are created before any property is set because the configuration below makes
        ' them refer to each other by field; for example, the root group's Items.AddRange lists
        ' both subgroups and the empty space, and each layout item names its control.
        lcFrame3ParapheurHistorique = New DevExpress.XtraLayout.LayoutControl
        meFrame3ParapheurHistoriqueLibelle = New DevExpress.XtraEditors.MemoEdit
        lblFrame3ParapheurHistoriqueType = New DevExpress.XtraEditors.LabelControl
        lblFrame3ParapheurHistoriqueModuleImpacte = New DevExpress.XtraEditors.LabelControl
        lblFrame3ParapheurHistoriquePosteUtilise = New DevExpress.XtraEditors.LabelControl
        lblFrame3ParapheurHistoriqueDateHeure = New DevExpress.XtraEditors.LabelControl
        lblFrame3ParapheurHistoriqueProfils = New DevExpress.XtraEditors.LabelControl
        lcgFrame3ParapheurHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lcgFrame3ParapheurHistoriqueGeneral = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3ParapheurHistoriqueModuleImpacte = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3ParapheurHistoriqueDateHeure = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3ParapheurHistoriqueProfils = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3ParapheurHistoriquePosteUtilise = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3ParapheurHistoriqueAction = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3ParapheurHistoriqueType = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3ParapheurHistoriqueLibelle = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3ParapheurHistorique1 = New DevExpress.XtraLayout.EmptySpaceItem
        pcFrame3ParapheurHistorique = New DevExpress.XtraEditors.PanelControl
        ' Each component that implements ISupportInitialize is switched to initialization mode,
        ' and the layout control and panel have layout suspended, so the many property assignments
        ' below do not each trigger a recalculation. Every BeginInit here is matched by an EndInit
        ' at the end.
        CType(lcFrame3ParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3ParapheurHistorique.SuspendLayout()
        ' The memo's Properties object is initialized on its own because the memo's ReadOnly flag
        ' is set through it.
        CType(meFrame3ParapheurHistoriqueLibelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3ParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3ParapheurHistoriqueGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurHistoriqueModuleImpacte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurHistoriqueDateHeure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurHistoriqueProfils, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurHistoriquePosteUtilise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3ParapheurHistoriqueAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurHistoriqueType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurHistoriqueLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3ParapheurHistorique1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3ParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3ParapheurHistorique.SuspendLayout()
        ' The host container is suspended as well, since the panel is added to it near the end and
        ' the host's layout is resumed last.
        gfrmMainForm.kpFrame3_PARAPH2.SuspendLayout()

        '
        'lcFrame3ParapheurHistorique
        '
        lcFrame3ParapheurHistorique.AllowCustomizationMenu = False
        ' All six display controls become children of the layout control; the layout items further
        ' down bind them to positions through their Control property.
        lcFrame3ParapheurHistorique.Controls.Add(meFrame3ParapheurHistoriqueLibelle)
        lcFrame3ParapheurHistorique.Controls.Add(lblFrame3ParapheurHistoriqueType)
        lcFrame3ParapheurHistorique.Controls.Add(lblFrame3ParapheurHistoriqueModuleImpacte)
        lcFrame3ParapheurHistorique.Controls.Add(lblFrame3ParapheurHistoriquePosteUtilise)
        lcFrame3ParapheurHistorique.Controls.Add(lblFrame3ParapheurHistoriqueDateHeure)
        lcFrame3ParapheurHistorique.Controls.Add(lblFrame3ParapheurHistoriqueProfils)
        ' Filling its parent lets the layout control take the panel's whole area; the initial 1032
        ' by 276 size matches the root group's size.
        lcFrame3ParapheurHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3ParapheurHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3ParapheurHistorique.Name = "lcFrame3ParapheurHistorique"
        ' The root assigned here is the group whose Items hold the two visible groups and the
        ' empty space.
        lcFrame3ParapheurHistorique.Root = lcgFrame3ParapheurHistorique
        lcFrame3ParapheurHistorique.Size = New System.Drawing.Size(1032, 276)
        lcFrame3ParapheurHistorique.TabIndex = 0
        lcFrame3ParapheurHistorique.Text = "LayoutControl1"
        '
        'meFrame3ParapheurHistoriqueLibelle
        '
        meFrame3ParapheurHistoriqueLibelle.Location = New System.Drawing.Point(114, 174)
        meFrame3ParapheurHistoriqueLibelle.Name = "meFrame3ParapheurHistoriqueLibelle"
        ' ReadOnly keeps the pane display-only, so the text can be selected but not edited.
        meFrame3ParapheurHistoriqueLibelle.Properties.ReadOnly = True
        meFrame3ParapheurHistoriqueLibelle.Size = New System.Drawing.Size(904, 60)
        meFrame3ParapheurHistoriqueLibelle.StyleController = lcFrame3ParapheurHistorique
        meFrame3ParapheurHistoriqueLibelle.TabIndex = 13
        '
        'lblFrame3ParapheurHistoriqueType
        '
        lblFrame3ParapheurHistoriqueType.Location = New System.Drawing.Point(114, 150)
        lblFrame3ParapheurHistoriqueType.Name = "lblFrame3ParapheurHistoriqueType"
        lblFrame3ParapheurHistoriqueType.Size = New System.Drawing.Size(904, 20)
        lblFrame3ParapheurHistoriqueType.StyleController = lcFrame3ParapheurHistorique
        lblFrame3ParapheurHistoriqueType.TabIndex = 11
        '
        'lblFrame3ParapheurHistoriqueModuleImpacte
        '
        lblFrame3ParapheurHistoriqueModuleImpacte.Location = New System.Drawing.Point(114, 98)
        lblFrame3ParapheurHistoriqueModuleImpacte.Name = "lblFrame3ParapheurHistoriqueModuleImpacte"
        lblFrame3ParapheurHistoriqueModuleImpacte.Size = New System.Drawing.Size(904, 20)
        lblFrame3ParapheurHistoriqueModuleImpacte.StyleController = lcFrame3ParapheurHistorique
        lblFrame3ParapheurHistoriqueModuleImpacte.TabIndex = 10
        '
        'lblFrame3ParapheurHistoriquePosteUtilise
        '
        lblFrame3ParapheurHistoriquePosteUtilise.Location = New System.Drawing.Point(114, 50)
        lblFrame3ParapheurHistoriquePosteUtilise.Name = "lblFrame3ParapheurHistoriquePosteUtilise"
        lblFrame3ParapheurHistoriquePosteUtilise.Size = New System.Drawing.Size(904, 20)
        lblFrame3ParapheurHistoriquePosteUtilise.StyleController = lcFrame3ParapheurHistorique
        lblFrame3ParapheurHistoriquePosteUtilise.TabIndex = 7
        '
        'lblFrame3ParapheurHistoriqueDateHeure
        '
        lblFrame3ParapheurHistoriqueDateHeure.Location = New System.Drawing.Point(114, 74)
        lblFrame3ParapheurHistoriqueDateHeure.Name = "lblFrame3ParapheurHistoriqueDateHeure"
        lblFrame3ParapheurHistoriqueDateHeure.Size = New System.Drawing.Size(904, 20)
        lblFrame3ParapheurHistoriqueDateHeure.StyleController = lcFrame3ParapheurHistorique
        lblFrame3ParapheurHistoriqueDateHeure.TabIndex = 6
        '
        'lblFrame3ParapheurHistoriqueProfils
        '
        lblFrame3ParapheurHistoriqueProfils.Location = New System.Drawing.Point(114, 26)
        lblFrame3ParapheurHistoriqueProfils.Name = "lblFrame3ParapheurHistoriqueProfils"
        lblFrame3ParapheurHistoriqueProfils.Size = New System.Drawing.Size(904, 20)
        lblFrame3ParapheurHistoriqueProfils.StyleController = lcFrame3ParapheurHistorique
        lblFrame3ParapheurHistoriqueProfils.TabIndex = 4
        '
        'lcgFrame3ParapheurHistorique
        '
        lcgFrame3ParapheurHistorique.CustomizationFormText = "lcgFrame3ParapheurHistorique"
        ' With borders and caption hidden and spacing at zero, the root adds no frame of its own,
        ' so both groups span the full 1032-pixel width.
        lcgFrame3ParapheurHistorique.GroupBordersVisible = False
        ' The root's vertical budget is General from 0 to 124, Action from 124 to 240 and the
        ' empty space from 240 to 276, which adds up to the 276-pixel root height. Changing one
        ' height means shifting the locations of everything below it.
        lcgFrame3ParapheurHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcgFrame3ParapheurHistoriqueGeneral, lcgFrame3ParapheurHistoriqueAction, esiFrame3ParapheurHistorique1})
        lcgFrame3ParapheurHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3ParapheurHistorique.Name = "Root"
        lcgFrame3ParapheurHistorique.Size = New System.Drawing.Size(1032, 276)
        lcgFrame3ParapheurHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3ParapheurHistorique.Text = "Root"
        lcgFrame3ParapheurHistorique.TextVisible = False
        '
        'lcgFrame3ParapheurHistoriqueGeneral
        '
        lcgFrame3ParapheurHistoriqueGeneral.CustomizationFormText = "Détail de l'écriture sélectionnée"
        ' The rows appear in the order of their Location values rather than this array order:
        ' Profil at 0, then Poste utilisé at 24, Date/heure at 48 and Module impacté at 72.
        lcgFrame3ParapheurHistoriqueGeneral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3ParapheurHistoriqueModuleImpacte, lciFrame3ParapheurHistoriqueDateHeure, lciFrame3ParapheurHistoriqueProfils, lciFrame3ParapheurHistoriquePosteUtilise})
        lcgFrame3ParapheurHistoriqueGeneral.Location = New System.Drawing.Point(0, 0)
        lcgFrame3ParapheurHistoriqueGeneral.Name = "lcgFrame3ParapheurHistoriqueGeneral"
        ' The padding is 9 on the left and right and 1 on the top and bottom; 1032 minus the
        ' 1008-pixel row width leaves 24 pixels for the padding and the group border.
        lcgFrame3ParapheurHistoriqueGeneral.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 124 holds four 24-pixel rows, 96 in all, plus 28 pixels for the caption bar,
        ' border and padding.
        lcgFrame3ParapheurHistoriqueGeneral.Size = New System.Drawing.Size(1032, 124)
        lcgFrame3ParapheurHistoriqueGeneral.Text = "Général"
        '
        'lciFrame3ParapheurHistoriqueModuleImpacte
        '
        lciFrame3ParapheurHistoriqueModuleImpacte.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ParapheurHistoriqueModuleImpacte.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurHistoriqueModuleImpacte.Control = lblFrame3ParapheurHistoriqueModuleImpacte
        lciFrame3ParapheurHistoriqueModuleImpacte.CustomizationFormText = "Libellé :"
        lciFrame3ParapheurHistoriqueModuleImpacte.Location = New System.Drawing.Point(0, 72)
        ' A MaxSize width of 0 leaves the width unbounded while capping the height at 24. Together
        ' with a MinSize of 500 by 24, the row keeps a fixed height and can narrow only to 500
        ' pixels. These limits apply because SizeConstraintsType is Custom.
        lciFrame3ParapheurHistoriqueModuleImpacte.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ParapheurHistoriqueModuleImpacte.MinSize = New System.Drawing.Size(500, 24)
        lciFrame3ParapheurHistoriqueModuleImpacte.Name = "lciFrame3ParapheurHistoriqueModuleImpacte"
        lciFrame3ParapheurHistoriqueModuleImpacte.Size = New System.Drawing.Size(1008, 24)
        lciFrame3ParapheurHistoriqueModuleImpacte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ParapheurHistoriqueModuleImpacte.Text = "Module impacté :"
        ' A TextSize of 96 by 13 reserves the same caption width in every item, which is what
        ' lines up all value controls at x 114.
        lciFrame3ParapheurHistoriqueModuleImpacte.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3ParapheurHistoriqueDateHeure
        '
        lciFrame3ParapheurHistoriqueDateHeure.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ParapheurHistoriqueDateHeure.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurHistoriqueDateHeure.Control = lblFrame3ParapheurHistoriqueDateHeure
        lciFrame3ParapheurHistoriqueDateHeure.CustomizationFormText = "Date de valeur :"
        lciFrame3ParapheurHistoriqueDateHeure.Location = New System.Drawing.Point(0, 48)
        lciFrame3ParapheurHistoriqueDateHeure.MaxSize = New System.Drawing.Size(0, 24)
        ' Date/heure, Profil and Poste utilisé accept narrower rows, down to 300 pixels, than the
        ' 500 of Module impacté.
        lciFrame3ParapheurHistoriqueDateHeure.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ParapheurHistoriqueDateHeure.Name = "lciFrame3ParapheurHistoriqueDateHeure"
        lciFrame3ParapheurHistoriqueDateHeure.Size = New System.Drawing.Size(1008, 24)
        lciFrame3ParapheurHistoriqueDateHeure.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ParapheurHistoriqueDateHeure.Text = "Date/heure :"
        lciFrame3ParapheurHistoriqueDateHeure.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3ParapheurHistoriqueProfils
        '
        lciFrame3ParapheurHistoriqueProfils.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ParapheurHistoriqueProfils.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurHistoriqueProfils.Control = lblFrame3ParapheurHistoriqueProfils
        lciFrame3ParapheurHistoriqueProfils.CustomizationFormText = "Date d'opération :"
        lciFrame3ParapheurHistoriqueProfils.Location = New System.Drawing.Point(0, 0)
        lciFrame3ParapheurHistoriqueProfils.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ParapheurHistoriqueProfils.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ParapheurHistoriqueProfils.Name = "lciFrame3ParapheurHistoriqueProfils"
        lciFrame3ParapheurHistoriqueProfils.Size = New System.Drawing.Size(1008, 24)
        lciFrame3ParapheurHistoriqueProfils.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ParapheurHistoriqueProfils.Text = "Profil :"
        lciFrame3ParapheurHistoriqueProfils.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3ParapheurHistoriquePosteUtilise
        '
        lciFrame3ParapheurHistoriquePosteUtilise.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ParapheurHistoriquePosteUtilise.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurHistoriquePosteUtilise.Control = lblFrame3ParapheurHistoriquePosteUtilise
        lciFrame3ParapheurHistoriquePosteUtilise.CustomizationFormText = "N° de pièce :"
        lciFrame3ParapheurHistoriquePosteUtilise.Location = New System.Drawing.Point(0, 24)
        lciFrame3ParapheurHistoriquePosteUtilise.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ParapheurHistoriquePosteUtilise.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ParapheurHistoriquePosteUtilise.Name = "lciFrame3ParapheurHistoriquePosteUtilise"
        lciFrame3ParapheurHistoriquePosteUtilise.Size = New System.Drawing.Size(1008, 24)
        lciFrame3ParapheurHistoriquePosteUtilise.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ParapheurHistoriquePosteUtilise.Text = "Poste utilisé :"
        lciFrame3ParapheurHistoriquePosteUtilise.TextSize = New System.Drawing.Size(96, 13)
        '
        'lcgFrame3ParapheurHistoriqueAction
        '
        lcgFrame3ParapheurHistoriqueAction.CustomizationFormText = "Divers"
        ' Action holds two rows: the Type label at offset 0 and the Libellé memo at offset 24.
        lcgFrame3ParapheurHistoriqueAction.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3ParapheurHistoriqueType, lciFrame3ParapheurHistoriqueLibelle})
        lcgFrame3ParapheurHistoriqueAction.Location = New System.Drawing.Point(0, 124)
        lcgFrame3ParapheurHistoriqueAction.Name = "lcgFrame3ParapheurHistoriqueAction"
        lcgFrame3ParapheurHistoriqueAction.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 116 is the 24-pixel Type row plus the 64-pixel Libellé row, 88 in all, plus the
        ' same 28 pixels of caption, border and padding that General adds over its 96.
        lcgFrame3ParapheurHistoriqueAction.Size = New System.Drawing.Size(1032, 116)
        lcgFrame3ParapheurHistoriqueAction.Text = "Action"
        '
        'lciFrame3ParapheurHistoriqueType
        '
        lciFrame3ParapheurHistoriqueType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ParapheurHistoriqueType.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurHistoriqueType.Control = lblFrame3ParapheurHistoriqueType
        lciFrame3ParapheurHistoriqueType.CustomizationFormText = "Exonération commission de compte :"
        lciFrame3ParapheurHistoriqueType.Location = New System.Drawing.Point(0, 0)
        lciFrame3ParapheurHistoriqueType.MaxSize = New System.Drawing.Size(0, 24)
        ' The Type row needs at least 350 pixels of width, more than the General rows except
        ' Module impacté.
        lciFrame3ParapheurHistoriqueType.MinSize = New System.Drawing.Size(350, 24)
        lciFrame3ParapheurHistoriqueType.Name = "lciFrame3ParapheurHistoriqueType"
        lciFrame3ParapheurHistoriqueType.Size = New System.Drawing.Size(1008, 24)
        lciFrame3ParapheurHistoriqueType.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ParapheurHistoriqueType.Text = "Type :"
        lciFrame3ParapheurHistoriqueType.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciFrame3ParapheurHistoriqueLibelle
        '
        lciFrame3ParapheurHistoriqueLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ParapheurHistoriqueLibelle.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurHistoriqueLibelle.Control = meFrame3ParapheurHistoriqueLibelle
        lciFrame3ParapheurHistoriqueLibelle.CustomizationFormText = "Libellé :"
        lciFrame3ParapheurHistoriqueLibelle.Location = New System.Drawing.Point(0, 24)
        ' The Libellé row is fixed at 64 pixels high, tall enough for several lines of the memo.
        ' It may shrink to 114 wide, only slightly more than its 96-pixel caption.
        lciFrame3ParapheurHistoriqueLibelle.MaxSize = New System.Drawing.Size(0, 64)
        lciFrame3ParapheurHistoriqueLibelle.MinSize = New System.Drawing.Size(114, 64)
        lciFrame3ParapheurHistoriqueLibelle.Name = "lciFrame3ParapheurHistoriqueLibelle"
        lciFrame3ParapheurHistoriqueLibelle.Size = New System.Drawing.Size(1008, 64)
        lciFrame3ParapheurHistoriqueLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ParapheurHistoriqueLibelle.Text = "Libellé :"
        lciFrame3ParapheurHistoriqueLibelle.TextSize = New System.Drawing.Size(96, 13)
        '
        'esiFrame3ParapheurHistorique1
        '
        esiFrame3ParapheurHistorique1.CustomizationFormText = "esiFrame3ParapheurHistorique1"
        ' The empty space takes any height left below the Action group. Every row above is capped
        ' in height, while this item's MinSize of 1 by 1 under Custom constraints lets it shrink
        ' almost to nothing when the host is shorter than 276 pixels or grow when the host is
        ' taller, so the rows keep their fixed heights.
        esiFrame3ParapheurHistorique1.Location = New System.Drawing.Point(0, 240)
        esiFrame3ParapheurHistorique1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3ParapheurHistorique1.Name = "esiFrame3ParapheurHistorique1"
        esiFrame3ParapheurHistorique1.Size = New System.Drawing.Size(1032, 36)
        esiFrame3ParapheurHistorique1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3ParapheurHistorique1.Text = "esiFrame3ParapheurHistorique1"
        ' A TextSize of 0 by 0 gives the empty space no caption area.
        esiFrame3ParapheurHistorique1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3ParapheurHistorique
        '
        pcFrame3ParapheurHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3ParapheurHistorique.Controls.Add(lcFrame3ParapheurHistorique)
        pcFrame3ParapheurHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3ParapheurHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3ParapheurHistorique.Name = "pcFrame3ParapheurHistorique"
        pcFrame3ParapheurHistorique.Size = New System.Drawing.Size(1032, 276)
        pcFrame3ParapheurHistorique.TabIndex = 13
        ' Adding the panel to kpFrame3_PARAPH2 is what puts the pane on the main form. This
        ' happens while both are still suspended, so docking is calculated once when they resume.
        gfrmMainForm.kpFrame3_PARAPH2.Controls.Add(pcFrame3ParapheurHistorique)

        ' The EndInit calls run in the same order as the BeginInit calls above, closing each
        ' initialization block.
        CType(lcFrame3ParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout control resumes with False, so no immediate layout pass runs here; the panel
        ' and host resume with True just after, and the layout happens then.
        lcFrame3ParapheurHistorique.ResumeLayout(False)
        CType(meFrame3ParapheurHistoriqueLibelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3ParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3ParapheurHistoriqueGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurHistoriqueModuleImpacte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurHistoriqueDateHeure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurHistoriqueProfils, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurHistoriquePosteUtilise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3ParapheurHistoriqueAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurHistoriqueType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurHistoriqueLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3ParapheurHistorique1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3ParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with True runs a layout pass, first on the panel and last on the host, so the
        ' docked panel and layout control take their final size from kpFrame3_PARAPH2.
        pcFrame3ParapheurHistorique.ResumeLayout(True)
        gfrmMainForm.kpFrame3_PARAPH2.ResumeLayout(True)

    End Sub


End Module
