<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVisualiserRapport
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVisualiserRapport))
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.radCreerRapport = New DevExpress.XtraEditors.CheckEdit
        Me.radSelectionnerRapport = New DevExpress.XtraEditors.CheckEdit
        Me.lblInfoRapports = New DevExpress.XtraEditors.LabelControl
        Me.lblInfosTire = New DevExpress.XtraEditors.LabelControl
        Me.DataSetRapport = New System.Data.DataSet
        Me.DataTableRapport = New System.Data.DataTable
        Me.DATE_RAPPORT = New System.Data.DataColumn
        Me.NOM = New System.Data.DataColumn
        Me.SIREN = New System.Data.DataColumn
        Me.CHEMIN_RAPPORT = New System.Data.DataColumn
        Me.GridControlRapport = New DevExpress.XtraGrid.GridControl
        Me.GridViewRapport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colDATE_RAPPORT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNOM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSIREN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCHEMIN_RAPPORT = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radCreerRapport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSelectionnerRapport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(158, 106)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(378, 13)
        Me.lblEnTete.TabIndex = 999
        Me.lblEnTete.Text = "Souhaitez-vous demander un nouveau rapport ou visualiser un rapport archivé ?"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(418, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 413)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(666, 40)
        Me.Panel1.TabIndex = 999
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(666, 3)
        Me.LabelControl3.TabIndex = 999
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.Location = New System.Drawing.Point(500, 8)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(72, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(588, 8)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Annuler"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 413)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 378)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 999
        Me.Logo.TabStop = False
        '
        'radCreerRapport
        '
        Me.radCreerRapport.Location = New System.Drawing.Point(165, 330)
        Me.radCreerRapport.Name = "radCreerRapport"
        Me.radCreerRapport.Properties.Caption = "Demander un nouveau rapport Ellisphère"
        Me.radCreerRapport.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radCreerRapport.Properties.RadioGroupIndex = 1
        Me.radCreerRapport.Size = New System.Drawing.Size(320, 18)
        Me.radCreerRapport.TabIndex = 1
        Me.radCreerRapport.TabStop = False
        '
        'radSelectionnerRapport
        '
        Me.radSelectionnerRapport.EditValue = True
        Me.radSelectionnerRapport.Location = New System.Drawing.Point(165, 134)
        Me.radSelectionnerRapport.Name = "radSelectionnerRapport"
        Me.radSelectionnerRapport.Properties.Caption = "Visualiser le rapport Ellisphère archivé :"
        Me.radSelectionnerRapport.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radSelectionnerRapport.Properties.RadioGroupIndex = 1
        Me.radSelectionnerRapport.Size = New System.Drawing.Size(320, 18)
        Me.radSelectionnerRapport.TabIndex = 0
        '
        'lblInfoRapports
        '
        Me.lblInfoRapports.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoRapports.Appearance.Options.UseFont = True
        Me.lblInfoRapports.Location = New System.Drawing.Point(167, 363)
        Me.lblInfoRapports.Name = "lblInfoRapports"
        Me.lblInfoRapports.Size = New System.Drawing.Size(158, 13)
        Me.lblInfoRapports.TabIndex = 999
        Me.lblInfoRapports.Text = "Les rapports Ellisphere archivés : "
        Me.lblInfoRapports.Visible = False
        '
        'lblInfosTire
        '
        Me.lblInfosTire.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfosTire.Appearance.Options.UseFont = True
        Me.lblInfosTire.Location = New System.Drawing.Point(158, 70)
        Me.lblInfosTire.Name = "lblInfosTire"
        Me.lblInfosTire.Size = New System.Drawing.Size(156, 16)
        Me.lblInfosTire.TabIndex = 999
        Me.lblInfosTire.Text = "Rapport Ellisphère de "
        '
        'DataSetRapport
        '
        Me.DataSetRapport.DataSetName = "NewDataSet"
        Me.DataSetRapport.Tables.AddRange(New System.Data.DataTable() {Me.DataTableRapport})
        '
        'DataTableRapport
        '
        Me.DataTableRapport.Columns.AddRange(New System.Data.DataColumn() {Me.DATE_RAPPORT, Me.NOM, Me.SIREN, Me.CHEMIN_RAPPORT})
        Me.DataTableRapport.TableName = "DataTableRapport"
        '
        'DATE_RAPPORT
        '
        Me.DATE_RAPPORT.ColumnName = "DATE_RAPPORT"
        '
        'NOM
        '
        Me.NOM.ColumnName = "NOM"
        '
        'SIREN
        '
        Me.SIREN.ColumnName = "SIREN"
        '
        'CHEMIN_RAPPORT
        '
        Me.CHEMIN_RAPPORT.ColumnName = "CHEMIN_RAPPORT"
        '
        'GridControlRapport
        '
        Me.GridControlRapport.DataMember = "DataTableRapport"
        Me.GridControlRapport.DataSource = Me.DataSetRapport
        Me.GridControlRapport.Location = New System.Drawing.Point(196, 159)
        Me.GridControlRapport.MainView = Me.GridViewRapport
        Me.GridControlRapport.Name = "GridControlRapport"
        Me.GridControlRapport.Size = New System.Drawing.Size(455, 165)
        Me.GridControlRapport.TabIndex = 999
        Me.GridControlRapport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRapport})
        '
        'GridViewRapport
        '
        Me.GridViewRapport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDATE_RAPPORT, Me.colNOM, Me.colSIREN, Me.colCHEMIN_RAPPORT})
        Me.GridViewRapport.GridControl = Me.GridControlRapport
        Me.GridViewRapport.Name = "GridViewRapport"
        Me.GridViewRapport.OptionsMenu.EnableColumnMenu = False
        Me.GridViewRapport.OptionsView.ShowGroupPanel = False
        Me.GridViewRapport.OptionsView.ShowIndicator = False
        '
        'colDATE_RAPPORT
        '
        Me.colDATE_RAPPORT.Caption = "Date du rapport"
        Me.colDATE_RAPPORT.FieldName = "DATE_RAPPORT"
        Me.colDATE_RAPPORT.Name = "colDATE_RAPPORT"
        Me.colDATE_RAPPORT.OptionsFilter.AllowFilter = False
        Me.colDATE_RAPPORT.Visible = True
        Me.colDATE_RAPPORT.VisibleIndex = 0
        '
        'colNOM
        '
        Me.colNOM.Caption = "Nom du client"
        Me.colNOM.FieldName = "NOM"
        Me.colNOM.Name = "colNOM"
        Me.colNOM.OptionsFilter.AllowFilter = False
        Me.colNOM.Visible = True
        Me.colNOM.VisibleIndex = 1
        '
        'colSIREN
        '
        Me.colSIREN.Caption = "SIREN du client"
        Me.colSIREN.FieldName = "SIREN"
        Me.colSIREN.Name = "colSIREN"
        Me.colSIREN.OptionsFilter.AllowFilter = False
        Me.colSIREN.Visible = True
        Me.colSIREN.VisibleIndex = 2
        '
        'colCHEMIN_RAPPORT
        '
        Me.colCHEMIN_RAPPORT.FieldName = "CHEMIN_RAPPORT"
        Me.colCHEMIN_RAPPORT.Name = "colCHEMIN_RAPPORT"
        Me.colCHEMIN_RAPPORT.OptionsFilter.AllowFilter = False
        '
        'FormVisualiserRapport
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(666, 453)
        Me.Controls.Add(Me.GridControlRapport)
        Me.Controls.Add(Me.lblInfosTire)
        Me.Controls.Add(Me.lblInfoRapports)
        Me.Controls.Add(Me.radSelectionnerRapport)
        Me.Controls.Add(Me.radCreerRapport)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVisualiserRapport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualisation du Rapport Ellisphère"
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radCreerRapport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSelectionnerRapport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRapport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents radCreerRapport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radSelectionnerRapport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfosTire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoRapports As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetRapport As System.Data.DataSet
    Friend WithEvents DataTableRapport As System.Data.DataTable
    Friend WithEvents DATE_RAPPORT As System.Data.DataColumn
    Friend WithEvents NOM As System.Data.DataColumn
    Friend WithEvents SIREN As System.Data.DataColumn
    Friend WithEvents CHEMIN_RAPPORT As System.Data.DataColumn
    Friend WithEvents GridControlRapport As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRapport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDATE_RAPPORT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCHEMIN_RAPPORT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
End Class
