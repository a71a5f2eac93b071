Partial Class FormParamProfilParapheur
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGeneral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceTransport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtMontantMaxSimpleSign As ControlUtil.TextboxMontant
    Friend WithEvents ceSignature As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbeProfils As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbllimiteMontantSimple As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtMontantMaxDoubleSign As ControlUtil.TextboxMontant
    Friend WithEvents lblMontantDouble As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseMail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlMain As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents btnVueService As DevExpress.XtraEditors.SimpleButton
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
    Friend WithEvents colDataColumnNomDuProfil As DevExpress.XtraGrid.Columns.GridColumn

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParamProfilParapheur))
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnVueService = New DevExpress.XtraEditors.SimpleButton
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
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.lblAdresseMail = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.lbllimiteMontantSimple = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblMontantDouble = New DevExpress.XtraEditors.LabelControl
        Me.txtMontantMaxDoubleSign = New ControlUtil.TextboxMontant
        Me.txtMontantMaxSimpleSign = New ControlUtil.TextboxMontant
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.ceTransport = New DevExpress.XtraEditors.CheckEdit
        Me.ceSignature = New DevExpress.XtraEditors.CheckEdit
        Me.lblGeneral = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.cbeProfils = New DevExpress.XtraEditors.ComboBoxEdit
        Me.PanelControlMain = New DevExpress.XtraEditors.PanelControl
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
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.lblAdresseMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtMontantMaxDoubleSign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontantMaxSimpleSign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ceTransport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeProfils.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBoutons
        '
        Me.PanelBoutons.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelBoutons.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnCancel)
        Me.PanelBoutons.Controls.Add(Me.btnVueService)
        Me.PanelBoutons.Controls.Add(Me.btnAnnuler)
        Me.PanelBoutons.Location = New System.Drawing.Point(0, 0)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(887, 40)
        Me.PanelBoutons.TabIndex = 2
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnEnregistrer.Enabled = False
        Me.btnEnregistrer.Location = New System.Drawing.Point(704, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(84, 24)
        Me.btnEnregistrer.TabIndex = 1000
        Me.btnEnregistrer.Tag = "1"
        Me.btnEnregistrer.Text = "Enregistrer"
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
        Me.btnCancel.Text = "Annuler"
        '
        'btnVueService
        '
        Me.btnVueService.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnVueService.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnVueService.Location = New System.Drawing.Point(12, 9)
        Me.btnVueService.Name = "btnVueService"
        Me.btnVueService.Size = New System.Drawing.Size(120, 24)
        Me.btnVueService.TabIndex = 0
        Me.btnVueService.Tag = "0"
        Me.btnVueService.Text = "<< Vue Service"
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
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 528)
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
        Me.LayoutControl2.Size = New System.Drawing.Size(132, 528)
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
        Me.pcLogos.Size = New System.Drawing.Size(132, 528)
        Me.pcLogos.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 493)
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
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(132, 528)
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
        Me.lciLogos.Size = New System.Drawing.Size(132, 528)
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
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.LabelControl7)
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Controls.Add(Me.lblGeneral)
        Me.PanelControl3.Location = New System.Drawing.Point(3, 64)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(696, 177)
        Me.PanelControl3.TabIndex = 1006
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(30, 36)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl7.TabIndex = 1014
        Me.LabelControl7.Text = "Profil :"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.lblAdresseMail)
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Location = New System.Drawing.Point(442, 71)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(239, 93)
        Me.PanelControl4.TabIndex = 1013
        '
        'lblAdresseMail
        '
        Me.lblAdresseMail.Location = New System.Drawing.Point(10, 39)
        Me.lblAdresseMail.Name = "lblAdresseMail"
        Me.lblAdresseMail.Size = New System.Drawing.Size(217, 20)
        Me.lblAdresseMail.TabIndex = 1009
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl6.Size = New System.Drawing.Size(239, 13)
        Me.LabelControl6.TabIndex = 1008
        Me.LabelControl6.Text = "Adresse Mail"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.lbllimiteMontantSimple)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.lblMontantDouble)
        Me.PanelControl2.Controls.Add(Me.txtMontantMaxDoubleSign)
        Me.PanelControl2.Controls.Add(Me.txtMontantMaxSimpleSign)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(142, 71)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(284, 93)
        Me.PanelControl2.TabIndex = 1012
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl5.Size = New System.Drawing.Size(284, 13)
        Me.LabelControl5.TabIndex = 1008
        Me.LabelControl5.Text = "Limites de Montant"
        '
        'lbllimiteMontantSimple
        '
        Me.lbllimiteMontantSimple.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllimiteMontantSimple.Appearance.Options.UseFont = True
        Me.lbllimiteMontantSimple.Location = New System.Drawing.Point(19, 28)
        Me.lbllimiteMontantSimple.Name = "lbllimiteMontantSimple"
        Me.lbllimiteMontantSimple.Size = New System.Drawing.Size(85, 13)
        Me.lbllimiteMontantSimple.TabIndex = 1005
        Me.lbllimiteMontantSimple.Text = "Simple Signature :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(247, 60)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl2.TabIndex = 1010
        Me.LabelControl2.Text = "EUR"
        '
        'lblMontantDouble
        '
        Me.lblMontantDouble.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMontantDouble.Appearance.Options.UseFont = True
        Me.lblMontantDouble.Location = New System.Drawing.Point(16, 60)
        Me.lblMontantDouble.Name = "lblMontantDouble"
        Me.lblMontantDouble.Size = New System.Drawing.Size(88, 13)
        Me.lblMontantDouble.TabIndex = 1008
        Me.lblMontantDouble.Text = "Double Signature :"
        '
        'txtMontantMaxDoubleSign
        '
        Me.txtMontantMaxDoubleSign.AutoriserNegatif = False
        Me.txtMontantMaxDoubleSign.AutoriserNegatifUniquement = False
        Me.txtMontantMaxDoubleSign.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMaxDoubleSign.EditValue = "0,00"
        Me.txtMontantMaxDoubleSign.Location = New System.Drawing.Point(110, 57)
        Me.txtMontantMaxDoubleSign.longueurPartieEntiereDuMontant = 10
        Me.txtMontantMaxDoubleSign.MaxLength = 0
        Me.txtMontantMaxDoubleSign.Name = "txtMontantMaxDoubleSign"
        Me.txtMontantMaxDoubleSign.NbDecimales = 2
        Me.txtMontantMaxDoubleSign.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontantMaxDoubleSign.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontantMaxDoubleSign.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontantMaxDoubleSign.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMaxDoubleSign.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontantMaxDoubleSign.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontantMaxDoubleSign.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontantMaxDoubleSign.ReadOnlyTexte = False
        Me.txtMontantMaxDoubleSign.Size = New System.Drawing.Size(128, 20)
        Me.txtMontantMaxDoubleSign.TabIndex = 1009
        '
        'txtMontantMaxSimpleSign
        '
        Me.txtMontantMaxSimpleSign.AutoriserNegatif = False
        Me.txtMontantMaxSimpleSign.AutoriserNegatifUniquement = False
        Me.txtMontantMaxSimpleSign.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMaxSimpleSign.EditValue = "0,00"
        Me.txtMontantMaxSimpleSign.Location = New System.Drawing.Point(110, 25)
        Me.txtMontantMaxSimpleSign.longueurPartieEntiereDuMontant = 10
        Me.txtMontantMaxSimpleSign.MaxLength = 0
        Me.txtMontantMaxSimpleSign.Name = "txtMontantMaxSimpleSign"
        Me.txtMontantMaxSimpleSign.NbDecimales = 2
        Me.txtMontantMaxSimpleSign.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontantMaxSimpleSign.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontantMaxSimpleSign.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontantMaxSimpleSign.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantMaxSimpleSign.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontantMaxSimpleSign.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontantMaxSimpleSign.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontantMaxSimpleSign.ReadOnlyTexte = False
        Me.txtMontantMaxSimpleSign.Size = New System.Drawing.Size(128, 20)
        Me.txtMontantMaxSimpleSign.TabIndex = 1000
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(247, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl1.TabIndex = 1002
        Me.LabelControl1.Text = "EUR"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.ceTransport)
        Me.PanelControl1.Controls.Add(Me.ceSignature)
        Me.PanelControl1.Location = New System.Drawing.Point(23, 71)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(90, 93)
        Me.PanelControl1.TabIndex = 1011
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl3.TabIndex = 1008
        Me.LabelControl3.Text = "Droits"
        '
        'ceTransport
        '
        Me.ceTransport.Location = New System.Drawing.Point(5, 26)
        Me.ceTransport.Name = "ceTransport"
        Me.ceTransport.Properties.Caption = "Transport"
        Me.ceTransport.Size = New System.Drawing.Size(75, 18)
        Me.ceTransport.TabIndex = 1002
        '
        'ceSignature
        '
        Me.ceSignature.Location = New System.Drawing.Point(5, 58)
        Me.ceSignature.Name = "ceSignature"
        Me.ceSignature.Properties.Caption = "Signature"
        Me.ceSignature.Size = New System.Drawing.Size(75, 18)
        Me.ceSignature.TabIndex = 1003
        '
        'lblGeneral
        '
        Me.lblGeneral.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGeneral.Appearance.Options.UseBackColor = True
        Me.lblGeneral.Appearance.Options.UseFont = True
        Me.lblGeneral.Appearance.Options.UseTextOptions = True
        Me.lblGeneral.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGeneral.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGeneral.LineVisible = True
        Me.lblGeneral.Location = New System.Drawing.Point(2, 2)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblGeneral.Size = New System.Drawing.Size(692, 13)
        Me.lblGeneral.TabIndex = 1007
        Me.lblGeneral.Text = "Informations générales"
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Appearance.Options.UseTextOptions = True
        Me.Label2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Location = New System.Drawing.Point(-1, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(707, 24)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Paramétrage du Parapheur : Vue Profil"
        '
        'cbeProfils
        '
        Me.cbeProfils.Location = New System.Drawing.Point(70, 97)
        Me.cbeProfils.Name = "cbeProfils"
        Me.cbeProfils.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeProfils.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeProfils.Size = New System.Drawing.Size(120, 20)
        Me.cbeProfils.TabIndex = 1004
        '
        'PanelControlMain
        '
        Me.PanelControlMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlMain.Appearance.Options.UseBackColor = True
        Me.PanelControlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlMain.Controls.Add(Me.cbeProfils)
        Me.PanelControlMain.Controls.Add(Me.Label2)
        Me.PanelControlMain.Controls.Add(Me.PanelControl3)
        Me.PanelControlMain.Location = New System.Drawing.Point(158, 28)
        Me.PanelControlMain.Name = "PanelControlMain"
        Me.PanelControlMain.Size = New System.Drawing.Size(707, 497)
        Me.PanelControlMain.TabIndex = 1000
        '
        'FormParamProfilParapheur
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(887, 568)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.LayoutControl2)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControlMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParamProfilParapheur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage du Parapheur : Vue Profil"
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
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.lblAdresseMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtMontantMaxDoubleSign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontantMaxSimpleSign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ceTransport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeProfils.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
