' Builds at runtime a one-row strip and places it in the main form's kpSelection_B2B2 container: a
' caption label at the left, a fixed-size button, a stretchable gap and a logo picture at the
' right, all arranged by a DevExpress LayoutControl. The single sub creates every component into
' the module-level WithEvents fields declared after it. All configuration is bracketed between
' BeginInit/SuspendLayout and EndInit/ResumeLayout, so the layout is computed once at the end
' rather than after each property change. The layout control is then wrapped in a borderless panel
' docked to fill the host container, and each call adds one more such panel there.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Design
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports Newtonsoft.Json


''' <summary>
''' Module members are shared, so the Friend fields below are single instances reachable from
''' anywhere in the project, and every call to the builder overwrites them.
''' </summary>
Module Recherche

#Region "Gestion du panel Rating (Coface Services)"

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only output is the new controls stored in the
    ''' module fields and attached to gfrmMainForm.kpSelection_B2B2, which must already exist before
    ''' this runs, or the SuspendLayout call on it will throw.
    ''' </summary>
    Private Sub CreerPanelSelectionSDD_B2B_Destinataires()
        ' Every component is instantiated first because the BeginInit calls that follow need live
        ' objects to cast to ISupportInitialize.
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport = New DevExpress.XtraLayout.LayoutControl
        peselectionEuroPrel_B2B_Destinataires_CofaceServices = New DevExpress.XtraEditors.PictureEdit
        sbselectionEuroPrel_B2B_Destinataires_RapportRating = New DevExpress.XtraEditors.SimpleButton
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport = New DevExpress.XtraLayout.LayoutControlGroup
        sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport = New DevExpress.XtraLayout.SimpleLabelItem
        lciselectionEuroPrel_B2B_Destinataires_RapportRating = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroPrel_B2B_Destinataires_1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiselectionEuroPrel_B2B_Destinataires_2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices = New DevExpress.XtraLayout.LayoutControlItem
        esiselectionEuroPrel_B2B_Destinataires_3 = New DevExpress.XtraLayout.EmptySpaceItem
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport = New DevExpress.XtraEditors.PanelControl
        ' BeginInit defers the library's internal validation and layout until the matching
        ' EndInit, so Root, items, sizes and locations can be assigned in any order without
        ' intermediate recalculation.
        CType(lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.SuspendLayout()
        ' For the picture editor, the initialization interface is implemented by its Properties
        ' object, not by the editor itself.
        CType(peselectionEuroPrel_B2B_Destinataires_CofaceServices.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2B_Destinataires_RapportRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2B_Destinataires_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2B_Destinataires_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2B_Destinataires_CofaceServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2B_Destinataires_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The wrapping panel and the host container are also suspended so that adding children
        ' below does not trigger a layout pass for each Controls.Add.
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.SuspendLayout()
        gfrmMainForm.kpSelection_B2B2.SuspendLayout()
        '
        'lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport
        '
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.AllowCustomizationMenu = False
        ' A control shown by a LayoutControl must both be in its Controls collection and be
        ' assigned to a LayoutControlItem; the pairing is made further down through each item's
        ' Control property.
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Controls.Add(peselectionEuroPrel_B2B_Destinataires_CofaceServices)
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Controls.Add(sbselectionEuroPrel_B2B_Destinataires_RapportRating)
        ' Fill docking makes the layout control follow the panel's size at run time; the explicit
        ' 1156x64 size only fixes the starting geometry that the item locations below are computed
        ' against.
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Dock = System.Windows.Forms.DockStyle.Fill
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Name = "lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport"
        ' The root group is the container of all six layout items; without it the items added
        ' later would have no parent in this layout control.
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Root = lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport
        ' The width 1156 equals the sum of the four columns of items: 373 (label) + 141 (button
        ' column) + 441 (gap) + 201 (picture) = 1156, and 64 is the height shared by the group and
        ' the panel.
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Size = New System.Drawing.Size(1156, 64)
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.TabIndex = 1
        '
        'peselectionEuroPrel_B2B_Destinataires_CofaceServices
        '
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.EditValue = My.Resources.Resources.logo_ellisphere
        ' The picture sits 2 pixels inside its layout item at (955, 0): 955 + 2 = 957, and the
        ' size 197x60 is the item's 201x64 minus 2 pixels on each side.
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.Location = New System.Drawing.Point(957, 2)
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.Name = "peselectionEuroPrel_B2B_Destinataires_CofaceServices"
        ' A transparent back color only takes effect because UseBackColor is switched on in the
        ' next line; with no border the logo blends into the panel.
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.Properties.Appearance.Options.UseBackColor = True
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.Size = New System.Drawing.Size(197, 60)
        ' Using the layout control as style controller lets it drive the editor's appearance and
        ' sizing instead of the editor's own defaults.
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.StyleController = lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport
        peselectionEuroPrel_B2B_Destinataires_CofaceServices.TabIndex = 5
        '
        'sbselectionEuroPrel_B2B_Destinataires_RapportRating
        '
        sbselectionEuroPrel_B2B_Destinataires_RapportRating.Location = New System.Drawing.Point(375, 12)
        sbselectionEuroPrel_B2B_Destinataires_RapportRating.Name = "sbselectionEuroPrel_B2B_Destinataires_RapportRating"
        ' Same 2-pixel inset as the picture: the item is at (373, 10) sized 141x42, so the button
        ' is at (375, 12) and measures 137x38.
        sbselectionEuroPrel_B2B_Destinataires_RapportRating.Size = New System.Drawing.Size(137, 38)
        sbselectionEuroPrel_B2B_Destinataires_RapportRating.StyleController = lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport
        sbselectionEuroPrel_B2B_Destinataires_RapportRating.TabIndex = 4
        ' The last font argument is the GDI character set, 0 meaning the default ANSI set; 9
        ' points bold is applied to this button only.
        sbselectionEuroPrel_B2B_Destinataires_RapportRating.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sbselectionEuroPrel_B2B_Destinataires_RapportRating.Text = "Rapport Ellisphère"
        '
        'lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport
        '
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.CustomizationFormText = "LayoutControlGroup10"
        ' Hiding the group borders and, further down, setting spacing to zero keeps the items
        ' flush with the control edges, so the column widths add up exactly to 1156.
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.GroupBordersVisible = False
        ' Item positions come from each item's Location set below, which tile the 1156x64 area:
        ' the label spans x 0 to 373 at full height; the column from 373 to 514 stacks a 10-high
        ' gap, the 42-high button item and a 12-high gap (10 + 42 + 12 = 64); a gap fills 514 to
        ' 955; the picture fills 955 to 1156.
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, lciselectionEuroPrel_B2B_Destinataires_RapportRating, esiselectionEuroPrel_B2B_Destinataires_1, esiselectionEuroPrel_B2B_Destinataires_2, lciselectionEuroPrel_B2B_Destinataires_CofaceServices, esiselectionEuroPrel_B2B_Destinataires_3})
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Name = "lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport"
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Size = New System.Drawing.Size(1156, 64)
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Text = "lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport"
        ' Hiding the group caption avoids a header row that would push every item down.
        lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.TextVisible = False
        '
        'sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport
        '
        sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.CustomizationFormText = "Consulter le rapport Ellisphère pour le client sélectionné : "
        sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Name = "sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport"
        ' The label item is 373 wide while its measured text needs only 268x13, leaving room so
        ' the text is not clipped.
        sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Size = New System.Drawing.Size(373, 64)
        sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Text = "Consulter le rapport Ellisphère pour le client sélectionné : "
        sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.TextSize = New System.Drawing.Size(268, 13)
        '
        'lciselectionEuroPrel_B2B_Destinataires_RapportRating
        '
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.Control = sbselectionEuroPrel_B2B_Destinataires_RapportRating
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.CustomizationFormText = "LayoutControlItem1"
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.Location = New System.Drawing.Point(373, 10)
        ' Equal minimum, maximum and current sizes with custom constraints pin the button item at
        ' 141x42, so when the panel is resized the width change is absorbed by the other items,
        ' never by this one.
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.MaxSize = New System.Drawing.Size(141, 42)
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.MinSize = New System.Drawing.Size(141, 42)
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.Name = "lciselectionEuroPrel_B2B_Destinataires_RapportRating"
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.Size = New System.Drawing.Size(141, 42)
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.Text = "lciselectionEuroPrel_B2B_Destinataires_RapportRating"
        ' Zero text size, zero text distance and a hidden caption give the whole item area to the
        ' button, which is why the only offset is the 2-pixel inset.
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.TextToControlDistance = 0
        lciselectionEuroPrel_B2B_Destinataires_RapportRating.TextVisible = False
        '
        'esiselectionEuroPrel_B2B_Destinataires_1
        '
        esiselectionEuroPrel_B2B_Destinataires_1.CustomizationFormText = "esiSearchPortEnAttente4"
        ' The 10-pixel gap above the button centres the 42-high button vertically with the
        ' 12-pixel gap below it in the 64-high row.
        esiselectionEuroPrel_B2B_Destinataires_1.Location = New System.Drawing.Point(373, 0)
        esiselectionEuroPrel_B2B_Destinataires_1.Name = "esiselectionEuroPrel_B2B_Destinataires_1"
        esiselectionEuroPrel_B2B_Destinataires_1.Size = New System.Drawing.Size(141, 10)
        esiselectionEuroPrel_B2B_Destinataires_1.Text = "esiselectionEuroPrel_B2B_Destinataires_1"
        esiselectionEuroPrel_B2B_Destinataires_1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrel_B2B_Destinataires_2
        '
        esiselectionEuroPrel_B2B_Destinataires_2.CustomizationFormText = "esiFrame3EuroPrel_B2B_Destinataires_1"
        ' Placed at y 52, which is 10 + 42, directly under the button item, closing the column to
        ' the full height of 64.
        esiselectionEuroPrel_B2B_Destinataires_2.Location = New System.Drawing.Point(373, 52)
        esiselectionEuroPrel_B2B_Destinataires_2.Name = "esiselectionEuroPrel_B2B_Destinataires_2"
        esiselectionEuroPrel_B2B_Destinataires_2.Size = New System.Drawing.Size(141, 12)
        esiselectionEuroPrel_B2B_Destinataires_2.Text = "esiselectionEuroPrel_B2B_Destinataires_2"
        esiselectionEuroPrel_B2B_Destinataires_2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionEuroPrel_B2B_Destinataires_CofaceServices
        '
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.Control = peselectionEuroPrel_B2B_Destinataires_CofaceServices
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.CustomizationFormText = "LayoutControlItem3"
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.Location = New System.Drawing.Point(955, 0)
        ' Only a 31x31 minimum is given and no maximum, so this item may grow or shrink with the
        ' panel while still keeping the picture visible.
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.MinSize = New System.Drawing.Size(31, 31)
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.Name = "lciselectionEuroPrel_B2B_Destinataires_CofaceServices"
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.Size = New System.Drawing.Size(201, 64)
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.Text = "lciselectionEuroPrel_B2B_Destinataires_CofaceServices"
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.TextToControlDistance = 0
        lciselectionEuroPrel_B2B_Destinataires_CofaceServices.TextVisible = False
        '
        'esiselectionEuroPrel_B2B_Destinataires_3
        '
        esiselectionEuroPrel_B2B_Destinataires_3.CustomizationFormText = "esiSearchPortEnAttente45"
        ' Starts at x 514 (373 + 141), right after the button column, and its width 441 is what
        ' remains up to the picture at x 955.
        esiselectionEuroPrel_B2B_Destinataires_3.Location = New System.Drawing.Point(514, 0)
        esiselectionEuroPrel_B2B_Destinataires_3.Name = "esiselectionEuroPrel_B2B_Destinataires_3"
        esiselectionEuroPrel_B2B_Destinataires_3.Size = New System.Drawing.Size(441, 64)
        esiselectionEuroPrel_B2B_Destinataires_3.Text = "esiselectionEuroPrel_B2B_Destinataires_3"
        esiselectionEuroPrel_B2B_Destinataires_3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport
        '
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Controls.Add(lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport)
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Name = "pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport"
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.Size = New System.Drawing.Size(1156, 64)
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.TabIndex = 6
        '
        'kpSelection_B2B2
        '
        gfrmMainForm.kpSelection_B2B2.Controls.Add(pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport)
        ' EndInit runs in the same order as BeginInit and only after the panel has been added to
        ' the host, so all items are fully configured when the layout is first computed.
        CType(lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        ' Inner containers resume with False so they do not lay out on their own; the final
        ' ResumeLayout(True) on the host performs the single layout pass that reaches all
        ' children.
        lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.ResumeLayout(False)
        CType(peselectionEuroPrel_B2B_Destinataires_CofaceServices.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2B_Destinataires_RapportRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2B_Destinataires_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2B_Destinataires_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2B_Destinataires_CofaceServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2B_Destinataires_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport.ResumeLayout(False)
        gfrmMainForm.kpSelection_B2B2.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' These fields are filled only by the builder above and replaced on every call; WithEvents
    ''' lets handlers declared with Handles on them reattach automatically when a new instance is
    ''' assigned.
    ''' </summary>
    Friend WithEvents lcSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents peselectionEuroPrel_B2B_Destinataires_CofaceServices As PictureEdit
    ''' <summary>
    ''' The button is the only interactive control in the strip; the label, gaps and picture are
    ''' display-only.
    ''' </summary>
    Friend WithEvents sbselectionEuroPrel_B2B_Destinataires_RapportRating As SimpleButton
    Friend WithEvents lcgSelectionEuroPrel_B2B_Destinataires_ConsulterLeRapport As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents sliselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lciselectionEuroPrel_B2B_Destinataires_RapportRating As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The three empty space items are numbered by position: 1 above the button, 2 below it, 3
    ''' between the button column and the picture.
    ''' </summary>
    Friend WithEvents esiselectionEuroPrel_B2B_Destinataires_1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrel_B2B_Destinataires_2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrel_B2B_Destinataires_CofaceServices As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2B_Destinataires_3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrel_B2B_Destinataires_ConsulterLeRapport As PanelControl

#End Region

End Module
