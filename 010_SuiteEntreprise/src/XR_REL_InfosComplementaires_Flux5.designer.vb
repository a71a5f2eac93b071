<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_Flux5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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
    'Elle peut être modifiée en utilisant le Concepteur de composants.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.MandatMobilite = New DevExpress.XtraReports.UI.XRLabel
        Me.SautDePage = New DevExpress.XtraReports.UI.XRPageBreak
        Me.AppClient = New DevExpress.XtraReports.UI.XRLabel
        Me.NomClient = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNewCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNewBic_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOldBic_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOldCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomFichier = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateReception = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabelNewRib = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelOldRib = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.MandatMobilite, Me.SautDePage, Me.AppClient, Me.NomClient, Me.lblNewCompte_Value, Me.lblNewBic_Value, Me.lblOldBic_Value, Me.lblOldCompte_Value})
        Me.Detail.Height = 47
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'MandatMobilite
        '
        Me.MandatMobilite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MandatMobilite.Location = New System.Drawing.Point(17, 25)
        Me.MandatMobilite.Name = "MandatMobilite"
        Me.MandatMobilite.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.MandatMobilite.Size = New System.Drawing.Size(242, 17)
        Me.MandatMobilite.StylePriority.UseFont = False
        '
        'SautDePage
        '
        Me.SautDePage.Location = New System.Drawing.Point(0, 0)
        Me.SautDePage.Name = "SautDePage"
        Me.SautDePage.Visible = False
        '
        'AppClient
        '
        Me.AppClient.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppClient.Location = New System.Drawing.Point(592, 25)
        Me.AppClient.Name = "AppClient"
        Me.AppClient.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.AppClient.Size = New System.Drawing.Size(75, 17)
        Me.AppClient.StylePriority.UseFont = False
        Me.AppClient.Text = "Non précisé"
        '
        'NomClient
        '
        Me.NomClient.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomClient.Location = New System.Drawing.Point(17, 0)
        Me.NomClient.Name = "NomClient"
        Me.NomClient.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NomClient.Size = New System.Drawing.Size(242, 17)
        Me.NomClient.StylePriority.UseFont = False
        Me.NomClient.Text = "-"
        '
        'lblNewCompte_Value
        '
        Me.lblNewCompte_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewCompte_Value.Location = New System.Drawing.Point(408, 25)
        Me.lblNewCompte_Value.Name = "lblNewCompte_Value"
        Me.lblNewCompte_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNewCompte_Value.Size = New System.Drawing.Size(183, 17)
        Me.lblNewCompte_Value.StylePriority.UseFont = False
        Me.lblNewCompte_Value.Text = "DT_DESTINATAIRE"
        '
        'lblNewBic_Value
        '
        Me.lblNewBic_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewBic_Value.Location = New System.Drawing.Point(267, 25)
        Me.lblNewBic_Value.Name = "lblNewBic_Value"
        Me.lblNewBic_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNewBic_Value.Size = New System.Drawing.Size(125, 17)
        Me.lblNewBic_Value.StylePriority.UseFont = False
        Me.lblNewBic_Value.Text = "BIC8FRPPXXX"
        '
        'lblOldBic_Value
        '
        Me.lblOldBic_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldBic_Value.Location = New System.Drawing.Point(267, 0)
        Me.lblOldBic_Value.Name = "lblOldBic_Value"
        Me.lblOldBic_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOldBic_Value.Size = New System.Drawing.Size(125, 17)
        Me.lblOldBic_Value.StylePriority.UseFont = False
        Me.lblOldBic_Value.Text = "BIC8FRPPXXX"
        '
        'lblOldCompte_Value
        '
        Me.lblOldCompte_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldCompte_Value.Location = New System.Drawing.Point(408, 0)
        Me.lblOldCompte_Value.Name = "lblOldCompte_Value"
        Me.lblOldCompte_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOldCompte_Value.Size = New System.Drawing.Size(183, 17)
        Me.lblOldCompte_Value.StylePriority.UseFont = False
        Me.lblOldCompte_Value.Text = "lblOldCompte_Value"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.XrLabel1, Me.lblNomFichier, Me.lblDateReception, Me.XrLabel13, Me.XrLabelEmetteur, Me.lblEmetteur_Value})
        Me.PageHeader.Height = 130
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "{0}/{1}"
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
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Mobilité bancaire / Renumérotation"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.Location = New System.Drawing.Point(0, 58)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'lblNomFichier
        '
        Me.lblNomFichier.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomFichier.Location = New System.Drawing.Point(150, 58)
        Me.lblNomFichier.Name = "lblNomFichier"
        Me.lblNomFichier.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNomFichier.Size = New System.Drawing.Size(446, 17)
        Me.lblNomFichier.StylePriority.UseFont = False
        Me.lblNomFichier.Text = "NOM_FICHIER"
        '
        'lblDateReception
        '
        Me.lblDateReception.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateReception.Location = New System.Drawing.Point(150, 83)
        Me.lblDateReception.Name = "lblDateReception"
        Me.lblDateReception.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateReception.Size = New System.Drawing.Size(447, 17)
        Me.lblDateReception.StylePriority.UseFont = False
        Me.lblDateReception.Text = "DATE_RECEPTION"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.Location = New System.Drawing.Point(0, 83)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Reçu le :"
        '
        'XrLabelEmetteur
        '
        Me.XrLabelEmetteur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelEmetteur.Location = New System.Drawing.Point(0, 108)
        Me.XrLabelEmetteur.Name = "XrLabelEmetteur"
        Me.XrLabelEmetteur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelEmetteur.Size = New System.Drawing.Size(142, 17)
        Me.XrLabelEmetteur.StylePriority.UseFont = False
        Me.XrLabelEmetteur.Text = "Emetteur :"
        '
        'lblEmetteur_Value
        '
        Me.lblEmetteur_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmetteur_Value.Location = New System.Drawing.Point(150, 108)
        Me.lblEmetteur_Value.Name = "lblEmetteur_Value"
        Me.lblEmetteur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEmetteur_Value.Size = New System.Drawing.Size(507, 17)
        Me.lblEmetteur_Value.StylePriority.UseFont = False
        Me.lblEmetteur_Value.Text = "EMETTEUR"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.XrLine2})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 8)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine2
        '
        Me.XrLine2.Location = New System.Drawing.Point(0, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(666, 2)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelNewRib, Me.XrLabelOldRib, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6})
        Me.GroupHeader1.Height = 86
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'XrLabelNewRib
        '
        Me.XrLabelNewRib.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelNewRib.BorderColor = System.Drawing.Color.Black
        Me.XrLabelNewRib.CanGrow = False
        Me.XrLabelNewRib.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelNewRib.ForeColor = System.Drawing.Color.Black
        Me.XrLabelNewRib.Location = New System.Drawing.Point(408, 33)
        Me.XrLabelNewRib.Name = "XrLabelNewRib"
        Me.XrLabelNewRib.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelNewRib.Size = New System.Drawing.Size(183, 17)
        Me.XrLabelNewRib.StylePriority.UseBackColor = False
        Me.XrLabelNewRib.StylePriority.UseFont = False
        Me.XrLabelNewRib.StylePriority.UsePadding = False
        Me.XrLabelNewRib.StylePriority.UseTextAlignment = False
        Me.XrLabelNewRib.Text = "Nouveau compte bancaire"
        Me.XrLabelNewRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelOldRib
        '
        Me.XrLabelOldRib.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelOldRib.BorderColor = System.Drawing.Color.Black
        Me.XrLabelOldRib.CanGrow = False
        Me.XrLabelOldRib.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelOldRib.ForeColor = System.Drawing.Color.Black
        Me.XrLabelOldRib.Location = New System.Drawing.Point(408, 8)
        Me.XrLabelOldRib.Name = "XrLabelOldRib"
        Me.XrLabelOldRib.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelOldRib.Size = New System.Drawing.Size(192, 17)
        Me.XrLabelOldRib.StylePriority.UseBackColor = False
        Me.XrLabelOldRib.StylePriority.UseFont = False
        Me.XrLabelOldRib.StylePriority.UsePadding = False
        Me.XrLabelOldRib.StylePriority.UseTextAlignment = False
        Me.XrLabelOldRib.Text = "Ancien compte bancaire"
        Me.XrLabelOldRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(267, 8)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UsePadding = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Ancien BIC"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(267, 33)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UsePadding = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Nouveau BIC"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(600, 8)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(67, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UsePadding = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Type"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(8, 33)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.Size = New System.Drawing.Size(250, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UsePadding = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Mandat Mobilité"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.Location = New System.Drawing.Point(8, 8)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.Size = New System.Drawing.Size(250, 17)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Nom du client"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupHeader1
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.PageFooter
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 75)
        Me.XrCrossBandBox3.Width = 667
        '
        'XR_REL_InfosComplementaires_Flux5
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(100, 58, 100, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomFichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReception As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelNewRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOldCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelOldRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOldBic_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblNewBic_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNewCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents NomClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AppClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SautDePage As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents MandatMobilite As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
End Class
