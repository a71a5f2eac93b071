Partial Class FormDiagnosticParapheur
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents meDiagnostic As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblSignataire_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataColumnNomDuProfil As System.Data.DataColumn
    Friend WithEvents DataColumnIdSociete As System.Data.DataColumn
    Friend WithEvents DataColumnNomSociete As System.Data.DataColumn
    Friend WithEvents DataColumnIdCompte As System.Data.DataColumn
    Friend WithEvents DataColumnNomCompte As System.Data.DataColumn
    Friend WithEvents DataColumnOperation As System.Data.DataColumn
    Friend WithEvents DataColumnComboBoxProfil As System.Data.DataColumn
    Friend WithEvents DataColumnNomProfil As System.Data.DataColumn
    Friend WithEvents DataSetFlux As System.Data.DataSet
    Friend WithEvents DataTableFlux As System.Data.DataTable
    Friend WithEvents DataColumnComboBoxFlux As System.Data.DataColumn
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciBouttons As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents pcLogos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciLogos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetProfil As System.Data.DataSet
    Friend WithEvents DataTableProfil As System.Data.DataTable
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
    Friend WithEvents lblSignataire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFichier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teFilePath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents spDiagnostic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRapport As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colDataColumnNomDuProfil As DevExpress.XtraGrid.Columns.GridColumn

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDiagnosticParapheur))
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lciBouttons = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl
        Me.pcLogos = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lciLogos = New DevExpress.XtraLayout.LayoutControlItem
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.DataSetFlux = New System.Data.DataSet
        Me.DataTableFlux = New System.Data.DataTable
        Me.DataColumnComboBoxFlux = New System.Data.DataColumn
        Me.DataColumnNomDuProfil = New System.Data.DataColumn
        Me.DataColumnIdSociete = New System.Data.DataColumn
        Me.DataColumnNomSociete = New System.Data.DataColumn
        Me.DataColumnIdCompte = New System.Data.DataColumn
        Me.DataColumnNomCompte = New System.Data.DataColumn
        Me.DataColumnOperation = New System.Data.DataColumn
        Me.DataSetProfil = New System.Data.DataSet
        Me.DataTableProfil = New System.Data.DataTable
        Me.DataColumnComboBoxProfil = New System.Data.DataColumn
        Me.DataColumnNomProfil = New System.Data.DataColumn
        Me.lblSignataire = New DevExpress.XtraEditors.LabelControl
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.lblFichier = New DevExpress.XtraEditors.LabelControl
        Me.spBrowse = New DevExpress.XtraEditors.SimpleButton
        Me.teFilePath = New DevExpress.XtraEditors.TextEdit
        Me.spDiagnostic = New DevExpress.XtraEditors.SimpleButton
        Me.lblRapport = New DevExpress.XtraEditors.LabelControl
        Me.lblSignataire_Value = New DevExpress.XtraEditors.LabelControl
        Me.meDiagnostic = New DevExpress.XtraEditors.MemoEdit
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBouttons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.pcLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcLogos.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetFlux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableFlux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFilePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meDiagnostic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBoutons
        '
        Me.PanelBoutons.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelBoutons.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnCancel)
        Me.PanelBoutons.Controls.Add(Me.btnAnnuler)
        Me.PanelBoutons.Location = New System.Drawing.Point(0, 0)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(887, 40)
        Me.PanelBoutons.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(887, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnCancel.Location = New System.Drawing.Point(794, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 999
        Me.btnCancel.Tag = "1"
        Me.btnCancel.Text = "Quitter"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(794, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(75, 24)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Annuler"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelBoutons)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 388)
        Me.LayoutControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LayoutControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsView.AllowItemSkinning = False
        Me.LayoutControl1.OptionsView.ItemBorderColor = System.Drawing.Color.Transparent
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(887, 40)
        Me.LayoutControl1.TabIndex = 999
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBouttons})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(887, 40)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciBouttons
        '
        Me.lciBouttons.Control = Me.PanelBoutons
        Me.lciBouttons.CustomizationFormText = "LayoutControlItem1"
        Me.lciBouttons.Location = New System.Drawing.Point(0, 0)
        Me.lciBouttons.Name = "lciBouttons"
        Me.lciBouttons.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBouttons.Size = New System.Drawing.Size(887, 40)
        Me.lciBouttons.Text = "lciBouttons"
        Me.lciBouttons.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBouttons.TextToControlDistance = 0
        Me.lciBouttons.TextVisible = False
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.pcLogos)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LayoutControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(132, 388)
        Me.LayoutControl2.TabIndex = 999
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'pcLogos
        '
        Me.pcLogos.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pcLogos.Appearance.BackColor2 = System.Drawing.Color.White
        Me.pcLogos.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pcLogos.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pcLogos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLogos.Controls.Add(Me.imgLogoTurbo)
        Me.pcLogos.Controls.Add(Me.Logo)
        Me.pcLogos.Location = New System.Drawing.Point(0, 0)
        Me.pcLogos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pcLogos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pcLogos.Name = "pcLogos"
        Me.pcLogos.Size = New System.Drawing.Size(132, 388)
        Me.pcLogos.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 353)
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
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Root"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLogos})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(132, 388)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Text = "Root"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'lciLogos
        '
        Me.lciLogos.Control = Me.pcLogos
        Me.lciLogos.CustomizationFormText = "lciLogos"
        Me.lciLogos.Location = New System.Drawing.Point(0, 0)
        Me.lciLogos.Name = "lciLogos"
        Me.lciLogos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLogos.Size = New System.Drawing.Size(132, 388)
        Me.lciLogos.Text = "lciLogos"
        Me.lciLogos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLogos.TextToControlDistance = 0
        Me.lciLogos.TextVisible = False
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(639, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'DataSetFlux
        '
        Me.DataSetFlux.DataSetName = "DataSetListeSocCompte"
        Me.DataSetFlux.Tables.AddRange(New System.Data.DataTable() {Me.DataTableFlux})
        '
        'DataTableFlux
        '
        Me.DataTableFlux.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumnComboBoxFlux, Me.DataColumnNomDuProfil, Me.DataColumnIdSociete, Me.DataColumnNomSociete, Me.DataColumnIdCompte, Me.DataColumnNomCompte, Me.DataColumnOperation})
        Me.DataTableFlux.TableName = "DataTableFlux"
        '
        'DataColumnComboBoxFlux
        '
        Me.DataColumnComboBoxFlux.Caption = "DataColumnComboBoxFlux"
        Me.DataColumnComboBoxFlux.ColumnName = "DataColumnComboBoxFlux"
        Me.DataColumnComboBoxFlux.DataType = GetType(Boolean)
        '
        'DataColumnNomDuProfil
        '
        Me.DataColumnNomDuProfil.Caption = "DataColumnNomProfil"
        Me.DataColumnNomDuProfil.ColumnName = "DataColumnNomProfil"
        '
        'DataColumnIdSociete
        '
        Me.DataColumnIdSociete.Caption = "DataColumnIdSociete"
        Me.DataColumnIdSociete.ColumnName = "DataColumnIdSociete"
        Me.DataColumnIdSociete.DataType = GetType(Short)
        '
        'DataColumnNomSociete
        '
        Me.DataColumnNomSociete.Caption = "DataColumnNomSociete"
        Me.DataColumnNomSociete.ColumnName = "DataColumnNomSociete"
        '
        'DataColumnIdCompte
        '
        Me.DataColumnIdCompte.Caption = "DataColumnIdCompte"
        Me.DataColumnIdCompte.ColumnName = "DataColumnIdCompte"
        Me.DataColumnIdCompte.DataType = GetType(Short)
        '
        'DataColumnNomCompte
        '
        Me.DataColumnNomCompte.Caption = "DataColumnNomCompte"
        Me.DataColumnNomCompte.ColumnName = "DataColumnNomCompte"
        '
        'DataColumnOperation
        '
        Me.DataColumnOperation.Caption = "DataColumnOperation"
        Me.DataColumnOperation.ColumnName = "DataColumnOperation"
        '
        'DataSetProfil
        '
        Me.DataSetProfil.DataSetName = "NewDataSet"
        Me.DataSetProfil.Tables.AddRange(New System.Data.DataTable() {Me.DataTableProfil})
        '
        'DataTableProfil
        '
        Me.DataTableProfil.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumnComboBoxProfil, Me.DataColumnNomProfil})
        Me.DataTableProfil.TableName = "DataTableProfil"
        '
        'DataColumnComboBoxProfil
        '
        Me.DataColumnComboBoxProfil.Caption = "DataColumnComboBoxProfil"
        Me.DataColumnComboBoxProfil.ColumnName = "DataColumnComboBoxProfil"
        Me.DataColumnComboBoxProfil.DataType = GetType(Boolean)
        '
        'DataColumnNomProfil
        '
        Me.DataColumnNomProfil.Caption = "DataColumnNomProfil"
        Me.DataColumnNomProfil.ColumnName = "DataColumnNomProfil"
        '
        'lblSignataire
        '
        Me.lblSignataire.Location = New System.Drawing.Point(139, 114)
        Me.lblSignataire.Name = "lblSignataire"
        Me.lblSignataire.Size = New System.Drawing.Size(55, 13)
        Me.lblSignataire.TabIndex = 1001
        Me.lblSignataire.Text = "Signataire :"
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Appearance.Options.UseTextOptions = True
        Me.lblEnTete.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblEnTete.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblEnTete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEnTete.Location = New System.Drawing.Point(401, 68)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(175, 21)
        Me.lblEnTete.TabIndex = 1002
        Me.lblEnTete.Text = "Diagnostic du parapheur"
        '
        'lblFichier
        '
        Me.lblFichier.Location = New System.Drawing.Point(139, 153)
        Me.lblFichier.Name = "lblFichier"
        Me.lblFichier.Size = New System.Drawing.Size(79, 13)
        Me.lblFichier.TabIndex = 1003
        Me.lblFichier.Text = "Fichier à signer :"
        '
        'spBrowse
        '
        Me.spBrowse.Location = New System.Drawing.Point(527, 148)
        Me.spBrowse.Name = "spBrowse"
        Me.spBrowse.Size = New System.Drawing.Size(26, 23)
        Me.spBrowse.TabIndex = 1004
        Me.spBrowse.Text = ">>"
        '
        'teFilePath
        '
        Me.teFilePath.Location = New System.Drawing.Point(224, 150)
        Me.teFilePath.Name = "teFilePath"
        Me.teFilePath.Size = New System.Drawing.Size(297, 20)
        Me.teFilePath.TabIndex = 1005
        '
        'spDiagnostic
        '
        Me.spDiagnostic.Image = My.Resources.Resources.config_16px
        Me.spDiagnostic.Location = New System.Drawing.Point(788, 177)
        Me.spDiagnostic.Name = "spDiagnostic"
        Me.spDiagnostic.Size = New System.Drawing.Size(87, 23)
        Me.spDiagnostic.TabIndex = 1007
        Me.spDiagnostic.Text = "Diagnostic"
        '
        'lblRapport
        '
        Me.lblRapport.Location = New System.Drawing.Point(138, 187)
        Me.lblRapport.Name = "lblRapport"
        Me.lblRapport.Size = New System.Drawing.Size(39, 13)
        Me.lblRapport.TabIndex = 1008
        Me.lblRapport.Text = "Rapport"
        '
        'lblSignataire_Value
        '
        Me.lblSignataire_Value.Location = New System.Drawing.Point(224, 114)
        Me.lblSignataire_Value.Name = "lblSignataire_Value"
        Me.lblSignataire_Value.Size = New System.Drawing.Size(24, 13)
        Me.lblSignataire_Value.TabIndex = 1009
        Me.lblSignataire_Value.Text = "SIGN"
        '
        'meDiagnostic
        '
        Me.meDiagnostic.Location = New System.Drawing.Point(138, 206)
        Me.meDiagnostic.Name = "meDiagnostic"
        Me.meDiagnostic.Size = New System.Drawing.Size(737, 176)
        Me.meDiagnostic.TabIndex = 1010
        '
        'FormDiagnosticParapheur
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(887, 428)
        Me.Controls.Add(Me.meDiagnostic)
        Me.Controls.Add(Me.lblSignataire_Value)
        Me.Controls.Add(Me.lblRapport)
        Me.Controls.Add(Me.spDiagnostic)
        Me.Controls.Add(Me.teFilePath)
        Me.Controls.Add(Me.spBrowse)
        Me.Controls.Add(Me.lblFichier)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.lblSignataire)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.LayoutControl2)
        Me.Controls.Add(Me.LayoutControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDiagnosticParapheur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Diagnostic du parapheur"
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBouttons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.pcLogos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcLogos.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLogos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetFlux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFlux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFilePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meDiagnostic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
