<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_TRANS_Scenario
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_SERVEUR = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_OPERATION = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSENS_TRANSFERT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblProgrammation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperation = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.GroupHeaderAucuneOperation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooter3 = New DevExpress.XtraReports.UI.GroupFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.Text3, Me.Text4, Me.lblNOM_SERVEUR, Me.lblNOM_OPERATION, Me.Text14, Me.lblSENS_TRANSFERT, Me.lblNOM_FICHIER})
        Me.Detail.Height = 75
        Me.Detail.Name = "Detail"
        Me.Detail.PrintOnEmptyDataSource = False
        Me.Detail.StylePriority.UseBackColor = False
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(2, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(98, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Nom du serveur :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 17)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(98, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Nom de l'opération :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(2, 33)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(98, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Sens du transfert :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_SERVEUR
        '
        Me.lblNOM_SERVEUR.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_SERVEUR.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_SERVEUR.CanGrow = False
        Me.lblNOM_SERVEUR.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_SERVEUR.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_SERVEUR.Location = New System.Drawing.Point(100, 0)
        Me.lblNOM_SERVEUR.Name = "lblNOM_SERVEUR"
        Me.lblNOM_SERVEUR.Size = New System.Drawing.Size(567, 17)
        Me.lblNOM_SERVEUR.StylePriority.UseBackColor = False
        Me.lblNOM_SERVEUR.Text = "NOM_SERVEUR"
        Me.lblNOM_SERVEUR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_OPERATION
        '
        Me.lblNOM_OPERATION.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_OPERATION.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_OPERATION.CanGrow = False
        Me.lblNOM_OPERATION.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_OPERATION.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_OPERATION.Location = New System.Drawing.Point(100, 17)
        Me.lblNOM_OPERATION.Name = "lblNOM_OPERATION"
        Me.lblNOM_OPERATION.Size = New System.Drawing.Size(567, 17)
        Me.lblNOM_OPERATION.StylePriority.UseBackColor = False
        Me.lblNOM_OPERATION.Text = "NOM_OPERATION"
        Me.lblNOM_OPERATION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(2, 50)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(98, 17)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Nom du fichier :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSENS_TRANSFERT
        '
        Me.lblSENS_TRANSFERT.BackColor = System.Drawing.Color.Transparent
        Me.lblSENS_TRANSFERT.BorderColor = System.Drawing.Color.Black
        Me.lblSENS_TRANSFERT.CanGrow = False
        Me.lblSENS_TRANSFERT.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSENS_TRANSFERT.ForeColor = System.Drawing.Color.Black
        Me.lblSENS_TRANSFERT.Location = New System.Drawing.Point(100, 33)
        Me.lblSENS_TRANSFERT.Name = "lblSENS_TRANSFERT"
        Me.lblSENS_TRANSFERT.Size = New System.Drawing.Size(567, 17)
        Me.lblSENS_TRANSFERT.StylePriority.UseBackColor = False
        Me.lblSENS_TRANSFERT.Text = "SENS_TRANSFERT"
        Me.lblSENS_TRANSFERT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_FICHIER
        '
        Me.lblNOM_FICHIER.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER.CanGrow = False
        Me.lblNOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER.Location = New System.Drawing.Point(100, 50)
        Me.lblNOM_FICHIER.Name = "lblNOM_FICHIER"
        Me.lblNOM_FICHIER.Size = New System.Drawing.Size(567, 17)
        Me.lblNOM_FICHIER.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("ID_OPERATION", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.Height = 4
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        Me.GroupHeader1.StylePriority.UseBackColor = False
        '
        'GroupFooter1
        '
        Me.GroupFooter1.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter1.Height = 4
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.RepeatEveryPage = True
        Me.GroupFooter1.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.Box5, Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 75
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Multiline = True
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 42)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.Text = "Liste des opérations rattachées au scénario"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                        Or DevExpress.XtraPrinting.BorderSide.Right) _
                        Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box5.Location = New System.Drawing.Point(0, 25)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 42)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 0)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(667, 13)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Aucune opération n'est rattachée à ce scénario."
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(333, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblProgrammation
        '
        Me.lblProgrammation.BackColor = System.Drawing.Color.Transparent
        Me.lblProgrammation.BorderColor = System.Drawing.Color.Black
        Me.lblProgrammation.CanGrow = False
        Me.lblProgrammation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblProgrammation.ForeColor = System.Drawing.Color.Black
        Me.lblProgrammation.Location = New System.Drawing.Point(0, 0)
        Me.lblProgrammation.Name = "lblProgrammation"
        Me.lblProgrammation.Size = New System.Drawing.Size(667, 17)
        Me.lblProgrammation.StylePriority.UseBackColor = False
        Me.lblProgrammation.Text = "Programmation : "
        Me.lblProgrammation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblOperation
        '
        Me.lblOperation.BackColor = System.Drawing.Color.Transparent
        Me.lblOperation.BorderColor = System.Drawing.Color.Black
        Me.lblOperation.CanGrow = False
        Me.lblOperation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblOperation.ForeColor = System.Drawing.Color.Black
        Me.lblOperation.Location = New System.Drawing.Point(0, 0)
        Me.lblOperation.Name = "lblOperation"
        Me.lblOperation.Size = New System.Drawing.Size(667, 17)
        Me.lblOperation.StylePriority.UseBackColor = False
        Me.lblOperation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'GroupHeaderAucuneOperation
        '
        Me.GroupHeaderAucuneOperation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text5})
        Me.GroupHeaderAucuneOperation.Height = 21
        Me.GroupHeaderAucuneOperation.Level = 1
        Me.GroupHeaderAucuneOperation.Name = "GroupHeaderAucuneOperation"
        Me.GroupHeaderAucuneOperation.Visible = False
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter1
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 667
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblProgrammation})
        Me.GroupFooter2.Height = 17
        Me.GroupFooter2.Level = 1
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'GroupFooter3
        '
        Me.GroupFooter3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblOperation})
        Me.GroupFooter3.Height = 17
        Me.GroupFooter3.Level = 2
        Me.GroupFooter3.Name = "GroupFooter3"
        '
        'XR_TRANS_Scenario
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupFooter1, Me.PageHeader, Me.PageFooter, Me.GroupHeaderAucuneOperation, Me.GroupFooter2, Me.GroupFooter3})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNOM_SERVEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNOM_OPERATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSENS_TRANSFERT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblProgrammation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOperation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderAucuneOperation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooter3 As DevExpress.XtraReports.UI.GroupFooterBand
End Class
