<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_FormulaireDestinataire
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Microsoft Visual Basic Reports Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Microsoft Visual Basic Reports Designer
    'It can be modified using the Microsoft Visual Basic Reports Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_PREL_FormulaireDestinataire))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomCompteDemandePrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomCompteAutorisationPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresseCreancierDemandePrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresseCreancierAutorisationPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCleRibDemandePrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteDemandePrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCBDemandePrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCGDemandePrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCleRibAutorisationPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteAutorisationPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCGAutorisationPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCBAutorisationPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresseDebiteurDemandePrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresseDebiteurAutorisationPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.Line1 = New DevExpress.XtraReports.UI.XRLine
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text35 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text56 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNumEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box9 = New DevExpress.XtraReports.UI.XRControl
        Me.Box8 = New DevExpress.XtraReports.UI.XRControl
        Me.Box14 = New DevExpress.XtraReports.UI.XRControl
        Me.Box15 = New DevExpress.XtraReports.UI.XRControl
        Me.Box18 = New DevExpress.XtraReports.UI.XRControl
        Me.Box16 = New DevExpress.XtraReports.UI.XRControl
        Me.Box13 = New DevExpress.XtraReports.UI.XRControl
        Me.Box6 = New DevExpress.XtraReports.UI.XRControl
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text23, Me.lblNomCompteDemandePrelevement, Me.lblNomCompteAutorisationPrelevement, Me.lblAdresseCreancierDemandePrelevement, Me.lblAdresseCreancierAutorisationPrelevement, Me.lblCleRibDemandePrelevement, Me.lblCompteDemandePrelevement, Me.lblCBDemandePrelevement, Me.lblCGDemandePrelevement, Me.lblCleRibAutorisationPrelevement, Me.lblCompteAutorisationPrelevement, Me.lblCGAutorisationPrelevement, Me.lblCBAutorisationPrelevement, Me.lblAdresseDebiteurDemandePrelevement, Me.lblAdresseDebiteurAutorisationPrelevement, Me.Line1, Me.Text36, Me.Text35, Me.Text33, Me.Text31, Me.Text30, Me.Text28, Me.Text20, Me.Text19, Me.Text18, Me.Text17, Me.Text16, Me.Text15, Me.Text14, Me.Text12, Me.Text8, Me.Text6, Me.Text4, Me.Text3, Me.Text2, Me.Text1, Me.Text56, Me.Text38, Me.Text37, Me.Text34, Me.Text32, Me.Text27, Me.Text26, Me.Text25, Me.Text24, Me.lblNumEmetteur, Me.Text22, Me.Text21, Me.Box9, Me.Box8, Me.Box14, Me.Box15, Me.Box18, Me.Box16, Me.Box13, Me.Box6, Me.Box3, Me.XrLine1})
        Me.Detail.Height = 769
        Me.Detail.Name = "Detail"
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.White
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(550, 8)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(133, 16)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "N° NATIONAL D'EMETTEUR"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomCompteDemandePrelevement
        '
        Me.lblNomCompteDemandePrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblNomCompteDemandePrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblNomCompteDemandePrelevement.CanGrow = False
        Me.lblNomCompteDemandePrelevement.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNomCompteDemandePrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblNomCompteDemandePrelevement.Location = New System.Drawing.Point(367, 467)
        Me.lblNomCompteDemandePrelevement.Name = "lblNomCompteDemandePrelevement"
        Me.lblNomCompteDemandePrelevement.Size = New System.Drawing.Size(325, 15)
        Me.lblNomCompteDemandePrelevement.StylePriority.UseBackColor = False
        Me.lblNomCompteDemandePrelevement.Text = "Nom du compte"
        Me.lblNomCompteDemandePrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomCompteAutorisationPrelevement
        '
        Me.lblNomCompteAutorisationPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblNomCompteAutorisationPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblNomCompteAutorisationPrelevement.CanGrow = False
        Me.lblNomCompteAutorisationPrelevement.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblNomCompteAutorisationPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblNomCompteAutorisationPrelevement.Location = New System.Drawing.Point(292, 200)
        Me.lblNomCompteAutorisationPrelevement.Name = "lblNomCompteAutorisationPrelevement"
        Me.lblNomCompteAutorisationPrelevement.Size = New System.Drawing.Size(400, 15)
        Me.lblNomCompteAutorisationPrelevement.StylePriority.UseBackColor = False
        Me.lblNomCompteAutorisationPrelevement.Text = "Nom du compte"
        Me.lblNomCompteAutorisationPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblAdresseCreancierDemandePrelevement
        '
        Me.lblAdresseCreancierDemandePrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresseCreancierDemandePrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblAdresseCreancierDemandePrelevement.CanGrow = False
        Me.lblAdresseCreancierDemandePrelevement.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lblAdresseCreancierDemandePrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblAdresseCreancierDemandePrelevement.Location = New System.Drawing.Point(300, 575)
        Me.lblAdresseCreancierDemandePrelevement.Multiline = True
        Me.lblAdresseCreancierDemandePrelevement.Name = "lblAdresseCreancierDemandePrelevement"
        Me.lblAdresseCreancierDemandePrelevement.Size = New System.Drawing.Size(392, 91)
        Me.lblAdresseCreancierDemandePrelevement.StylePriority.UseBackColor = False
        Me.lblAdresseCreancierDemandePrelevement.Text = "Adresse du créancier"
        Me.lblAdresseCreancierDemandePrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblAdresseCreancierAutorisationPrelevement
        '
        Me.lblAdresseCreancierAutorisationPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresseCreancierAutorisationPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblAdresseCreancierAutorisationPrelevement.BorderWidth = 1
        Me.lblAdresseCreancierAutorisationPrelevement.CanGrow = False
        Me.lblAdresseCreancierAutorisationPrelevement.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresseCreancierAutorisationPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblAdresseCreancierAutorisationPrelevement.Location = New System.Drawing.Point(358, 92)
        Me.lblAdresseCreancierAutorisationPrelevement.Multiline = True
        Me.lblAdresseCreancierAutorisationPrelevement.Name = "lblAdresseCreancierAutorisationPrelevement"
        Me.lblAdresseCreancierAutorisationPrelevement.Size = New System.Drawing.Size(333, 58)
        Me.lblAdresseCreancierAutorisationPrelevement.StylePriority.UseBackColor = False
        Me.lblAdresseCreancierAutorisationPrelevement.StylePriority.UseBorderWidth = False
        Me.lblAdresseCreancierAutorisationPrelevement.Text = "Adresse du créancier"
        Me.lblAdresseCreancierAutorisationPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCleRibDemandePrelevement
        '
        Me.lblCleRibDemandePrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCleRibDemandePrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCleRibDemandePrelevement.CanGrow = False
        Me.lblCleRibDemandePrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCleRibDemandePrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCleRibDemandePrelevement.Location = New System.Drawing.Point(242, 583)
        Me.lblCleRibDemandePrelevement.Name = "lblCleRibDemandePrelevement"
        Me.lblCleRibDemandePrelevement.Size = New System.Drawing.Size(33, 15)
        Me.lblCleRibDemandePrelevement.StylePriority.UseBackColor = False
        Me.lblCleRibDemandePrelevement.Text = "CLE"
        Me.lblCleRibDemandePrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCompteDemandePrelevement
        '
        Me.lblCompteDemandePrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteDemandePrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCompteDemandePrelevement.CanGrow = False
        Me.lblCompteDemandePrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompteDemandePrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCompteDemandePrelevement.Location = New System.Drawing.Point(92, 583)
        Me.lblCompteDemandePrelevement.Name = "lblCompteDemandePrelevement"
        Me.lblCompteDemandePrelevement.Size = New System.Drawing.Size(150, 15)
        Me.lblCompteDemandePrelevement.StylePriority.UseBackColor = False
        Me.lblCompteDemandePrelevement.Text = "COMPTE"
        Me.lblCompteDemandePrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCBDemandePrelevement
        '
        Me.lblCBDemandePrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCBDemandePrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCBDemandePrelevement.CanGrow = False
        Me.lblCBDemandePrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCBDemandePrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCBDemandePrelevement.Location = New System.Drawing.Point(50, 583)
        Me.lblCBDemandePrelevement.Name = "lblCBDemandePrelevement"
        Me.lblCBDemandePrelevement.Size = New System.Drawing.Size(42, 15)
        Me.lblCBDemandePrelevement.StylePriority.UseBackColor = False
        Me.lblCBDemandePrelevement.Text = "CB"
        Me.lblCBDemandePrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCGDemandePrelevement
        '
        Me.lblCGDemandePrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCGDemandePrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCGDemandePrelevement.CanGrow = False
        Me.lblCGDemandePrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCGDemandePrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCGDemandePrelevement.Location = New System.Drawing.Point(8, 583)
        Me.lblCGDemandePrelevement.Name = "lblCGDemandePrelevement"
        Me.lblCGDemandePrelevement.Size = New System.Drawing.Size(42, 15)
        Me.lblCGDemandePrelevement.StylePriority.UseBackColor = False
        Me.lblCGDemandePrelevement.Text = "CG"
        Me.lblCGDemandePrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCleRibAutorisationPrelevement
        '
        Me.lblCleRibAutorisationPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCleRibAutorisationPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCleRibAutorisationPrelevement.CanGrow = False
        Me.lblCleRibAutorisationPrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCleRibAutorisationPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCleRibAutorisationPrelevement.Location = New System.Drawing.Point(233, 208)
        Me.lblCleRibAutorisationPrelevement.Name = "lblCleRibAutorisationPrelevement"
        Me.lblCleRibAutorisationPrelevement.Size = New System.Drawing.Size(33, 15)
        Me.lblCleRibAutorisationPrelevement.StylePriority.UseBackColor = False
        Me.lblCleRibAutorisationPrelevement.Text = "CLE"
        Me.lblCleRibAutorisationPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCompteAutorisationPrelevement
        '
        Me.lblCompteAutorisationPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteAutorisationPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCompteAutorisationPrelevement.CanGrow = False
        Me.lblCompteAutorisationPrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompteAutorisationPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCompteAutorisationPrelevement.Location = New System.Drawing.Point(92, 208)
        Me.lblCompteAutorisationPrelevement.Name = "lblCompteAutorisationPrelevement"
        Me.lblCompteAutorisationPrelevement.Size = New System.Drawing.Size(142, 15)
        Me.lblCompteAutorisationPrelevement.StylePriority.UseBackColor = False
        Me.lblCompteAutorisationPrelevement.Text = "COMPTE"
        Me.lblCompteAutorisationPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCGAutorisationPrelevement
        '
        Me.lblCGAutorisationPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCGAutorisationPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCGAutorisationPrelevement.CanGrow = False
        Me.lblCGAutorisationPrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCGAutorisationPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCGAutorisationPrelevement.Location = New System.Drawing.Point(8, 208)
        Me.lblCGAutorisationPrelevement.Name = "lblCGAutorisationPrelevement"
        Me.lblCGAutorisationPrelevement.Size = New System.Drawing.Size(42, 15)
        Me.lblCGAutorisationPrelevement.StylePriority.UseBackColor = False
        Me.lblCGAutorisationPrelevement.Text = "CG"
        Me.lblCGAutorisationPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCBAutorisationPrelevement
        '
        Me.lblCBAutorisationPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblCBAutorisationPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblCBAutorisationPrelevement.CanGrow = False
        Me.lblCBAutorisationPrelevement.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCBAutorisationPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblCBAutorisationPrelevement.Location = New System.Drawing.Point(50, 208)
        Me.lblCBAutorisationPrelevement.Name = "lblCBAutorisationPrelevement"
        Me.lblCBAutorisationPrelevement.Size = New System.Drawing.Size(42, 15)
        Me.lblCBAutorisationPrelevement.StylePriority.UseBackColor = False
        Me.lblCBAutorisationPrelevement.Text = "CB"
        Me.lblCBAutorisationPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblAdresseDebiteurDemandePrelevement
        '
        Me.lblAdresseDebiteurDemandePrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresseDebiteurDemandePrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblAdresseDebiteurDemandePrelevement.CanGrow = False
        Me.lblAdresseDebiteurDemandePrelevement.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresseDebiteurDemandePrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblAdresseDebiteurDemandePrelevement.Location = New System.Drawing.Point(8, 467)
        Me.lblAdresseDebiteurDemandePrelevement.Multiline = True
        Me.lblAdresseDebiteurDemandePrelevement.Name = "lblAdresseDebiteurDemandePrelevement"
        Me.lblAdresseDebiteurDemandePrelevement.Size = New System.Drawing.Size(333, 58)
        Me.lblAdresseDebiteurDemandePrelevement.StylePriority.UseBackColor = False
        Me.lblAdresseDebiteurDemandePrelevement.Text = "Adresse du débiteur"
        Me.lblAdresseDebiteurDemandePrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblAdresseDebiteurAutorisationPrelevement
        '
        Me.lblAdresseDebiteurAutorisationPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresseDebiteurAutorisationPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblAdresseDebiteurAutorisationPrelevement.CanGrow = False
        Me.lblAdresseDebiteurAutorisationPrelevement.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresseDebiteurAutorisationPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblAdresseDebiteurAutorisationPrelevement.Location = New System.Drawing.Point(8, 92)
        Me.lblAdresseDebiteurAutorisationPrelevement.Multiline = True
        Me.lblAdresseDebiteurAutorisationPrelevement.Name = "lblAdresseDebiteurAutorisationPrelevement"
        Me.lblAdresseDebiteurAutorisationPrelevement.Size = New System.Drawing.Size(325, 58)
        Me.lblAdresseDebiteurAutorisationPrelevement.StylePriority.UseBackColor = False
        Me.lblAdresseDebiteurAutorisationPrelevement.Text = "Adresse du débiteur"
        Me.lblAdresseDebiteurAutorisationPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.BorderColor = System.Drawing.Color.Black
        Me.Line1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.Line1.ForeColor = System.Drawing.Color.Black
        Me.Line1.Location = New System.Drawing.Point(0, 767)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(700, 2)
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(133, 625)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(75, 16)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Signature :"
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text35
        '
        Me.Text35.BackColor = System.Drawing.Color.Transparent
        Me.Text35.BorderColor = System.Drawing.Color.Black
        Me.Text35.CanGrow = False
        Me.Text35.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text35.ForeColor = System.Drawing.Color.Black
        Me.Text35.Location = New System.Drawing.Point(0, 625)
        Me.Text35.Name = "Text35"
        Me.Text35.Size = New System.Drawing.Size(133, 15)
        Me.Text35.StylePriority.UseBackColor = False
        Me.Text35.Text = "Date : ........./........./..........."
        Me.Text35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(367, 517)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(325, 15)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.Text = "......................................................................................................................"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(367, 500)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(325, 15)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "......................................................................................................................"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(367, 483)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(325, 15)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.Text = "......................................................................................................................"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.White
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(342, 542)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(291, 16)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "NOM ET ADRESSE DU CREANCIER"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(242, 558)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(33, 23)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Clé R.I.B."
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(92, 567)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(150, 16)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.Text = "N° de compte"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(50, 558)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(42, 25)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Code Guichet"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(8, 558)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(42, 25)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Code Etablissement"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.White
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(58, 542)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(133, 15)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "COMPTE A DEBITER"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.White
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(375, 442)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(291, 15)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "ETABLISSEMENT TENEUR DU COMPTE A DEBITER"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.White
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(8, 442)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(266, 15)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "NOM, PRENOMS ET ADRESSE DU DEBITEUR"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 408)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(700, 20)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "DEMANDE DE PRELEVEMENT"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(333, 325)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(367, 41)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Prière de renvoyer cet imprimé au créancier; en y joignant obligatoirement un relevé d'identité bancaire (R.I.B), postal (R.I.P) ou de Caisse d'Epargne (R.I.C.E)."
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomJustify
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(292, 275)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(400, 15)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "......................................................................................................................"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(292, 250)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(400, 15)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "......................................................................................................................"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(233, 183)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(33, 23)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Clé R.I.B."
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(92, 192)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(142, 16)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "N° de compte"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(50, 183)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(42, 25)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Code" & Global.Microsoft.VisualBasic.ChrW(10) & "Guichet"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text56
        '
        Me.Text56.BackColor = System.Drawing.Color.Transparent
        Me.Text56.BorderColor = System.Drawing.Color.Black
        Me.Text56.CanGrow = False
        Me.Text56.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text56.ForeColor = System.Drawing.Color.Black
        Me.Text56.Location = New System.Drawing.Point(0, 708)
        Me.Text56.Name = "Text56"
        Me.Text56.Size = New System.Drawing.Size(692, 41)
        Me.Text56.StylePriority.UseBackColor = False
        Me.Text56.Text = resources.GetString("Text56.Text")
        Me.Text56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomJustify
        '
        'Text38
        '
        Me.Text38.BackColor = System.Drawing.Color.Transparent
        Me.Text38.BorderColor = System.Drawing.Color.Black
        Me.Text38.CanGrow = False
        Me.Text38.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text38.ForeColor = System.Drawing.Color.Black
        Me.Text38.Location = New System.Drawing.Point(142, 250)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(75, 16)
        Me.Text38.StylePriority.UseBackColor = False
        Me.Text38.Text = "Signature :"
        Me.Text38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(8, 250)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(133, 15)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "Date : ........./........./..........."
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Black
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(292, 225)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(400, 15)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.Text = "......................................................................................................................"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.White
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(292, 167)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(391, 16)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.Text = "NOM ET ADRESSE DE L'ETABLISSEMENT TENEUR DU Cte A DEBITER"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(8, 183)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(42, 25)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Code Etablissement"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.White
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(58, 167)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(133, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "COMPTE A DEBITER"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.White
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(375, 67)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(275, 15)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "NOM, PRENOMS ET ADRESSE DU CREANCIER"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.White
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(8, 67)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(266, 15)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "NOM, PRENOMS ET ADRESSE DU DEBITEUR"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNumEmetteur
        '
        Me.lblNumEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblNumEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblNumEmetteur.CanGrow = False
        Me.lblNumEmetteur.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblNumEmetteur.Location = New System.Drawing.Point(542, 25)
        Me.lblNumEmetteur.Name = "lblNumEmetteur"
        Me.lblNumEmetteur.Size = New System.Drawing.Size(148, 30)
        Me.lblNumEmetteur.StylePriority.UseBackColor = False
        Me.lblNumEmetteur.Text = "N° EMETTEUR"
        Me.lblNumEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(0, 25)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(542, 41)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = resources.GetString("Text22.Text")
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomJustify
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(0, 0)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(700, 29)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "AUTORISATION DE PRELEVEMENT"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box9
        '
        Me.Box9.BackColor = System.Drawing.Color.Transparent
        Me.Box9.BorderColor = System.Drawing.Color.Black
        Me.Box9.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box9.Location = New System.Drawing.Point(283, 175)
        Me.Box9.Name = "Box9"
        Me.Box9.Size = New System.Drawing.Size(417, 133)
        Me.Box9.StylePriority.UseBackColor = False
        Me.Box9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box8
        '
        Me.Box8.BackColor = System.Drawing.Color.Transparent
        Me.Box8.BorderColor = System.Drawing.Color.Black
        Me.Box8.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box8.Location = New System.Drawing.Point(0, 175)
        Me.Box8.Name = "Box8"
        Me.Box8.Size = New System.Drawing.Size(275, 58)
        Me.Box8.StylePriority.UseBackColor = False
        Me.Box8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box14
        '
        Me.Box14.BackColor = System.Drawing.Color.Transparent
        Me.Box14.BorderColor = System.Drawing.Color.Black
        Me.Box14.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box14.Location = New System.Drawing.Point(0, 450)
        Me.Box14.Name = "Box14"
        Me.Box14.Size = New System.Drawing.Size(350, 88)
        Me.Box14.StylePriority.UseBackColor = False
        Me.Box14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box15
        '
        Me.Box15.BackColor = System.Drawing.Color.Transparent
        Me.Box15.BorderColor = System.Drawing.Color.Black
        Me.Box15.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box15.Location = New System.Drawing.Point(358, 450)
        Me.Box15.Name = "Box15"
        Me.Box15.Size = New System.Drawing.Size(342, 88)
        Me.Box15.StylePriority.UseBackColor = False
        Me.Box15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box18
        '
        Me.Box18.BackColor = System.Drawing.Color.Transparent
        Me.Box18.BorderColor = System.Drawing.Color.Black
        Me.Box18.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box18.Location = New System.Drawing.Point(292, 550)
        Me.Box18.Name = "Box18"
        Me.Box18.Size = New System.Drawing.Size(408, 133)
        Me.Box18.StylePriority.UseBackColor = False
        Me.Box18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box16
        '
        Me.Box16.BackColor = System.Drawing.Color.Transparent
        Me.Box16.BorderColor = System.Drawing.Color.Black
        Me.Box16.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box16.Location = New System.Drawing.Point(0, 550)
        Me.Box16.Name = "Box16"
        Me.Box16.Size = New System.Drawing.Size(283, 58)
        Me.Box16.StylePriority.UseBackColor = False
        Me.Box16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box13
        '
        Me.Box13.BackColor = System.Drawing.Color.Transparent
        Me.Box13.BorderColor = System.Drawing.Color.Black
        Me.Box13.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box13.Location = New System.Drawing.Point(0, 75)
        Me.Box13.Name = "Box13"
        Me.Box13.Size = New System.Drawing.Size(342, 83)
        Me.Box13.StylePriority.UseBackColor = False
        Me.Box13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box6
        '
        Me.Box6.BackColor = System.Drawing.Color.Transparent
        Me.Box6.BorderColor = System.Drawing.Color.Black
        Me.Box6.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box6.Location = New System.Drawing.Point(350, 75)
        Me.Box6.Name = "Box6"
        Me.Box6.Size = New System.Drawing.Size(350, 83)
        Me.Box6.StylePriority.UseBackColor = False
        Me.Box6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(542, 17)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(150, 33)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine1
        '
        Me.XrLine1.BackColor = System.Drawing.Color.White
        Me.XrLine1.BorderColor = System.Drawing.Color.Black
        Me.XrLine1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLine1.ForeColor = System.Drawing.Color.Black
        Me.XrLine1.LineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.XrLine1.LineWidth = 2
        Me.XrLine1.Location = New System.Drawing.Point(0, 375)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(700, 2)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text5})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 17)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(700, 15)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "TURBO Suite Entreprise v2"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XR_PREL_FormulaireDestinataire
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(63, 63, 63, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblNomCompteDemandePrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomCompteAutorisationPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresseCreancierDemandePrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresseCreancierAutorisationPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCleRibDemandePrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompteDemandePrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCBDemandePrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCGDemandePrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCleRibAutorisationPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompteAutorisationPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCGAutorisationPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCBAutorisationPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresseDebiteurDemandePrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresseDebiteurAutorisationPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box18 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box16 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box15 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box14 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box13 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box9 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box8 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box6 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text56 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
End Class
