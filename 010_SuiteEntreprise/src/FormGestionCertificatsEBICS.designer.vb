<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGestionCertificatsEBICS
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGestionCertificatsEBICS))
        Me.GridViewProfil = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colETAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RIICCertEbics = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.icGestionCertEBICS = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colSERVEUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPROFIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTNERID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUSERID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControlProfil = New DevExpress.XtraGrid.GridControl()
        Me.DataSetGrille = New System.Data.DataSet()
        Me.DataTableGrille = New System.Data.DataTable()
        Me.ETAT = New System.Data.DataColumn()
        Me.SERVEUR = New System.Data.DataColumn()
        Me.PROFIL = New System.Data.DataColumn()
        Me.PartnerID = New System.Data.DataColumn()
        Me.USERID = New System.Data.DataColumn()
        Me.ID_SERVEUR = New System.Data.DataColumn()
        Me.ID_PROFIL = New System.Data.DataColumn()
        Me.DataTableRecuperee = New System.Data.DataTable()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDiagnostic = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnMonoRenouveler = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSuspendre = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox()
        Me.cbeServeur = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeProfil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icGestionCertEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableRecuperee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeServeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeProfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridViewProfil
        '
        Me.GridViewProfil.Appearance.EvenRow.BackColor = System.Drawing.Color.LightCyan
        Me.GridViewProfil.Appearance.EvenRow.BackColor2 = System.Drawing.Color.LightCyan
        Me.GridViewProfil.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewProfil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colETAT, Me.colSERVEUR, Me.colPROFIL, Me.colPARTNERID, Me.colUSERID, Me.colID_SERVEUR})
        Me.GridViewProfil.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewProfil.GridControl = Me.GridControlProfil
        Me.GridViewProfil.Images = Me.icGestionCertEBICS
        Me.GridViewProfil.Name = "GridViewProfil"
        Me.GridViewProfil.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewProfil.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewProfil.OptionsView.ShowGroupPanel = False
        Me.GridViewProfil.OptionsView.ShowIndicator = False
        '
        'colETAT
        '
        Me.colETAT.AppearanceCell.Options.UseTextOptions = True
        Me.colETAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colETAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.Caption = "Etat"
        Me.colETAT.ColumnEdit = Me.RIICCertEbics
        Me.colETAT.FieldName = "ETAT"
        Me.colETAT.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colETAT.MinWidth = 40
        Me.colETAT.Name = "colETAT"
        Me.colETAT.OptionsColumn.AllowEdit = False
        Me.colETAT.OptionsColumn.AllowSize = False
        Me.colETAT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colETAT.Visible = True
        Me.colETAT.VisibleIndex = 0
        Me.colETAT.Width = 40
        '
        'RIICCertEbics
        '
        Me.RIICCertEbics.Appearance.Options.UseTextOptions = True
        Me.RIICCertEbics.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RIICCertEbics.AutoHeight = False
        Me.RIICCertEbics.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIICCertEbics.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RIICCertEbics.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 2)})
        Me.RIICCertEbics.LargeImages = Me.icGestionCertEBICS
        Me.RIICCertEbics.Name = "RIICCertEbics"
        Me.RIICCertEbics.SmallImages = Me.icGestionCertEBICS
        '
        'icGestionCertEBICS
        '
        Me.icGestionCertEBICS.ImageStream = CType(resources.GetObject("icGestionCertEBICS.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icGestionCertEBICS.Images.SetKeyName(0, "trafficlight_red.png")
        Me.icGestionCertEBICS.Images.SetKeyName(1, "trafficlight_yellow.png")
        Me.icGestionCertEBICS.Images.SetKeyName(2, "trafficlight_green.png")
        '
        'colSERVEUR
        '
        Me.colSERVEUR.Caption = "Serveur"
        Me.colSERVEUR.FieldName = "SERVEUR"
        Me.colSERVEUR.MinWidth = 52
        Me.colSERVEUR.Name = "colSERVEUR"
        Me.colSERVEUR.OptionsColumn.AllowEdit = False
        Me.colSERVEUR.OptionsColumn.AllowSize = False
        Me.colSERVEUR.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colSERVEUR.Visible = True
        Me.colSERVEUR.VisibleIndex = 1
        Me.colSERVEUR.Width = 119
        '
        'colPROFIL
        '
        Me.colPROFIL.Caption = "Profil"
        Me.colPROFIL.FieldName = "PROFIL"
        Me.colPROFIL.MinWidth = 10
        Me.colPROFIL.Name = "colPROFIL"
        Me.colPROFIL.OptionsColumn.AllowEdit = False
        Me.colPROFIL.OptionsColumn.AllowSize = False
        Me.colPROFIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colPROFIL.Visible = True
        Me.colPROFIL.VisibleIndex = 2
        Me.colPROFIL.Width = 126
        '
        'colPARTNERID
        '
        Me.colPARTNERID.Caption = "Identifiant Entreprise (Partner Id)"
        Me.colPARTNERID.FieldName = "PARTNERID"
        Me.colPARTNERID.MinWidth = 50
        Me.colPARTNERID.Name = "colPARTNERID"
        Me.colPARTNERID.OptionsColumn.AllowEdit = False
        Me.colPARTNERID.OptionsColumn.AllowSize = False
        Me.colPARTNERID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colPARTNERID.Visible = True
        Me.colPARTNERID.VisibleIndex = 3
        Me.colPARTNERID.Width = 186
        '
        'colUSERID
        '
        Me.colUSERID.Caption = "Identifiant Utilisateur (User Id)"
        Me.colUSERID.FieldName = "USERID"
        Me.colUSERID.FieldNameSortGroup = "USERID"
        Me.colUSERID.Name = "colUSERID"
        Me.colUSERID.OptionsColumn.AllowEdit = False
        Me.colUSERID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colUSERID.Visible = True
        Me.colUSERID.VisibleIndex = 4
        Me.colUSERID.Width = 167
        '
        'colID_SERVEUR
        '
        Me.colID_SERVEUR.Caption = "ID_SERVEUR"
        Me.colID_SERVEUR.FieldName = "ID_SERVEUR"
        Me.colID_SERVEUR.Name = "colID_SERVEUR"
        Me.colID_SERVEUR.OptionsColumn.AllowEdit = False
        Me.colID_SERVEUR.OptionsColumn.ShowInCustomizationForm = False
        Me.colID_SERVEUR.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'GridControlProfil
        '
        Me.GridControlProfil.DataMember = "DataTableGrille"
        Me.GridControlProfil.DataSource = Me.DataSetGrille
        Me.GridControlProfil.Location = New System.Drawing.Point(142, 204)
        Me.GridControlProfil.MainView = Me.GridViewProfil
        Me.GridControlProfil.Name = "GridControlProfil"
        Me.GridControlProfil.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RIICCertEbics})
        Me.GridControlProfil.Size = New System.Drawing.Size(642, 216)
        Me.GridControlProfil.TabIndex = 1003
        Me.GridControlProfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProfil})
        '
        'DataSetGrille
        '
        Me.DataSetGrille.DataSetName = "DataSetGrille"
        Me.DataSetGrille.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetGrille.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGrille, Me.DataTableRecuperee})
        '
        'DataTableGrille
        '
        Me.DataTableGrille.Columns.AddRange(New System.Data.DataColumn() {Me.ETAT, Me.SERVEUR, Me.PROFIL, Me.PartnerID, Me.USERID, Me.ID_SERVEUR, Me.ID_PROFIL})
        Me.DataTableGrille.TableName = "DataTableGrille"
        '
        'ETAT
        '
        Me.ETAT.ColumnName = "ETAT"
        Me.ETAT.DataType = GetType(Integer)
        '
        'SERVEUR
        '
        Me.SERVEUR.ColumnName = "SERVEUR"
        '
        'PROFIL
        '
        Me.PROFIL.ColumnName = "PROFIL"
        '
        'PartnerID
        '
        Me.PartnerID.ColumnName = "PARTNERID"
        '
        'USERID
        '
        Me.USERID.ColumnName = "USERID"
        '
        'ID_SERVEUR
        '
        Me.ID_SERVEUR.ColumnName = "ID_SERVEUR"
        Me.ID_SERVEUR.DataType = GetType(Integer)
        '
        'ID_PROFIL
        '
        Me.ID_PROFIL.ColumnName = "ID_PROFIL"
        Me.ID_PROFIL.DataType = GetType(Integer)
        '
        'DataTableRecuperee
        '
        Me.DataTableRecuperee.TableName = "DataTableRecuperee"
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Appearance.Options.UseTextOptions = True
        Me.Label2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Location = New System.Drawing.Point(142, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(650, 16)
        Me.Label2.TabIndex = 1001
        Me.Label2.Text = "Gestion des certificats EBICS"
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 410)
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
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 445)
        Me.Panel2.TabIndex = 1004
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
        Me.LabelControl4.Size = New System.Drawing.Size(792, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnDiagnostic
        '
        Me.btnDiagnostic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDiagnostic.Image = My.Resources.Resources.doctor
        Me.btnDiagnostic.Location = New System.Drawing.Point(142, 9)
        Me.btnDiagnostic.Name = "btnDiagnostic"
        Me.btnDiagnostic.Size = New System.Drawing.Size(90, 25)
        Me.btnDiagnostic.TabIndex = 0
        Me.btnDiagnostic.Tag = ""
        Me.btnDiagnostic.Text = "Diagnostic"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnMonoRenouveler)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnDiagnostic)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.btnSuspendre)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 445)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(792, 40)
        Me.Panel1.TabIndex = 1000
        '
        'btnMonoRenouveler
        '
        Me.btnMonoRenouveler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMonoRenouveler.Image = My.Resources.Resources.data_refresh
        Me.btnMonoRenouveler.Location = New System.Drawing.Point(398, 9)
        Me.btnMonoRenouveler.Name = "btnMonoRenouveler"
        Me.btnMonoRenouveler.Size = New System.Drawing.Size(149, 25)
        Me.btnMonoRenouveler.TabIndex = 1000
        Me.btnMonoRenouveler.Tag = ""
        Me.btnMonoRenouveler.Text = "Renouveler les certificats"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(712, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Tag = "QUITTER"
        Me.btnQuitter.Text = "Quitter"
        '
        'btnSuspendre
        '
        Me.btnSuspendre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuspendre.Image = My.Resources.Resources.data_warning
        Me.btnSuspendre.Location = New System.Drawing.Point(553, 9)
        Me.btnSuspendre.Name = "btnSuspendre"
        Me.btnSuspendre.Size = New System.Drawing.Size(153, 25)
        Me.btnSuspendre.TabIndex = 2
        Me.btnSuspendre.Tag = ""
        Me.btnSuspendre.Text = "Suspendre les certificats"
        '
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(544, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 1002
        Me.LogoGroupeBP.TabStop = False
        '
        'cbeServeur
        '
        Me.cbeServeur.Location = New System.Drawing.Point(116, 26)
        Me.cbeServeur.Name = "cbeServeur"
        Me.cbeServeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeServeur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeServeur.Size = New System.Drawing.Size(237, 20)
        Me.cbeServeur.TabIndex = 1005
        '
        'cbeProfil
        '
        Me.cbeProfil.Location = New System.Drawing.Point(116, 52)
        Me.cbeProfil.Name = "cbeProfil"
        Me.cbeProfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeProfil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeProfil.Size = New System.Drawing.Size(237, 20)
        Me.cbeProfil.TabIndex = 1006
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(23, 29)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 1007
        Me.LabelControl1.Text = "Serveur :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(23, 55)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl2.TabIndex = 1008
        Me.LabelControl2.Text = "Profil :"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.Controls.Add(Me.cbeServeur)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.cbeProfil)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(142, 108)
        Me.GroupControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(361, 81)
        Me.GroupControl1.TabIndex = 1009
        Me.GroupControl1.Text = "Sélection"
        '
        'FormGestionCertificatsEBICS
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 485)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GridControlProfil)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGestionCertificatsEBICS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des certificats EBICS"
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icGestionCertEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableRecuperee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeServeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeProfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridViewProfil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICCertEbics As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTNERID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSERID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlProfil As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataSetGrille As System.Data.DataSet
    Friend WithEvents DataTableGrille As System.Data.DataTable
    Friend WithEvents ETAT As System.Data.DataColumn
    Friend WithEvents SERVEUR As System.Data.DataColumn
    Friend WithEvents PROFIL As System.Data.DataColumn
    Friend WithEvents PartnerID As System.Data.DataColumn
    Friend WithEvents USERID As System.Data.DataColumn
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDiagnostic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSuspendre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
    Friend WithEvents icGestionCertEBICS As DevExpress.Utils.ImageCollection
    Friend WithEvents DataTableRecuperee As System.Data.DataTable
    Friend WithEvents colID_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ID_SERVEUR As System.Data.DataColumn
    Friend WithEvents ID_PROFIL As System.Data.DataColumn
    Friend WithEvents cbeServeur As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeProfil As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnMonoRenouveler As DevExpress.XtraEditors.SimpleButton
End Class
