<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDiagnosticEBICS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDiagnosticEBICS))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.icGestionCertEBICS = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DataSetGrille = New System.Data.DataSet
        Me.DataTableGrille = New System.Data.DataTable
        Me.OPERATION = New System.Data.DataColumn
        Me.LANCER = New System.Data.DataColumn
        Me.RESULTAT = New System.Data.DataColumn
        Me.HISTORIQUE = New System.Data.DataColumn
        Me.ORDERTYPE = New System.Data.DataColumn
        Me.DataTableRecuperee = New System.Data.DataTable
        Me.lblTitreForm = New DevExpress.XtraEditors.LabelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
        Me.gctInfosServeur = New DevExpress.XtraEditors.GroupControl
        Me.lblURL = New DevExpress.XtraEditors.LabelControl
        Me.lblHostID = New DevExpress.XtraEditors.LabelControl
        Me.lblNomURL = New DevExpress.XtraEditors.LabelControl
        Me.lblNomHostID = New DevExpress.XtraEditors.LabelControl
        Me.gctInfosClient = New DevExpress.XtraEditors.GroupControl
        Me.lblUserID = New DevExpress.XtraEditors.LabelControl
        Me.lblPartnerID = New DevExpress.XtraEditors.LabelControl
        Me.lblNomUserID = New DevExpress.XtraEditors.LabelControl
        Me.lblNomPartnerID = New DevExpress.XtraEditors.LabelControl
        Me.lblProfil = New DevExpress.XtraEditors.LabelControl
        Me.RIICCertEbics = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridViewProfil = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colTypeOperation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLancer = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.colResultat = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOrderType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridControlOperations = New DevExpress.XtraGrid.GridControl
        CType(Me.icGestionCertEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.gctInfosServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gctInfosServeur.SuspendLayout()
        CType(Me.gctInfosClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gctInfosClient.SuspendLayout()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'icGestionCertEBICS
        '
        Me.icGestionCertEBICS.ImageStream = CType(resources.GetObject("icGestionCertEBICS.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icGestionCertEBICS.Images.SetKeyName(0, "trafficlight_red.png")
        Me.icGestionCertEBICS.Images.SetKeyName(1, "trafficlight_yellow.png")
        Me.icGestionCertEBICS.Images.SetKeyName(2, "trafficlight_green.png")
        '
        'DataSetGrille
        '
        Me.DataSetGrille.DataSetName = "DataSetGrille"
        Me.DataSetGrille.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetGrille.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGrille, Me.DataTableRecuperee})
        '
        'DataTableGrille
        '
        Me.DataTableGrille.Columns.AddRange(New System.Data.DataColumn() {Me.OPERATION, Me.LANCER, Me.RESULTAT, Me.HISTORIQUE, Me.ORDERTYPE})
        Me.DataTableGrille.TableName = "DataTableGrille"
        '
        'OPERATION
        '
        Me.OPERATION.ColumnName = "OPERATION"
        '
        'LANCER
        '
        Me.LANCER.ColumnName = "LANCER"
        '
        'RESULTAT
        '
        Me.RESULTAT.ColumnName = "RESULTAT"
        '
        'HISTORIQUE
        '
        Me.HISTORIQUE.ColumnName = "HISTORIQUE"
        '
        'ORDERTYPE
        '
        Me.ORDERTYPE.ColumnName = "ORDERTYPE"
        '
        'DataTableRecuperee
        '
        Me.DataTableRecuperee.TableName = "DataTableRecuperee"
        '
        'lblTitreForm
        '
        Me.lblTitreForm.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitreForm.Appearance.Options.UseFont = True
        Me.lblTitreForm.Appearance.Options.UseTextOptions = True
        Me.lblTitreForm.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitreForm.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTitreForm.Location = New System.Drawing.Point(142, 58)
        Me.lblTitreForm.Name = "lblTitreForm"
        Me.lblTitreForm.Size = New System.Drawing.Size(560, 16)
        Me.lblTitreForm.TabIndex = 1001
        Me.lblTitreForm.Text = "Diagnostic EBICS"
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 414)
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
        Me.Panel2.Size = New System.Drawing.Size(132, 449)
        Me.Panel2.TabIndex = 1004
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(715, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 449)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(715, 40)
        Me.Panel1.TabIndex = 1000
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(617, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(90, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Tag = "QUITTER"
        Me.btnQuitter.Text = "Quitter"
        '
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(467, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 1002
        Me.LogoGroupeBP.TabStop = False
        '
        'gctInfosServeur
        '
        Me.gctInfosServeur.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gctInfosServeur.Appearance.Options.UseBorderColor = True
        Me.gctInfosServeur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gctInfosServeur.Controls.Add(Me.lblURL)
        Me.gctInfosServeur.Controls.Add(Me.lblHostID)
        Me.gctInfosServeur.Controls.Add(Me.lblNomURL)
        Me.gctInfosServeur.Controls.Add(Me.lblNomHostID)
        Me.gctInfosServeur.Location = New System.Drawing.Point(142, 108)
        Me.gctInfosServeur.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gctInfosServeur.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gctInfosServeur.Name = "gctInfosServeur"
        Me.gctInfosServeur.Size = New System.Drawing.Size(288, 81)
        Me.gctInfosServeur.TabIndex = 1009
        Me.gctInfosServeur.Text = "Informations Serveur"
        '
        'lblURL
        '
        Me.lblURL.Location = New System.Drawing.Point(57, 50)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(0, 13)
        Me.lblURL.TabIndex = 3
        '
        'lblHostID
        '
        Me.lblHostID.Location = New System.Drawing.Point(57, 31)
        Me.lblHostID.Name = "lblHostID"
        Me.lblHostID.Size = New System.Drawing.Size(0, 13)
        Me.lblHostID.TabIndex = 2
        '
        'lblNomURL
        '
        Me.lblNomURL.Location = New System.Drawing.Point(5, 50)
        Me.lblNomURL.Name = "lblNomURL"
        Me.lblNomURL.Size = New System.Drawing.Size(29, 13)
        Me.lblNomURL.TabIndex = 1
        Me.lblNomURL.Text = "URL : "
        '
        'lblNomHostID
        '
        Me.lblNomHostID.Location = New System.Drawing.Point(5, 31)
        Me.lblNomHostID.Name = "lblNomHostID"
        Me.lblNomHostID.Size = New System.Drawing.Size(43, 13)
        Me.lblNomHostID.TabIndex = 0
        Me.lblNomHostID.Text = "HostID : "
        '
        'gctInfosClient
        '
        Me.gctInfosClient.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gctInfosClient.Appearance.Options.UseBorderColor = True
        Me.gctInfosClient.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gctInfosClient.Controls.Add(Me.lblUserID)
        Me.gctInfosClient.Controls.Add(Me.lblPartnerID)
        Me.gctInfosClient.Controls.Add(Me.lblNomUserID)
        Me.gctInfosClient.Controls.Add(Me.lblNomPartnerID)
        Me.gctInfosClient.Location = New System.Drawing.Point(436, 108)
        Me.gctInfosClient.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gctInfosClient.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gctInfosClient.Name = "gctInfosClient"
        Me.gctInfosClient.Size = New System.Drawing.Size(266, 81)
        Me.gctInfosClient.TabIndex = 1010
        Me.gctInfosClient.Text = "Informations Client"
        '
        'lblUserID
        '
        Me.lblUserID.Location = New System.Drawing.Point(89, 50)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(0, 13)
        Me.lblUserID.TabIndex = 5
        '
        'lblPartnerID
        '
        Me.lblPartnerID.Location = New System.Drawing.Point(89, 31)
        Me.lblPartnerID.Name = "lblPartnerID"
        Me.lblPartnerID.Size = New System.Drawing.Size(0, 13)
        Me.lblPartnerID.TabIndex = 4
        '
        'lblNomUserID
        '
        Me.lblNomUserID.Location = New System.Drawing.Point(5, 50)
        Me.lblNomUserID.Name = "lblNomUserID"
        Me.lblNomUserID.Size = New System.Drawing.Size(43, 13)
        Me.lblNomUserID.TabIndex = 3
        Me.lblNomUserID.Text = "UserID : "
        '
        'lblNomPartnerID
        '
        Me.lblNomPartnerID.Location = New System.Drawing.Point(5, 31)
        Me.lblNomPartnerID.Name = "lblNomPartnerID"
        Me.lblNomPartnerID.Size = New System.Drawing.Size(57, 13)
        Me.lblNomPartnerID.TabIndex = 2
        Me.lblNomPartnerID.Text = "PartnerID : "
        '
        'lblProfil
        '
        Me.lblProfil.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfil.Appearance.Options.UseFont = True
        Me.lblProfil.Appearance.Options.UseTextOptions = True
        Me.lblProfil.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblProfil.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblProfil.Location = New System.Drawing.Point(142, 80)
        Me.lblProfil.Name = "lblProfil"
        Me.lblProfil.Size = New System.Drawing.Size(560, 22)
        Me.lblProfil.TabIndex = 1011
        Me.lblProfil.Text = "Profil : "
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
        'GridViewProfil
        '
        Me.GridViewProfil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTypeOperation, Me.colLancer, Me.colResultat, Me.colOrderType})
        Me.GridViewProfil.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridViewProfil.GridControl = Me.GridControlOperations
        Me.GridViewProfil.Images = Me.icGestionCertEBICS
        Me.GridViewProfil.Name = "GridViewProfil"
        Me.GridViewProfil.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewProfil.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewProfil.OptionsView.ShowGroupPanel = False
        Me.GridViewProfil.OptionsView.ShowIndicator = False
        '
        'colTypeOperation
        '
        Me.colTypeOperation.Caption = "Opération"
        Me.colTypeOperation.FieldName = "OPERATION"
        Me.colTypeOperation.MinWidth = 40
        Me.colTypeOperation.Name = "colTypeOperation"
        Me.colTypeOperation.OptionsColumn.AllowEdit = False
        Me.colTypeOperation.OptionsColumn.AllowSize = False
        Me.colTypeOperation.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colTypeOperation.Visible = True
        Me.colTypeOperation.VisibleIndex = 0
        Me.colTypeOperation.Width = 255
        '
        'colLancer
        '
        Me.colLancer.AppearanceCell.Options.UseTextOptions = True
        Me.colLancer.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colLancer.Caption = "Lancer"
        Me.colLancer.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.colLancer.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colLancer.FieldName = "LANCER"
        Me.colLancer.ImageAlignment = System.Drawing.StringAlignment.Far
        Me.colLancer.MinWidth = 52
        Me.colLancer.Name = "colLancer"
        Me.colLancer.OptionsColumn.AllowSize = False
        Me.colLancer.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colLancer.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colLancer.Visible = True
        Me.colLancer.VisibleIndex = 2
        Me.colLancer.Width = 84
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemButtonEdit1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        SerializableAppearanceObject1.Image = My.Resources.Resources.book_red
        SerializableAppearanceObject1.Options.UseImage = True
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Lancer", 70, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEdit1.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'colResultat
        '
        Me.colResultat.Caption = "Résultat"
        Me.colResultat.FieldName = "RESULTAT"
        Me.colResultat.MinWidth = 50
        Me.colResultat.Name = "colResultat"
        Me.colResultat.OptionsColumn.AllowEdit = False
        Me.colResultat.OptionsColumn.AllowSize = False
        Me.colResultat.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colResultat.Width = 160
        '
        'colOrderType
        '
        Me.colOrderType.AppearanceCell.Options.UseTextOptions = True
        Me.colOrderType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOrderType.AppearanceHeader.Options.UseTextOptions = True
        Me.colOrderType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOrderType.Caption = "OrderType"
        Me.colOrderType.FieldName = "ORDERTYPE"
        Me.colOrderType.FieldNameSortGroup = "OrderType"
        Me.colOrderType.Name = "colOrderType"
        Me.colOrderType.Visible = True
        Me.colOrderType.VisibleIndex = 1
        Me.colOrderType.Width = 57
        '
        'GridControlOperations
        '
        Me.GridControlOperations.DataMember = "DataTableGrille"
        Me.GridControlOperations.DataSource = Me.DataSetGrille
        Me.GridControlOperations.Location = New System.Drawing.Point(142, 204)
        Me.GridControlOperations.MainView = Me.GridViewProfil
        Me.GridControlOperations.Name = "GridControlOperations"
        Me.GridControlOperations.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RIICCertEbics, Me.RepositoryItemButtonEdit1})
        Me.GridControlOperations.Size = New System.Drawing.Size(560, 215)
        Me.GridControlOperations.TabIndex = 1003
        Me.GridControlOperations.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProfil})
        '
        'FormDiagnosticEBICS
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(715, 489)
        Me.Controls.Add(Me.lblProfil)
        Me.Controls.Add(Me.gctInfosClient)
        Me.Controls.Add(Me.gctInfosServeur)
        Me.Controls.Add(Me.lblTitreForm)
        Me.Controls.Add(Me.GridControlOperations)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDiagnosticEBICS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Diagnostic EBICS"
        CType(Me.icGestionCertEBICS, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.gctInfosServeur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gctInfosServeur.ResumeLayout(False)
        Me.gctInfosServeur.PerformLayout()
        CType(Me.gctInfosClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gctInfosClient.ResumeLayout(False)
        Me.gctInfosClient.PerformLayout()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlOperations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataSetGrille As System.Data.DataSet
    Friend WithEvents DataTableGrille As System.Data.DataTable
    Friend WithEvents OPERATION As System.Data.DataColumn
    Friend WithEvents LANCER As System.Data.DataColumn
    Friend WithEvents RESULTAT As System.Data.DataColumn
    Friend WithEvents HISTORIQUE As System.Data.DataColumn
    Friend WithEvents lblTitreForm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
    Friend WithEvents icGestionCertEBICS As DevExpress.Utils.ImageCollection
    Friend WithEvents gctInfosServeur As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gctInfosClient As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblURL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHostID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNomURL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNomHostID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNomUserID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNomPartnerID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUserID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPartnerID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProfil As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RIICCertEbics As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridViewProfil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTypeOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLancer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colResultat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlOperations As DevExpress.XtraGrid.GridControl
    Friend WithEvents ORDERTYPE As System.Data.DataColumn
    Friend WithEvents colOrderType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataTableRecuperee As System.Data.DataTable
End Class
