<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_Sdd_PrelevementsStockDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDdMontantDdDevise = New DevExpress.XtraReports.UI.XRLabel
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
        Me.lblDdIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDestCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDDBqeNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdBqeBic = New DevExpress.XtraReports.UI.XRLabel
        Me.lblddDestRef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdPaysBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdPaysBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdAd1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdAd2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRefId = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRi = New DevExpress.XtraReports.UI.XRLabel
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
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdMontantDdDevise, Me.lblEquivalent, Me.Text31, Me.Text12, Me.Text9, Me.Text10, Me.Text11, Me.Text14, Me.Text32, Me.Text4, Me.Text6, Me.Text13, Me.Text15, Me.Text17, Me.lblDdIban, Me.lblDestCode, Me.lblDdRs, Me.lblDdAgence, Me.lblDDBqeNom, Me.lblDdBqeBic, Me.lblddDestRef, Me.lblDdPaysBenef, Me.lblDdPaysBanque, Me.lblDdAd1, Me.lblDdAd2, Me.Text36, Me.lblDdExecution, Me.Text38, Me.lblDdRefId, Me.Text3, Me.lblDdRi, Me.Box1, Me.Box4, Me.Box3})
        Me.Detail.Height = 408
        Me.Detail.Name = "Detail"
        '
        'lblDdMontantDdDevise
        '
        Me.lblDdMontantDdDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontantDdDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontantDdDevise.CanGrow = False
        Me.lblDdMontantDdDevise.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdMontantDdDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontantDdDevise.Location = New System.Drawing.Point(150, 317)
        Me.lblDdMontantDdDevise.Name = "lblDdMontantDdDevise"
        Me.lblDdMontantDdDevise.Size = New System.Drawing.Size(517, 17)
        Me.lblDdMontantDdDevise.StylePriority.UseBackColor = False
        Me.lblDdMontantDdDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text31.Text = "€UROPRELEVEMENT SEPA"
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
        Me.Text10.Text = "Code bénéficiaire :"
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
        Me.Text17.Text = "IBAN :"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdIban
        '
        Me.lblDdIban.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban.CanGrow = False
        Me.lblDdIban.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdIban.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban.Location = New System.Drawing.Point(150, 250)
        Me.lblDdIban.Name = "lblDdIban"
        Me.lblDdIban.Size = New System.Drawing.Size(517, 17)
        Me.lblDdIban.StylePriority.UseBackColor = False
        Me.lblDdIban.Text = "Untranslated"
        Me.lblDdIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDestCode
        '
        Me.lblDestCode.BackColor = System.Drawing.Color.Transparent
        Me.lblDestCode.BorderColor = System.Drawing.Color.Black
        Me.lblDestCode.CanGrow = False
        Me.lblDestCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDestCode.ForeColor = System.Drawing.Color.Black
        Me.lblDestCode.Location = New System.Drawing.Point(150, 33)
        Me.lblDestCode.Name = "lblDestCode"
        Me.lblDestCode.Size = New System.Drawing.Size(517, 17)
        Me.lblDestCode.StylePriority.UseBackColor = False
        Me.lblDestCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRs
        '
        Me.lblDdRs.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRs.BorderColor = System.Drawing.Color.Black
        Me.lblDdRs.CanGrow = False
        Me.lblDdRs.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdRs.ForeColor = System.Drawing.Color.Black
        Me.lblDdRs.Location = New System.Drawing.Point(150, 50)
        Me.lblDdRs.Name = "lblDdRs"
        Me.lblDdRs.Size = New System.Drawing.Size(517, 17)
        Me.lblDdRs.StylePriority.UseBackColor = False
        Me.lblDdRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdAgence
        '
        Me.lblDdAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblDdAgence.BorderColor = System.Drawing.Color.Black
        Me.lblDdAgence.CanGrow = False
        Me.lblDdAgence.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdAgence.ForeColor = System.Drawing.Color.Black
        Me.lblDdAgence.Location = New System.Drawing.Point(150, 183)
        Me.lblDdAgence.Name = "lblDdAgence"
        Me.lblDdAgence.Size = New System.Drawing.Size(517, 17)
        Me.lblDdAgence.StylePriority.UseBackColor = False
        Me.lblDdAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDDBqeNom
        '
        Me.lblDDBqeNom.BackColor = System.Drawing.Color.Transparent
        Me.lblDDBqeNom.BorderColor = System.Drawing.Color.Black
        Me.lblDDBqeNom.CanGrow = False
        Me.lblDDBqeNom.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDDBqeNom.ForeColor = System.Drawing.Color.Black
        Me.lblDDBqeNom.Location = New System.Drawing.Point(150, 200)
        Me.lblDDBqeNom.Name = "lblDDBqeNom"
        Me.lblDDBqeNom.Size = New System.Drawing.Size(517, 17)
        Me.lblDDBqeNom.StylePriority.UseBackColor = False
        Me.lblDDBqeNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdBqeBic
        '
        Me.lblDdBqeBic.BackColor = System.Drawing.Color.Transparent
        Me.lblDdBqeBic.BorderColor = System.Drawing.Color.Black
        Me.lblDdBqeBic.CanGrow = False
        Me.lblDdBqeBic.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDdBqeBic.ForeColor = System.Drawing.Color.Black
        Me.lblDdBqeBic.Location = New System.Drawing.Point(150, 233)
        Me.lblDdBqeBic.Name = "lblDdBqeBic"
        Me.lblDdBqeBic.Size = New System.Drawing.Size(517, 17)
        Me.lblDdBqeBic.StylePriority.UseBackColor = False
        Me.lblDdBqeBic.Text = "Code BIC :"
        Me.lblDdBqeBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblddDestRef
        '
        Me.lblddDestRef.BackColor = System.Drawing.Color.Transparent
        Me.lblddDestRef.BorderColor = System.Drawing.Color.Black
        Me.lblddDestRef.CanGrow = False
        Me.lblddDestRef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblddDestRef.ForeColor = System.Drawing.Color.Black
        Me.lblddDestRef.Location = New System.Drawing.Point(150, 67)
        Me.lblddDestRef.Name = "lblddDestRef"
        Me.lblddDestRef.Size = New System.Drawing.Size(517, 17)
        Me.lblddDestRef.StylePriority.UseBackColor = False
        Me.lblddDestRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdPaysBenef
        '
        Me.lblDdPaysBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblDdPaysBenef.BorderColor = System.Drawing.Color.Black
        Me.lblDdPaysBenef.CanGrow = False
        Me.lblDdPaysBenef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdPaysBenef.ForeColor = System.Drawing.Color.Black
        Me.lblDdPaysBenef.Location = New System.Drawing.Point(150, 117)
        Me.lblDdPaysBenef.Name = "lblDdPaysBenef"
        Me.lblDdPaysBenef.Size = New System.Drawing.Size(517, 17)
        Me.lblDdPaysBenef.StylePriority.UseBackColor = False
        Me.lblDdPaysBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdPaysBanque
        '
        Me.lblDdPaysBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblDdPaysBanque.BorderColor = System.Drawing.Color.Black
        Me.lblDdPaysBanque.CanGrow = False
        Me.lblDdPaysBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDdPaysBanque.ForeColor = System.Drawing.Color.Black
        Me.lblDdPaysBanque.Location = New System.Drawing.Point(150, 217)
        Me.lblDdPaysBanque.Name = "lblDdPaysBanque"
        Me.lblDdPaysBanque.Size = New System.Drawing.Size(517, 17)
        Me.lblDdPaysBanque.StylePriority.UseBackColor = False
        Me.lblDdPaysBanque.Text = "Code Pays Banque : "
        Me.lblDdPaysBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdAd1
        '
        Me.lblDdAd1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdAd1.BorderColor = System.Drawing.Color.Black
        Me.lblDdAd1.CanGrow = False
        Me.lblDdAd1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdAd1.ForeColor = System.Drawing.Color.Black
        Me.lblDdAd1.Location = New System.Drawing.Point(150, 83)
        Me.lblDdAd1.Name = "lblDdAd1"
        Me.lblDdAd1.Size = New System.Drawing.Size(517, 17)
        Me.lblDdAd1.StylePriority.UseBackColor = False
        Me.lblDdAd1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdAd2
        '
        Me.lblDdAd2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdAd2.BorderColor = System.Drawing.Color.Black
        Me.lblDdAd2.CanGrow = False
        Me.lblDdAd2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdAd2.ForeColor = System.Drawing.Color.Black
        Me.lblDdAd2.Location = New System.Drawing.Point(150, 100)
        Me.lblDdAd2.Name = "lblDdAd2"
        Me.lblDdAd2.Size = New System.Drawing.Size(517, 17)
        Me.lblDdAd2.StylePriority.UseBackColor = False
        Me.lblDdAd2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblDdExecution
        '
        Me.lblDdExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDdExecution.BorderColor = System.Drawing.Color.Black
        Me.lblDdExecution.CanGrow = False
        Me.lblDdExecution.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDdExecution.Location = New System.Drawing.Point(150, 350)
        Me.lblDdExecution.Name = "lblDdExecution"
        Me.lblDdExecution.Size = New System.Drawing.Size(517, 17)
        Me.lblDdExecution.StylePriority.UseBackColor = False
        Me.lblDdExecution.Text = "DateExecution"
        Me.lblDdExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblDdRefId
        '
        Me.lblDdRefId.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId.CanGrow = False
        Me.lblDdRefId.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdRefId.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId.Location = New System.Drawing.Point(150, 367)
        Me.lblDdRefId.Name = "lblDdRefId"
        Me.lblDdRefId.Size = New System.Drawing.Size(517, 17)
        Me.lblDdRefId.StylePriority.UseBackColor = False
        Me.lblDdRefId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblDdRi
        '
        Me.lblDdRi.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi.CanGrow = False
        Me.lblDdRi.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDdRi.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi.Location = New System.Drawing.Point(150, 383)
        Me.lblDdRi.Name = "lblDdRi"
        Me.lblDdRi.Size = New System.Drawing.Size(517, 25)
        Me.lblDdRi.StylePriority.UseBackColor = False
        Me.lblDdRi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        Me.Box4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        Me.Text16.Text = "Détail du prélèvement SEPA"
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
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        'XR_Sdd_PrelevementsStockDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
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
    Friend WithEvents lblDdIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDDBqeNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdBqeBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblddDestRef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdPaysBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdPaysBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdAd1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdAd2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdMontantDdDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRefId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel

End Class
