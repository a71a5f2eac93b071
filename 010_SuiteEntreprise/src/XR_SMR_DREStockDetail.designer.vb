Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SMR_DREStockDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIban_QXBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtBqeNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtBqeBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtDestRef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtPaysBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtPaysBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtAd1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtAd2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtMontantCtDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtRefId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtRi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblCtMontantCtDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIban_QXBAN = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtBqeNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtBqeBic = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtDestRef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtPaysBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtPaysBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtAd1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtAd2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRefId = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRi = New DevExpress.XtraReports.UI.XRLabel
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCtMontantCtDevise, Me.lblEquivalent, Me.Text31, Me.Text12, Me.Text9, Me.Text10, Me.Text11, Me.Text14, Me.Text32, Me.Text4, Me.Text6, Me.Text13, Me.Text15, Me.Text17, Me.lblIban_QXBAN, Me.lblBenefCode, Me.lblCtRs, Me.lblCtAgence, Me.lblCtBqeNom, Me.lblCtBqeBic, Me.lblCtDestRef, Me.lblCtPaysBenef, Me.lblCtPaysBanque, Me.lblCtAd1, Me.lblCtAd2, Me.Text36, Me.lblCtExecution, Me.Text38, Me.lblCtRefId, Me.Text3, Me.lblCtRi, Me.Box1, Me.Box4, Me.Box3})
        Me.Detail.Height = 408
        Me.Detail.Name = "Detail"
        '
        'lblCtMontantCtDevise
        '
        Me.lblCtMontantCtDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblCtMontantCtDevise.BorderColor = System.Drawing.Color.Black
        Me.lblCtMontantCtDevise.CanGrow = False
        Me.lblCtMontantCtDevise.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtMontantCtDevise.ForeColor = System.Drawing.Color.Black
        Me.lblCtMontantCtDevise.Location = New System.Drawing.Point(150, 317)
        Me.lblCtMontantCtDevise.Name = "lblCtMontantCtDevise"
        Me.lblCtMontantCtDevise.Size = New System.Drawing.Size(517, 17)
        Me.lblCtMontantCtDevise.StylePriority.UseBackColor = False
        Me.lblCtMontantCtDevise.Text = "{CREDIT_TRANSFERT.CT_MONTANT}" & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(10) & "{CREDIT_TRANSFERT.CT_DEVISE}"
        Me.lblCtMontantCtDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent
        '
        Me.lblEquivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent.CanGrow = False
        Me.lblEquivalent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblEquivalent.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent.Location = New System.Drawing.Point(150, 333)
        Me.lblEquivalent.Name = "lblEquivalent"
        Me.lblEquivalent.Size = New System.Drawing.Size(517, 17)
        Me.lblEquivalent.StylePriority.UseBackColor = False
        Me.lblEquivalent.StylePriority.UseFont = False
        Me.lblEquivalent.Text = "Equivalent"
        Me.lblEquivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.White
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(17, 292)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(317, 17)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "Demande de règlement"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.White
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(17, 158)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(317, 17)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "COMPTE BANCAIRE"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.White
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(17, 8)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(317, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "DESTINATAIRE"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(17, 33)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(133, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Code destinataire :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(17, 50)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(133, 17)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Raison Sociale :"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(17, 83)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(133, 33)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Adresse :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(17, 317)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(133, 17)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.Text = "Montant :"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 67)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(133, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Référence :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(17, 117)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(133, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Pays :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(17, 183)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(133, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Libellé :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(17, 200)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(133, 50)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Banque :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(17, 250)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(133, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "IBAN / QXBAN :"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIban_QXBAN
        '
        Me.lblIban_QXBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIban_QXBAN.BorderColor = System.Drawing.Color.Black
        Me.lblIban_QXBAN.CanGrow = False
        Me.lblIban_QXBAN.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIban_QXBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIban_QXBAN.Location = New System.Drawing.Point(150, 250)
        Me.lblIban_QXBAN.Name = "lblIban_QXBAN"
        Me.lblIban_QXBAN.Size = New System.Drawing.Size(517, 17)
        Me.lblIban_QXBAN.StylePriority.UseBackColor = False
        Me.lblIban_QXBAN.Text = "Untranslated"
        Me.lblIban_QXBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode
        '
        Me.lblBenefCode.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode.CanGrow = False
        Me.lblBenefCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefCode.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode.Location = New System.Drawing.Point(150, 33)
        Me.lblBenefCode.Name = "lblBenefCode"
        Me.lblBenefCode.Size = New System.Drawing.Size(517, 17)
        Me.lblBenefCode.StylePriority.UseBackColor = False
        Me.lblBenefCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRs
        '
        Me.lblCtRs.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRs.BorderColor = System.Drawing.Color.Black
        Me.lblCtRs.CanGrow = False
        Me.lblCtRs.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtRs.ForeColor = System.Drawing.Color.Black
        Me.lblCtRs.Location = New System.Drawing.Point(150, 50)
        Me.lblCtRs.Name = "lblCtRs"
        Me.lblCtRs.Size = New System.Drawing.Size(517, 17)
        Me.lblCtRs.StylePriority.UseBackColor = False
        Me.lblCtRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtAgence
        '
        Me.lblCtAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblCtAgence.BorderColor = System.Drawing.Color.Black
        Me.lblCtAgence.CanGrow = False
        Me.lblCtAgence.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtAgence.ForeColor = System.Drawing.Color.Black
        Me.lblCtAgence.Location = New System.Drawing.Point(150, 183)
        Me.lblCtAgence.Name = "lblCtAgence"
        Me.lblCtAgence.Size = New System.Drawing.Size(517, 17)
        Me.lblCtAgence.StylePriority.UseBackColor = False
        Me.lblCtAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtBqeNom
        '
        Me.lblCtBqeNom.BackColor = System.Drawing.Color.Transparent
        Me.lblCtBqeNom.BorderColor = System.Drawing.Color.Black
        Me.lblCtBqeNom.CanGrow = False
        Me.lblCtBqeNom.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtBqeNom.ForeColor = System.Drawing.Color.Black
        Me.lblCtBqeNom.Location = New System.Drawing.Point(150, 200)
        Me.lblCtBqeNom.Name = "lblCtBqeNom"
        Me.lblCtBqeNom.Size = New System.Drawing.Size(517, 17)
        Me.lblCtBqeNom.StylePriority.UseBackColor = False
        Me.lblCtBqeNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtBqeBic
        '
        Me.lblCtBqeBic.BackColor = System.Drawing.Color.Transparent
        Me.lblCtBqeBic.BorderColor = System.Drawing.Color.Black
        Me.lblCtBqeBic.CanGrow = False
        Me.lblCtBqeBic.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCtBqeBic.ForeColor = System.Drawing.Color.Black
        Me.lblCtBqeBic.Location = New System.Drawing.Point(150, 233)
        Me.lblCtBqeBic.Name = "lblCtBqeBic"
        Me.lblCtBqeBic.Size = New System.Drawing.Size(517, 17)
        Me.lblCtBqeBic.StylePriority.UseBackColor = False
        Me.lblCtBqeBic.Text = "Code BIC :"
        Me.lblCtBqeBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtDestRef
        '
        Me.lblCtDestRef.BackColor = System.Drawing.Color.Transparent
        Me.lblCtDestRef.BorderColor = System.Drawing.Color.Black
        Me.lblCtDestRef.CanGrow = False
        Me.lblCtDestRef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtDestRef.ForeColor = System.Drawing.Color.Black
        Me.lblCtDestRef.Location = New System.Drawing.Point(150, 67)
        Me.lblCtDestRef.Name = "lblCtDestRef"
        Me.lblCtDestRef.Size = New System.Drawing.Size(517, 17)
        Me.lblCtDestRef.StylePriority.UseBackColor = False
        Me.lblCtDestRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtPaysBenef
        '
        Me.lblCtPaysBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblCtPaysBenef.BorderColor = System.Drawing.Color.Black
        Me.lblCtPaysBenef.CanGrow = False
        Me.lblCtPaysBenef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtPaysBenef.ForeColor = System.Drawing.Color.Black
        Me.lblCtPaysBenef.Location = New System.Drawing.Point(150, 117)
        Me.lblCtPaysBenef.Name = "lblCtPaysBenef"
        Me.lblCtPaysBenef.Size = New System.Drawing.Size(517, 17)
        Me.lblCtPaysBenef.StylePriority.UseBackColor = False
        Me.lblCtPaysBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtPaysBanque
        '
        Me.lblCtPaysBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblCtPaysBanque.BorderColor = System.Drawing.Color.Black
        Me.lblCtPaysBanque.CanGrow = False
        Me.lblCtPaysBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCtPaysBanque.ForeColor = System.Drawing.Color.Black
        Me.lblCtPaysBanque.Location = New System.Drawing.Point(150, 217)
        Me.lblCtPaysBanque.Name = "lblCtPaysBanque"
        Me.lblCtPaysBanque.Size = New System.Drawing.Size(517, 17)
        Me.lblCtPaysBanque.StylePriority.UseBackColor = False
        Me.lblCtPaysBanque.Text = "Code Pays Banque :"
        Me.lblCtPaysBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtAd1
        '
        Me.lblCtAd1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtAd1.BorderColor = System.Drawing.Color.Black
        Me.lblCtAd1.CanGrow = False
        Me.lblCtAd1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtAd1.ForeColor = System.Drawing.Color.Black
        Me.lblCtAd1.Location = New System.Drawing.Point(150, 83)
        Me.lblCtAd1.Name = "lblCtAd1"
        Me.lblCtAd1.Size = New System.Drawing.Size(517, 17)
        Me.lblCtAd1.StylePriority.UseBackColor = False
        Me.lblCtAd1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtAd2
        '
        Me.lblCtAd2.BackColor = System.Drawing.Color.Transparent
        Me.lblCtAd2.BorderColor = System.Drawing.Color.Black
        Me.lblCtAd2.CanGrow = False
        Me.lblCtAd2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtAd2.ForeColor = System.Drawing.Color.Black
        Me.lblCtAd2.Location = New System.Drawing.Point(150, 100)
        Me.lblCtAd2.Name = "lblCtAd2"
        Me.lblCtAd2.Size = New System.Drawing.Size(517, 17)
        Me.lblCtAd2.StylePriority.UseBackColor = False
        Me.lblCtAd2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(17, 350)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(133, 17)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Date d'exécution : "
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtExecution
        '
        Me.lblCtExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblCtExecution.BorderColor = System.Drawing.Color.Black
        Me.lblCtExecution.CanGrow = False
        Me.lblCtExecution.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtExecution.ForeColor = System.Drawing.Color.Black
        Me.lblCtExecution.Location = New System.Drawing.Point(150, 350)
        Me.lblCtExecution.Name = "lblCtExecution"
        Me.lblCtExecution.Size = New System.Drawing.Size(517, 17)
        Me.lblCtExecution.StylePriority.UseBackColor = False
        Me.lblCtExecution.Text = "DateExecution"
        Me.lblCtExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text38
        '
        Me.Text38.BackColor = System.Drawing.Color.Transparent
        Me.Text38.BorderColor = System.Drawing.Color.Black
        Me.Text38.CanGrow = False
        Me.Text38.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text38.ForeColor = System.Drawing.Color.Black
        Me.Text38.Location = New System.Drawing.Point(17, 367)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(133, 17)
        Me.Text38.StylePriority.UseBackColor = False
        Me.Text38.Text = "Référence :"
        Me.Text38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRefId
        '
        Me.lblCtRefId.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRefId.BorderColor = System.Drawing.Color.Black
        Me.lblCtRefId.CanGrow = False
        Me.lblCtRefId.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtRefId.ForeColor = System.Drawing.Color.Black
        Me.lblCtRefId.Location = New System.Drawing.Point(150, 367)
        Me.lblCtRefId.Name = "lblCtRefId"
        Me.lblCtRefId.Size = New System.Drawing.Size(517, 17)
        Me.lblCtRefId.StylePriority.UseBackColor = False
        Me.lblCtRefId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(17, 383)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(133, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Motif :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRi
        '
        Me.lblCtRi.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRi.BorderColor = System.Drawing.Color.Black
        Me.lblCtRi.CanGrow = False
        Me.lblCtRi.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCtRi.ForeColor = System.Drawing.Color.Black
        Me.lblCtRi.Location = New System.Drawing.Point(150, 383)
        Me.lblCtRi.Name = "lblCtRi"
        Me.lblCtRi.Size = New System.Drawing.Size(517, 25)
        Me.lblCtRi.StylePriority.UseBackColor = False
        Me.lblCtRi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box1.Location = New System.Drawing.Point(0, 17)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 125)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 167)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 108)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 300)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 108)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblSoc, Me.lblDate, Me.XrPageInfo1, Me.Box2})
        Me.PageHeader.Height = 85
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
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Détail de la demande de règlement SEPAmail"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSoc
        '
        Me.lblSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSoc.CanGrow = False
        Me.lblSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblSoc.Name = "lblSoc"
        Me.lblSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblSoc.StylePriority.UseBackColor = False
        Me.lblSoc.StylePriority.UseTextAlignment = False
        Me.lblSoc.Text = "Société : "
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 50)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(666, 15)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XR_SMR_DREStockDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
