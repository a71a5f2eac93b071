' Builds, entirely in code, the panel that shows a client portfolio's risk summary and docks it
' into the main form's kpSelection_15 page. The routine creates every control and layout item and
' wires them into a tree: a PanelControl holds a LayoutControl. That LayoutControl's root group
' arranges a bold index label, an image editor, a collapsible group of three value rows, and
' empty-space fillers. All configuration sits between BeginInit/SuspendLayout and the matching
' EndInit/ResumeLayout, so the DevExpress layout engine settles positions once at the end. The
' controls are kept in variables declared outside this routine, so they outlive the call.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports DevExpress
Imports System.Windows.Forms

Partial Module Recherche


    ''' <summary>
    ''' Creates, configures and attaches the risk panel in one pass, so the steps must stay in this
    ''' order: create, begin init, set properties, attach, end init.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePORT_RISQUE_CLIENT()

        'Création 
        lcselectionPortGestionRisqueClient = New LayoutControl
        ' Each assignment replaces whatever the variable held before, so a second call builds a
        ' fresh set of controls and adds another panel to kpSelection_15.
        lblselectionPortGestionRisqueClientEncoursNonEvalues = New LabelControl
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus = New LabelControl
        lblselectionPortGestionRisqueClientEncoursNonRemis = New LabelControl
        peselectionPortGestionRisqueClientBarreRisque = New PictureEdit
        lblselectionPortGestionRisqueClientIndicePondere = New LabelControl
        lcgselectionPortGestionRisqueClient = New LayoutControlGroup
        lciselectionPortGestionRisqueClientIndicePondere = New LayoutControlItem
        lciselectionPortGestionRisqueClientBarreRisque = New LayoutControlItem
        lcgselectionPortGestionRisqueClientEncoursTotal = New LayoutControlGroup
        lciselectionPortGestionRisqueClientEncoursNonRemis = New LayoutControlItem
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus = New LayoutControlItem
        lciselectionPortGestionRisqueClientEncoursNonEvalues = New LayoutControlItem
        esiselectionPortGestionRisqueClient1 = New EmptySpaceItem
        esiselectionPortGestionRisqueClient2 = New EmptySpaceItem
        esiselectionPortGestionRisqueClient3 = New EmptySpaceItem
        esiselectionPortGestionRisqueClient4 = New EmptySpaceItem
        pcselectionPortGestionRisqueClient = New PanelControl
 
        'Début initialisation des objets 
        CType(lcselectionPortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout comes after BeginInit so that neither the component's init logic nor
        ' WinForms layout reacts to the many property changes below.
        lcselectionPortGestionRisqueClient.SuspendLayout()
        ' The PictureEdit's Properties object implements ISupportInitialize on its own, so it
        ' needs its own BeginInit alongside the control's.
        CType(peselectionPortGestionRisqueClientBarreRisque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionPortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortGestionRisqueClientIndicePondere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortGestionRisqueClientBarreRisque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionPortGestionRisqueClientEncoursTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortGestionRisqueClientEncoursNonRemis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionPortGestionRisqueClientEncoursNonEvalues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortGestionRisqueClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortGestionRisqueClient2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortGestionRisqueClient3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionPortGestionRisqueClient4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionPortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel is suspended because the layout control is added to it further down; without
        ' this, that Add would trigger a layout pass on half-built children.
        pcselectionPortGestionRisqueClient.SuspendLayout()
        ' The host page is suspended too, since the finished panel is added to it before
        ' initialization ends.
        gfrmMainForm.kpSelection_15.SuspendLayout()

        '
        'lcselectionPortGestionRisqueClient
        '
        lcselectionPortGestionRisqueClient.AllowCustomizationMenu = False
        ' Only the five real controls go into Controls; layout items, groups and empty spaces are
        ' not controls and are placed through the groups' Items lists instead.
        lcselectionPortGestionRisqueClient.Controls.Add(lblselectionPortGestionRisqueClientEncoursNonEvalues)
        lcselectionPortGestionRisqueClient.Controls.Add(lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus)
        lcselectionPortGestionRisqueClient.Controls.Add(lblselectionPortGestionRisqueClientEncoursNonRemis)
        lcselectionPortGestionRisqueClient.Controls.Add(peselectionPortGestionRisqueClientBarreRisque)
        lcselectionPortGestionRisqueClient.Controls.Add(lblselectionPortGestionRisqueClientIndicePondere)
        ' Docked to Fill, so the 1144x126 size below is only the starting size that the layout
        ' items were computed against.
        lcselectionPortGestionRisqueClient.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionPortGestionRisqueClient.Location = New System.Drawing.Point(0, 0)
        lcselectionPortGestionRisqueClient.Name = "lcselectionPortGestionRisqueClient"
        ' Assigning Root links the group tree to this control; without it none of the layout items
        ' below would position anything.
        lcselectionPortGestionRisqueClient.Root = lcgselectionPortGestionRisqueClient
        lcselectionPortGestionRisqueClient.Size = New System.Drawing.Size(1144, 126)
        lcselectionPortGestionRisqueClient.TabIndex = 1
        lcselectionPortGestionRisqueClient.Text = "lcselectionPortEncours"
        '
        'lblselectionPortGestionRisqueClientEncoursNonEvalues
        '
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Appearance.Options.UseTextOptions = True
        ' Right alignment keeps the text of the three value labels flush against the same right
        ' edge, since they share the same width and column.
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        ' Locations of controls inside a LayoutControl follow from their layout items. Here x 17
        ' and y 54, 74, 94 match rows spaced 20 apart inside the group that starts at y 24.
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Location = New System.Drawing.Point(17, 94)
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Name = "lblselectionPortGestionRisqueClientEncoursNonEvalues"
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Size = New System.Drawing.Size(152, 20)
        ' StyleController makes the label take its look from the layout control rather than from
        ' its own defaults.
        lblselectionPortGestionRisqueClientEncoursNonEvalues.StyleController = lcselectionPortGestionRisqueClient
        lblselectionPortGestionRisqueClientEncoursNonEvalues.TabIndex = 8
        ' Each value label starts out showing N.C, the same text used in the group caption.
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Text = "N.C"
        '
        'lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus
        '
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Appearance.Options.UseTextOptions = True
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Location = New System.Drawing.Point(17, 74)
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Name = "lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus"
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Size = New System.Drawing.Size(152, 20)
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.StyleController = lcselectionPortGestionRisqueClient
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.TabIndex = 7
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Text = "N.C"
        '
        'lblselectionPortGestionRisqueClientEncoursNonRemis
        '
        lblselectionPortGestionRisqueClientEncoursNonRemis.Appearance.Options.UseTextOptions = True
        lblselectionPortGestionRisqueClientEncoursNonRemis.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblselectionPortGestionRisqueClientEncoursNonRemis.Location = New System.Drawing.Point(17, 54)
        lblselectionPortGestionRisqueClientEncoursNonRemis.Name = "lblselectionPortGestionRisqueClientEncoursNonRemis"
        lblselectionPortGestionRisqueClientEncoursNonRemis.Size = New System.Drawing.Size(152, 20)
        lblselectionPortGestionRisqueClientEncoursNonRemis.StyleController = lcselectionPortGestionRisqueClient
        lblselectionPortGestionRisqueClientEncoursNonRemis.TabIndex = 6
        lblselectionPortGestionRisqueClientEncoursNonRemis.Text = "N.C"
        '
        'peselectionPortGestionRisqueClientBarreRisque
        '
        peselectionPortGestionRisqueClientBarreRisque.EditValue = My.Resources.Resources.coface_barre
        ' x 464 is the image item's start at 462 plus its 2-pixel padding, and 230x122 is the
        ' item's 234x126 minus 2 on each side.
        peselectionPortGestionRisqueClientBarreRisque.Location = New System.Drawing.Point(464, 2)
        peselectionPortGestionRisqueClientBarreRisque.Name = "peselectionPortGestionRisqueClientBarreRisque"
        peselectionPortGestionRisqueClientBarreRisque.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        peselectionPortGestionRisqueClientBarreRisque.Properties.Appearance.Options.UseBackColor = True
        peselectionPortGestionRisqueClientBarreRisque.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' A single space as NullText shows a blank editor instead of the default null caption if
        ' EditValue is ever Nothing.
        peselectionPortGestionRisqueClientBarreRisque.Properties.NullText = " "
        peselectionPortGestionRisqueClientBarreRisque.Size = New System.Drawing.Size(230, 122)
        ' MinimumSize holds the image at 230 wide so the layout cannot squeeze it narrower; height
        ' is left free with 0.
        peselectionPortGestionRisqueClientBarreRisque.MinimumSize = New System.Drawing.Size(230, 0)
        peselectionPortGestionRisqueClientBarreRisque.StyleController = lcselectionPortGestionRisqueClient
        peselectionPortGestionRisqueClientBarreRisque.TabIndex = 5
        '
        'lblselectionPortGestionRisqueClientIndicePondere
        '
        lblselectionPortGestionRisqueClientIndicePondere.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblselectionPortGestionRisqueClientIndicePondere.Appearance.Options.UseFont = True
        ' Trace: item padding left 5 plus caption width 162 plus a small gap gives x 171. The
        ' width is 462 minus 171 minus the 2-pixel right padding, giving 289. The height is 24
        ' minus 2 top and 2 bottom, giving 20.
        lblselectionPortGestionRisqueClientIndicePondere.Location = New System.Drawing.Point(171, 2)
        lblselectionPortGestionRisqueClientIndicePondere.Name = "lblselectionPortGestionRisqueClientIndicePondere"
        lblselectionPortGestionRisqueClientIndicePondere.Size = New System.Drawing.Size(289, 20)
        lblselectionPortGestionRisqueClientIndicePondere.StyleController = lcselectionPortGestionRisqueClient
        lblselectionPortGestionRisqueClientIndicePondere.TabIndex = 4
        lblselectionPortGestionRisqueClientIndicePondere.Text = "N.C"
        '
        'lcgselectionPortGestionRisqueClient
        '
        lcgselectionPortGestionRisqueClient.CustomizationFormText = "Root"
        ' Hiding the root's borders and caption lets the content start at the very top-left of the
        ' panel.
        lcgselectionPortGestionRisqueClient.GroupBordersVisible = False
        ' Root columns trace as 462 (index and group) + 234 (image) + 448 (filler) = 1144. The
        ' left column's height is 24 (index) + 101 (group) + 1 (filler) = 126, both matching the
        ' root size.
        lcgselectionPortGestionRisqueClient.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionPortGestionRisqueClientIndicePondere, lciselectionPortGestionRisqueClientBarreRisque, lcgselectionPortGestionRisqueClientEncoursTotal, esiselectionPortGestionRisqueClient3, esiselectionPortGestionRisqueClient4})
        lcgselectionPortGestionRisqueClient.Location = New System.Drawing.Point(0, 0)
        lcgselectionPortGestionRisqueClient.Name = "Root"
        lcgselectionPortGestionRisqueClient.Size = New System.Drawing.Size(1144, 126)
        ' Zero spacing lets the child items touch exactly, which the sums above depend on.
        lcgselectionPortGestionRisqueClient.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionPortGestionRisqueClient.Text = "Root"
        lcgselectionPortGestionRisqueClient.TextVisible = False
        '
        'lciselectionPortGestionRisqueClientIndicePondere
        '
        lciselectionPortGestionRisqueClientIndicePondere.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciselectionPortGestionRisqueClientIndicePondere.AppearanceItemCaption.Options.UseFont = True
        lciselectionPortGestionRisqueClientIndicePondere.Control = lblselectionPortGestionRisqueClientIndicePondere
        lciselectionPortGestionRisqueClientIndicePondere.CustomizationFormText = "Indice pondéré de l'encours :"
        lciselectionPortGestionRisqueClientIndicePondere.Location = New System.Drawing.Point(0, 0)
        ' MinSize 184 wide keeps at least the 162-pixel caption plus padding visible when the
        ' panel narrows.
        lciselectionPortGestionRisqueClientIndicePondere.MinSize = New System.Drawing.Size(184, 24)
        lciselectionPortGestionRisqueClientIndicePondere.Name = "lciselectionPortGestionRisqueClientIndicePondere"
        lciselectionPortGestionRisqueClientIndicePondere.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionPortGestionRisqueClientIndicePondere.Size = New System.Drawing.Size(462, 24)
        ' Custom constraints are needed for the MinSize just set to take effect instead of the
        ' defaults derived from the control.
        lciselectionPortGestionRisqueClientIndicePondere.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortGestionRisqueClientIndicePondere.Text = "Indice pondéré de l'encours :"
        ' A caption width of 162 is also used by the three rows in the group, so all captions end
        ' at the same column and their values line up.
        lciselectionPortGestionRisqueClientIndicePondere.TextSize = New System.Drawing.Size(162, 13)
        '
        'lciselectionPortGestionRisqueClientBarreRisque
        '
        lciselectionPortGestionRisqueClientBarreRisque.Control = peselectionPortGestionRisqueClientBarreRisque
        lciselectionPortGestionRisqueClientBarreRisque.CustomizationFormText = "lciselectionPortGestionRisqueClientBarreRisque"
        lciselectionPortGestionRisqueClientBarreRisque.Location = New System.Drawing.Point(462, 0)
        lciselectionPortGestionRisqueClientBarreRisque.Name = "lciselectionPortGestionRisqueClientBarreRisque"
        lciselectionPortGestionRisqueClientBarreRisque.Size = New System.Drawing.Size(234, 126)
        lciselectionPortGestionRisqueClientBarreRisque.Text = "lciselectionPortGestionRisqueClientBarreRisque"
        lciselectionPortGestionRisqueClientBarreRisque.TextSize = New System.Drawing.Size(0, 0)
        ' With no caption and no gap, the item's whole area less padding goes to the image.
        lciselectionPortGestionRisqueClientBarreRisque.TextToControlDistance = 0
        lciselectionPortGestionRisqueClientBarreRisque.TextVisible = False
        '
        'lcgselectionPortGestionRisqueClientEncoursTotal
        '
        lcgselectionPortGestionRisqueClientEncoursTotal.CustomizationFormText = "Encours total de N.C dont :"
        lcgselectionPortGestionRisqueClientEncoursTotal.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' The expand button, placed after the caption text, lets the user collapse the three
        ' detail rows, leaving only the group header.
        lcgselectionPortGestionRisqueClientEncoursTotal.ExpandButtonVisible = True
        ' Layout inside the group is two columns: the three rows plus a 7-pixel filler stacked on
        ' the left (0–328), and one filler on the right (328–438).
        lcgselectionPortGestionRisqueClientEncoursTotal.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionPortGestionRisqueClientEncoursNonRemis, lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus, lciselectionPortGestionRisqueClientEncoursNonEvalues, esiselectionPortGestionRisqueClient1, esiselectionPortGestionRisqueClient2})
        lcgselectionPortGestionRisqueClientEncoursTotal.Location = New System.Drawing.Point(0, 24)
        lcgselectionPortGestionRisqueClientEncoursTotal.Name = "lcgselectionPortGestionRisqueClientEncoursTotal"
        ' Padding of 9 left and right and 1 top and bottom frames the rows inside the group
        ' border.
        lcgselectionPortGestionRisqueClientEncoursTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgselectionPortGestionRisqueClientEncoursTotal.Size = New System.Drawing.Size(462, 101)
        lcgselectionPortGestionRisqueClientEncoursTotal.Text = "Encours total de N.C dont :"
        '
        'lciselectionPortGestionRisqueClientEncoursNonRemis
        '
        lciselectionPortGestionRisqueClientEncoursNonRemis.Control = lblselectionPortGestionRisqueClientEncoursNonRemis
        lciselectionPortGestionRisqueClientEncoursNonRemis.CustomizationFormText = "EUR  non remis"
        lciselectionPortGestionRisqueClientEncoursNonRemis.Location = New System.Drawing.Point(0, 0)
        ' MaxSize equal to MinSize fixes this row at exactly 328x20, so it never stretches when
        ' the group widens.
        lciselectionPortGestionRisqueClientEncoursNonRemis.MaxSize = New System.Drawing.Size(328, 20)
        lciselectionPortGestionRisqueClientEncoursNonRemis.MinSize = New System.Drawing.Size(328, 20)
        lciselectionPortGestionRisqueClientEncoursNonRemis.Name = "lciselectionPortGestionRisqueClientEncoursNonRemis"
        ' Padding of 5 left and right, with none vertically, lets the rows sit directly on top of
        ' each other at 20-pixel steps.
        lciselectionPortGestionRisqueClientEncoursNonRemis.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciselectionPortGestionRisqueClientEncoursNonRemis.Size = New System.Drawing.Size(328, 20)
        lciselectionPortGestionRisqueClientEncoursNonRemis.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortGestionRisqueClientEncoursNonRemis.Text = "EUR  non remis"
        ' The caption is placed left of the value, so each row reads caption then right-aligned
        ' value.
        lciselectionPortGestionRisqueClientEncoursNonRemis.TextLocation = DevExpress.Utils.Locations.Left
        lciselectionPortGestionRisqueClientEncoursNonRemis.TextSize = New System.Drawing.Size(162, 13)
        '
        'lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus
        '
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Control = lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.CustomizationFormText = "EUR  remis et non échus"
        ' y 20 stacks this row directly under the first one (0 + 20).
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Location = New System.Drawing.Point(0, 20)
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.MaxSize = New System.Drawing.Size(328, 20)
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.MinSize = New System.Drawing.Size(328, 20)
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Name = "lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus"
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Size = New System.Drawing.Size(328, 20)
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Text = "EUR  remis et non échus"
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.TextLocation = DevExpress.Utils.Locations.Left
        lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus.TextSize = New System.Drawing.Size(162, 13)
        '
        'lciselectionPortGestionRisqueClientEncoursNonEvalues
        '
        lciselectionPortGestionRisqueClientEncoursNonEvalues.Control = lblselectionPortGestionRisqueClientEncoursNonEvalues
        lciselectionPortGestionRisqueClientEncoursNonEvalues.CustomizationFormText = "lciselectionPortGestionRisqueClientEncoursNonEvalues"
        lciselectionPortGestionRisqueClientEncoursNonEvalues.Location = New System.Drawing.Point(0, 40)
        ' This row differs from its two siblings. Its MaxSize has width 0, which leaves width
        ' unbounded, and only the height is held at 20. Its MinSize allows shrinking to 83.
        lciselectionPortGestionRisqueClientEncoursNonEvalues.MaxSize = New System.Drawing.Size(0, 20)
        lciselectionPortGestionRisqueClientEncoursNonEvalues.MinSize = New System.Drawing.Size(83, 20)
        lciselectionPortGestionRisqueClientEncoursNonEvalues.Name = "lciselectionPortGestionRisqueClientEncoursNonEvalues"
        lciselectionPortGestionRisqueClientEncoursNonEvalues.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciselectionPortGestionRisqueClientEncoursNonEvalues.Size = New System.Drawing.Size(328, 20)
        lciselectionPortGestionRisqueClientEncoursNonEvalues.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The visible caption differs from CustomizationFormText, which keeps the item's name;
        ' only Text is shown on the form.
        lciselectionPortGestionRisqueClientEncoursNonEvalues.Text = "EUR  non évalués"
        lciselectionPortGestionRisqueClientEncoursNonEvalues.TextLocation = DevExpress.Utils.Locations.Left
        lciselectionPortGestionRisqueClientEncoursNonEvalues.TextSize = New System.Drawing.Size(162, 13)
        '
        'esiselectionPortGestionRisqueClient1
        '
        esiselectionPortGestionRisqueClient1.CustomizationFormText = "esiselectionPortGestionRisqueClient1"
        ' Below the three rows at y 60 (0, 20, 40 plus 20), a 7-pixel filler brings the left
        ' column to 67, the height of the group's contents.
        esiselectionPortGestionRisqueClient1.Location = New System.Drawing.Point(0, 60)
        ' A 1x1 minimum under custom constraints lets this filler shrink almost to nothing instead
        ' of keeping its default minimum.
        esiselectionPortGestionRisqueClient1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionPortGestionRisqueClient1.Name = "esiselectionPortGestionRisqueClient1"
        esiselectionPortGestionRisqueClient1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        esiselectionPortGestionRisqueClient1.Size = New System.Drawing.Size(328, 7)
        esiselectionPortGestionRisqueClient1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPortGestionRisqueClient1.Text = "esiselectionPortGestionRisqueClient1"
        esiselectionPortGestionRisqueClient1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPortGestionRisqueClient2
        '
        esiselectionPortGestionRisqueClient2.CustomizationFormText = "esiselectionPortGestionRisqueClient2"
        ' Starting at x 328 right after the fixed-width rows, this filler spans the full 67-pixel
        ' height. The group's content width becomes 328 + 110 = 438.
        esiselectionPortGestionRisqueClient2.Location = New System.Drawing.Point(328, 0)
        ' A minimum of 110 wide and 30 high keeps a gap between the value column and the group's
        ' right border.
        esiselectionPortGestionRisqueClient2.MinSize = New System.Drawing.Size(110, 30)
        esiselectionPortGestionRisqueClient2.Name = "esiselectionPortGestionRisqueClient2"
        esiselectionPortGestionRisqueClient2.Size = New System.Drawing.Size(110, 67)
        esiselectionPortGestionRisqueClient2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPortGestionRisqueClient2.Text = "esiselectionPortGestionRisqueClient2"
        esiselectionPortGestionRisqueClient2.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPortGestionRisqueClient3
        '
        esiselectionPortGestionRisqueClient3.CustomizationFormText = "esiselectionPortGestionRisqueClient3"
        ' Located at x 696 (462 + 234), right of the image, it covers the remaining 448 pixels up
        ' to the root's right edge at 1144.
        esiselectionPortGestionRisqueClient3.Location = New System.Drawing.Point(696, 0)
        esiselectionPortGestionRisqueClient3.Name = "esiselectionPortGestionRisqueClient3"
        esiselectionPortGestionRisqueClient3.Size = New System.Drawing.Size(448, 126)
        esiselectionPortGestionRisqueClient3.Text = "esiselectionPortGestionRisqueClient3"
        esiselectionPortGestionRisqueClient3.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionPortGestionRisqueClient4
        '
        esiselectionPortGestionRisqueClient4.CustomizationFormText = "EmptySpaceItem1"
        ' A 1-pixel row at y 125 closes the left column so that 24 + 101 + 1 equals the root's 126
        ' height.
        esiselectionPortGestionRisqueClient4.Location = New System.Drawing.Point(0, 125)
        esiselectionPortGestionRisqueClient4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionPortGestionRisqueClient4.Name = "esiselectionPortGestionRisqueClient4"
        esiselectionPortGestionRisqueClient4.Size = New System.Drawing.Size(462, 1)
        ' Custom constraints with a 1x1 minimum let it keep that single pixel; defaults would
        ' force a larger empty row.
        esiselectionPortGestionRisqueClient4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionPortGestionRisqueClient4.Text = "esiselectionPortGestionRisqueClient4"
        esiselectionPortGestionRisqueClient4.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionPortGestionRisqueClient
        '
        pcselectionPortGestionRisqueClient.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is the only direct parent of the layout control, and it is the one object
        ' later attached to the main form.
        pcselectionPortGestionRisqueClient.Controls.Add(lcselectionPortGestionRisqueClient)
        pcselectionPortGestionRisqueClient.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionPortGestionRisqueClient.Location = New System.Drawing.Point(0, 0)
        pcselectionPortGestionRisqueClient.Name = "pcselectionPortGestionRisqueClient"
        pcselectionPortGestionRisqueClient.Size = New System.Drawing.Size(1144, 126)
        ' The panel's own TabIndex is 9, after the layout control's 1 and the labels' 4 to 8.
        pcselectionPortGestionRisqueClient.TabIndex = 9
 
        ' Attaching happens before any EndInit, so the host receives a panel still in init state.
        ' The final ResumeLayout on the host then lays everything out together.
        gfrmMainForm.kpSelection_15.Controls.Add(pcselectionPortGestionRisqueClient)

        'Fin initiallisation des objets
        CType(lcselectionPortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts suspension without an immediate layout, because the final pass
        ' on the host below lays out the whole tree anyway.
        lcselectionPortGestionRisqueClient.ResumeLayout(False)
        ' Each EndInit pairs with a BeginInit above; an object left unbalanced would stay in init
        ' state and ignore later layout changes.
        CType(peselectionPortGestionRisqueClientBarreRisque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortGestionRisqueClientIndicePondere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortGestionRisqueClientBarreRisque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionPortGestionRisqueClientEncoursTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortGestionRisqueClientEncoursNonRemis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionPortGestionRisqueClientEncoursNonEvalues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortGestionRisqueClient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortGestionRisqueClient2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortGestionRisqueClient3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionPortGestionRisqueClient4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionPortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        ' Same reasoning as for the layout control: the panel defers its layout to the host's
        ' final pass.
        pcselectionPortGestionRisqueClient.ResumeLayout(False)
        ' ResumeLayout(True) on the host runs the pending layout at once, so the docked panel and
        ' its items get their real sizes before the page is shown.
        gfrmMainForm.kpSelection_15.ResumeLayout(True)

    End Sub

End Module
