' Builds the SDD_B2B Destinataires detail panel in code and docks it into the main form's
' kpFrame3_B2B2 container. One routine creates every control into module-level fields of Details.
' It brackets all configuration between BeginInit/SuspendLayout calls and the matching
' EndInit/ResumeLayout calls, so nothing is laid out until the tree is complete. The LayoutControl
' splits the panel into three columns: a group of read-only labels for the selected destinataire,
' a group holding a scale image above a six-series bar chart, and a card-style grid showing one
' bank account per card with a navigator. No data source and no label text are assigned here, so
' the chart and grid rely on data exposing the column names set on the series and grid columns.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout
Imports TurboDLL

Partial Module Details

#Region "PRELEVELEMENTS SEPA SDD B2B"

    ''' <summary>
    ''' Takes no input and returns nothing; its whole effect is the control tree it builds and
    ''' attaches. Each call assigns fresh instances to the module-level fields and adds one more
    ''' panel to kpFrame3_B2B2, so the fields always point at the most recent build. Because it adds
    ''' controls to gfrmMainForm, it must run on the thread that owns that form, as WinForms
    ''' requires.
    ''' </summary>
    Sub CreerDetailSDD_B2B_DESTINATAIRES()

        ' The chart sub-objects are locals, so once the method returns they are reachable only
        ' through the chart's Diagram and Series. Each of the six series gets its own gradient
        ' option, series, label and view object rather than shared ones, so any one series can be
        ' restyled without touching the others.
        Dim rgfFrame3SDD_B2BDestinataireGradient As New RectangleGradientFillOptions
        Dim srsFrame3SDD_B2BDestinataireSerie1 As New Series
        Dim labFrame3SDD_B2BDestinataireSerie1 As New SideBySideBarSeriesLabel
        Dim sbsvFrame3SDD_B2BDestinataireSerie1 As New SideBySideBarSeriesView
        Dim rgfFrame3SDD_B2BDestinataireGradient2 As New RectangleGradientFillOptions
        Dim srsFrame3SDD_B2BDestinataireSerie2 As New Series
        Dim labFrame3SDD_B2BDestinataireSerie2 As New SideBySideBarSeriesLabel
        Dim sbsvFrame3SDD_B2BDestinataireSerie2 As New SideBySideBarSeriesView
        Dim rgfFrame3SDD_B2BDestinataireGradient3 As New RectangleGradientFillOptions
        Dim srsFrame3SDD_B2BDestinataireSerie3 As New Series
        Dim labFrame3SDD_B2BDestinataireSerie3 As New SideBySideBarSeriesLabel
        Dim sbsvFrame3SDD_B2BDestinataireSerie3 As New SideBySideBarSeriesView
        Dim rgfFrame3SDD_B2BDestinataireGradient4 As New RectangleGradientFillOptions
        Dim srsFrame3SDD_B2BDestinataireSerie4 As New Series
        Dim labFrame3SDD_B2BDestinataireSerie4 As New SideBySideBarSeriesLabel
        Dim sbsvFrame3SDD_B2BDestinataireSerie4 As New SideBySideBarSeriesView
        Dim rgfFrame3SDD_B2BDestinataireGradient5 As New RectangleGradientFillOptions
        Dim srsFrame3SDD_B2BDestinataireSerie5 As New Series
        Dim labFrame3SDD_B2BDestinataireSerie5 As New SideBySideBarSeriesLabel
        Dim sbsvFrame3SDD_B2BDestinataireSerie5 As New SideBySideBarSeriesView
        Dim rgfFrame3SDD_B2BDestinataireGradient6 As New RectangleGradientFillOptions
        Dim srsFrame3SDD_B2BDestinataireSerie6 As New Series
        Dim labFrame3SDD_B2BDestinataireSerie6 As New SideBySideBarSeriesLabel
        Dim sbsvFrame3SDD_B2BDestinataireSerie6 As New SideBySideBarSeriesView
        ' The diagram is configured below and then attached to the chart, which owns it from then
        ' on.
        Dim xydFrame3SDD_B2BDestinataireDiagramme As New XYDiagram
        ' This label is applied to the chart's SeriesTemplate, so it affects only series the chart
        ' generates from that template, not the six series built explicitly here.
        Dim cgFrame3SDD_B2BDestinataireSerieTemplate As New SideBySideBarSeriesLabel

        ' The New order does not matter, but every object must exist before the cross-references
        ' made below (StyleController, Controls.Add, LayoutViewField, Items.AddRange, Control).
        ' Every field that is wired by reference must therefore be created in this block first.
        lblFrame3SDD_B2BDestinatairesAdresse = New DevExpress.XtraEditors.LabelControl
        lcFrame3SDD_B2BDestinataires = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SDD_B2BDestinatairesSIREN = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BDestinatairesCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BDestinatairesEMail = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BDestinatairesComplement = New DevExpress.XtraEditors.LabelControl
        gcFrame3SDD_B2BDestinatairesInfoTurboRating = New DevExpress.XtraEditors.GroupControl
        ccgFrame3SDD_B2BDestinataireChartControlGraphique = New DevExpress.XtraCharts.ChartControl
        peFrame3SDD_B2BDestinatairesEchelleTurboRating = New DevExpress.XtraEditors.PictureEdit
        gcFrame3SDD_B2BDestinataires = New DevExpress.XtraGrid.GridControl
        lvFrame3SDD_B2BDestinataires = New DevExpress.XtraGrid.Views.Layout.LayoutView
        colSDD_B2BDestinatairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDD_B2BDestinatairesDOD_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDD_B2BDestinatairesFrame3DetailIBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDD_B2BDestinatairesIBAN = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDD_B2BDestinatairesREPERE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDD_B2BDestinatairesFrame3DetailBanque = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDD_B2BDestinatairesBQE_NOM = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDD_B2BDestinatairesFrame3DetailCodePays = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDD_B2BDestinatairesFrame3DetailBIC = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        ' A memo repository item. It is registered with the grid and used as the editor of the
        ' REPERE column, so that field can show multi-line text inside its card.
        RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        lvfFrame3SDD_B2BDestinatairesBQE_BIC = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        lvcFrame3SDD_B2BDestinataires = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        lcgFrame3SDD_B2BDestinatairesGROUPES = New DevExpress.XtraLayout.LayoutControlGroup
        lblFrame3SDD_B2BDestinatairesCodeDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BDestinatairesNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDD_B2BDestinatairesCpVille = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDD_B2BDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDD_B2BDestinataires2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BDestinatairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem
        siFrame3SDD_B2BDestinataires1 = New DevExpress.XtraLayout.SplitterItem
        lcgFrame3SDD_B2BDestinatairesDetailDuDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDD_B2BDestinatairesEMail = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BDestinatairesComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BDestinatairesAdressee = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BDestinatairesNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BDestinatairesCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BDestinatairesCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BDestinataires3 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3SDD_B2BDestinataires4 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BDestinatairesSIREN = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDD_B2BDestinatairesCpVille = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BDestinataires1 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDD_B2BDestinatairesCoface = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3SDD_B2BDestinataires = New DevExpress.XtraEditors.PanelControl
        esiFrame3SDD_B2BDestinataires5 = New DevExpress.XtraLayout.EmptySpaceItem
        lblFrame3SDD_B2BDestinatairesTelephone = New DevExpress.XtraEditors.LabelControl
        lciFrame3SDD_B2BDestinatairesTelephone = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDD_B2BDestinataires6 = New DevExpress.XtraLayout.EmptySpaceItem

        ' Every BeginInit in this block has a matching EndInit in the closing block. While
        ' initialisation is open, the components hold off applying property changes until EndInit.
        ' Any component added to this method needs both calls, or it may validate or lay itself
        ' out half configured.
        CType(lcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the layout control, the group control and the panel stops WinForms from
        ' re-laying out their children after each of the many property assignments below. The
        ' matching ResumeLayout calls come after EndInit.
        lcFrame3SDD_B2BDestinataires.SuspendLayout()
        CType(gcFrame3SDD_B2BDestinatairesInfoTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.SuspendLayout()
        CType(ccgFrame3SDD_B2BDestinataireChartControlGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(xydFrame3SDD_B2BDestinataireDiagramme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(srsFrame3SDD_B2BDestinataireSerie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(labFrame3SDD_B2BDestinataireSerie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(srsFrame3SDD_B2BDestinataireSerie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(labFrame3SDD_B2BDestinataireSerie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(srsFrame3SDD_B2BDestinataireSerie3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(labFrame3SDD_B2BDestinataireSerie3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(srsFrame3SDD_B2BDestinataireSerie4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(labFrame3SDD_B2BDestinataireSerie4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(srsFrame3SDD_B2BDestinataireSerie5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(labFrame3SDD_B2BDestinataireSerie5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(srsFrame3SDD_B2BDestinataireSerie6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(labFrame3SDD_B2BDestinataireSerie6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cgFrame3SDD_B2BDestinataireSerieTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        ' For the PictureEdit, initialisation is opened on its Properties object rather than on
        ' the control itself, and the closing block mirrors this.
        CType(peFrame3SDD_B2BDestinatairesEchelleTurboRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDD_B2BDestinatairesDOD_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDD_B2BDestinatairesIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDD_B2BDestinatairesREPERE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDD_B2BDestinatairesBQE_NOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDD_B2BDestinatairesBQE_BIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BDestinatairesGROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BDestinataires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDD_B2BDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDD_B2BDestinatairesDetailDuDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BDestinataires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BDestinataires4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesSIREN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesCoface, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDD_B2BDestinataires.SuspendLayout()
        CType(esiFrame3SDD_B2BDestinataires5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BDestinatairesTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDD_B2BDestinataires6, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host container means adding the finished panel to it does not trigger a
        ' layout pass. The pending layout is performed once, by ResumeLayout(True) at the end of
        ' the method.
        General.gfrmMainForm.kpFrame3_B2B2.SuspendLayout()

        ' The Location and Size values of the hosted labels are only starting values. The
        ' LayoutControl positions each hosted control from its LayoutControlItem, so edits to the
        ' items below decide where a label really appears. Setting StyleController makes the label
        ' take its appearance from the layout control.
        lblFrame3SDD_B2BDestinatairesAdresse.Location = New System.Drawing.Point(146, 79)
        lblFrame3SDD_B2BDestinatairesAdresse.Name = "lblFrame3SDD_B2BDestinatairesAdresse"
        lblFrame3SDD_B2BDestinatairesAdresse.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesAdresse.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesAdresse.TabIndex = 6

        ' Turning off the customization menu stops users from opening the layout's right-click
        ' customisation, so the arrangement defined here cannot be changed at run time.
        lcFrame3SDD_B2BDestinataires.AllowCustomizationMenu = False
        ' A control must be in the layout control's Controls collection before a LayoutControlItem
        ' can host it through its Control property. Only the labels and the two top-level
        ' containers are added; the chart and the picture edit reach the layout through the group
        ' control instead.
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesTelephone)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesSIREN)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesCodePays)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesEMail)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesComplement)
        lcFrame3SDD_B2BDestinataires.Controls.Add(gcFrame3SDD_B2BDestinatairesInfoTurboRating)
        lcFrame3SDD_B2BDestinataires.Controls.Add(gcFrame3SDD_B2BDestinataires)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesAdresse)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesCodeDest)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesNom)
        lcFrame3SDD_B2BDestinataires.Controls.Add(lblFrame3SDD_B2BDestinatairesCpVille)
        ' Fill docking, both here and on the panel, makes the 1009 x 428 size only an initial
        ' value. At run time the layout follows the size of kpFrame3_B2B2.
        lcFrame3SDD_B2BDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDD_B2BDestinataires.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDD_B2BDestinataires.Name = "lcFrame3SDD_B2BDestinataires"
        ' Root is the group that owns the top-level layout items, meaning the two spacers, the
        ' detail group, the rating item, the splitter and the grid item. Items not reachable from
        ' Root are not shown.
        lcFrame3SDD_B2BDestinataires.Root = lcgFrame3SDD_B2BDestinataires
        lcFrame3SDD_B2BDestinataires.Size = New System.Drawing.Size(1009, 428)
        lcFrame3SDD_B2BDestinataires.TabIndex = 3
        lcFrame3SDD_B2BDestinataires.Text = "LayoutControl1"

        ' The SIREN label is 13 high where the others are 20, which matches its 17-high layout
        ' item (13 plus 2 pixels of item padding above and below). The others work the same way,
        ' with a 24-high item holding a 20-high label.
        lblFrame3SDD_B2BDestinatairesSIREN.Location = New System.Drawing.Point(146, 253)
        lblFrame3SDD_B2BDestinatairesSIREN.Name = "lblFrame3SDD_B2BDestinatairesSIREN"
        lblFrame3SDD_B2BDestinatairesSIREN.Size = New System.Drawing.Size(203, 13)
        lblFrame3SDD_B2BDestinatairesSIREN.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesSIREN.TabIndex = 14

        lblFrame3SDD_B2BDestinatairesCodePays.Location = New System.Drawing.Point(146, 219)
        lblFrame3SDD_B2BDestinatairesCodePays.Name = "lblFrame3SDD_B2BDestinatairesCodePays"
        lblFrame3SDD_B2BDestinatairesCodePays.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesCodePays.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesCodePays.TabIndex = 13

        lblFrame3SDD_B2BDestinatairesEMail.Location = New System.Drawing.Point(146, 151)
        lblFrame3SDD_B2BDestinatairesEMail.Name = "lblFrame3SDD_B2BDestinatairesEMail"
        lblFrame3SDD_B2BDestinatairesEMail.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesEMail.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesEMail.TabIndex = 10

        lblFrame3SDD_B2BDestinatairesComplement.Location = New System.Drawing.Point(146, 103)
        lblFrame3SDD_B2BDestinatairesComplement.Name = "lblFrame3SDD_B2BDestinatairesComplement"
        lblFrame3SDD_B2BDestinatairesComplement.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesComplement.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesComplement.TabIndex = 7

        ' The group control hosts the picture edit and the chart directly as child controls. It
        ' enters the layout as a single control through lciFrame3SDD_B2BDestinatairesCoface.
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.Controls.Add(ccgFrame3SDD_B2BDestinataireChartControlGraphique)
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.Controls.Add(peFrame3SDD_B2BDestinatairesEchelleTurboRating)
        ' The location follows from the hosting item at (363, 5) plus 2 pixels of item padding,
        ' giving (365, 7).
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.Location = New System.Drawing.Point(365, 7)
        ' Equal maximum and minimum widths of 290 lock the group's width while a height of 0
        ' leaves its height unconstrained. When the splitter is dragged, the width change
        ' therefore goes to the neighbouring items rather than to this group.
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.MaximumSize = New System.Drawing.Size(290, 0)
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.MinimumSize = New System.Drawing.Size(290, 0)
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.Name = "gcFrame3SDD_B2BDestinatairesInfoTurboRating"
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.Size = New System.Drawing.Size(290, 419)
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.TabIndex = 15
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.Text = "Informations Ellisphere - N.C"

        ' A transparent background with no border lets the chart blend into the group control it
        ' sits in.
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.BackColor = System.Drawing.Color.Transparent
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.BorderOptions.Visible = False

        ' The X axis shows the argument values taken from the DATEn members in a small 7-point
        ' font, without minor tick marks, to fit the 279-pixel-wide chart.
        xydFrame3SDD_B2BDestinataireDiagramme.AxisX.Label.Font = New System.Drawing.Font("Arial", 7.0!)
        xydFrame3SDD_B2BDestinataireDiagramme.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        xydFrame3SDD_B2BDestinataireDiagramme.AxisX.Range.SideMarginsEnabled = True
        xydFrame3SDD_B2BDestinataireDiagramme.AxisX.Tickmarks.MinorVisible = False
        xydFrame3SDD_B2BDestinataireDiagramme.AxisX.VisibleInPanesSerializable = "-1"
        ' With automatic range turned off, the Y axis is fixed from 0 to 12 for every record
        ' instead of rescaling to the data. For example, a value of 6 fills half the plot height
        ' and 12 fills all of it, while values above 12 run past the visible range. The axis
        ' itself is hidden, so the bar heights and their labels carry the values.
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.GridSpacingAuto = False
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.Range.Auto = False
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.Range.MaxValueSerializable = "12"
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.Range.MinValueSerializable = "0"
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.Range.SideMarginsEnabled = True
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.Visible = False
        xydFrame3SDD_B2BDestinataireDiagramme.AxisY.VisibleInPanesSerializable = "-1"

        ' The diagram has to be attached to the chart before the series are assigned, because the
        ' series views are drawn on this XY diagram.
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.Diagram = xydFrame3SDD_B2BDestinataireDiagramme
        ' The legend is hidden, so the six series can be told apart only by position and by their
        ' point labels.
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.Legend.Visible = False
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.Location = New System.Drawing.Point(5, 71)
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.Name = "ccgFrame3SDD_B2BDestinataireChartControlGraphique"
        ' Registers a palette named "Palette 1" with two entries: silver, and a light blue built
        ' from ARGB components 128, 128, 255. With PaletteScaleMode.Repeat, a chart that uses this
        ' palette for six series cycles through the two colours, giving silver, blue, silver,
        ' blue, silver, blue.
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.PaletteRepository.Add("Palette 1", New DevExpress.XtraCharts.Palette("Palette 1", DevExpress.XtraCharts.PaletteScaleMode.Repeat, New DevExpress.XtraCharts.PaletteEntry() {New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.Silver, System.Drawing.Color.Silver), New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)))}))

        ' Each SERIEn pairs argument member DATEn with value member SERIEn, so the bound data must
        ' expose DATE1 to DATE6 and SERIE1 to SERIE6. With a single bound row, each series
        ' produces one bar. A renamed data column must be renamed here as well, or that series
        ' stays empty.
        srsFrame3SDD_B2BDestinataireSerie1.ArgumentDataMember = "DATE1"
        ' Turning on LineVisible draws a connector line from each bar to its point label.
        labFrame3SDD_B2BDestinataireSerie1.LineVisible = True
        srsFrame3SDD_B2BDestinataireSerie1.Label = labFrame3SDD_B2BDestinataireSerie1
        srsFrame3SDD_B2BDestinataireSerie1.Name = "SERIE1"
        srsFrame3SDD_B2BDestinataireSerie1.ValueDataMembersSerializable = "SERIE1"
        ' The fill mode must be Gradient for the gradient options assigned just below to have any
        ' effect. FromCenterHorizontal shades each bar from its vertical centre line out towards
        ' both sides.
        sbsvFrame3SDD_B2BDestinataireSerie1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        rgfFrame3SDD_B2BDestinataireGradient.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        sbsvFrame3SDD_B2BDestinataireSerie1.FillStyle.Options = rgfFrame3SDD_B2BDestinataireGradient
        srsFrame3SDD_B2BDestinataireSerie1.View = sbsvFrame3SDD_B2BDestinataireSerie1
        ' The same pattern repeats for series 2 to 6, each with its own label, view and gradient
        ' objects, so changes to one series stay local to it.
        srsFrame3SDD_B2BDestinataireSerie2.ArgumentDataMember = "DATE2"
        labFrame3SDD_B2BDestinataireSerie2.LineVisible = True
        srsFrame3SDD_B2BDestinataireSerie2.Label = labFrame3SDD_B2BDestinataireSerie2
        srsFrame3SDD_B2BDestinataireSerie2.Name = "SERIE2"
        srsFrame3SDD_B2BDestinataireSerie2.ValueDataMembersSerializable = "SERIE2"
        sbsvFrame3SDD_B2BDestinataireSerie2.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        rgfFrame3SDD_B2BDestinataireGradient2.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        sbsvFrame3SDD_B2BDestinataireSerie2.FillStyle.Options = rgfFrame3SDD_B2BDestinataireGradient2
        srsFrame3SDD_B2BDestinataireSerie2.View = sbsvFrame3SDD_B2BDestinataireSerie2
        srsFrame3SDD_B2BDestinataireSerie3.ArgumentDataMember = "DATE3"
        labFrame3SDD_B2BDestinataireSerie3.LineVisible = True
        srsFrame3SDD_B2BDestinataireSerie3.Label = labFrame3SDD_B2BDestinataireSerie3
        srsFrame3SDD_B2BDestinataireSerie3.Name = "SERIE3"
        srsFrame3SDD_B2BDestinataireSerie3.ValueDataMembersSerializable = "SERIE3"
        sbsvFrame3SDD_B2BDestinataireSerie3.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        rgfFrame3SDD_B2BDestinataireGradient3.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        sbsvFrame3SDD_B2BDestinataireSerie3.FillStyle.Options = rgfFrame3SDD_B2BDestinataireGradient3
        srsFrame3SDD_B2BDestinataireSerie3.View = sbsvFrame3SDD_B2BDestinataireSerie3
        srsFrame3SDD_B2BDestinataireSerie4.ArgumentDataMember = "DATE4"
        labFrame3SDD_B2BDestinataireSerie4.LineVisible = True
        srsFrame3SDD_B2BDestinataireSerie4.Label = labFrame3SDD_B2BDestinataireSerie4
        srsFrame3SDD_B2BDestinataireSerie4.Name = "SERIE4"
        srsFrame3SDD_B2BDestinataireSerie4.ValueDataMembersSerializable = "SERIE4"
        sbsvFrame3SDD_B2BDestinataireSerie4.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        rgfFrame3SDD_B2BDestinataireGradient4.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        sbsvFrame3SDD_B2BDestinataireSerie4.FillStyle.Options = rgfFrame3SDD_B2BDestinataireGradient4
        srsFrame3SDD_B2BDestinataireSerie4.View = sbsvFrame3SDD_B2BDestinataireSerie4
        srsFrame3SDD_B2BDestinataireSerie5.ArgumentDataMember = "DATE5"
        labFrame3SDD_B2BDestinataireSerie5.LineVisible = True
        srsFrame3SDD_B2BDestinataireSerie5.Label = labFrame3SDD_B2BDestinataireSerie5
        srsFrame3SDD_B2BDestinataireSerie5.Name = "SERIE5"
        srsFrame3SDD_B2BDestinataireSerie5.ValueDataMembersSerializable = "SERIE5"
        sbsvFrame3SDD_B2BDestinataireSerie5.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        rgfFrame3SDD_B2BDestinataireGradient5.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        sbsvFrame3SDD_B2BDestinataireSerie5.FillStyle.Options = rgfFrame3SDD_B2BDestinataireGradient5
        srsFrame3SDD_B2BDestinataireSerie5.View = sbsvFrame3SDD_B2BDestinataireSerie5
        srsFrame3SDD_B2BDestinataireSerie6.ArgumentDataMember = "DATE6"
        labFrame3SDD_B2BDestinataireSerie6.LineVisible = True
        srsFrame3SDD_B2BDestinataireSerie6.Label = labFrame3SDD_B2BDestinataireSerie6
        srsFrame3SDD_B2BDestinataireSerie6.Name = "SERIE6"
        srsFrame3SDD_B2BDestinataireSerie6.ValueDataMembersSerializable = "SERIE6"
        sbsvFrame3SDD_B2BDestinataireSerie6.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        rgfFrame3SDD_B2BDestinataireGradient6.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        sbsvFrame3SDD_B2BDestinataireSerie6.FillStyle.Options = rgfFrame3SDD_B2BDestinataireGradient6
        srsFrame3SDD_B2BDestinataireSerie6.View = sbsvFrame3SDD_B2BDestinataireSerie6
        ' The order of this array sets the series order in the chart. In side-by-side bar views,
        ' SERIE1 is drawn leftmost within any argument shared by several series.
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.SeriesSerializable = New DevExpress.XtraCharts.Series() {srsFrame3SDD_B2BDestinataireSerie1, srsFrame3SDD_B2BDestinataireSerie2, srsFrame3SDD_B2BDestinataireSerie3, srsFrame3SDD_B2BDestinataireSerie4, srsFrame3SDD_B2BDestinataireSerie5, srsFrame3SDD_B2BDestinataireSerie6}
        cgFrame3SDD_B2BDestinataireSerieTemplate.LineVisible = True
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.SeriesTemplate.Label = cgFrame3SDD_B2BDestinataireSerieTemplate
        ' Equal bar width keeps every bar the same width whatever number of series have a point at
        ' a given argument. Bars therefore stay comparable when some DATEn arguments differ from
        ' the others.
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.SideBySideEqualBarWidth = True
        ' At (5, 71) and 279 x 158, the chart sits directly below the scale image, which spans 34
        ' to 71 vertically, inside the 290-wide group.
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.Size = New System.Drawing.Size(279, 158)
        ccgFrame3SDD_B2BDestinataireChartControlGraphique.TabIndex = 1000

        ' The image comes from the project resources, so changing the scale picture means
        ' replacing that resource rather than editing this code.
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.EditValue = My.Resources.coface_barre
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.Location = New System.Drawing.Point(5, 34)
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.Name = "peFrame3SDD_B2BDestinatairesEchelleTurboRating"
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.Properties.Appearance.Options.UseBackColor = True
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Squeeze mode shrinks the image to fit the 279 x 37 editor when it is larger, and shows
        ' it at its own size otherwise. A transparent background and no border keep the editor
        ' invisible around the picture.
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.Size = New System.Drawing.Size(279, 37)
        peFrame3SDD_B2BDestinatairesEchelleTurboRating.TabIndex = 2

        ' Hiding the append, edit, end-edit, cancel-edit and remove buttons, together with the
        ' page buttons, leaves the navigator for moving between records only. This matches the
        ' read-only columns below.
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.Buttons.Append.Visible = False
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.Buttons.Remove.Visible = False
        ' In this format, {0} is the current record number and {1} is the record count. With three
        ' accounts and the second one selected, the navigator reads "Compte 2/3".
        gcFrame3SDD_B2BDestinataires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        ' The grid sits 2 pixels inside its hosting item, which spans 663 to 1009 horizontally and
        ' is 428 high. That gives a location of (665, 2) and a size of 342 x 424.
        gcFrame3SDD_B2BDestinataires.Location = New System.Drawing.Point(665, 2)
        ' The layout view must be both the MainView and a member of ViewCollection for the grid to
        ' show it and to own it in its view collection.
        gcFrame3SDD_B2BDestinataires.MainView = lvFrame3SDD_B2BDestinataires
        gcFrame3SDD_B2BDestinataires.Name = "gcFrame3SDD_B2BDestinataires"
        ' The memo repository item is added to the grid's repository so that the REPERE column can
        ' use it as its ColumnEdit.
        gcFrame3SDD_B2BDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches})
        gcFrame3SDD_B2BDestinataires.Size = New System.Drawing.Size(342, 424)
        gcFrame3SDD_B2BDestinataires.TabIndex = 11
        gcFrame3SDD_B2BDestinataires.UseEmbeddedNavigator = True
        gcFrame3SDD_B2BDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3SDD_B2BDestinataires})

        ' The light-blue view background is applied only when
        ' TurboDLL.General.gblnAfficherLogoTurbo is True, because it is the value assigned to
        ' UseBackColor. When that flag is False, the colour is kept but ignored and the default
        ' background shows.
        lvFrame3SDD_B2BDestinataires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        lvFrame3SDD_B2BDestinataires.Appearance.ViewBackground.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo

        lvFrame3SDD_B2BDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The card caption is the text returned by TurboDLL.General.Traduire for the given phrase,
        ' followed by "{0}/{1}" (record number and record count). For the third of five accounts,
        ' the caption ends in "3/5".
        lvFrame3SDD_B2BDestinataires.CardCaptionFormat = TurboDLL.General.Traduire("Compte bancaire N°") & "{0}/{1}"
        ' Cards never shrink below 317 x 215. Below that size the view shows part of a card
        ' instead, because partial cards are allowed further down.
        lvFrame3SDD_B2BDestinataires.CardMinSize = New System.Drawing.Size(317, 215)

        ' The column order here is the order in the view's column collection. Where each field
        ' appears on a card is decided by the template card items, not by this order.
        lvFrame3SDD_B2BDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() { _
            colSDD_B2BDestinatairesFrame3DetailLibelleCompte, _
            colSDD_B2BDestinatairesFrame3DetailIBAN, _
            colSDD_B2BDestinatairesFrame3DetailGroupesRattaches, _
            colSDD_B2BDestinatairesFrame3DetailBanque, _
            colSDD_B2BDestinatairesFrame3DetailCodePays, _
            colSDD_B2BDestinatairesFrame3DetailBIC})

        lvFrame3SDD_B2BDestinataires.GridControl = gcFrame3SDD_B2BDestinataires
        lvFrame3SDD_B2BDestinataires.Name = "lvFrame3SDD_B2BDestinataires"

        ' This block configures the view for browsing one account at a time. Scroll bars never
        ' appear, filtering is disabled, the header panel is hidden, and cards stretch to the view
        ' in both single-record and multi-record modes. Column mode arranges the cards vertically.
        lvFrame3SDD_B2BDestinataires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        lvFrame3SDD_B2BDestinataires.OptionsCustomization.AllowFilter = False
        lvFrame3SDD_B2BDestinataires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3SDD_B2BDestinataires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3SDD_B2BDestinataires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        lvFrame3SDD_B2BDestinataires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3SDD_B2BDestinataires.OptionsView.ShowHeaderPanel = False
        lvFrame3SDD_B2BDestinataires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        lvFrame3SDD_B2BDestinataires.SynchronizeClones = False
        lvFrame3SDD_B2BDestinataires.TemplateCard = lvcFrame3SDD_B2BDestinataires

        ' Each column follows the same pattern. FieldName names the data field, LayoutViewField
        ' places the column on the template card, and AllowEdit False keeps the value read-only.
        ' UnboundType String marks the column as an unbound string column in the grid's model.
        colSDD_B2BDestinatairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        colSDD_B2BDestinatairesFrame3DetailLibelleCompte.FieldName = "DOD_AGENCE"
        colSDD_B2BDestinatairesFrame3DetailLibelleCompte.LayoutViewField = lvfFrame3SDD_B2BDestinatairesDOD_AGENCE
        colSDD_B2BDestinatairesFrame3DetailLibelleCompte.Name = "colSDD_B2BDestinatairesFrame3DetailLibelleCompte"
        colSDD_B2BDestinatairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        colSDD_B2BDestinatairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' On the card, the label fields stack in 20-pixel rows, with DOD_AGENCE at y 0, IBAN at 20
        ' and BQE_NOM at 40. BIC and code pays share the row at y 60, and the groups block starts
        ' at y 80. Each field is 326 wide, matching the 326-wide groups block.
        lvfFrame3SDD_B2BDestinatairesDOD_AGENCE.EditorPreferredWidth = 213
        lvfFrame3SDD_B2BDestinatairesDOD_AGENCE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3SDD_B2BDestinatairesDOD_AGENCE.Name = "lvfFrame3SDD_B2BDestinatairesDOD_AGENCE"
        lvfFrame3SDD_B2BDestinatairesDOD_AGENCE.Size = New System.Drawing.Size(326, 20)
        lvfFrame3SDD_B2BDestinatairesDOD_AGENCE.TextSize = New System.Drawing.Size(86, 13)

        colSDD_B2BDestinatairesFrame3DetailIBAN.Caption = "IBAN / BBAN"
        colSDD_B2BDestinatairesFrame3DetailIBAN.FieldName = "IBAN"
        colSDD_B2BDestinatairesFrame3DetailIBAN.LayoutViewField = lvfFrame3SDD_B2BDestinatairesIBAN
        colSDD_B2BDestinatairesFrame3DetailIBAN.Name = "colSDD_B2BDestinatairesFrame3DetailIBAN"
        colSDD_B2BDestinatairesFrame3DetailIBAN.OptionsColumn.AllowEdit = False
        colSDD_B2BDestinatairesFrame3DetailIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String

        lvfFrame3SDD_B2BDestinatairesIBAN.EditorPreferredWidth = 213
        lvfFrame3SDD_B2BDestinatairesIBAN.Location = New System.Drawing.Point(0, 20)
        lvfFrame3SDD_B2BDestinatairesIBAN.Name = "lvfFrame3SDD_B2BDestinatairesIBAN"
        lvfFrame3SDD_B2BDestinatairesIBAN.Size = New System.Drawing.Size(326, 20)
        lvfFrame3SDD_B2BDestinatairesIBAN.TextSize = New System.Drawing.Size(86, 13)

        ' The caption is a single space, and the REPERE field hides its text, so this column shows
        ' only its memo content. The enclosing "Groupe(s) rattaché(s)" group provides the visible
        ' title.
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches.Caption = " "
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches.FieldName = "REPERE"
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches.LayoutViewField = lvfFrame3SDD_B2BDestinatairesREPERE
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches.Name = "colSDD_B2BDestinatairesFrame3DetailGroupesRattaches"
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colSDD_B2BDestinatairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' With the caption hidden and a text size and text distance of 0, the memo editor takes
        ' almost the whole 302-pixel field width (preferred width 298).
        lvfFrame3SDD_B2BDestinatairesREPERE.EditorPreferredWidth = 298
        lvfFrame3SDD_B2BDestinatairesREPERE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3SDD_B2BDestinatairesREPERE.Name = "lvfFrame3SDD_B2BDestinatairesREPERE"
        lvfFrame3SDD_B2BDestinatairesREPERE.Size = New System.Drawing.Size(302, 20)
        lvfFrame3SDD_B2BDestinatairesREPERE.TextSize = New System.Drawing.Size(0, 0)
        lvfFrame3SDD_B2BDestinatairesREPERE.TextToControlDistance = 0
        lvfFrame3SDD_B2BDestinatairesREPERE.TextVisible = False

        colSDD_B2BDestinatairesFrame3DetailBanque.Caption = "Banque"
        colSDD_B2BDestinatairesFrame3DetailBanque.CustomizationCaption = "Banque"
        colSDD_B2BDestinatairesFrame3DetailBanque.FieldName = "BQE_NOM"
        colSDD_B2BDestinatairesFrame3DetailBanque.LayoutViewField = lvfFrame3SDD_B2BDestinatairesBQE_NOM
        colSDD_B2BDestinatairesFrame3DetailBanque.Name = "colSDD_B2BDestinatairesFrame3DetailBanque"
        colSDD_B2BDestinatairesFrame3DetailBanque.OptionsColumn.AllowEdit = False
        colSDD_B2BDestinatairesFrame3DetailBanque.UnboundType = DevExpress.Data.UnboundColumnType.String

        lvfFrame3SDD_B2BDestinatairesBQE_NOM.EditorPreferredWidth = 213
        lvfFrame3SDD_B2BDestinatairesBQE_NOM.Location = New System.Drawing.Point(0, 40)
        lvfFrame3SDD_B2BDestinatairesBQE_NOM.Name = "lvfFrame3SDD_B2BDestinatairesBQE_NOM"
        lvfFrame3SDD_B2BDestinatairesBQE_NOM.Size = New System.Drawing.Size(326, 20)
        lvfFrame3SDD_B2BDestinatairesBQE_NOM.TextSize = New System.Drawing.Size(86, 13)

        colSDD_B2BDestinatairesFrame3DetailCodePays.Caption = "Code pays"
        colSDD_B2BDestinatairesFrame3DetailCodePays.CustomizationCaption = "Code pays"
        colSDD_B2BDestinatairesFrame3DetailCodePays.FieldName = "BQE_CODEPAYS"
        colSDD_B2BDestinatairesFrame3DetailCodePays.LayoutViewField = lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS
        colSDD_B2BDestinatairesFrame3DetailCodePays.Name = "colSDD_B2BDestinatairesFrame3DetailCodePays"
        colSDD_B2BDestinatairesFrame3DetailCodePays.OptionsColumn.AllowEdit = False
        colSDD_B2BDestinatairesFrame3DetailCodePays.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' The country-code field shares the y-60 row with BIC. BIC spans 0 to 223, so this field
        ' starts at 223 and is 103 wide, which brings the row to 326 like the others. CustomSize
        ' keeps its caption at 55 pixels instead of the 86 used by the other fields, leaving room
        ' for the narrow 29-pixel editor.
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS.EditorPreferredWidth = 29
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS.Location = New System.Drawing.Point(223, 60)
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS.Name = "lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS"
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS.Size = New System.Drawing.Size(103, 20)
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS.TextSize = New System.Drawing.Size(55, 13)
        lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS.TextToControlDistance = 5

        colSDD_B2BDestinatairesFrame3DetailBIC.Caption = "BIC"
        colSDD_B2BDestinatairesFrame3DetailBIC.CustomizationCaption = "BIC"
        colSDD_B2BDestinatairesFrame3DetailBIC.FieldName = "BQE_BIC"
        colSDD_B2BDestinatairesFrame3DetailBIC.LayoutViewField = lvfFrame3SDD_B2BDestinatairesBQE_BIC
        colSDD_B2BDestinatairesFrame3DetailBIC.Name = "colSDD_B2BDestinatairesFrame3DetailBIC"
        colSDD_B2BDestinatairesFrame3DetailBIC.OptionsColumn.AllowEdit = False
        colSDD_B2BDestinatairesFrame3DetailBIC.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' The memo item is also read-only at editor level, so even an opened in-place editor
        ' cannot change the REPERE text.
        RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches.Name = "RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches"
        RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches.ReadOnly = True

        ' BIC is 223 wide instead of 326 so the code pays field fits beside it on the same row.
        lvfFrame3SDD_B2BDestinatairesBQE_BIC.EditorPreferredWidth = 113
        lvfFrame3SDD_B2BDestinatairesBQE_BIC.Location = New System.Drawing.Point(0, 60)
        lvfFrame3SDD_B2BDestinatairesBQE_BIC.Name = "lvfFrame3SDD_B2BDestinatairesBQE_BIC"
        lvfFrame3SDD_B2BDestinatairesBQE_BIC.Size = New System.Drawing.Size(223, 20)
        lvfFrame3SDD_B2BDestinatairesBQE_BIC.TextSize = New System.Drawing.Size(86, 13)

        ' The template card is the pattern every card is built from. Its items list must contain
        ' every LayoutViewField, and the GROUPES group, that should appear on a card, and the
        ' locations given to those items decide the card's internal arrangement.
        lvcFrame3SDD_B2BDestinataires.CustomizationFormText = "layoutViewTemplateCard"
        lvcFrame3SDD_B2BDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lvcFrame3SDD_B2BDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3SDD_B2BDestinatairesDOD_AGENCE, lvfFrame3SDD_B2BDestinatairesIBAN, lcgFrame3SDD_B2BDestinatairesGROUPES, lvfFrame3SDD_B2BDestinatairesBQE_NOM, lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS, lvfFrame3SDD_B2BDestinatairesBQE_BIC})
        lvcFrame3SDD_B2BDestinataires.Name = "layoutViewTemplateCard"
        lvcFrame3SDD_B2BDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lvcFrame3SDD_B2BDestinataires.Text = "TemplateCard"

        ' This group wraps the REPERE field so it appears under its own captioned frame at y 80,
        ' below the four rows of account fields. It is 70 high to leave room for several memo
        ' lines.
        lcgFrame3SDD_B2BDestinatairesGROUPES.CustomizationFormText = "Group1"
        lcgFrame3SDD_B2BDestinatairesGROUPES.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3SDD_B2BDestinatairesREPERE})
        lcgFrame3SDD_B2BDestinatairesGROUPES.Location = New System.Drawing.Point(0, 80)
        lcgFrame3SDD_B2BDestinatairesGROUPES.Name = "lcgFrame3SDD_B2BDestinatairesGROUPES"
        lcgFrame3SDD_B2BDestinatairesGROUPES.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BDestinatairesGROUPES.Size = New System.Drawing.Size(326, 70)
        lcgFrame3SDD_B2BDestinatairesGROUPES.Text = "Groupe(s) rattaché(s)"

        ' The detail labels use the same x of 146 and are stacked 24 pixels apart (31, 55, 79,
        ' 103, 127, 151), matching the 24-pixel layout items they belong to. The actual placement
        ' still comes from the items.
        lblFrame3SDD_B2BDestinatairesCodeDest.Location = New System.Drawing.Point(146, 31)
        lblFrame3SDD_B2BDestinatairesCodeDest.Name = "lblFrame3SDD_B2BDestinatairesCodeDest"
        lblFrame3SDD_B2BDestinatairesCodeDest.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesCodeDest.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesCodeDest.TabIndex = 5

        lblFrame3SDD_B2BDestinatairesNom.Location = New System.Drawing.Point(146, 55)
        lblFrame3SDD_B2BDestinatairesNom.Name = "lblFrame3SDD_B2BDestinatairesNom"
        lblFrame3SDD_B2BDestinatairesNom.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesNom.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesNom.TabIndex = 4

        ' The TabIndex values 1001 and 1002 on the CpVille and Telephone labels only need to be
        ' unique among the layout control's children.
        lblFrame3SDD_B2BDestinatairesCpVille.Location = New System.Drawing.Point(146, 127)
        lblFrame3SDD_B2BDestinatairesCpVille.Name = "lblFrame3SDD_B2BDestinatairesCpVille"
        lblFrame3SDD_B2BDestinatairesCpVille.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesCpVille.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesCpVille.TabIndex = 1001

        ' With group borders hidden and zero spacing, the Root group is an invisible frame. Its
        ' items tile the full 1009 x 428 area: the left column is 363 wide, the rating column 294
        ' wide plus a 6-pixel splitter, and the grid 346 wide (363 + 294 + 6 + 346 = 1009).
        lcgFrame3SDD_B2BDestinataires.CustomizationFormText = "lcgFrame3SDD_B2BDestinataires"
        lcgFrame3SDD_B2BDestinataires.GroupBordersVisible = False
        lcgFrame3SDD_B2BDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDD_B2BDestinataires2, lciFrame3SDD_B2BDestinatairesGrilleComptes, siFrame3SDD_B2BDestinataires1, lcgFrame3SDD_B2BDestinatairesDetailDuDest, esiFrame3SDD_B2BDestinataires1, lciFrame3SDD_B2BDestinatairesCoface, esiFrame3SDD_B2BDestinataires5})
        lcgFrame3SDD_B2BDestinataires.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BDestinataires.Name = "Root"
        lcgFrame3SDD_B2BDestinataires.Size = New System.Drawing.Size(1009, 428)
        lcgFrame3SDD_B2BDestinataires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDD_B2BDestinataires.Text = "Root"
        lcgFrame3SDD_B2BDestinataires.TextVisible = False

        ' This spacer fills the left column below the detail group, from y 272 to 428 (272 + 156).
        ' With a minimum size of 1 x 1, it absorbs any extra height instead of stretching the
        ' label rows.
        esiFrame3SDD_B2BDestinataires2.CustomizationFormText = "esiFrame3SDD_B2BDestinataires2"
        esiFrame3SDD_B2BDestinataires2.Location = New System.Drawing.Point(0, 272)
        esiFrame3SDD_B2BDestinataires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDD_B2BDestinataires2.Name = "esiFrame3SDD_B2BDestinataires2"
        esiFrame3SDD_B2BDestinataires2.Size = New System.Drawing.Size(363, 156)
        esiFrame3SDD_B2BDestinataires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BDestinataires2.Text = "esiFrame3SDD_B2BDestinataires2"
        esiFrame3SDD_B2BDestinataires2.TextSize = New System.Drawing.Size(0, 0)

        ' The grid item spans the full 428-pixel height from x 663 to the right edge (663 + 346 =
        ' 1009). Its caption is hidden so the grid uses the whole item.
        lciFrame3SDD_B2BDestinatairesGrilleComptes.Control = gcFrame3SDD_B2BDestinataires
        lciFrame3SDD_B2BDestinatairesGrilleComptes.CustomizationFormText = "lciFrame3SDD_B2BDestinatairesGrilleComptes"
        lciFrame3SDD_B2BDestinatairesGrilleComptes.Location = New System.Drawing.Point(663, 0)
        lciFrame3SDD_B2BDestinatairesGrilleComptes.Name = "lciFrame3SDD_B2BDestinatairesGrilleComptes"
        lciFrame3SDD_B2BDestinatairesGrilleComptes.Size = New System.Drawing.Size(346, 428)
        lciFrame3SDD_B2BDestinatairesGrilleComptes.Text = "lciFrame3SDD_B2BDestinatairesGrilleComptes"
        lciFrame3SDD_B2BDestinatairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SDD_B2BDestinatairesGrilleComptes.TextToControlDistance = 0
        lciFrame3SDD_B2BDestinatairesGrilleComptes.TextVisible = False

        ' The splitter sits between the rating item, which ends at 363 + 294 = 657, and the grid
        ' item, which starts at 663. Dragging it resizes those two columns, and hot tracking
        ' highlights it under the mouse.
        siFrame3SDD_B2BDestinataires1.AllowHotTrack = True
        siFrame3SDD_B2BDestinataires1.CustomizationFormText = "siFrame3SDD_B2BDestinataires1"
        siFrame3SDD_B2BDestinataires1.Location = New System.Drawing.Point(657, 5)
        siFrame3SDD_B2BDestinataires1.Name = "siFrame3SDD_B2BDestinataires1"
        siFrame3SDD_B2BDestinataires1.Size = New System.Drawing.Size(6, 423)

        ' The detail group spans y 5 to 272 in the left column. Its rows run CodeDest 0, Nom 24,
        ' Adresse 48, Complement 72, CpVille 96, EMail 120, a 10-pixel gap at 144, Telephone 154,
        ' a gap at 178, CodePays 188, a gap at 212 and SIREN 222, which ends at 239.
        lcgFrame3SDD_B2BDestinatairesDetailDuDest.CustomizationFormText = "Détail du bénéficiaire sélectionné"
        lcgFrame3SDD_B2BDestinatairesDetailDuDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BDestinatairesEMail, lciFrame3SDD_B2BDestinatairesComplement, lciFrame3SDD_B2BDestinatairesAdressee, lciFrame3SDD_B2BDestinatairesNom, lciFrame3SDD_B2BDestinatairesCodeDest, lciFrame3SDD_B2BDestinatairesCodePays, esiFrame3SDD_B2BDestinataires3, esiFrame3SDD_B2BDestinataires4, lciFrame3SDD_B2BDestinatairesSIREN, lciFrame3SDD_B2BDestinatairesCpVille, lciFrame3SDD_B2BDestinatairesTelephone, esiFrame3SDD_B2BDestinataires6})
        lcgFrame3SDD_B2BDestinatairesDetailDuDest.Location = New System.Drawing.Point(0, 5)
        lcgFrame3SDD_B2BDestinatairesDetailDuDest.Name = "lcgFrame3SDD_B2BDestinatairesDetailDuDest"
        lcgFrame3SDD_B2BDestinatairesDetailDuDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDD_B2BDestinatairesDetailDuDest.Size = New System.Drawing.Size(363, 267)
        lcgFrame3SDD_B2BDestinatairesDetailDuDest.Text = "Détail du destinataire sélectionné"

        ' The captioned rows use a bold Tahoma 8.25 caption font and a 128-pixel caption width, so
        ' every value label starts at the same x.
        lciFrame3SDD_B2BDestinatairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BDestinatairesEMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BDestinatairesEMail.Control = lblFrame3SDD_B2BDestinatairesEMail
        lciFrame3SDD_B2BDestinatairesEMail.CustomizationFormText = "E-mail :"
        lciFrame3SDD_B2BDestinatairesEMail.Location = New System.Drawing.Point(0, 120)
        ' A maximum height of 24 with width 0 leaves the width free but locks the height at 24.
        ' Together with the 339 x 24 minimum and custom constraints, the row grows only sideways
        ' when the panel is resized.
        lciFrame3SDD_B2BDestinatairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BDestinatairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesEMail.Name = "lciFrame3SDD_B2BDestinatairesEMail"
        lciFrame3SDD_B2BDestinatairesEMail.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesEMail.Text = "E-mail :"
        lciFrame3SDD_B2BDestinatairesEMail.TextSize = New System.Drawing.Size(128, 13)

        ' The single-space caption keeps the 128-pixel caption column, so the complement line
        ' lines up under the address value while showing no caption. The CpVille row below uses
        ' the same technique.
        lciFrame3SDD_B2BDestinatairesComplement.Control = lblFrame3SDD_B2BDestinatairesComplement
        lciFrame3SDD_B2BDestinatairesComplement.CustomizationFormText = " "
        lciFrame3SDD_B2BDestinatairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3SDD_B2BDestinatairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BDestinatairesComplement.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesComplement.Name = "lciFrame3SDD_B2BDestinatairesComplement"
        lciFrame3SDD_B2BDestinatairesComplement.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesComplement.Text = " "
        lciFrame3SDD_B2BDestinatairesComplement.TextSize = New System.Drawing.Size(128, 13)

        lciFrame3SDD_B2BDestinatairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BDestinatairesAdressee.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BDestinatairesAdressee.Control = lblFrame3SDD_B2BDestinatairesAdresse
        lciFrame3SDD_B2BDestinatairesAdressee.CustomizationFormText = "Adresse :"
        lciFrame3SDD_B2BDestinatairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDD_B2BDestinatairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BDestinatairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesAdressee.Name = "lciFrame3SDD_B2BDestinatairesAdressee"
        lciFrame3SDD_B2BDestinatairesAdressee.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesAdressee.Text = "Adresse :"
        lciFrame3SDD_B2BDestinatairesAdressee.TextSize = New System.Drawing.Size(128, 13)

        lciFrame3SDD_B2BDestinatairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BDestinatairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BDestinatairesNom.Control = lblFrame3SDD_B2BDestinatairesNom
        lciFrame3SDD_B2BDestinatairesNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3SDD_B2BDestinatairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDD_B2BDestinatairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BDestinatairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesNom.Name = "lciFrame3SDD_B2BDestinatairesNom"
        lciFrame3SDD_B2BDestinatairesNom.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesNom.Text = "Nom ou raison sociale :"
        lciFrame3SDD_B2BDestinatairesNom.TextSize = New System.Drawing.Size(128, 13)

        lciFrame3SDD_B2BDestinatairesCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BDestinatairesCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BDestinatairesCodeDest.Control = lblFrame3SDD_B2BDestinatairesCodeDest
        lciFrame3SDD_B2BDestinatairesCodeDest.CustomizationFormText = "Code bénéficiaire : "
        lciFrame3SDD_B2BDestinatairesCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDD_B2BDestinatairesCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BDestinatairesCodeDest.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesCodeDest.Name = "lciFrame3SDD_B2BDestinatairesCodeDest"
        lciFrame3SDD_B2BDestinatairesCodeDest.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesCodeDest.Text = "Code destinataire : "
        lciFrame3SDD_B2BDestinatairesCodeDest.TextSize = New System.Drawing.Size(128, 13)

        lciFrame3SDD_B2BDestinatairesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BDestinatairesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BDestinatairesCodePays.Control = lblFrame3SDD_B2BDestinatairesCodePays
        lciFrame3SDD_B2BDestinatairesCodePays.CustomizationFormText = "Code pays :"
        lciFrame3SDD_B2BDestinatairesCodePays.Location = New System.Drawing.Point(0, 188)
        lciFrame3SDD_B2BDestinatairesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        ' This row accepts a narrower minimum width (210) than the other rows (339), so it can
        ' shrink further before the layout stops it.
        lciFrame3SDD_B2BDestinatairesCodePays.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDD_B2BDestinatairesCodePays.Name = "lciFrame3SDD_B2BDestinatairesCodePays"
        lciFrame3SDD_B2BDestinatairesCodePays.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesCodePays.Text = "Code pays :"
        lciFrame3SDD_B2BDestinatairesCodePays.TextSize = New System.Drawing.Size(128, 13)

        ' The spacers esi3, esi6 and esi4 are fixed at 10 pixels high through their maximum size.
        ' They separate the address block, the telephone row and the code pays row.
        esiFrame3SDD_B2BDestinataires3.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3SDD_B2BDestinataires3.Location = New System.Drawing.Point(0, 144)
        esiFrame3SDD_B2BDestinataires3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BDestinataires3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDD_B2BDestinataires3.Name = "esiFrame3SDD_B2BDestinataires3"
        esiFrame3SDD_B2BDestinataires3.Size = New System.Drawing.Size(339, 10)
        esiFrame3SDD_B2BDestinataires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BDestinataires3.Text = "esiFrame3SDD_B2BDestinataires3"
        esiFrame3SDD_B2BDestinataires3.TextSize = New System.Drawing.Size(0, 0)

        ' Unlike esi3, this spacer sets no MinSize, so only its 10-pixel maximum height constrains
        ' it.
        esiFrame3SDD_B2BDestinataires4.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3SDD_B2BDestinataires4.Location = New System.Drawing.Point(0, 212)
        esiFrame3SDD_B2BDestinataires4.Name = "esiFrame3SDD_B2BDestinataires4"
        esiFrame3SDD_B2BDestinataires4.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BDestinataires4.Size = New System.Drawing.Size(339, 10)
        esiFrame3SDD_B2BDestinataires4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BDestinataires4.Text = "esiFrame3SDD_B2BDestinataires4"
        esiFrame3SDD_B2BDestinataires4.TextSize = New System.Drawing.Size(0, 0)

        ' The SIREN row sets no custom size constraints, unlike the other rows, so its 17-pixel
        ' height comes from its label and default padding.
        lciFrame3SDD_B2BDestinatairesSIREN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3SDD_B2BDestinatairesSIREN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BDestinatairesSIREN.Control = lblFrame3SDD_B2BDestinatairesSIREN
        lciFrame3SDD_B2BDestinatairesSIREN.CustomizationFormText = "SIREN :"
        lciFrame3SDD_B2BDestinatairesSIREN.Location = New System.Drawing.Point(0, 222)
        lciFrame3SDD_B2BDestinatairesSIREN.Name = "lciFrame3SDD_B2BDestinatairesSIREN"
        lciFrame3SDD_B2BDestinatairesSIREN.Size = New System.Drawing.Size(339, 17)
        lciFrame3SDD_B2BDestinatairesSIREN.Text = "SIREN :"
        lciFrame3SDD_B2BDestinatairesSIREN.TextSize = New System.Drawing.Size(128, 13)

        lciFrame3SDD_B2BDestinatairesCpVille.Control = lblFrame3SDD_B2BDestinatairesCpVille
        lciFrame3SDD_B2BDestinatairesCpVille.CustomizationFormText = "LayoutControlItem2"
        lciFrame3SDD_B2BDestinatairesCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3SDD_B2BDestinatairesCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDD_B2BDestinatairesCpVille.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesCpVille.Name = "lciFrame3SDD_B2BDestinatairesCpVille"
        lciFrame3SDD_B2BDestinatairesCpVille.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesCpVille.Text = " "
        lciFrame3SDD_B2BDestinatairesCpVille.TextSize = New System.Drawing.Size(128, 13)

        ' This 5-pixel strip above the detail group, and esi5 beside it, push the detail and
        ' rating columns down by 5 pixels. The grid column still starts at y 0.
        esiFrame3SDD_B2BDestinataires1.CustomizationFormText = "esiFrame3SDD_B2BDestinataires1"
        esiFrame3SDD_B2BDestinataires1.Location = New System.Drawing.Point(0, 0)
        esiFrame3SDD_B2BDestinataires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3SDD_B2BDestinataires1.MinSize = New System.Drawing.Size(5, 5)
        esiFrame3SDD_B2BDestinataires1.Name = "esiFrame3SDD_B2BDestinataires1"
        esiFrame3SDD_B2BDestinataires1.Size = New System.Drawing.Size(363, 5)
        esiFrame3SDD_B2BDestinataires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BDestinataires1.Text = "esiFrame3SDD_B2BDestinataires1"
        esiFrame3SDD_B2BDestinataires1.TextSize = New System.Drawing.Size(0, 0)

        ' This item places the rating group control in the middle column, from (363, 5) with a
        ' size of 294 x 423, so it ends at 428. Its caption is hidden because the group control
        ' draws its own.
        lciFrame3SDD_B2BDestinatairesCoface.Control = gcFrame3SDD_B2BDestinatairesInfoTurboRating
        lciFrame3SDD_B2BDestinatairesCoface.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SDD_B2BDestinatairesCoface.Location = New System.Drawing.Point(363, 5)
        lciFrame3SDD_B2BDestinatairesCoface.Name = "lciFrame3SDD_B2BDestinatairesCoface"
        lciFrame3SDD_B2BDestinatairesCoface.Size = New System.Drawing.Size(294, 423)
        lciFrame3SDD_B2BDestinatairesCoface.Text = "lciFrame3SDD_B2BDestinatairesCoface"
        lciFrame3SDD_B2BDestinatairesCoface.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SDD_B2BDestinatairesCoface.TextToControlDistance = 0
        lciFrame3SDD_B2BDestinatairesCoface.TextVisible = False

        ' The borderless panel, docked to fill, is the single control that the host receives. It
        ' carries the whole layout control inside it.
        pcFrame3SDD_B2BDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SDD_B2BDestinataires.Controls.Add(lcFrame3SDD_B2BDestinataires)
        pcFrame3SDD_B2BDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDD_B2BDestinataires.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDD_B2BDestinataires.Name = "pcFrame3SDD_B2BDestinataires"
        pcFrame3SDD_B2BDestinataires.Size = New System.Drawing.Size(1009, 428)
        pcFrame3SDD_B2BDestinataires.TabIndex = 14

        ' esi5 spans x 363 to 663, covering the 294-wide rating column plus the 6-pixel splitter,
        ' so the top 5-pixel strip runs unbroken across the middle.
        esiFrame3SDD_B2BDestinataires5.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3SDD_B2BDestinataires5.Location = New System.Drawing.Point(363, 0)
        esiFrame3SDD_B2BDestinataires5.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3SDD_B2BDestinataires5.MinSize = New System.Drawing.Size(1, 5)
        esiFrame3SDD_B2BDestinataires5.Name = "esiFrame3SDD_B2BDestinataires5"
        esiFrame3SDD_B2BDestinataires5.Size = New System.Drawing.Size(300, 5)
        esiFrame3SDD_B2BDestinataires5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BDestinataires5.Text = "esiFrame3SDD_B2BDestinataires5"
        esiFrame3SDD_B2BDestinataires5.TextSize = New System.Drawing.Size(0, 0)

        ' The telephone label follows the same pattern as the other detail labels and is placed by
        ' its layout item at row y 154.
        lblFrame3SDD_B2BDestinatairesTelephone.Location = New System.Drawing.Point(146, 185)
        lblFrame3SDD_B2BDestinatairesTelephone.Name = "lblFrame3SDD_B2BDestinatairesTelephone"
        lblFrame3SDD_B2BDestinatairesTelephone.Size = New System.Drawing.Size(203, 20)
        lblFrame3SDD_B2BDestinatairesTelephone.StyleController = lcFrame3SDD_B2BDestinataires
        lblFrame3SDD_B2BDestinatairesTelephone.TabIndex = 1002

        lciFrame3SDD_B2BDestinatairesTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3SDD_B2BDestinatairesTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BDestinatairesTelephone.Control = lblFrame3SDD_B2BDestinatairesTelephone
        lciFrame3SDD_B2BDestinatairesTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3SDD_B2BDestinatairesTelephone.Location = New System.Drawing.Point(0, 154)
        lciFrame3SDD_B2BDestinatairesTelephone.MaxSize = New System.Drawing.Size(0, 24)
        ' A minimum width of 1 lets the telephone row shrink much further than the 339-wide
        ' minimum of most rows, while its height stays at 24.
        lciFrame3SDD_B2BDestinatairesTelephone.MinSize = New System.Drawing.Size(1, 24)
        lciFrame3SDD_B2BDestinatairesTelephone.Name = "lciFrame3SDD_B2BDestinatairesTelephone"
        lciFrame3SDD_B2BDestinatairesTelephone.Size = New System.Drawing.Size(339, 24)
        lciFrame3SDD_B2BDestinatairesTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BDestinatairesTelephone.Text = "Téléphone :"
        lciFrame3SDD_B2BDestinatairesTelephone.TextSize = New System.Drawing.Size(128, 13)

        esiFrame3SDD_B2BDestinataires6.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3SDD_B2BDestinataires6.Location = New System.Drawing.Point(0, 178)
        esiFrame3SDD_B2BDestinataires6.Name = "esiFrame3SDD_B2BDestinataires6"
        esiFrame3SDD_B2BDestinataires6.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDD_B2BDestinataires6.Size = New System.Drawing.Size(339, 10)
        esiFrame3SDD_B2BDestinataires6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDD_B2BDestinataires6.Text = "esiFrame3SDD_B2BDestinataires6"
        esiFrame3SDD_B2BDestinataires6.TextSize = New System.Drawing.Size(0, 0)

        ' The panel is attached to the host while layout and initialisation are still suspended.
        ' The final layout pass therefore runs once, with the panel already inside its parent.
        General.gfrmMainForm.kpFrame3_B2B2.Controls.Add(pcFrame3SDD_B2BDestinataires)

        ' The EndInit calls close the batch opened above. The diagram, labels, views and series
        ' are ended before the chart itself, so the chart's own EndInit sees fully initialised
        ' parts.
        CType(lcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDD_B2BDestinataires.ResumeLayout(False)
        CType(gcFrame3SDD_B2BDestinatairesInfoTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        gcFrame3SDD_B2BDestinatairesInfoTurboRating.ResumeLayout(False)
        CType(xydFrame3SDD_B2BDestinataireDiagramme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(labFrame3SDD_B2BDestinataireSerie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(srsFrame3SDD_B2BDestinataireSerie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(labFrame3SDD_B2BDestinataireSerie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(srsFrame3SDD_B2BDestinataireSerie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(labFrame3SDD_B2BDestinataireSerie3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(srsFrame3SDD_B2BDestinataireSerie3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(labFrame3SDD_B2BDestinataireSerie4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(srsFrame3SDD_B2BDestinataireSerie4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(labFrame3SDD_B2BDestinataireSerie5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(srsFrame3SDD_B2BDestinataireSerie5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(labFrame3SDD_B2BDestinataireSerie6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sbsvFrame3SDD_B2BDestinataireSerie6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(srsFrame3SDD_B2BDestinataireSerie6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cgFrame3SDD_B2BDestinataireSerieTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ccgFrame3SDD_B2BDestinataireChartControlGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(peFrame3SDD_B2BDestinatairesEchelleTurboRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDD_B2BDestinatairesDOD_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDD_B2BDestinatairesIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDD_B2BDestinatairesREPERE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDD_B2BDestinatairesBQE_NOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDD_B2BDestinatairesBQE_BIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BDestinatairesGROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BDestinataires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDD_B2BDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDD_B2BDestinatairesDetailDuDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BDestinataires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BDestinataires4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesSIREN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesCoface, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The inner containers resume with False so they do not each trigger a separate layout
        ' pass.
        pcFrame3SDD_B2BDestinataires.ResumeLayout(False)
        CType(esiFrame3SDD_B2BDestinataires5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BDestinatairesTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDD_B2BDestinataires6, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the host with True performs the layout deferred since the start of the method.
        ' The docked panel and all its layout items are sized against kpFrame3_B2B2 in one pass.
        General.gfrmMainForm.kpFrame3_B2B2.ResumeLayout(True)

    End Sub

#End Region

End Module
