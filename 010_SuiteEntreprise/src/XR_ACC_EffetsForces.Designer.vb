<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_ACC_EffetsForces
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de composants
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants
    'Elle peut être modifiée à l'aide du Concepteur de composants.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblContProfil = New DevExpress.XtraReports.UI.XRLabel
        Me.lblContDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffEtat = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRisque = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContProfil, Me.lblContDate, Me.lblCliCode, Me.lblEffMontant, Me.lblEffEtat, Me.lblRisque})
        Me.Detail.Height = 21
        Me.Detail.Name = "Detail"
        '
        'lblContProfil
        '
        Me.lblContProfil.BackColor = System.Drawing.Color.Transparent
        Me.lblContProfil.BorderColor = System.Drawing.Color.Black
        Me.lblContProfil.CanGrow = False
        Me.lblContProfil.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblContProfil.ForeColor = System.Drawing.Color.Black
        Me.lblContProfil.Location = New System.Drawing.Point(2, 0)
        Me.lblContProfil.Name = "lblContProfil"
        Me.lblContProfil.Size = New System.Drawing.Size(148, 17)
        Me.lblContProfil.StylePriority.UseBackColor = False
        Me.lblContProfil.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContDate
        '
        Me.lblContDate.BackColor = System.Drawing.Color.Transparent
        Me.lblContDate.BorderColor = System.Drawing.Color.Black
        Me.lblContDate.CanGrow = False
        Me.lblContDate.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblContDate.ForeColor = System.Drawing.Color.Black
        Me.lblContDate.Location = New System.Drawing.Point(150, 0)
        Me.lblContDate.Name = "lblContDate"
        Me.lblContDate.Size = New System.Drawing.Size(50, 17)
        Me.lblContDate.StylePriority.UseBackColor = False
        Me.lblContDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliCode
        '
        Me.lblCliCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCliCode.BorderColor = System.Drawing.Color.Black
        Me.lblCliCode.CanGrow = False
        Me.lblCliCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliCode.ForeColor = System.Drawing.Color.Black
        Me.lblCliCode.Location = New System.Drawing.Point(200, 0)
        Me.lblCliCode.Name = "lblCliCode"
        Me.lblCliCode.Size = New System.Drawing.Size(175, 17)
        Me.lblCliCode.StylePriority.UseBackColor = False
        Me.lblCliCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffMontant
        '
        Me.lblEffMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblEffMontant.BorderColor = System.Drawing.Color.Black
        Me.lblEffMontant.CanGrow = False
        Me.lblEffMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffMontant.ForeColor = System.Drawing.Color.Black
        Me.lblEffMontant.Location = New System.Drawing.Point(375, 0)
        Me.lblEffMontant.Name = "lblEffMontant"
        Me.lblEffMontant.Size = New System.Drawing.Size(133, 17)
        Me.lblEffMontant.StylePriority.UseBackColor = False
        Me.lblEffMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffEtat
        '
        Me.lblEffEtat.BackColor = System.Drawing.Color.Transparent
        Me.lblEffEtat.BorderColor = System.Drawing.Color.Black
        Me.lblEffEtat.CanGrow = False
        Me.lblEffEtat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffEtat.ForeColor = System.Drawing.Color.Black
        Me.lblEffEtat.Location = New System.Drawing.Point(550, 0)
        Me.lblEffEtat.Name = "lblEffEtat"
        Me.lblEffEtat.Size = New System.Drawing.Size(117, 17)
        Me.lblEffEtat.StylePriority.UseBackColor = False
        Me.lblEffEtat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRisque
        '
        Me.lblRisque.BackColor = System.Drawing.Color.Transparent
        Me.lblRisque.BorderColor = System.Drawing.Color.Black
        Me.lblRisque.CanGrow = False
        Me.lblRisque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRisque.ForeColor = System.Drawing.Color.Black
        Me.lblRisque.Location = New System.Drawing.Point(508, 0)
        Me.lblRisque.Name = "lblRisque"
        Me.lblRisque.Size = New System.Drawing.Size(42, 17)
        Me.lblRisque.StylePriority.UseBackColor = False
        Me.lblRisque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.Text1, Me.Text2, Me.Text3, Me.Text4, Me.Text5, Me.Text6, Me.lblDate, Me.XrPageInfo1, Me.Box1, Me.Box2})
        Me.PageHeader.Height = 102
        Me.PageHeader.Name = "PageHeader"
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 33)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Liste des opérations filtrées"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(2, 75)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(148, 12)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Créée par"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(150, 75)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(50, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Date"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(200, 75)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(175, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code client"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(375, 75)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(133, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Montant (EUR)"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(550, 75)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(117, 12)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Etat"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(508, 75)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(43, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Score"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box1.Location = New System.Drawing.Point(0, 71)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 19)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 33)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 27
        Me.PageFooter.Name = "PageFooter"
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 17)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(666, 10)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter1
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.PageHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 100)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 2
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.RepeatEveryPage = True
        '
        'XR_ACC_EffetsForces
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupFooter1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblContProfil As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffEtat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRisque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
End Class
