<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIR_BeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the DevExpress Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the DevExpress Report Designer
    'It can be modified using the DevExpress Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.Detail = New DevExpress.XtraReports.UI.DetailBand
Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
Me.lblBENEF_RS = New DevExpress.XtraReports.UI.XRLabel
Me.lblBENEF_REPERE = New DevExpress.XtraReports.UI.XRLabel
Me.lblDOB_AGENCE = New DevExpress.XtraReports.UI.XRLabel
Me.lblDOB_RIB = New DevExpress.XtraReports.UI.XRLabel
Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
Me.Box3 = New DevExpress.XtraReports.UI.XRControl
Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
Me.lblSelRaisonSoc = New DevExpress.XtraReports.UI.XRLabel
Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
Me.lblSelRepere = New DevExpress.XtraReports.UI.XRLabel
Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
Me.lblSelCodePostal = New DevExpress.XtraReports.UI.XRLabel
Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
Me.lblSelCodeBenef = New DevExpress.XtraReports.UI.XRLabel
Me.GroupFooter6 = New DevExpress.XtraReports.UI.GroupFooterBand
Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
Me.Box2 = New DevExpress.XtraReports.UI.XRControl
Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand
Me.GroupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand
Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
' 
' Detail
' 
Me.Detail.BackColor = System.Drawing.Color.Transparent
Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_CODE, Me.lblBENEF_RS, Me.lblBENEF_REPERE, Me.lblDOB_AGENCE, Me.lblDOB_RIB})
Me.Detail.Height = 14
Me.Detail.Name = "Detail"
Me.Detail.StylePriority.UseBackColor = False
' 
' lblBENEF_CODE
' 
Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Black
Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 7!)
Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
Me.lblBENEF_CODE.Location = New System.Drawing.Point(2, 0)
Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
Me.lblBENEF_CODE.Size = New System.Drawing.Size(140, 14)
Me.lblBENEF_CODE.StylePriority.UseBackColor = False
Me.lblBENEF_CODE.Text = "BENEF_CODE"
Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblBENEF_RS
' 
Me.lblBENEF_RS.BackColor = System.Drawing.Color.Transparent
Me.lblBENEF_RS.BorderColor = System.Drawing.Color.Black
Me.lblBENEF_RS.Font = New System.Drawing.Font("Arial", 7!)
Me.lblBENEF_RS.ForeColor = System.Drawing.Color.Black
Me.lblBENEF_RS.Location = New System.Drawing.Point(142, 0)
Me.lblBENEF_RS.Name = "lblBENEF_RS"
Me.lblBENEF_RS.Size = New System.Drawing.Size(158, 14)
Me.lblBENEF_RS.StylePriority.UseBackColor = False
Me.lblBENEF_RS.Text = "BENEF_RS"
Me.lblBENEF_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblBENEF_REPERE
' 
Me.lblBENEF_REPERE.BackColor = System.Drawing.Color.Transparent
Me.lblBENEF_REPERE.BorderColor = System.Drawing.Color.Black
Me.lblBENEF_REPERE.Font = New System.Drawing.Font("Arial", 7!)
Me.lblBENEF_REPERE.ForeColor = System.Drawing.Color.Black
Me.lblBENEF_REPERE.Location = New System.Drawing.Point(300, 0)
Me.lblBENEF_REPERE.Name = "lblBENEF_REPERE"
Me.lblBENEF_REPERE.Size = New System.Drawing.Size(83, 14)
Me.lblBENEF_REPERE.StylePriority.UseBackColor = False
Me.lblBENEF_REPERE.Text = "BENEF_REPERE"
Me.lblBENEF_REPERE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblDOB_AGENCE
' 
Me.lblDOB_AGENCE.BackColor = System.Drawing.Color.Transparent
Me.lblDOB_AGENCE.BorderColor = System.Drawing.Color.Black
Me.lblDOB_AGENCE.Font = New System.Drawing.Font("Arial", 7!)
Me.lblDOB_AGENCE.ForeColor = System.Drawing.Color.Black
Me.lblDOB_AGENCE.Location = New System.Drawing.Point(383, 0)
Me.lblDOB_AGENCE.Name = "lblDOB_AGENCE"
Me.lblDOB_AGENCE.Size = New System.Drawing.Size(133, 14)
Me.lblDOB_AGENCE.StylePriority.UseBackColor = False
Me.lblDOB_AGENCE.Text = "DOB_AGENCE"
Me.lblDOB_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblDOB_RIB
' 
Me.lblDOB_RIB.BackColor = System.Drawing.Color.Transparent
Me.lblDOB_RIB.BorderColor = System.Drawing.Color.Black
Me.lblDOB_RIB.Font = New System.Drawing.Font("Arial", 7!)
Me.lblDOB_RIB.ForeColor = System.Drawing.Color.Black
Me.lblDOB_RIB.Location = New System.Drawing.Point(517, 0)
Me.lblDOB_RIB.Name = "lblDOB_RIB"
Me.lblDOB_RIB.Size = New System.Drawing.Size(150, 14)
Me.lblDOB_RIB.StylePriority.UseBackColor = False
Me.lblDOB_RIB.Text = "DOB_RIB"
Me.lblDOB_RIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' GroupHeader1
' 
Me.GroupHeader1.BackColor = System.Drawing.Color.Transparent
Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text2, Me.Text7, Me.Text9, Me.Box3})
Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
Me.GroupHeader1.Height = 29
Me.GroupHeader1.Name = "GroupHeader1"
Me.GroupHeader1.RepeatEveryPage = True
Me.GroupHeader1.StylePriority.UseBackColor = False
' 
' Text3
' 
Me.Text3.BackColor = System.Drawing.Color.Transparent
Me.Text3.BorderColor = System.Drawing.Color.Black
Me.Text3.CanGrow = False
Me.Text3.Font = New System.Drawing.Font("Arial", 7!)
Me.Text3.ForeColor = System.Drawing.Color.Black
Me.Text3.Location = New System.Drawing.Point(2, 0)
Me.Text3.Name = "Text3"
Me.Text3.Size = New System.Drawing.Size(142, 17)
Me.Text3.StylePriority.UseBackColor = False
Me.Text3.Text = "Code bénéficiaire"
Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text6
' 
Me.Text6.BackColor = System.Drawing.Color.Transparent
Me.Text6.BorderColor = System.Drawing.Color.Black
Me.Text6.CanGrow = False
Me.Text6.Font = New System.Drawing.Font("Arial", 7!)
Me.Text6.ForeColor = System.Drawing.Color.Black
Me.Text6.Location = New System.Drawing.Point(142, 0)
Me.Text6.Name = "Text6"
Me.Text6.Size = New System.Drawing.Size(158, 17)
Me.Text6.StylePriority.UseBackColor = False
Me.Text6.Text = "Nom ou Raison Sociale"
Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text2
' 
Me.Text2.BackColor = System.Drawing.Color.Transparent
Me.Text2.BorderColor = System.Drawing.Color.Black
Me.Text2.CanGrow = False
Me.Text2.Font = New System.Drawing.Font("Arial", 7!)
Me.Text2.ForeColor = System.Drawing.Color.Black
Me.Text2.Location = New System.Drawing.Point(300, 0)
Me.Text2.Name = "Text2"
Me.Text2.Size = New System.Drawing.Size(83, 17)
Me.Text2.StylePriority.UseBackColor = False
Me.Text2.Text = "Groupe"
Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text7
' 
Me.Text7.BackColor = System.Drawing.Color.Transparent
Me.Text7.BorderColor = System.Drawing.Color.Black
Me.Text7.CanGrow = False
Me.Text7.Font = New System.Drawing.Font("Arial", 7!)
Me.Text7.ForeColor = System.Drawing.Color.Black
Me.Text7.Location = New System.Drawing.Point(383, 0)
Me.Text7.Name = "Text7"
Me.Text7.Size = New System.Drawing.Size(133, 17)
Me.Text7.StylePriority.UseBackColor = False
Me.Text7.Text = "Domiciliation"
Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text9
' 
Me.Text9.BackColor = System.Drawing.Color.Transparent
Me.Text9.BorderColor = System.Drawing.Color.Black
Me.Text9.CanGrow = False
Me.Text9.Font = New System.Drawing.Font("Arial", 7!)
Me.Text9.ForeColor = System.Drawing.Color.Black
Me.Text9.Location = New System.Drawing.Point(517, 0)
Me.Text9.Name = "Text9"
Me.Text9.Size = New System.Drawing.Size(150, 17)
Me.Text9.StylePriority.UseBackColor = False
Me.Text9.Text = "RIB"
Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Box3
' 
Me.Box3.BackColor = System.Drawing.Color.Transparent
Me.Box3.BorderColor = System.Drawing.Color.Black
Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
Me.Box3.Location = New System.Drawing.Point(0, 0)
Me.Box3.Name = "Box3"
Me.Box3.Size = New System.Drawing.Size(667, 17)
Me.Box3.StylePriority.UseBackColor = False
Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblTri
' 
Me.lblTri.BackColor = System.Drawing.Color.Transparent
Me.lblTri.BorderColor = System.Drawing.Color.Black
Me.lblTri.CanGrow = False
Me.lblTri.Font = New System.Drawing.Font("Arial", 8!)
Me.lblTri.ForeColor = System.Drawing.Color.Black
Me.lblTri.Location = New System.Drawing.Point(0, 0)
Me.lblTri.Name = "lblTri"
Me.lblTri.Size = New System.Drawing.Size(667, 14)
Me.lblTri.StylePriority.UseBackColor = False
Me.lblTri.Text = "Tri"
Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text5
' 
Me.Text5.BackColor = System.Drawing.Color.Transparent
Me.Text5.BorderColor = System.Drawing.Color.Black
Me.Text5.CanGrow = False
Me.Text5.Font = New System.Drawing.Font("Arial", 8!)
Me.Text5.ForeColor = System.Drawing.Color.Black
Me.Text5.Location = New System.Drawing.Point(58, 17)
Me.Text5.Name = "Text5"
Me.Text5.Size = New System.Drawing.Size(100, 17)
Me.Text5.StylePriority.UseBackColor = False
Me.Text5.Text = "Raison Sociale :"
Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblSelRaisonSoc
' 
Me.lblSelRaisonSoc.BackColor = System.Drawing.Color.Transparent
Me.lblSelRaisonSoc.BorderColor = System.Drawing.Color.Black
Me.lblSelRaisonSoc.CanGrow = False
Me.lblSelRaisonSoc.Font = New System.Drawing.Font("Arial", 8!)
Me.lblSelRaisonSoc.ForeColor = System.Drawing.Color.Black
Me.lblSelRaisonSoc.Location = New System.Drawing.Point(158, 17)
Me.lblSelRaisonSoc.Name = "lblSelRaisonSoc"
Me.lblSelRaisonSoc.Size = New System.Drawing.Size(508, 17)
Me.lblSelRaisonSoc.StylePriority.UseBackColor = False
Me.lblSelRaisonSoc.Text = "SelRaisonSoc"
Me.lblSelRaisonSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text8
' 
Me.Text8.BackColor = System.Drawing.Color.Transparent
Me.Text8.BorderColor = System.Drawing.Color.Black
Me.Text8.CanGrow = False
Me.Text8.Font = New System.Drawing.Font("Arial", 8!)
Me.Text8.ForeColor = System.Drawing.Color.Black
Me.Text8.Location = New System.Drawing.Point(58, 33)
Me.Text8.Name = "Text8"
Me.Text8.Size = New System.Drawing.Size(100, 17)
Me.Text8.StylePriority.UseBackColor = False
Me.Text8.Text = "Groupe :"
Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblSelRepere
' 
Me.lblSelRepere.BackColor = System.Drawing.Color.Transparent
Me.lblSelRepere.BorderColor = System.Drawing.Color.Black
Me.lblSelRepere.CanGrow = False
Me.lblSelRepere.Font = New System.Drawing.Font("Arial", 8!)
Me.lblSelRepere.ForeColor = System.Drawing.Color.Black
Me.lblSelRepere.Location = New System.Drawing.Point(158, 33)
Me.lblSelRepere.Name = "lblSelRepere"
Me.lblSelRepere.Size = New System.Drawing.Size(508, 17)
Me.lblSelRepere.StylePriority.UseBackColor = False
Me.lblSelRepere.Text = "SelRepere"
Me.lblSelRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text15
' 
Me.Text15.BackColor = System.Drawing.Color.Transparent
Me.Text15.BorderColor = System.Drawing.Color.Black
Me.Text15.CanGrow = False
Me.Text15.Font = New System.Drawing.Font("Arial", 8!)
Me.Text15.ForeColor = System.Drawing.Color.Black
Me.Text15.Location = New System.Drawing.Point(58, 50)
Me.Text15.Name = "Text15"
Me.Text15.Size = New System.Drawing.Size(100, 17)
Me.Text15.StylePriority.UseBackColor = False
Me.Text15.Text = "Code postal :"
Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblSelCodePostal
' 
Me.lblSelCodePostal.BackColor = System.Drawing.Color.Transparent
Me.lblSelCodePostal.BorderColor = System.Drawing.Color.Black
Me.lblSelCodePostal.CanGrow = False
Me.lblSelCodePostal.Font = New System.Drawing.Font("Arial", 8!)
Me.lblSelCodePostal.ForeColor = System.Drawing.Color.Black
Me.lblSelCodePostal.Location = New System.Drawing.Point(158, 50)
Me.lblSelCodePostal.Name = "lblSelCodePostal"
Me.lblSelCodePostal.Size = New System.Drawing.Size(508, 17)
Me.lblSelCodePostal.StylePriority.UseBackColor = False
Me.lblSelCodePostal.Text = "SelCodePostal"
Me.lblSelCodePostal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text1
' 
Me.Text1.BackColor = System.Drawing.Color.Transparent
Me.Text1.BorderColor = System.Drawing.Color.Black
Me.Text1.CanGrow = False
Me.Text1.Font = New System.Drawing.Font("Arial", 8!)
Me.Text1.ForeColor = System.Drawing.Color.Black
Me.Text1.Location = New System.Drawing.Point(0, 0)
Me.Text1.Name = "Text1"
Me.Text1.Size = New System.Drawing.Size(58, 17)
Me.Text1.StylePriority.UseBackColor = False
Me.Text1.Text = "Sélection :"
Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' Text4
' 
Me.Text4.BackColor = System.Drawing.Color.Transparent
Me.Text4.BorderColor = System.Drawing.Color.Black
Me.Text4.CanGrow = False
Me.Text4.Font = New System.Drawing.Font("Arial", 8!)
Me.Text4.ForeColor = System.Drawing.Color.Black
Me.Text4.Location = New System.Drawing.Point(58, 0)
Me.Text4.Name = "Text4"
Me.Text4.Size = New System.Drawing.Size(100, 17)
Me.Text4.StylePriority.UseBackColor = False
Me.Text4.Text = "Code bénéficiaire :"
Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' lblSelCodeBenef
' 
Me.lblSelCodeBenef.BackColor = System.Drawing.Color.Transparent
Me.lblSelCodeBenef.BorderColor = System.Drawing.Color.Black
Me.lblSelCodeBenef.CanGrow = False
Me.lblSelCodeBenef.Font = New System.Drawing.Font("Arial", 8!)
Me.lblSelCodeBenef.ForeColor = System.Drawing.Color.Black
Me.lblSelCodeBenef.Location = New System.Drawing.Point(158, 0)
Me.lblSelCodeBenef.Name = "lblSelCodeBenef"
Me.lblSelCodeBenef.Size = New System.Drawing.Size(508, 17)
Me.lblSelCodeBenef.StylePriority.UseBackColor = False
Me.lblSelCodeBenef.Text = "SelCodeBenef"
Me.lblSelCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' GroupFooter6
' 
Me.GroupFooter6.BackColor = System.Drawing.Color.Transparent
Me.GroupFooter6.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
Me.GroupFooter6.Height = 25
Me.GroupFooter6.Level = 1
Me.GroupFooter6.Name = "GroupFooter6"
Me.GroupFooter6.StylePriority.UseBackColor = False
' 
' lblTotal
' 
Me.lblTotal.BackColor = System.Drawing.Color.Transparent
Me.lblTotal.BorderColor = System.Drawing.Color.Black
Me.lblTotal.CanGrow = False
Me.lblTotal.Font = New System.Drawing.Font("Arial", 8!)
Me.lblTotal.ForeColor = System.Drawing.Color.Black
Me.lblTotal.Location = New System.Drawing.Point(0, 8)
Me.lblTotal.Name = "lblTotal"
Me.lblTotal.Size = New System.Drawing.Size(667, 17)
Me.lblTotal.StylePriority.UseBackColor = False
Me.lblTotal.Text = "Total"
Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' PageHeader
' 
Me.PageHeader.BackColor = System.Drawing.Color.Transparent
Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblNomSoc, Me.lblDate, Me.XrPageInfo1, Me.Box2})
Me.PageHeader.Height = 83
Me.PageHeader.Name = "PageHeader"
Me.PageHeader.StylePriority.UseBackColor = False
' 
' Text16
' 
Me.Text16.BackColor = System.Drawing.Color.Transparent
Me.Text16.BorderColor = System.Drawing.Color.Black
Me.Text16.CanGrow = False
Me.Text16.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
Me.Text16.ForeColor = System.Drawing.Color.Black
Me.Text16.Location = New System.Drawing.Point(0, 25)
Me.Text16.Name = "Text16"
Me.Text16.Size = New System.Drawing.Size(667, 25)
Me.Text16.StylePriority.UseBackColor = False
Me.Text16.Text = "Liste des bénéficiaires"
Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
' 
' lblNomSoc
' 
Me.lblNomSoc.BackColor = System.Drawing.Color.Transparent
Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
Me.lblNomSoc.CanGrow = False
Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
Me.lblNomSoc.Name = "lblNomSoc"
Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
Me.lblNomSoc.StylePriority.UseBackColor = False
Me.lblNomSoc.Text = "Société : strNom_Soc"
Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
' 
' lblDate
' 
Me.lblDate.Font = New System.Drawing.Font("Arial", 10!)
Me.lblDate.Location = New System.Drawing.Point(0, 0)
Me.lblDate.Name = "lblDate"
Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100!)
Me.lblDate.Size = New System.Drawing.Size(333, 17)
Me.lblDate.StylePriority.UseFont = False
Me.lblDate.StylePriority.UsePadding = False
Me.lblDate.StylePriority.UseTextAlignment = False
Me.lblDate.Text = "Date"
Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
' 
' XrPageInfo1
' 
Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10!)
Me.XrPageInfo1.Format = "Page {0} / {1}"
Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
Me.XrPageInfo1.Name = "XrPageInfo1"
Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100!)
Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
Me.XrPageInfo1.StylePriority.UseFont = False
Me.XrPageInfo1.StylePriority.UseTextAlignment = False
Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
' 
' Box2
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
' PageFooter
' 
Me.PageFooter.BackColor = System.Drawing.Color.Transparent
Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3})
Me.PageFooter.Height = 30
Me.PageFooter.Name = "PageFooter"
Me.PageFooter.StylePriority.UseBackColor = False
' 
' XrLabel3
' 
Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
Me.XrLabel3.BorderColor = System.Drawing.Color.Black
Me.XrLabel3.CanGrow = False
Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7!)
Me.XrLabel3.ForeColor = System.Drawing.Color.Black
Me.XrLabel3.Location = New System.Drawing.Point(0, 17)
Me.XrLabel3.Name = "XrLabel3"
Me.XrLabel3.Size = New System.Drawing.Size(667, 13)
Me.XrLabel3.StylePriority.UseBackColor = False
Me.XrLabel3.Text = "TURBO Suite Entreprise v2"
Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
' 
' GroupHeader2
' 
Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblSelCodeBenef, Me.Text4, Me.lblSelCodePostal, Me.Text15, Me.lblSelRepere, Me.Text8, Me.lblSelRaisonSoc, Me.Text5})
Me.GroupHeader2.Height = 75
Me.GroupHeader2.Level = 1
Me.GroupHeader2.Name = "GroupHeader2"
' 
' GroupHeader3
' 
Me.GroupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
Me.GroupHeader3.Height = 21
Me.GroupHeader3.Level = 2
Me.GroupHeader3.Name = "GroupHeader3"
' 
' GroupFooter
' 
Me.GroupFooter.Height = 4
Me.GroupFooter.Name = "GroupFooter"
Me.GroupFooter.RepeatEveryPage = True
' 
' XrCrossBandBox1
' 
Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
Me.XrCrossBandBox1.BorderWidth = 1
Me.XrCrossBandBox1.EndBand = Me.GroupFooter
Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 25)
Me.XrCrossBandBox1.Width = 667
' 
' Me
' 
Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupFooter6, Me.PageHeader, Me.PageFooter, Me.GroupHeader2, Me.GroupHeader3, Me.GroupFooter})
Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
Me.PageHeight = 1169
Me.PageWidth = 827
Me.PaperKind = System.Drawing.Printing.PaperKind.A4
Me.Version = "9.2"
CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRaisonSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelCodePostal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooter6 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
