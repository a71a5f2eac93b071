<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_SICAV
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur d'états
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    'Elle peut être modifiée à l'aide du Concepteur d'états.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_REL_SICAV))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.XrRichTextIntro = New DevExpress.XtraReports.UI.XRRichText
        Me.lblDateValeurEtCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.XrRichTextOpe = New DevExpress.XtraReports.UI.XRRichText
        Me.lblSignataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblConclusion_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterConclusion = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblGenre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteTitre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblObjet_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOuQuand_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNumFax_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNumFax = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAttentionDe_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAttentionDe = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocieteContact_Value = New DevExpress.XtraReports.UI.XRLabel
        CType(Me.XrRichTextIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrRichTextOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrRichTextIntro})
        Me.Detail.Height = 25
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'XrRichTextIntro
        '
        Me.XrRichTextIntro.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.XrRichTextIntro.Location = New System.Drawing.Point(8, 0)
        Me.XrRichTextIntro.Name = "XrRichTextIntro"
        Me.XrRichTextIntro.SerializableRtfString = resources.GetString("XrRichTextIntro.SerializableRtfString")
        Me.XrRichTextIntro.Size = New System.Drawing.Size(733, 25)
        Me.XrRichTextIntro.StylePriority.UseFont = False
        '
        'lblDateValeurEtCompte_Value
        '
        Me.lblDateValeurEtCompte_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.lblDateValeurEtCompte_Value.Location = New System.Drawing.Point(8, 24)
        Me.lblDateValeurEtCompte_Value.Name = "lblDateValeurEtCompte_Value"
        Me.lblDateValeurEtCompte_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateValeurEtCompte_Value.Size = New System.Drawing.Size(733, 25)
        Me.lblDateValeurEtCompte_Value.StylePriority.UseFont = False
        Me.lblDateValeurEtCompte_Value.StylePriority.UseTextAlignment = False
        Me.lblDateValeurEtCompte_Value.Text = "Date de valeur"
        Me.lblDateValeurEtCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.LockedInUserDesigner = True
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrRichTextOpe})
        Me.Details.Height = 30
        Me.Details.LockedInUserDesigner = True
        Me.Details.Name = "Details"
        '
        'XrRichTextOpe
        '
        Me.XrRichTextOpe.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.XrRichTextOpe.Location = New System.Drawing.Point(50, 0)
        Me.XrRichTextOpe.Name = "XrRichTextOpe"
        Me.XrRichTextOpe.SerializableRtfString = resources.GetString("XrRichTextOpe.SerializableRtfString")
        Me.XrRichTextOpe.Size = New System.Drawing.Size(692, 25)
        Me.XrRichTextOpe.StylePriority.UseFont = False
        '
        'lblSignataire_Value
        '
        Me.lblSignataire_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.lblSignataire_Value.Location = New System.Drawing.Point(450, 99)
        Me.lblSignataire_Value.Name = "lblSignataire_Value"
        Me.lblSignataire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSignataire_Value.Size = New System.Drawing.Size(292, 25)
        Me.lblSignataire_Value.StylePriority.UseFont = False
        Me.lblSignataire_Value.StylePriority.UseTextAlignment = False
        Me.lblSignataire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblConclusion_Value
        '
        Me.lblConclusion_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.lblConclusion_Value.Location = New System.Drawing.Point(8, 50)
        Me.lblConclusion_Value.Name = "lblConclusion_Value"
        Me.lblConclusion_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblConclusion_Value.Size = New System.Drawing.Size(733, 25)
        Me.lblConclusion_Value.StylePriority.UseFont = False
        Me.lblConclusion_Value.StylePriority.UseTextAlignment = False
        Me.lblConclusion_Value.Text = "Je vous prie d’agréer, Madame, l’expression de mes salutations distinguées."
        Me.lblConclusion_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterConclusion
        '
        Me.GroupFooterConclusion.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateValeurEtCompte_Value, Me.lblConclusion_Value, Me.lblSignataire_Value})
        Me.GroupFooterConclusion.Height = 127
        Me.GroupFooterConclusion.Name = "GroupFooterConclusion"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblGenre_Value, Me.lblCompteTitre_Value, Me.lblCompteTitre, Me.lblObjet_Value, Me.lblOuQuand_Value, Me.lblNumFax_Value, Me.lblNumFax, Me.lblAttentionDe_Value, Me.lblAttentionDe, Me.lblSocieteContact_Value})
        Me.GroupHeader.Height = 325
        Me.GroupHeader.Name = "GroupHeader"
        '
        'lblGenre_Value
        '
        Me.lblGenre_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.lblGenre_Value.Location = New System.Drawing.Point(8, 300)
        Me.lblGenre_Value.Name = "lblGenre_Value"
        Me.lblGenre_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGenre_Value.Size = New System.Drawing.Size(100, 25)
        Me.lblGenre_Value.StylePriority.UseFont = False
        Me.lblGenre_Value.StylePriority.UseTextAlignment = False
        Me.lblGenre_Value.Text = "Monsieur,"
        Me.lblGenre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteTitre_Value
        '
        Me.lblCompteTitre_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic)
        Me.lblCompteTitre_Value.Location = New System.Drawing.Point(108, 250)
        Me.lblCompteTitre_Value.LockedInUserDesigner = True
        Me.lblCompteTitre_Value.Name = "lblCompteTitre_Value"
        Me.lblCompteTitre_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCompteTitre_Value.Size = New System.Drawing.Size(633, 25)
        Me.lblCompteTitre_Value.StylePriority.UseFont = False
        Me.lblCompteTitre_Value.StylePriority.UseTextAlignment = False
        Me.lblCompteTitre_Value.Text = "Compte titre :"
        Me.lblCompteTitre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteTitre
        '
        Me.lblCompteTitre.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic)
        Me.lblCompteTitre.Location = New System.Drawing.Point(8, 250)
        Me.lblCompteTitre.Name = "lblCompteTitre"
        Me.lblCompteTitre.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCompteTitre.Size = New System.Drawing.Size(100, 25)
        Me.lblCompteTitre.StylePriority.UseFont = False
        Me.lblCompteTitre.StylePriority.UseTextAlignment = False
        Me.lblCompteTitre.Text = "Compte titre :"
        Me.lblCompteTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblObjet_Value
        '
        Me.lblObjet_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblObjet_Value.Location = New System.Drawing.Point(8, 217)
        Me.lblObjet_Value.LockedInUserDesigner = True
        Me.lblObjet_Value.Name = "lblObjet_Value"
        Me.lblObjet_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblObjet_Value.Size = New System.Drawing.Size(733, 25)
        Me.lblObjet_Value.StylePriority.UseFont = False
        Me.lblObjet_Value.StylePriority.UseTextAlignment = False
        Me.lblObjet_Value.Text = "OBJET :"
        Me.lblObjet_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblOuQuand_Value
        '
        Me.lblOuQuand_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.lblOuQuand_Value.Location = New System.Drawing.Point(358, 150)
        Me.lblOuQuand_Value.Name = "lblOuQuand_Value"
        Me.lblOuQuand_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOuQuand_Value.Size = New System.Drawing.Size(383, 25)
        Me.lblOuQuand_Value.StylePriority.UseFont = False
        Me.lblOuQuand_Value.StylePriority.UseTextAlignment = False
        Me.lblOuQuand_Value.Text = "OU_QUAND"
        Me.lblOuQuand_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNumFax_Value
        '
        Me.lblNumFax_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumFax_Value.Location = New System.Drawing.Point(450, 117)
        Me.lblNumFax_Value.LockedInUserDesigner = True
        Me.lblNumFax_Value.Name = "lblNumFax_Value"
        Me.lblNumFax_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumFax_Value.Size = New System.Drawing.Size(292, 25)
        Me.lblNumFax_Value.StylePriority.UseFont = False
        Me.lblNumFax_Value.StylePriority.UseTextAlignment = False
        Me.lblNumFax_Value.Text = "NUM_FAX"
        Me.lblNumFax_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNumFax
        '
        Me.lblNumFax.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumFax.Location = New System.Drawing.Point(358, 117)
        Me.lblNumFax.Name = "lblNumFax"
        Me.lblNumFax.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumFax.Size = New System.Drawing.Size(92, 25)
        Me.lblNumFax.StylePriority.UseFont = False
        Me.lblNumFax.StylePriority.UseTextAlignment = False
        Me.lblNumFax.Text = "N° télécopie"
        Me.lblNumFax.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAttentionDe_Value
        '
        Me.lblAttentionDe_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAttentionDe_Value.Location = New System.Drawing.Point(475, 83)
        Me.lblAttentionDe_Value.LockedInUserDesigner = True
        Me.lblAttentionDe_Value.Name = "lblAttentionDe_Value"
        Me.lblAttentionDe_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAttentionDe_Value.Size = New System.Drawing.Size(267, 25)
        Me.lblAttentionDe_Value.StylePriority.UseFont = False
        Me.lblAttentionDe_Value.StylePriority.UseTextAlignment = False
        Me.lblAttentionDe_Value.Text = "ATTENTION_DE"
        Me.lblAttentionDe_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAttentionDe
        '
        Me.lblAttentionDe.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAttentionDe.Location = New System.Drawing.Point(358, 83)
        Me.lblAttentionDe.Name = "lblAttentionDe"
        Me.lblAttentionDe.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAttentionDe.Size = New System.Drawing.Size(117, 25)
        Me.lblAttentionDe.StylePriority.UseFont = False
        Me.lblAttentionDe.StylePriority.UseTextAlignment = False
        Me.lblAttentionDe.Text = "A l'attention de "
        Me.lblAttentionDe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSocieteContact_Value
        '
        Me.lblSocieteContact_Value.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.lblSocieteContact_Value.Location = New System.Drawing.Point(358, 50)
        Me.lblSocieteContact_Value.Name = "lblSocieteContact_Value"
        Me.lblSocieteContact_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSocieteContact_Value.Size = New System.Drawing.Size(383, 25)
        Me.lblSocieteContact_Value.StylePriority.UseFont = False
        Me.lblSocieteContact_Value.StylePriority.UseTextAlignment = False
        Me.lblSocieteContact_Value.Text = "SOCIETE"
        Me.lblSocieteContact_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_REL_SICAV
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.DetailReport, Me.GroupFooterConclusion, Me.GroupHeader})
        Me.Margins = New System.Drawing.Printing.Margins(40, 40, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me.XrRichTextIntro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrRichTextOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDateValeurEtCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSignataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblConclusion_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterConclusion As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblGenre_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompteTitre_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompteTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblObjet_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOuQuand_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumFax_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAttentionDe_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAttentionDe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocieteContact_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrRichTextIntro As DevExpress.XtraReports.UI.XRRichText
    Friend WithEvents XrRichTextOpe As DevExpress.XtraReports.UI.XRRichText

End Class
