' Builds, at run time, a fixed-height strip that is docked into the main form's kpSelection_12
' container. The strip holds a caption, a button labelled for the selected client's report, and a
' logo picture, all placed by a DevExpress layout control. The controls are created into the
' module's WithEvents fields, so they stay reachable from the rest of the Recherche module after
' the build. CreerPanelSelectionPORT_CLIENTS must run after General.gfrmMainForm exists. Each call
' creates new instances, reassigns the fields and adds another panel to the container.
Partial Module Recherche

    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem

#Region "PANEL PORT_CLIENTS"

    ''' <summary>
    ''' These fields are declared WithEvents, so any Handles clause on them follows whichever
    ''' instance CreerPanelSelectionPORT_CLIENTS last assigned. Handlers stay bound to the controls
    ''' the strip actually shows.
    ''' </summary>
    Friend WithEvents peselectionPortClientsCofaceServices As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents sbselectionPortClientsRapportRating As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcgSelectionPortClientsConsulterLeRapport As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents sliselectionPortClientsConsulterLeRapport As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lciselectionPortClientsRapportRating As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPortClients1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPortClient2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionPortClientsCofaceServices As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPortClients3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionPortClientsConsulterLeRapport As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Works in three phases: create every control, then set properties while initialization and
    ''' layout are suspended, then end initialization and resume layout. The strip is 1156 pixels
    ''' wide and 64 high. The four columns tile it exactly: 373 + 141 + 441 + 201 = 1156.
    ''' </summary>
    Private Sub CreerPanelSelectionPORT_CLIENTS()

        lcSelectionPortClientsConsulterLeRapport = New DevExpress.XtraLayout.LayoutControl()
        peselectionPortClientsCofaceServices = New DevExpress.XtraEditors.PictureEdit()
        sbselectionPortClientsRapportRating = New DevExpress.XtraEditors.SimpleButton()
        lcgSelectionPortClientsConsulterLeRapport = New DevExpress.XtraLayout.LayoutControlGroup()
        sliselectionPortClientsConsulterLeRapport = New DevExpress.XtraLayout.SimpleLabelItem()
        lciselectionPortClientsRapportRating = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionPortClients1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionPortClient2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionPortClientsCofaceServices = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionPortClients3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcselectionPortClientsConsulterLeRapport = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit and SuspendLayout delay validation and layout passes until every property
        ' below is set. Each call here is matched by an EndInit or ResumeLayout call at the end of
        ' the method.
        CType(lcSelectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        lcSelectionPortClientsConsulterLeRapport.SuspendLayout()
        CType(peselectionPortClientsCofaceServices.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSelectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliselectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortClientsRapportRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortClients1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortClient2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortClientsCofaceServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortClients3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionPortClientsConsulterLeRapport.SuspendLayout()
        ' The host container is suspended as well, so adding the panel does not trigger a layout
        ' pass on a half-configured strip.
        General.gfrmMainForm.kpSelection_12.SuspendLayout()
        '
        'lcSelectionPortClientsConsulterLeRapport
        '
        lcSelectionPortClientsConsulterLeRapport.AllowCustomizationMenu = False
        ' The picture and the button must be child controls of the layout control before layout
        ' items can bind to them through their Control property.
        lcSelectionPortClientsConsulterLeRapport.Controls.Add(peselectionPortClientsCofaceServices)
        lcSelectionPortClientsConsulterLeRapport.Controls.Add(sbselectionPortClientsRapportRating)
        ' Docking with Fill makes the layout control take the panel's whole client area, whatever
        ' the 1156x64 size set below.
        lcSelectionPortClientsConsulterLeRapport.Dock = System.Windows.Forms.DockStyle.Fill
        lcSelectionPortClientsConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        lcSelectionPortClientsConsulterLeRapport.Name = "lcSelectionPortClientsConsulterLeRapport"

        ' Root is the group that holds every layout item, and the layout control arranges the
        ' items through it.
        lcSelectionPortClientsConsulterLeRapport.Root = lcgSelectionPortClientsConsulterLeRapport
        lcSelectionPortClientsConsulterLeRapport.Size = New System.Drawing.Size(1156, 64)
        lcSelectionPortClientsConsulterLeRapport.TabIndex = 1
        '
        'peselectionPortClientsCofaceServices
        '
        peselectionPortClientsCofaceServices.EditValue = My.Resources.Resources.logo_ellisphere
        ' The picture sits 2 pixels inside its 201x64 layout item, at offset 957 - 955. That
        ' leaves a 2-pixel margin on each side of the 197x60 image.
        peselectionPortClientsCofaceServices.Location = New System.Drawing.Point(957, 2)
        peselectionPortClientsCofaceServices.Name = "peselectionPortClientsCofaceServices"
        peselectionPortClientsCofaceServices.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        peselectionPortClientsCofaceServices.Properties.Appearance.Options.UseBackColor = True
        peselectionPortClientsCofaceServices.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        peselectionPortClientsCofaceServices.Size = New System.Drawing.Size(197, 60)
        ' StyleController lets the layout control supply the editor's look. The button uses the
        ' same setting.
        peselectionPortClientsCofaceServices.StyleController = lcSelectionPortClientsConsulterLeRapport
        peselectionPortClientsCofaceServices.TabIndex = 5
        '
        'sbselectionPortClientsRapportRating
        '
        sbselectionPortClientsRapportRating.Location = New System.Drawing.Point(375, 12)
        sbselectionPortClientsRapportRating.Name = "sbselectionPortClientsRapportRating"
        ' The layout control places the button from its layout item, so the item's fixed 141x42
        ' size governs the final bounds, not this Size.
        sbselectionPortClientsRapportRating.Size = New System.Drawing.Size(147, 38)
        sbselectionPortClientsRapportRating.StyleController = lcSelectionPortClientsConsulterLeRapport
        sbselectionPortClientsRapportRating.TabIndex = 4
        sbselectionPortClientsRapportRating.Text = "Rapport Ellisphère"
        ' Sets a bold 8.25-point font, measured in points, with character set 0.
        sbselectionPortClientsRapportRating.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

        '
        'lcgSelectionPortClientsConsulterLeRapport
        '
        lcgSelectionPortClientsConsulterLeRapport.CustomizationFormText = "LayoutControlGroup10"
        ' With the borders and caption hidden, the group draws nothing itself. The items appear
        ' directly on the panel.
        lcgSelectionPortClientsConsulterLeRapport.GroupBordersVisible = False
        ' The six items are positioned by their Location values rather than by the order listed
        ' here. Their rectangles must tile the 1156x64 area without gaps or overlaps.
        lcgSelectionPortClientsConsulterLeRapport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {sliselectionPortClientsConsulterLeRapport, lciselectionPortClientsRapportRating, esiselectionPortClients1, esiselectionPortClient2, lciselectionPortClientsCofaceServices, esiselectionPortClients3})
        lcgSelectionPortClientsConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        lcgSelectionPortClientsConsulterLeRapport.Name = "lcgSelectionPortClientsConsulterLeRapport"
        lcgSelectionPortClientsConsulterLeRapport.Size = New System.Drawing.Size(1156, 64)
        ' Zero spacing keeps the item widths adding up exactly to 1156. Any padding would push the
        ' columns past the group's width.
        lcgSelectionPortClientsConsulterLeRapport.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgSelectionPortClientsConsulterLeRapport.Text = "lcgSelectionPortClientsConsulterLeRapport"
        lcgSelectionPortClientsConsulterLeRapport.TextVisible = False
        '
        'sliselectionPortClientsConsulterLeRapport
        '
        sliselectionPortClientsConsulterLeRapport.CustomizationFormText = "Consulter le rapport Ellisphère pour le client sélectionné : "
        sliselectionPortClientsConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        sliselectionPortClientsConsulterLeRapport.Name = "sliselectionPortClientsConsulterLeRapport"
        ' The caption takes the whole first column, x 0 to 373, at the full 64-pixel height. The
        ' text is vertically centred against the button next to it.
        sliselectionPortClientsConsulterLeRapport.Size = New System.Drawing.Size(373, 64)
        sliselectionPortClientsConsulterLeRapport.Text = "Consulter le rapport Ellisphère pour le client sélectionné : "
        ' Reserves 268x13 pixels for the caption text inside the 373-pixel-wide item.
        sliselectionPortClientsConsulterLeRapport.TextSize = New System.Drawing.Size(268, 13)
        '
        'lciselectionPortClientsRapportRating
        '
        lciselectionPortClientsRapportRating.Control = sbselectionPortClientsRapportRating
        lciselectionPortClientsRapportRating.CustomizationFormText = "LayoutControlItem1"
        ' The button column starts at x 373 and y 10, under the 10-pixel spacer
        ' esiselectionPortClients1.
        lciselectionPortClientsRapportRating.Location = New System.Drawing.Point(373, 10)
        lciselectionPortClientsRapportRating.MaxSize = New System.Drawing.Size(141, 42)
        ' Equal MinSize and MaxSize fix the item at 141x42, so the button keeps its size when the
        ' form is resized.
        lciselectionPortClientsRapportRating.MinSize = New System.Drawing.Size(141, 42)
        lciselectionPortClientsRapportRating.Name = "lciselectionPortClientsRapportRating"
        lciselectionPortClientsRapportRating.Size = New System.Drawing.Size(141, 42)
        ' With Custom constraints, the layout control applies the MinSize and MaxSize above
        ' instead of defaults from the control.
        lciselectionPortClientsRapportRating.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortClientsRapportRating.Text = "lciselectionPortClientsRapportRating"
        lciselectionPortClientsRapportRating.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortClientsRapportRating.TextToControlDistance = 0
        ' The item shows no caption and has no gap between text and control, so all 141x42 pixels
        ' go to the button.
        lciselectionPortClientsRapportRating.TextVisible = False
        '
        'esiselectionPortClients1
        '
        esiselectionPortClients1.CustomizationFormText = "esiSearchPortEnAttente4"
        ' Fills the top of the button column: 373..514 across and 0..10 down.
        esiselectionPortClients1.Location = New System.Drawing.Point(373, 0)
        esiselectionPortClients1.Name = "esiselectionPortClients1"
        esiselectionPortClients1.Size = New System.Drawing.Size(141, 10)
        esiselectionPortClients1.Text = "esiselectionPortClients1"
        esiselectionPortClients1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPortClient2
        '
        esiselectionPortClient2.CustomizationFormText = "esiFrame3PortClients1"
        ' Fills the bottom of the button column below the button. The heights add up as 10 + 42 +
        ' 12 = 64, the full strip height.
        esiselectionPortClient2.Location = New System.Drawing.Point(373, 52)
        esiselectionPortClient2.Name = "esiselectionPortClient2"
        esiselectionPortClient2.Size = New System.Drawing.Size(141, 12)
        esiselectionPortClient2.Text = "esiselectionPortClient2"
        esiselectionPortClient2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionPortClientsCofaceServices
        '
        lciselectionPortClientsCofaceServices.Control = peselectionPortClientsCofaceServices
        lciselectionPortClientsCofaceServices.CustomizationFormText = "LayoutControlItem3"
        lciselectionPortClientsCofaceServices.Location = New System.Drawing.Point(955, 0)
        ' Only a 31x31 minimum is set for the logo item. It has no maximum, unlike the button's
        ' item.
        lciselectionPortClientsCofaceServices.MinSize = New System.Drawing.Size(31, 31)
        lciselectionPortClientsCofaceServices.Name = "lciselectionPortClientsCofaceServices"
        lciselectionPortClientsCofaceServices.Size = New System.Drawing.Size(201, 64)
        lciselectionPortClientsCofaceServices.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortClientsCofaceServices.Text = "lciselectionPortClientsCofaceServices"
        lciselectionPortClientsCofaceServices.TextSize = New System.Drawing.Size(0, 0)
        lciselectionPortClientsCofaceServices.TextToControlDistance = 0
        lciselectionPortClientsCofaceServices.TextVisible = False
        '
        'esiselectionPortClients3
        '
        esiselectionPortClients3.CustomizationFormText = "esiSearchPortEnAttente45"
        ' The 441-pixel spacer spans x 514 to 955, between the button column and the logo. It
        ' keeps the logo against the right edge.
        esiselectionPortClients3.Location = New System.Drawing.Point(514, 0)
        esiselectionPortClients3.Name = "esiselectionPortClients3"
        esiselectionPortClients3.Size = New System.Drawing.Size(441, 64)
        esiselectionPortClients3.Text = "esiselectionPortClients3"
        esiselectionPortClients3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionPortClientsConsulterLeRapport
        '
        pcselectionPortClientsConsulterLeRapport.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        ' The panel supplies the border around the strip. It hosts the layout control, which fills
        ' it.
        pcselectionPortClientsConsulterLeRapport.Controls.Add(lcSelectionPortClientsConsulterLeRapport)
        pcselectionPortClientsConsulterLeRapport.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionPortClientsConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        pcselectionPortClientsConsulterLeRapport.Name = "pcselectionPortClientsConsulterLeRapport"
        pcselectionPortClientsConsulterLeRapport.Size = New System.Drawing.Size(1156, 64)
        ' The panel's TabIndex of 6 sets its tab order among the other controls in kpSelection_12.
        pcselectionPortClientsConsulterLeRapport.TabIndex = 6
        '
        'gfrmMainForm.kpSelection_12
        '
        General.gfrmMainForm.kpSelection_12.Controls.Add(pcselectionPortClientsConsulterLeRapport)

        ' Ending initialization in the same order it began lets each component apply the
        ' properties it deferred.
        CType(lcSelectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing False skips an immediate layout of the layout control. The ResumeLayout(True)
        ' calls on its parents below lay it out.
        lcSelectionPortClientsConsulterLeRapport.ResumeLayout(False)
        CType(peselectionPortClientsCofaceServices.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgSelectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliselectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortClientsRapportRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortClients1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortClient2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortClientsCofaceServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortClients3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionPortClientsConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionPortClientsConsulterLeRapport.ResumeLayout(True)
        ' Resuming the host with True performs layout now, so the docked panel is sized to the
        ' container.
        General.gfrmMainForm.kpSelection_12.ResumeLayout(True)
    End Sub

#End Region

End Module
