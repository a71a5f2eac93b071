' Builds in code the PORT_CLIENTS detail frame and places it in the main form's kpFrame3_12 host.
' The frame is a LayoutControl with three parts: a left column of caption and value labels, the
' InfoTurboRating group holding a picture and a six-series bar chart, and a card grid of bank
' accounts. CreerDetailPORT_CLIENTS stores every control in a module-level field, opens BeginInit
' and SuspendLayout on each, sets properties and parent links, adds the wrapping panel to the
' host, then closes every EndInit and ResumeLayout. The value label texts, the Risque picture and
' the data sources of the grid and chart are left unset here, so other routines must fill these
' fields after this call. The grid expects a table named DataTableFrame3CompteBancairePORT_CLIENTS
' with DOC_AGENCE and RIB columns. The chart reads the DATE1..DATE6 and SERIE1..SERIE6 columns of
' DataTableGraphique.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL.General
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraReports.UI

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts

Imports System.Security.Cryptography

Partial Module Details

#Region "Details PORT_CLIENTS"

    ''' <summary>
    ''' Must run after gfrmMainForm exists, because the last steps suspend, fill and resume
    ''' gfrmMainForm.kpFrame3_12. Every control is kept in a module-level field rather than a local,
    ''' so the routines that later fill the labels, the account cards and the chart data can reach
    ''' it by name. A second call creates fresh instances, overwrites those fields and adds one more
    ''' panel to the host; this method removes no earlier panel.
    ''' </summary>
    Sub CreerDetailPORT_CLIENTS()


        'Création Frame3
        ' _____________________________________________________________________________________
        lcFrame3PortClients = New DevExpress.XtraLayout.LayoutControl

        ' Telephone
        lcFrame3PortClientsTelephone = New DevExpress.XtraEditors.LabelControl
        ' Risque
        gcFrame3PortClientsInfoTurboRating = New DevExpress.XtraEditors.GroupControl
        ' The EchelleTurboRating picture and the chart are children of the InfoTurboRating group
        ' control, not of the layout control itself. Their Location values are therefore plain
        ' pixel offsets inside the group rather than positions managed by layout items.
        peFrame3PortClientsEchelleTurboRating = New DevExpress.XtraEditors.PictureEdit
        ' Complément
        lcFrame3PortClientsComplement = New DevExpress.XtraEditors.LabelControl
        ' SIREN
        lcFrame3PortClientsSIREN = New DevExpress.XtraEditors.LabelControl
        ' Image Risque
        pbFrame3PortClientsRisque = New System.Windows.Forms.PictureBox

        ' Compte bancaire 
        pcFrame3PortClientsComptesBancaires = New DevExpress.XtraEditors.PanelControl
        ' The account grid sits inside its own borderless panel, and the layout item hosts that
        ' panel rather than the grid; the grid then docks to fill the panel.
        gcFrame3PortClientsComptesBancaires = New DevExpress.XtraGrid.GridControl
        ' A LayoutView shows each record as a card cloned from a template card. The column objects
        ' below carry the data binding, and the field objects carry the placement of each value
        ' inside the card.
        lvFrame3PortClientsComptesBancaires = New DevExpress.XtraGrid.Views.Layout.LayoutView

        ' Agence
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        ' The two LayoutViewField objects are the layout items of the template card; each one is
        ' tied to its column through the column's LayoutViewField property.
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        ' RIB
        lvcFrame3GrillePortClientsComptesBancairesRIB = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3GrillePortClientsComptesBancairesRIB = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        ' Layout
        lvcFrame3PortClientsComptesBancaires = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard

        ' Référence Tiré
        lcFrame3PortClientsRefTire = New DevExpress.XtraEditors.LabelControl
        ' Email
        lcFrame3PortClientsEmail = New DevExpress.XtraEditors.LabelControl
        ' CP - Ville
        lcFrame3PortClientsCPVille = New DevExpress.XtraEditors.LabelControl
        ' Nom ou Raison Sociale
        lcFrame3PortClientsNom = New DevExpress.XtraEditors.LabelControl
        ' Adresse
        lcFrame3PortClientsAdresse = New DevExpress.XtraEditors.LabelControl
        ' Code CLient
        lcFrame3PortClientsCodeClient = New DevExpress.XtraEditors.LabelControl

        ' The root group owns the frame's layout items. An item that is created below but left out
        ' of this group's Items list would never be placed or shown.
        lcgFrame3PortClients = New DevExpress.XtraLayout.LayoutControlGroup

        ' Each LayoutControlItem pairs a caption with one hosted LabelControl. The caption text
        ' lives on the item and the value text on the matching label, so code that fills a value
        ' must write to the lcFrame3PortClients label, not to the item.
        lciFrame3PortClientsCodeClient = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortClientsAdresse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortClientsNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortClientsCPVille = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortClientsEmail = New DevExpress.XtraLayout.LayoutControlItem

        ' The two one-pixel separators split the left column into three blocks of rows: code,
        ' name, SIREN and drawee reference; then address, complement and postcode-city; then
        ' telephone and e-mail.
        ssFrame3PortClients1 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortClientsRisqueImage = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortClientsSIREN = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortClientsComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortClientsTelephone = New DevExpress.XtraLayout.LayoutControlItem

        ssFrame3PortClients2 = New DevExpress.XtraLayout.SimpleSeparator

        lciFrame3PortClientsRefTire = New DevExpress.XtraLayout.LayoutControlItem

        ' The EmptySpaceItem objects only absorb leftover space. One sits under the left column,
        ' one is a thin gap before the account grid, and one is a strip above the splitter and the
        ' InfoTurboRating group.
        esiFrame3PortClients1 = New DevExpress.XtraLayout.EmptySpaceItem

        lciFrame3GrillePortClientsComptesBancaires = New DevExpress.XtraLayout.LayoutControlItem

        ' The splitter sits between the left label column and the InfoTurboRating group, so the
        ' user can drag that boundary at run time.
        siFrame3PortClients1 = New DevExpress.XtraLayout.SplitterItem
        lciFrame3PortClientsInfoTurboRating = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3PortClients2 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3PortClients3 = New DevExpress.XtraLayout.EmptySpaceItem
        pcFrame3PortClients = New DevExpress.XtraEditors.PanelControl


        ' The chart's DataSet and table are module-level fields, so code outside this method can
        ' add rows to DataTableGraphique. The twelve DataColumn fields form six DATEn and SERIEn
        ' pairs, one pair for each bar series.
        DataSetGraphique = New System.Data.DataSet
        DataTableGraphique = New DataTable()
        DATE1 = New DataColumn
        SERIE1 = New DataColumn
        DATE2 = New DataColumn
        SERIE2 = New DataColumn
        DATE3 = New DataColumn
        SERIE3 = New DataColumn
        DATE4 = New DataColumn
        SERIE4 = New DataColumn
        DATE5 = New DataColumn
        SERIE5 = New DataColumn
        DATE6 = New DataColumn
        SERIE6 = New DataColumn

        ccgFrame3PortClientsChartControlGraphique = New DevExpress.XtraCharts.ChartControl
        ' The diagram, the six series and their labels, views and gradient options are locals.
        ' After this method returns, they can be reached only through the chart's Diagram and
        ' series collections, not through module fields.
        Dim xDiagramGraphique As New DevExpress.XtraCharts.XYDiagram
        Dim BarSerie1 As New DevExpress.XtraCharts.Series
        Dim BarSerie1Label As New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim BarSerie1View3 As New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions3 As New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim BarSerie2 As New DevExpress.XtraCharts.Series
        Dim BarSerie2Label As New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim BarSerie2View4 As New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions4 As New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim BarSerie3 As New DevExpress.XtraCharts.Series
        Dim BarSerie3Label As New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim BarSerie3View5 As New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions5 As New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim BarSerie4 As New DevExpress.XtraCharts.Series
        Dim BarSerie4Label As New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim BarSerie4View6 As New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions6 As New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim BarSerie5 As New DevExpress.XtraCharts.Series
        Dim BarSerie5Label As New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim BarSerie5View7 As New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions7 As New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim BarSerie6 As New DevExpress.XtraCharts.Series
        Dim BarSerie6Label As New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim BarSerie6View8 As New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions8 As New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim SeriesTemplateLabel As New DevExpress.XtraCharts.SideBySideBarSeriesLabel

        ' Each component that implements ISupportInitialize is put into initialization mode before
        ' any property is set, and container controls also suspend layout. This stops the many
        ' property writes below from each triggering a relayout. Every BeginInit here has a
        ' matching EndInit at the end of the method.
        CType(lcFrame3PortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortClients.SuspendLayout()
        CType(gcFrame3PortClientsInfoTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        gcFrame3PortClientsInfoTurboRating.SuspendLayout()
        ' For the picture editor, it is the Properties object that enters init mode, matching the
        ' EndInit on the same object at the end.
        CType(peFrame3PortClientsEchelleTurboRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pbFrame3PortClientsRisque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortClientsComptesBancaires.SuspendLayout()
        CType(gcFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3GrillePortClientsComptesBancairesRIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvcFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsCodeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsCPVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortClients1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsRisqueImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsSIREN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortClients2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsRefTire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PortClients1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3GrillePortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3PortClients1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortClientsInfoTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PortClients2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PortClients3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortClients.SuspendLayout()
        ' The DataSet and DataTable also implement ISupportInitialize. Keeping them in init mode
        ' spans the adding of the table and its twelve columns.
        CType(DataSetGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataTableGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ccgFrame3PortClientsChartControlGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(xDiagramGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie1Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie1View3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie2Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie2View4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie3Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie3View5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie4Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie4View6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie5Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie5View7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie6Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarSerie6View8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SeriesTemplateLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel on the main form is suspended too, because the wrapping panel is added to
        ' it near the end. It is resumed last, with a forced layout pass, once every child is
        ' complete.
        General.gfrmMainForm.kpFrame3_12.SuspendLayout()

        '
        ' lcFrame3PortClients
        '
        lcFrame3PortClients.AllowCustomizationMenu = False
        ' Adding the labels, group, picture box and account panel makes the layout control their
        ' parent. It then positions each control through the LayoutControlItem whose Control
        ' property points to it. The Location and Size values set on these controls below are
        ' therefore only starting values.
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsTelephone)
        lcFrame3PortClients.Controls.Add(gcFrame3PortClientsInfoTurboRating)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsComplement)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsSIREN)
        lcFrame3PortClients.Controls.Add(pbFrame3PortClientsRisque)
        lcFrame3PortClients.Controls.Add(pcFrame3PortClientsComptesBancaires)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsRefTire)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsEmail)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsCPVille)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsNom)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsAdresse)
        lcFrame3PortClients.Controls.Add(lcFrame3PortClientsCodeClient)
        ' Docked to fill pcFrame3PortClients, which itself fills the host, so the layout control
        ' always takes the host's full client area; 937×288 is only the initial size.
        lcFrame3PortClients.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PortClients.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortClients.Name = "lcFrame3PortClients"
        ' Root ties the control to the group that lists the layout items; the items configured
        ' below take effect through this link.
        lcFrame3PortClients.Root = lcgFrame3PortClients
        lcFrame3PortClients.Size = New System.Drawing.Size(937, 288)
        lcFrame3PortClients.TabIndex = 4
        lcFrame3PortClients.Text = "lcFrame2Demarrage"
        '
        ' lcFrame3PortClientsTelephone
        '
        lcFrame3PortClientsTelephone.Location = New System.Drawing.Point(146, 208)
        ' All value labels share x 146 and a 175×20 size. Their y values go 38, 62, 86, 110, then
        ' 135, 159, 183, then 208, 232. Each step is one 24-pixel layout row, plus one extra pixel
        ' where a separator row is inserted (110 + 24 + 1 = 135).
        lcFrame3PortClientsTelephone.Name = "lcFrame3PortClientsTelephone"
        lcFrame3PortClientsTelephone.Size = New System.Drawing.Size(175, 20)
        ' StyleController makes the label take its appearance from the layout control, so all
        ' value labels share one look; the same assignment recurs for each value label below.
        lcFrame3PortClientsTelephone.StyleController = lcFrame3PortClients
        lcFrame3PortClientsTelephone.TabIndex = 14
        '
        ' gcFrame3PortClientsInfoTurboRating
        '
        gcFrame3PortClientsInfoTurboRating.Controls.Add(ccgFrame3PortClientsChartControlGraphique)
        ' Inside the group, the EchelleTurboRating picture sits at y 34 and the chart at y 71,
        ' directly below it.
        gcFrame3PortClientsInfoTurboRating.Controls.Add(peFrame3PortClientsEchelleTurboRating)
        gcFrame3PortClientsInfoTurboRating.Location = New System.Drawing.Point(330, 7)
        gcFrame3PortClientsInfoTurboRating.Name = "gcFrame3PortClientsInfoTurboRating"
        gcFrame3PortClientsInfoTurboRating.Size = New System.Drawing.Size(289, 278)
        gcFrame3PortClientsInfoTurboRating.TabIndex = 2
        gcFrame3PortClientsInfoTurboRating.Text = "Informations Ellisphere - N.C"
        '
        ' peFrame3PortClientsEchelleTurboRating
        '
        peFrame3PortClientsEchelleTurboRating.EditValue = My.Resources.Resources.coface_barre
        ' The picture comes from the project resources. It is stretched vertically to the 37-pixel
        ' height set below, and has a white background and no border.
        peFrame3PortClientsEchelleTurboRating.Location = New System.Drawing.Point(5, 34)
        peFrame3PortClientsEchelleTurboRating.Name = "peFrame3PortClientsEchelleTurboRating"
        peFrame3PortClientsEchelleTurboRating.Properties.Appearance.BackColor = System.Drawing.Color.White
        peFrame3PortClientsEchelleTurboRating.Properties.Appearance.Options.UseBackColor = True
        peFrame3PortClientsEchelleTurboRating.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        peFrame3PortClientsEchelleTurboRating.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.StretchVertical
        peFrame3PortClientsEchelleTurboRating.Size = New System.Drawing.Size(279, 37)
        peFrame3PortClientsEchelleTurboRating.TabIndex = 2
        '
        ' lcFrame3PortClientsComplement
        '
        lcFrame3PortClientsComplement.Location = New System.Drawing.Point(146, 159)
        lcFrame3PortClientsComplement.Name = "lcFrame3PortClientsComplement"
        lcFrame3PortClientsComplement.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsComplement.StyleController = lcFrame3PortClients
        lcFrame3PortClientsComplement.TabIndex = 13
        '
        ' lcFrame3PortClientsSIREN
        '
        lcFrame3PortClientsSIREN.Location = New System.Drawing.Point(146, 86)
        lcFrame3PortClientsSIREN.Name = "lcFrame3PortClientsSIREN"
        lcFrame3PortClientsSIREN.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsSIREN.StyleController = lcFrame3PortClients
        lcFrame3PortClientsSIREN.TabIndex = 12
        '
        ' pbFrame3PortClientsRisque
        '
        pbFrame3PortClientsRisque.Location = New System.Drawing.Point(5, 3)
        ' No image is assigned to the Risque picture box here. With CenterImage, any image that
        ' other code assigns later is centred in the 316×31 box without scaling. TabStop is off,
        ' so the Tab key skips it.
        pbFrame3PortClientsRisque.Name = "pbFrame3PortClientsRisque"
        pbFrame3PortClientsRisque.Size = New System.Drawing.Size(316, 31)
        pbFrame3PortClientsRisque.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        pbFrame3PortClientsRisque.TabIndex = 11
        pbFrame3PortClientsRisque.TabStop = False
        '
        ' pcFrame3PortClientsComptesBancaires
        '
        pcFrame3PortClientsComptesBancaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel is a borderless wrapper for the grid. Its 310×282 size is 4 pixels smaller in
        ' each direction than the 314×286 layout item that hosts it.
        pcFrame3PortClientsComptesBancaires.Controls.Add(gcFrame3PortClientsComptesBancaires)
        pcFrame3PortClientsComptesBancaires.Location = New System.Drawing.Point(624, 3)
        pcFrame3PortClientsComptesBancaires.Name = "pcFrame3PortClientsComptesBancaires"
        pcFrame3PortClientsComptesBancaires.Size = New System.Drawing.Size(310, 282)
        pcFrame3PortClientsComptesBancaires.TabIndex = 16
        '
        ' gcFrame3PortClientsComptesBancaires
        '
        gcFrame3PortClientsComptesBancaires.DataMember = "DataTableFrame3CompteBancairePORT_CLIENTS"
        ' DataMember names the table to display once a DataSource holding a table of that name is
        ' assigned. Nothing in this method assigns one, so the grid shows no cards until other
        ' code does.
        gcFrame3PortClientsComptesBancaires.Dock = System.Windows.Forms.DockStyle.Fill
        ' The Append, Edit, EndEdit, CancelEdit and Remove buttons are hidden while the navigator
        ' stays on, which leaves only record navigation. Together with the read-only columns, this
        ' keeps the account list view-only.
        gcFrame3PortClientsComptesBancaires.EmbeddedNavigator.Buttons.Append.Visible = False
        gcFrame3PortClientsComptesBancaires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3PortClientsComptesBancaires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3PortClientsComptesBancaires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3PortClientsComptesBancaires.EmbeddedNavigator.Buttons.Remove.Visible = False
        gcFrame3PortClientsComptesBancaires.Location = New System.Drawing.Point(0, 0)
        ' MainView and ViewCollection both reference the same LayoutView. MainView chooses which
        ' view the grid shows; ViewCollection registers the view with the grid.
        gcFrame3PortClientsComptesBancaires.MainView = lvFrame3PortClientsComptesBancaires
        gcFrame3PortClientsComptesBancaires.Name = "gcFrame3PortClientsComptesBancaires"
        gcFrame3PortClientsComptesBancaires.Size = New System.Drawing.Size(310, 282)
        gcFrame3PortClientsComptesBancaires.TabIndex = 2
        gcFrame3PortClientsComptesBancaires.UseEmbeddedNavigator = True
        gcFrame3PortClientsComptesBancaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3PortClientsComptesBancaires})
        '
        ' lvFrame3PortClientsComptesBancaires
        '
        lvFrame3PortClientsComptesBancaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The card caption is the text returned by Traduire followed by the {0} placeholder, which
        ' the view fills with each card's record number. This gives one numbered caption per bank
        ' account.
        lvFrame3PortClientsComptesBancaires.CardCaptionFormat = TurboDLL.General.Traduire("Compte bancaire N°") + "{0}"
        ' CardMinSize keeps each card at least 257×84, which leaves room for the 245-pixel fields
        ' plus card padding.
        lvFrame3PortClientsComptesBancaires.CardMinSize = New System.Drawing.Size(257, 84)
        lvFrame3PortClientsComptesBancaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE, lvcFrame3GrillePortClientsComptesBancairesRIB})
        lvFrame3PortClientsComptesBancaires.GridControl = gcFrame3PortClientsComptesBancaires
        lvFrame3PortClientsComptesBancaires.Name = "lvFrame3PortClientsComptesBancaires"
        ' Runtime customization, the header panel and filtering are all turned off, so the user
        ' cannot rearrange the template card or filter the accounts.
        lvFrame3PortClientsComptesBancaires.OptionsBehavior.AllowRuntimeCustomization = False
        lvFrame3PortClientsComptesBancaires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        ' In MultiColumn mode the cards flow across columns. StretchCardToViewWidth widens the
        ' cards to the view width, AllowPartialCards lets a card that does not fit entirely still
        ' be drawn, and scrollbars appear only when needed.
        lvFrame3PortClientsComptesBancaires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3PortClientsComptesBancaires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3PortClientsComptesBancaires.OptionsView.ShowHeaderPanel = False
        lvFrame3PortClientsComptesBancaires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiColumn
        lvFrame3PortClientsComptesBancaires.OptionsCustomization.AllowFilter = False
        ' TemplateCard defines the layout cloned for each record; it holds the two fields listed
        ' in its Items.
        lvFrame3PortClientsComptesBancaires.TemplateCard = lvcFrame3PortClientsComptesBancaires
        lvFrame3PortClientsComptesBancaires.ViewCaption = "Liste des comptes bancaires du client sélectionné."
        '
        ' lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE
        '
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.Caption = "Libellé du compte"
        ' FieldName links the column to the data. DOC_AGENCE must exist as a column in the bound
        ' table for the field to show a value. The card shows the fixed caption above, not the
        ' column name.
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.FieldName = "DOC_AGENCE"
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.LayoutViewField = lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.Name = "lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE"
        ' AllowEdit False together with ReadOnly True blocks in-place editing of the value.
        ' Grouping, merging and listing in the customization form are turned off as well.
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.OptionsColumn.AllowEdit = False
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.OptionsColumn.ReadOnly = True
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        lvcFrame3GrillePortClientsComptesBancairesDOC_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        ' lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE
        '
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE.EditorPreferredWidth = 144
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE.Name = "lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE"
        ' Each field has 5 pixels of padding all round, an 86-pixel caption column and a 5-pixel
        ' gap between caption and value. Both values therefore start at the same x and line up
        ' inside the card.
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE.Size = New System.Drawing.Size(245, 26)
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE.TextSize = New System.Drawing.Size(86, 13)
        lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE.TextToControlDistance = 5
        '
        ' lvcFrame3GrillePortClientsComptesBancairesRIB
        '
        lvcFrame3GrillePortClientsComptesBancairesRIB.Caption = "RIB"
        lvcFrame3GrillePortClientsComptesBancairesRIB.CustomizationCaption = "RIB"
        ' RIB must also be a column of the bound table; the settings that follow mirror the
        ' DOC_AGENCE column, so both values are shown read-only.
        lvcFrame3GrillePortClientsComptesBancairesRIB.FieldName = "RIB"
        lvcFrame3GrillePortClientsComptesBancairesRIB.LayoutViewField = lvfFrame3GrillePortClientsComptesBancairesRIB
        lvcFrame3GrillePortClientsComptesBancairesRIB.Name = "lvcFrame3GrillePortClientsComptesBancairesRIB"
        lvcFrame3GrillePortClientsComptesBancairesRIB.OptionsColumn.AllowEdit = False
        lvcFrame3GrillePortClientsComptesBancairesRIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        lvcFrame3GrillePortClientsComptesBancairesRIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        lvcFrame3GrillePortClientsComptesBancairesRIB.OptionsColumn.ReadOnly = True
        lvcFrame3GrillePortClientsComptesBancairesRIB.OptionsColumn.ShowInCustomizationForm = False
        lvcFrame3GrillePortClientsComptesBancairesRIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        ' lvfFrame3GrillePortClientsComptesBancairesRIB
        '
        lvfFrame3GrillePortClientsComptesBancairesRIB.EditorPreferredWidth = 144
        ' The RIB field sits at y 26, directly under the 26-pixel-high DOC_AGENCE field (0 + 26),
        ' so each card shows the two values stacked.
        lvfFrame3GrillePortClientsComptesBancairesRIB.Location = New System.Drawing.Point(0, 26)
        lvfFrame3GrillePortClientsComptesBancairesRIB.Name = "lvfFrame3GrillePortClientsComptesBancairesRIB"
        lvfFrame3GrillePortClientsComptesBancairesRIB.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lvfFrame3GrillePortClientsComptesBancairesRIB.Size = New System.Drawing.Size(245, 26)
        lvfFrame3GrillePortClientsComptesBancairesRIB.TextSize = New System.Drawing.Size(86, 13)
        lvfFrame3GrillePortClientsComptesBancairesRIB.TextToControlDistance = 5
        '
        ' lvcFrame3PortClientsComptesBancaires
        '
        lvcFrame3PortClientsComptesBancaires.CustomizationFormText = "TemplateCard"
        ' The card's expand button is drawn after the caption text; the card's items are the two
        ' fields, with 5 pixels of padding and a 5-pixel caption gap.
        lvcFrame3PortClientsComptesBancaires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lvcFrame3PortClientsComptesBancaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE, lvfFrame3GrillePortClientsComptesBancairesRIB})
        lvcFrame3PortClientsComptesBancaires.Name = "layoutViewTemplateCard"
        lvcFrame3PortClientsComptesBancaires.OptionsItemText.TextToControlDistance = 5
        lvcFrame3PortClientsComptesBancaires.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lvcFrame3PortClientsComptesBancaires.Text = "TemplateCard"
        '
        ' lcFrame3PortClientsRefTire
        '
        lcFrame3PortClientsRefTire.Location = New System.Drawing.Point(146, 110)
        lcFrame3PortClientsRefTire.Name = "lcFrame3PortClientsRefTire"
        lcFrame3PortClientsRefTire.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsRefTire.StyleController = lcFrame3PortClients
        lcFrame3PortClientsRefTire.TabIndex = 15
        '
        ' lcFrame3PortClientsEmail
        '
        lcFrame3PortClientsEmail.Location = New System.Drawing.Point(146, 232)
        lcFrame3PortClientsEmail.Name = "lcFrame3PortClientsEmail"
        lcFrame3PortClientsEmail.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsEmail.StyleController = lcFrame3PortClients
        lcFrame3PortClientsEmail.TabIndex = 10
        '
        ' lcFrame3PortClientsCPVille
        '
        lcFrame3PortClientsCPVille.Location = New System.Drawing.Point(146, 183)
        lcFrame3PortClientsCPVille.Name = "lcFrame3PortClientsCPVille"
        lcFrame3PortClientsCPVille.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsCPVille.StyleController = lcFrame3PortClients
        lcFrame3PortClientsCPVille.TabIndex = 9
        '
        ' lcFrame3PortClientsNom
        '
        lcFrame3PortClientsNom.Location = New System.Drawing.Point(146, 62)
        lcFrame3PortClientsNom.Name = "lcFrame3PortClientsNom"
        lcFrame3PortClientsNom.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsNom.StyleController = lcFrame3PortClients
        lcFrame3PortClientsNom.TabIndex = 8
        '
        ' lcFrame3PortClientsAdresse
        '
        lcFrame3PortClientsAdresse.Location = New System.Drawing.Point(146, 135)
        lcFrame3PortClientsAdresse.Name = "lcFrame3PortClientsAdresse"
        lcFrame3PortClientsAdresse.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsAdresse.StyleController = lcFrame3PortClients
        lcFrame3PortClientsAdresse.TabIndex = 7
        '
        ' lcFrame3PortClientsCodeClient
        '
        lcFrame3PortClientsCodeClient.Location = New System.Drawing.Point(146, 38)
        lcFrame3PortClientsCodeClient.Name = "lcFrame3PortClientsCodeClient"
        lcFrame3PortClientsCodeClient.Size = New System.Drawing.Size(175, 20)
        lcFrame3PortClientsCodeClient.StyleController = lcFrame3PortClients
        lcFrame3PortClientsCodeClient.TabIndex = 4
        '
        ' lcgFrame3PortClients
        '
        lcgFrame3PortClients.CustomizationFormText = "LayoutControlGroup2"
        ' The root group lists eighteen items. Their Location values arrange them in columns: the
        ' 320-pixel label column at x 0, the 5-pixel splitter at 320, the 293-pixel
        ' InfoTurboRating group at 325, a 1-pixel gap at 618, and the account grid at 619.
        lcgFrame3PortClients.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortClientsCodeClient, lciFrame3PortClientsAdresse, lciFrame3PortClientsNom, lciFrame3PortClientsCPVille, lciFrame3PortClientsEmail, ssFrame3PortClients1, lciFrame3PortClientsRisqueImage, lciFrame3PortClientsSIREN, lciFrame3PortClientsComplement, lciFrame3PortClientsTelephone, ssFrame3PortClients2, lciFrame3PortClientsRefTire, esiFrame3PortClients1, lciFrame3GrillePortClientsComptesBancaires, siFrame3PortClients1, lciFrame3PortClientsInfoTurboRating, esiFrame3PortClients2, esiFrame3PortClients3})
        lcgFrame3PortClients.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortClients.Name = "Root"
        ' The root has 2 pixels of padding on the left only, and a default 10-pixel gap between
        ' each caption and its control.
        lcgFrame3PortClients.OptionsItemText.TextToControlDistance = 10
        lcgFrame3PortClients.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        lcgFrame3PortClients.Size = New System.Drawing.Size(937, 288)
        lcgFrame3PortClients.Text = "Root"
        ' The root group's own caption is hidden, so no header is drawn above the frame.
        lcgFrame3PortClients.TextVisible = False
        '
        ' lciFrame3PortClientsCodeClient
        '
        lciFrame3PortClientsCodeClient.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' The bold Tahoma caption font applies only because UseFont is True; without that flag the
        ' item keeps the layout control's default caption font. Each caption item below repeats
        ' this pair of lines.
        lciFrame3PortClientsCodeClient.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsCodeClient.Control = lcFrame3PortClientsCodeClient
        lciFrame3PortClientsCodeClient.CustomizationFormText = "Code Client :"
        ' Code Client starts at y 35, immediately under the 35-pixel Risque picture row at y 0.
        lciFrame3PortClientsCodeClient.Location = New System.Drawing.Point(0, 35)
        ' MaxSize (0, 24) leaves the width unlimited, because 0 means no limit in that direction,
        ' but caps the height at 24. MinSize forces at least 320×24. The row can widen with the
        ' frame but never grow taller. SizeConstraintsType Custom is what makes the layout apply
        ' these two sizes.
        lciFrame3PortClientsCodeClient.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsCodeClient.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsCodeClient.Name = "lciFrame3PortClientsCodeClient"
        lciFrame3PortClientsCodeClient.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsCodeClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsCodeClient.Text = "Code Client :"
        ' A fixed caption width of 131 plus the 10-pixel gap gives every caption the same column.
        ' This is why every value label starts at the same x, 146.
        lciFrame3PortClientsCodeClient.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsCodeClient.TextToControlDistance = 10
        '
        ' lciFrame3PortClientsAdresse
        '
        lciFrame3PortClientsAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsAdresse.Control = lcFrame3PortClientsAdresse
        lciFrame3PortClientsAdresse.CustomizationFormText = "Adesse : "
        lciFrame3PortClientsAdresse.Location = New System.Drawing.Point(0, 132)
        lciFrame3PortClientsAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsAdresse.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsAdresse.Name = "lciFrame3PortClientsAdresse"
        lciFrame3PortClientsAdresse.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsAdresse.Text = "Adresse : "
        lciFrame3PortClientsAdresse.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsAdresse.TextToControlDistance = 10
        '
        ' lciFrame3PortClientsNom
        '
        lciFrame3PortClientsNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsNom.Control = lcFrame3PortClientsNom
        lciFrame3PortClientsNom.CustomizationFormText = "Nom ou Raison sociale :"
        ' The rows follow one another every 24 pixels: Code Client at 35, Nom at 59 (35 + 24),
        ' SIREN at 83, and Référence Tiré at 107.
        lciFrame3PortClientsNom.Location = New System.Drawing.Point(0, 59)
        lciFrame3PortClientsNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsNom.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsNom.Name = "lciFrame3PortClientsNom"
        lciFrame3PortClientsNom.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsNom.Text = "Nom ou Raison sociale :"
        lciFrame3PortClientsNom.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsNom.TextToControlDistance = 10
        '
        ' lciFrame3PortClientsCPVille
        '
        lciFrame3PortClientsCPVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsCPVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsCPVille.Control = lcFrame3PortClientsCPVille
        lciFrame3PortClientsCPVille.CustomizationFormText = "CP - Ville : "
        lciFrame3PortClientsCPVille.Location = New System.Drawing.Point(0, 180)
        lciFrame3PortClientsCPVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsCPVille.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsCPVille.Name = "lciFrame3PortClientsCPVille"
        lciFrame3PortClientsCPVille.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsCPVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsCPVille.Text = "CP - Ville : "
        lciFrame3PortClientsCPVille.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsCPVille.TextToControlDistance = 10
        '
        ' lciFrame3PortClientsEmail
        '
        lciFrame3PortClientsEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsEmail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsEmail.Control = lcFrame3PortClientsEmail
        lciFrame3PortClientsEmail.CustomizationFormText = "E-Mail : "
        lciFrame3PortClientsEmail.Location = New System.Drawing.Point(0, 229)
        lciFrame3PortClientsEmail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsEmail.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsEmail.Name = "lciFrame3PortClientsEmail"
        lciFrame3PortClientsEmail.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsEmail.Text = "E-Mail : "
        lciFrame3PortClientsEmail.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsEmail.TextToControlDistance = 10
        '
        ' ssFrame3PortClients1
        '
        ssFrame3PortClients1.CustomizationFormText = "ssFrame3PortClientsAdresse1"
        ' This separator takes the single pixel at y 131 (107 + 24), which pushes Adresse to y 132
        ' and the next rows to 156 and 180.
        ssFrame3PortClients1.Location = New System.Drawing.Point(0, 131)
        ssFrame3PortClients1.Name = "ssFrame3PortClients1"
        ssFrame3PortClients1.Size = New System.Drawing.Size(320, 1)
        ssFrame3PortClients1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortClients1.Text = "ssFrame3PortClients1"
        '
        ' lciFrame3PortClientsRisqueImage
        '
        lciFrame3PortClientsRisqueImage.Control = pbFrame3PortClientsRisque
        lciFrame3PortClientsRisqueImage.CustomizationFormText = "lciFrame3PortClientsRisqueImage"
        lciFrame3PortClientsRisqueImage.Location = New System.Drawing.Point(0, 0)
        ' The Risque picture row caps the left column. MaxSize (0, 35) fixes its height at 35 and
        ' leaves its width free. Its 111-pixel minimum width lets it narrow further than the text
        ' rows, which keep 320.
        lciFrame3PortClientsRisqueImage.MaxSize = New System.Drawing.Size(0, 35)
        lciFrame3PortClientsRisqueImage.MinSize = New System.Drawing.Size(111, 35)
        lciFrame3PortClientsRisqueImage.Name = "lciFrame3PortClientsRisqueImage"
        lciFrame3PortClientsRisqueImage.Size = New System.Drawing.Size(320, 35)
        lciFrame3PortClientsRisqueImage.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsRisqueImage.Text = "lciFrame3PortClientsRisqueImage"
        ' The caption size and gap are zero and the caption is hidden, so the picture box fills
        ' the whole item.
        lciFrame3PortClientsRisqueImage.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortClientsRisqueImage.TextToControlDistance = 0
        lciFrame3PortClientsRisqueImage.TextVisible = False
        '
        ' lciFrame3PortClientsSIREN
        '
        lciFrame3PortClientsSIREN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsSIREN.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsSIREN.Control = lcFrame3PortClientsSIREN
        lciFrame3PortClientsSIREN.CustomizationFormText = "SIREN : "
        lciFrame3PortClientsSIREN.Location = New System.Drawing.Point(0, 83)
        lciFrame3PortClientsSIREN.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsSIREN.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsSIREN.Name = "lciFrame3PortClientsSIREN"
        lciFrame3PortClientsSIREN.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsSIREN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsSIREN.Text = "SIREN : "
        lciFrame3PortClientsSIREN.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsSIREN.TextToControlDistance = 10
        '
        ' lciFrame3PortClientsComplement
        '
        lciFrame3PortClientsComplement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsComplement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsComplement.Control = lcFrame3PortClientsComplement
        lciFrame3PortClientsComplement.CustomizationFormText = "lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate"
        lciFrame3PortClientsComplement.Location = New System.Drawing.Point(0, 156)
        lciFrame3PortClientsComplement.MaxSize = New System.Drawing.Size(0, 24)
        ' Complement has an 83-pixel minimum width, lower than the 320 of the other text rows.
        lciFrame3PortClientsComplement.MinSize = New System.Drawing.Size(83, 24)
        lciFrame3PortClientsComplement.Name = "lciFrame3PortClientsComplement"
        lciFrame3PortClientsComplement.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a single space. Because TextSize fixes the caption column at 131 pixels,
        ' the complement value still starts at x 146, under the address value.
        lciFrame3PortClientsComplement.Text = " "
        lciFrame3PortClientsComplement.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsComplement.TextToControlDistance = 10
        '
        ' lciFrame3PortClientsTelephone
        '
        lciFrame3PortClientsTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsTelephone.Control = lcFrame3PortClientsTelephone
        lciFrame3PortClientsTelephone.CustomizationFormText = "lciFrame2DemarrageSuiteEntrepriseMemoEdit"
        ' Telephone starts at 205, one pixel below the second separator at 204 (180 + 24). Email
        ' follows at 229.
        lciFrame3PortClientsTelephone.Location = New System.Drawing.Point(0, 205)
        lciFrame3PortClientsTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsTelephone.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsTelephone.Name = "lciFrame3PortClientsTelephone"
        lciFrame3PortClientsTelephone.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsTelephone.Text = "Téléphone : "
        lciFrame3PortClientsTelephone.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsTelephone.TextToControlDistance = 10
        '
        ' ssFrame3PortClients2
        '
        ssFrame3PortClients2.CustomizationFormText = "SimpleSeparator1"
        ssFrame3PortClients2.Location = New System.Drawing.Point(0, 204)
        ssFrame3PortClients2.Name = "ssFrame3PortClients2"
        ssFrame3PortClients2.Size = New System.Drawing.Size(320, 1)
        ssFrame3PortClients2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortClients2.Text = "ssFrame3PortClients2"
        '
        ' lciFrame3PortClientsRefTire
        '
        lciFrame3PortClientsRefTire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortClientsRefTire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortClientsRefTire.Control = lcFrame3PortClientsRefTire
        lciFrame3PortClientsRefTire.CustomizationFormText = "lciFrame3PortClientsRefTire"
        lciFrame3PortClientsRefTire.Location = New System.Drawing.Point(0, 107)
        lciFrame3PortClientsRefTire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortClientsRefTire.MinSize = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsRefTire.Name = "lciFrame3PortClientsRefTire"
        lciFrame3PortClientsRefTire.Size = New System.Drawing.Size(320, 24)
        lciFrame3PortClientsRefTire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsRefTire.Text = "Référence Tiré : "
        lciFrame3PortClientsRefTire.TextSize = New System.Drawing.Size(131, 13)
        lciFrame3PortClientsRefTire.TextToControlDistance = 10
        '
        ' esiFrame3PortClients1
        '
        esiFrame3PortClients1.CustomizationFormText = "esiFrame3PortClients1"
        ' The filler under the left column starts at 253 (229 + 24) and is 33 pixels high. This
        ' brings the column to 286, the same height as the splitter, group and account grid
        ' columns.
        esiFrame3PortClients1.Location = New System.Drawing.Point(0, 253)
        esiFrame3PortClients1.MinSize = New System.Drawing.Size(110, 30)
        esiFrame3PortClients1.Name = "esiFrame3PortClients1"
        esiFrame3PortClients1.Size = New System.Drawing.Size(320, 33)
        esiFrame3PortClients1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PortClients1.Text = "esiFrame3PortClients1"
        esiFrame3PortClients1.TextSize = New System.Drawing.Size(0, 0)
        '
        ' lciFrame3GrillePortClientsComptesBancaires
        '
        lciFrame3GrillePortClientsComptesBancaires.Control = pcFrame3PortClientsComptesBancaires
        lciFrame3GrillePortClientsComptesBancaires.CustomizationFormText = "LayoutControlItem21"
        lciFrame3GrillePortClientsComptesBancaires.Location = New System.Drawing.Point(619, 0)
        ' The account grid item at x 619 is 314×286. It is given only a minimum size of 280×31 and
        ' no maximum, so neither its width nor its height is capped.
        lciFrame3GrillePortClientsComptesBancaires.MinSize = New System.Drawing.Size(280, 31)
        lciFrame3GrillePortClientsComptesBancaires.Name = "lciFrame3GrillePortClientsComptesBancaires"
        lciFrame3GrillePortClientsComptesBancaires.Size = New System.Drawing.Size(314, 286)
        lciFrame3GrillePortClientsComptesBancaires.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3GrillePortClientsComptesBancaires.Text = "lciFrame3GrillePortClientsComptesBancaires"
        lciFrame3GrillePortClientsComptesBancaires.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3GrillePortClientsComptesBancaires.TextToControlDistance = 0
        lciFrame3GrillePortClientsComptesBancaires.TextVisible = False
        '
        ' siFrame3PortClients1
        '
        siFrame3PortClients1.AllowHotTrack = True
        siFrame3PortClients1.CustomizationFormText = "siFrame3PortClients1"
        ' The splitter starts at y 4 and is 282 high. The 4 pixels above it belong to
        ' esiFrame3PortClients3, so 4 + 282 again totals 286. AllowHotTrack highlights the
        ' splitter under the mouse.
        siFrame3PortClients1.Location = New System.Drawing.Point(320, 4)
        siFrame3PortClients1.Name = "siFrame3PortClients1"
        siFrame3PortClients1.Size = New System.Drawing.Size(5, 282)
        '
        ' lciFrame3PortClientsInfoTurboRating
        '
        lciFrame3PortClientsInfoTurboRating.Control = gcFrame3PortClientsInfoTurboRating
        lciFrame3PortClientsInfoTurboRating.CustomizationFormText = "LayoutControlItem1"
        lciFrame3PortClientsInfoTurboRating.Location = New System.Drawing.Point(325, 4)
        ' The minimum and maximum widths are both 293, with unlimited height, so the
        ' InfoTurboRating group keeps a constant width and only stretches vertically. The group
        ' control inside it is 289×278, 4 pixels smaller each way.
        lciFrame3PortClientsInfoTurboRating.MaxSize = New System.Drawing.Size(293, 0)
        lciFrame3PortClientsInfoTurboRating.MinSize = New System.Drawing.Size(293, 24)
        lciFrame3PortClientsInfoTurboRating.Name = "lciFrame3PortClientsInfoTurboRating"
        lciFrame3PortClientsInfoTurboRating.Size = New System.Drawing.Size(293, 282)
        lciFrame3PortClientsInfoTurboRating.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortClientsInfoTurboRating.Text = "lciFrame3PortClientsInfoTurboRating"
        lciFrame3PortClientsInfoTurboRating.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortClientsInfoTurboRating.TextToControlDistance = 0
        lciFrame3PortClientsInfoTurboRating.TextVisible = False
        '
        ' esiFrame3PortClients2
        '
        esiFrame3PortClients2.CustomizationFormText = "esiFrame3PortClients2"
        esiFrame3PortClients2.Location = New System.Drawing.Point(618, 4)
        ' This 1-pixel gap lies between the InfoTurboRating group, which ends at 325 + 293 = 618,
        ' and the account grid, which starts at 619. It may widen to at most 3 pixels.
        esiFrame3PortClients2.MaxSize = New System.Drawing.Size(3, 0)
        esiFrame3PortClients2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PortClients2.Name = "esiFrame3PortClients2"
        esiFrame3PortClients2.Size = New System.Drawing.Size(1, 282)
        esiFrame3PortClients2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PortClients2.Text = "esiFrame3PortClients2"
        esiFrame3PortClients2.TextSize = New System.Drawing.Size(0, 0)
        '
        ' esiFrame3PortClients3
        '
        esiFrame3PortClients3.CustomizationFormText = "esiFrame3PortClients3"
        esiFrame3PortClients3.Location = New System.Drawing.Point(320, 0)
        ' This strip spans x 320 to 619 (320 + 299) across the top, above both the splitter and
        ' the group. Its 4-pixel height is what places those two items at y 4.
        esiFrame3PortClients3.MinSize = New System.Drawing.Size(104, 4)
        esiFrame3PortClients3.Name = "esiFrame3PortClients3"
        esiFrame3PortClients3.Size = New System.Drawing.Size(299, 4)
        esiFrame3PortClients3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PortClients3.Text = "esiFrame3PortClients3"
        esiFrame3PortClients3.TextSize = New System.Drawing.Size(0, 0)
        '
        ' pcFrame3PortClients
        '
        pcFrame3PortClients.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The outer borderless panel, not the layout control, is what goes into the host. Because
        ' it docks to fill, the whole frame follows the host's size.
        pcFrame3PortClients.Controls.Add(lcFrame3PortClients)
        pcFrame3PortClients.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PortClients.Location = New System.Drawing.Point(0, 0)
        pcFrame3PortClients.Name = "pcFrame3PortClients"
        pcFrame3PortClients.Size = New System.Drawing.Size(937, 288)
        pcFrame3PortClients.TabIndex = 17


        '
        'Creation DATA SET GRAPHIQUE
        '
        DataSetGraphique.DataSetName = "NewDataSet"
        ' The chart table is held in a DataSet named NewDataSet. The chart still needs a data
        ' source assigned elsewhere before any bar appears.
        DataSetGraphique.Tables.AddRange(New System.Data.DataTable() {DataTableGraphique})

        ' The columns are ordered DATE1, SERIE1 through DATE6, SERIE6. DATE columns get no
        ' DataType, so they keep the DataColumn default, String; each SERIE column is set to
        ' Double. For example, a row with a text label in DATE3 and 7.5 in SERIE3 gives series 3
        ' one bar of value 7.5 at that argument.
        DataTableGraphique.Columns.AddRange(New System.Data.DataColumn() {DATE1, SERIE1, DATE2, SERIE2, DATE3, SERIE3, DATE4, SERIE4, DATE5, SERIE5, DATE6, SERIE6})
        DataTableGraphique.TableName = "DataTableGraphique"
        DATE1.ColumnName = "DATE1"
        SERIE1.ColumnName = "SERIE1"
        SERIE1.DataType = GetType(System.Double)
        DATE2.ColumnName = "DATE2"
        SERIE2.ColumnName = "SERIE2"
        SERIE2.DataType = GetType(System.Double)
        DATE3.ColumnName = "DATE3"
        SERIE3.ColumnName = "SERIE3"
        SERIE3.DataType = GetType(System.Double)
        DATE4.ColumnName = "DATE4"
        SERIE4.ColumnName = "SERIE4"
        SERIE4.DataType = GetType(System.Double)
        DATE5.ColumnName = "DATE5"
        SERIE5.ColumnName = "SERIE5"
        SERIE5.DataType = GetType(System.Double)
        DATE6.ColumnName = "DATE6"
        SERIE6.ColumnName = "SERIE6"
        SERIE6.DataType = GetType(System.Double)
        '
        'ccgFrame3PortClientsChartControlGraphique
        '
        ccgFrame3PortClientsChartControlGraphique.BorderOptions.Visible = False
        ' The X-axis labels use a small 7-point Arial font for the 279-pixel-wide chart.
        DirectCast(xDiagramGraphique.AxisX.Label, DevExpress.XtraCharts.AxisLabel).Font = New System.Drawing.Font("Arial", 7.0!)

        ' Side margins on both axes leave space before the first value and after the last one, so
        ' the outer bars are not drawn against the diagram edge. Minor tick marks are turned off
        ' on X.
        xDiagramGraphique.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        xDiagramGraphique.AxisX.Range.SideMarginsEnabled = True
        xDiagramGraphique.AxisX.Tickmarks.MinorVisible = False
        xDiagramGraphique.AxisX.VisibleInPanesSerializable = "-1"
        ' Automatic grid spacing and the automatic range are turned off on Y, and the range is
        ' pinned to 0–12. Bar heights are therefore drawn against the same fixed scale for every
        ' data set. The Y axis itself is hidden, so only the bars and their labels show the
        ' values.
        xDiagramGraphique.AxisY.GridSpacingAuto = False
        xDiagramGraphique.AxisY.Range.Auto = False
        xDiagramGraphique.AxisY.Range.MaxValueSerializable = "12"
        xDiagramGraphique.AxisY.Range.MinValueSerializable = "0"
        xDiagramGraphique.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        xDiagramGraphique.AxisY.Range.SideMarginsEnabled = True
        xDiagramGraphique.AxisY.Visible = False
        xDiagramGraphique.AxisY.VisibleInPanesSerializable = "-1"
        ' The configured diagram is assigned to the chart here; the axis settings above reach the
        ' chart through this assignment.
        ccgFrame3PortClientsChartControlGraphique.Diagram = xDiagramGraphique
        ' The legend is hidden and runtime hit testing is off, so the chart neither lists the six
        ' series nor responds to mouse hit tests.
        ccgFrame3PortClientsChartControlGraphique.Legend.Visible = False
        ccgFrame3PortClientsChartControlGraphique.RuntimeHitTesting = False
        ' The chart sits at y 71 inside the group, right under the EchelleTurboRating picture (34
        ' + 37 = 71). At 279×171, it is the same width as that picture.
        ccgFrame3PortClientsChartControlGraphique.Location = New System.Drawing.Point(5, 71)
        ccgFrame3PortClientsChartControlGraphique.Name = "ccgFrame3PortClientsChartControlGraphique"
        ' A two-colour palette is registered under the name Palette 1 with Repeat scale mode, so
        ' the colours cycle once more series use them. Registering it in the repository does not
        ' by itself make it the chart's palette.
        ccgFrame3PortClientsChartControlGraphique.PaletteRepository.Add("Palette 1", New DevExpress.XtraCharts.Palette("Palette 1", DevExpress.XtraCharts.PaletteScaleMode.Repeat, New DevExpress.XtraCharts.PaletteEntry() {New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.Silver, System.Drawing.Color.Silver), New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)))}))
        '
        'BarSerie1
        '
        BarSerie1.ArgumentDataMember = "DATE1"
        ' Series 1 takes its arguments from DATE1 and its values from SERIE1. Each series reads a
        ' different column pair of the same rows, so the six series show six independent sets of
        ' bars. LineVisible draws a connector line from each bar to its label.
        BarSerie1Label.LineVisible = True
        BarSerie1.Label = BarSerie1Label
        ' The series name equals its value column name, SERIE1, so code that looks a series up by
        ' name can use the column name.
        BarSerie1.Name = "SERIE1"
        BarSerie1.ValueDataMembersSerializable = "SERIE1"
        BarSerie1.View = BarSerie1View3
        ' Each bar gets a gradient fill. The gradient's direction, from the horizontal centre,
        ' comes from the RectangleGradientFillOptions object attached to FillStyle.Options.
        BarSerie1View3.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions3.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        BarSerie1View3.FillStyle.Options = RectangleGradientFillOptions3
        '
        'BarSerie2
        '
        BarSerie2.ArgumentDataMember = "DATE2"
        ' Series 2 repeats the series 1 setup with its own label, view and gradient objects, bound
        ' to DATE2 and SERIE2.
        BarSerie2Label.LineVisible = True
        BarSerie2.Label = BarSerie2Label
        BarSerie2.Name = "SERIE2"
        BarSerie2.ValueDataMembersSerializable = "SERIE2"
        BarSerie2.View = BarSerie2View4
        BarSerie2View4.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions4.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        BarSerie2View4.FillStyle.Options = RectangleGradientFillOptions4
        '
        'BarSerie3
        '
        BarSerie3.ArgumentDataMember = "DATE3"
        ' Series 3 follows the same pattern, bound to the DATE3 and SERIE3 pair.
        BarSerie3Label.LineVisible = True
        BarSerie3.Label = BarSerie3Label
        BarSerie3.Name = "SERIE3"
        BarSerie3.ValueDataMembersSerializable = "SERIE3"
        BarSerie3.View = BarSerie3View5
        BarSerie3View5.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions5.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        BarSerie3View5.FillStyle.Options = RectangleGradientFillOptions5
        '
        'BarSerie4
        '
        BarSerie4.ArgumentDataMember = "DATE4"
        ' Series 4 follows the same pattern, bound to the DATE4 and SERIE4 pair.
        BarSerie4Label.LineVisible = True
        BarSerie4.Label = BarSerie4Label
        BarSerie4.Name = "SERIE4"
        BarSerie4.ValueDataMembersSerializable = "SERIE4"
        BarSerie4.View = BarSerie4View6
        BarSerie4View6.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions6.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        BarSerie4View6.FillStyle.Options = RectangleGradientFillOptions6
        '
        'BarSerie5
        '
        BarSerie5.ArgumentDataMember = "DATE5"
        ' Series 5 follows the same pattern, bound to the DATE5 and SERIE5 pair.
        BarSerie5Label.LineVisible = True
        BarSerie5.Label = BarSerie5Label
        BarSerie5.Name = "SERIE5"
        BarSerie5.ValueDataMembersSerializable = "SERIE5"
        BarSerie5.View = BarSerie5View7
        BarSerie5View7.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions7.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        BarSerie5View7.FillStyle.Options = RectangleGradientFillOptions7
        '
        'BarSerie6
        '
        BarSerie6.ArgumentDataMember = "DATE6"
        ' Series 6 follows the same pattern, bound to the DATE6 and SERIE6 pair, the last column
        ' pair of DataTableGraphique.
        BarSerie6Label.LineVisible = True
        BarSerie6.Label = BarSerie6Label
        BarSerie6.Name = "SERIE6"
        BarSerie6.ValueDataMembersSerializable = "SERIE6"
        BarSerie6.View = BarSerie6View8
        BarSerie6View8.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions8.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        BarSerie6View8.FillStyle.Options = RectangleGradientFillOptions8
        '
        ccgFrame3PortClientsChartControlGraphique.SeriesSerializable = New DevExpress.XtraCharts.Series() {BarSerie1, BarSerie2, BarSerie3, BarSerie4, BarSerie5, BarSerie6}
        ' The six series assigned just above are the chart's fixed series. The template label set
        ' next applies to series the chart generates from its template, not to these six.
        SeriesTemplateLabel.LineVisible = True
        ccgFrame3PortClientsChartControlGraphique.SeriesTemplate.Label = SeriesTemplateLabel
        ' With SideBySideEqualBarWidth, bars keep the same width at every argument, even where
        ' some of the six series have no point there.
        ccgFrame3PortClientsChartControlGraphique.SideBySideEqualBarWidth = True
        ccgFrame3PortClientsChartControlGraphique.Size = New System.Drawing.Size(279, 171)
        ' TabIndex 1000 places the chart after the EchelleTurboRating picture (TabIndex 2) in the
        ' group's tab order.
        ccgFrame3PortClientsChartControlGraphique.TabIndex = 1000
        '
        ' gfrmMainForm.kpFrame3_12
        ' 
        General.gfrmMainForm.kpFrame3_12.Controls.Add(pcFrame3PortClients)

        ' Initialization is closed only after the wrapping panel has been added to kpFrame3_12, so
        ' each component finishes its setup with its final parent in place. Each EndInit pairs
        ' with a BeginInit from the start of the method.
        CType(lcFrame3PortClients, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout without forcing an immediate pass. The single
        ' forced pass comes when the host resumes with True at the end.
        lcFrame3PortClients.ResumeLayout(False)
        CType(gcFrame3PortClientsInfoTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        gcFrame3PortClientsInfoTurboRating.ResumeLayout(False)
        CType(peFrame3PortClientsEchelleTurboRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pbFrame3PortClientsRisque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PortClientsComptesBancaires.ResumeLayout(False)
        CType(gcFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3GrillePortClientsComptesBancairesDOC_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3GrillePortClientsComptesBancairesRIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvcFrame3PortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PortClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsCodeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsCPVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortClients1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsRisqueImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsSIREN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortClients2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsRefTire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PortClients1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3GrillePortClientsComptesBancaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3PortClients1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortClientsInfoTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PortClients2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PortClients3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PortClients, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PortClients.ResumeLayout(False)
        ' The DataSet and its table leave init mode before the chart's parts, so the column set is
        ' complete before the chart finishes initializing.
        CType(DataSetGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataTableGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(xDiagramGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Each series' label and view end initialization before the series itself. The chart ends
        ' last, after its diagram, all six series and the template label.
        CType(BarSerie1Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie1View3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie2Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie2View4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie3Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie3View5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie4Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie4View6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie5Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie5View7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie6Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie6View8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarSerie6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SeriesTemplateLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ccgFrame3PortClientsChartControlGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) applies all pending layout on the host at once. This sizes the docked
        ' panel and, through it, the layout control and every item in it.
        General.gfrmMainForm.kpFrame3_12.ResumeLayout(True)

        'Fin Création Frame3
        '_________________________________________________________ 

    End Sub

#End Region


End Module
