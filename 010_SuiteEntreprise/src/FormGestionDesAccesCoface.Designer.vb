<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGestionDesAccesCoface
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlCompte As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCompte As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSetCompte As System.Data.DataSet
    Friend WithEvents DataTableCompte As System.Data.DataTable
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents SOC_NOM As System.Data.DataColumn
    Friend WithEvents ID_COFACE As System.Data.DataColumn
    Friend WithEvents LOGIN As System.Data.DataColumn
    Friend WithEvents MDP As System.Data.DataColumn
    Friend WithEvents colSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_COFACE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLOGIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMDP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnModifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAjouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnParametrage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents pnlGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAvertissement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
    Friend WithEvents colELLI_LOGIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colELLI_MDP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colELLI_NumContrat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colELLI_NumClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ELLI_LOGIN As System.Data.DataColumn
    Friend WithEvents ELLI_MDP As System.Data.DataColumn
    Friend WithEvents ELLI_NumContrat As System.Data.DataColumn
    Friend WithEvents ELLI_NumClient As System.Data.DataColumn
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGestionDesAccesCoface))
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnParametrage = New DevExpress.XtraEditors.SimpleButton
        Me.btnAjouter = New DevExpress.XtraEditors.SimpleButton
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifier = New DevExpress.XtraEditors.SimpleButton
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.pnlGrid = New DevExpress.XtraEditors.PanelControl
        Me.GridControlCompte = New DevExpress.XtraGrid.GridControl
        Me.DataSetCompte = New System.Data.DataSet
        Me.DataTableCompte = New System.Data.DataTable
        Me.SOC_CODE = New System.Data.DataColumn
        Me.SOC_NOM = New System.Data.DataColumn
        Me.ID_COFACE = New System.Data.DataColumn
        Me.LOGIN = New System.Data.DataColumn
        Me.MDP = New System.Data.DataColumn
        Me.ELLI_LOGIN = New System.Data.DataColumn
        Me.ELLI_MDP = New System.Data.DataColumn
        Me.ELLI_NumContrat = New System.Data.DataColumn
        Me.ELLI_NumClient = New System.Data.DataColumn
        Me.GridViewCompte = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colID_COFACE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLOGIN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMDP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colELLI_LOGIN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colELLI_MDP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colELLI_NumContrat = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colELLI_NumClient = New DevExpress.XtraGrid.Columns.GridColumn
        Me.lblAvertissement = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGrid.SuspendLayout()
        CType(Me.GridControlCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Location = New System.Drawing.Point(160, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 16)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Gestion des accès à Ellisphere"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnParametrage)
        Me.Panel1.Controls.Add(Me.btnAjouter)
        Me.Panel1.Controls.Add(Me.btnSupprimer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.btnModifier)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 343)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(782, 40)
        Me.Panel1.TabIndex = 0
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
        Me.LabelControl4.Size = New System.Drawing.Size(782, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnParametrage
        '
        Me.btnParametrage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParametrage.Location = New System.Drawing.Point(291, 9)
        Me.btnParametrage.Name = "btnParametrage"
        Me.btnParametrage.Size = New System.Drawing.Size(80, 25)
        Me.btnParametrage.TabIndex = 999
        Me.btnParametrage.Tag = "PARAMETRAGE"
        Me.btnParametrage.Text = "Paramétrage"
        '
        'btnAjouter
        '
        Me.btnAjouter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjouter.Location = New System.Drawing.Point(441, 9)
        Me.btnAjouter.Name = "btnAjouter"
        Me.btnAjouter.Size = New System.Drawing.Size(72, 25)
        Me.btnAjouter.TabIndex = 0
        Me.btnAjouter.Tag = "AJOUTER"
        Me.btnAjouter.Text = "Ajouter"
        Me.btnAjouter.Visible = False
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSupprimer.Location = New System.Drawing.Point(597, 9)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(72, 25)
        Me.btnSupprimer.TabIndex = 999
        Me.btnSupprimer.Tag = "SUPPRIMER"
        Me.btnSupprimer.Text = "Supprimer"
        Me.btnSupprimer.Visible = False
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(675, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(64, 25)
        Me.btnQuitter.TabIndex = 999
        Me.btnQuitter.Tag = "QUITTER"
        Me.btnQuitter.Text = "Quitter"
        '
        'btnModifier
        '
        Me.btnModifier.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifier.Location = New System.Drawing.Point(519, 9)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(72, 25)
        Me.btnModifier.TabIndex = 999
        Me.btnModifier.Tag = "MODIFIER"
        Me.btnModifier.Text = "Modifier"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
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
        Me.Panel2.Size = New System.Drawing.Size(128, 343)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 308)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(128, 35)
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
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(534, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'pnlGrid
        '
        Me.pnlGrid.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlGrid.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGrid.Appearance.Options.UseBackColor = True
        Me.pnlGrid.Appearance.Options.UseBorderColor = True
        Me.pnlGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGrid.Controls.Add(Me.GridControlCompte)
        Me.pnlGrid.Location = New System.Drawing.Point(160, 100)
        Me.pnlGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(596, 181)
        Me.pnlGrid.TabIndex = 999
        '
        'GridControlCompte
        '
        Me.GridControlCompte.DataMember = "TableCompte"
        Me.GridControlCompte.DataSource = Me.DataSetCompte
        Me.GridControlCompte.Location = New System.Drawing.Point(0, 0)
        Me.GridControlCompte.MainView = Me.GridViewCompte
        Me.GridControlCompte.Name = "GridControlCompte"
        Me.GridControlCompte.Size = New System.Drawing.Size(596, 181)
        Me.GridControlCompte.TabIndex = 999
        Me.GridControlCompte.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCompte})
        '
        'DataSetCompte
        '
        Me.DataSetCompte.DataSetName = "NewDataSet"
        Me.DataSetCompte.Tables.AddRange(New System.Data.DataTable() {Me.DataTableCompte})
        '
        'DataTableCompte
        '
        Me.DataTableCompte.Columns.AddRange(New System.Data.DataColumn() {Me.SOC_CODE, Me.SOC_NOM, Me.ID_COFACE, Me.LOGIN, Me.MDP, Me.ELLI_LOGIN, Me.ELLI_MDP, Me.ELLI_NumContrat, Me.ELLI_NumClient})
        Me.DataTableCompte.TableName = "TableCompte"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        '
        'SOC_NOM
        '
        Me.SOC_NOM.ColumnName = "SOC_NOM"
        '
        'ID_COFACE
        '
        Me.ID_COFACE.ColumnName = "ID_COFACE"
        '
        'LOGIN
        '
        Me.LOGIN.ColumnName = "LOGIN"
        '
        'MDP
        '
        Me.MDP.ColumnName = "MDP"
        '
        'ELLI_LOGIN
        '
        Me.ELLI_LOGIN.ColumnName = "ELLI_LOGIN"
        '
        'ELLI_MDP
        '
        Me.ELLI_MDP.ColumnName = "ELLI_MDP"
        '
        'ELLI_NumContrat
        '
        Me.ELLI_NumContrat.ColumnName = "ELLI_NumContrat"
        '
        'ELLI_NumClient
        '
        Me.ELLI_NumClient.ColumnName = "ELLI_NumClient"
        '
        'GridViewCompte
        '
        Me.GridViewCompte.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSOC_CODE, Me.colSOC_NOM, Me.colID_COFACE, Me.colLOGIN, Me.colMDP, Me.colELLI_LOGIN, Me.colELLI_MDP, Me.colELLI_NumContrat, Me.colELLI_NumClient})
        Me.GridViewCompte.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewCompte.GridControl = Me.GridControlCompte
        Me.GridViewCompte.Name = "GridViewCompte"
        Me.GridViewCompte.OptionsMenu.EnableColumnMenu = False
        Me.GridViewCompte.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCompte.OptionsView.ShowGroupPanel = False
        Me.GridViewCompte.OptionsView.ShowIndicator = False
        '
        'colSOC_CODE
        '
        Me.colSOC_CODE.Caption = "SOC_CODE"
        Me.colSOC_CODE.FieldName = "SOC_CODE"
        Me.colSOC_CODE.Name = "colSOC_CODE"
        Me.colSOC_CODE.OptionsColumn.AllowEdit = False
        Me.colSOC_CODE.OptionsColumn.AllowSize = False
        Me.colSOC_CODE.OptionsColumn.FixedWidth = True
        Me.colSOC_CODE.OptionsFilter.AllowFilter = False
        '
        'colSOC_NOM
        '
        Me.colSOC_NOM.Caption = "Société"
        Me.colSOC_NOM.FieldName = "SOC_NOM"
        Me.colSOC_NOM.MinWidth = 150
        Me.colSOC_NOM.Name = "colSOC_NOM"
        Me.colSOC_NOM.OptionsColumn.AllowEdit = False
        Me.colSOC_NOM.OptionsColumn.AllowSize = False
        Me.colSOC_NOM.OptionsColumn.FixedWidth = True
        Me.colSOC_NOM.OptionsFilter.AllowFilter = False
        Me.colSOC_NOM.Visible = True
        Me.colSOC_NOM.VisibleIndex = 0
        Me.colSOC_NOM.Width = 150
        '
        'colID_COFACE
        '
        Me.colID_COFACE.Caption = "ID_COFACE"
        Me.colID_COFACE.FieldName = "ID_COFACE"
        Me.colID_COFACE.Name = "colID_COFACE"
        Me.colID_COFACE.OptionsColumn.AllowEdit = False
        Me.colID_COFACE.OptionsColumn.AllowSize = False
        Me.colID_COFACE.OptionsColumn.FixedWidth = True
        Me.colID_COFACE.OptionsFilter.AllowFilter = False
        '
        'colLOGIN
        '
        Me.colLOGIN.Caption = "Identifiant"
        Me.colLOGIN.FieldName = "LOGIN"
        Me.colLOGIN.MinWidth = 50
        Me.colLOGIN.Name = "colLOGIN"
        Me.colLOGIN.OptionsColumn.AllowEdit = False
        Me.colLOGIN.OptionsColumn.AllowSize = False
        Me.colLOGIN.OptionsColumn.FixedWidth = True
        Me.colLOGIN.OptionsFilter.AllowFilter = False
        '
        'colMDP
        '
        Me.colMDP.Caption = "Mot de passe"
        Me.colMDP.FieldName = "MDP"
        Me.colMDP.MinWidth = 50
        Me.colMDP.Name = "colMDP"
        Me.colMDP.OptionsColumn.AllowEdit = False
        Me.colMDP.OptionsColumn.AllowSize = False
        Me.colMDP.OptionsColumn.FixedWidth = True
        Me.colMDP.OptionsFilter.AllowFilter = False
        '
        'colELLI_LOGIN
        '
        Me.colELLI_LOGIN.Caption = "Identifiant"
        Me.colELLI_LOGIN.FieldName = "ELLI_LOGIN"
        Me.colELLI_LOGIN.Name = "colELLI_LOGIN"
        Me.colELLI_LOGIN.OptionsColumn.AllowEdit = False
        Me.colELLI_LOGIN.Visible = True
        Me.colELLI_LOGIN.VisibleIndex = 1
        '
        'colELLI_MDP
        '
        Me.colELLI_MDP.Caption = "Mot de passe"
        Me.colELLI_MDP.FieldName = "ELLI_MDP"
        Me.colELLI_MDP.Name = "colELLI_MDP"
        Me.colELLI_MDP.OptionsColumn.AllowEdit = False
        Me.colELLI_MDP.Visible = True
        Me.colELLI_MDP.VisibleIndex = 2
        '
        'colELLI_NumContrat
        '
        Me.colELLI_NumContrat.Caption = "Num. Contrat"
        Me.colELLI_NumContrat.FieldName = "ELLI_NumContrat"
        Me.colELLI_NumContrat.Name = "colELLI_NumContrat"
        Me.colELLI_NumContrat.OptionsColumn.AllowEdit = False
        Me.colELLI_NumContrat.Visible = True
        Me.colELLI_NumContrat.VisibleIndex = 3
        '
        'colELLI_NumClient
        '
        Me.colELLI_NumClient.Caption = "Num. Client"
        Me.colELLI_NumClient.FieldName = "ELLI_NumClient"
        Me.colELLI_NumClient.Name = "colELLI_NumClient"
        Me.colELLI_NumClient.OptionsColumn.AllowEdit = False
        Me.colELLI_NumClient.Visible = True
        Me.colELLI_NumClient.VisibleIndex = 4
        '
        'lblAvertissement
        '
        Me.lblAvertissement.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvertissement.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblAvertissement.Appearance.Options.UseFont = True
        Me.lblAvertissement.Appearance.Options.UseForeColor = True
        Me.lblAvertissement.Appearance.Options.UseTextOptions = True
        Me.lblAvertissement.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAvertissement.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAvertissement.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAvertissement.Location = New System.Drawing.Point(160, 287)
        Me.lblAvertissement.Name = "lblAvertissement"
        Me.lblAvertissement.Size = New System.Drawing.Size(596, 34)
        Me.lblAvertissement.TabIndex = 999
        Me.lblAvertissement.Text = "Pour le bon fonctionnement de ce service, il est nécessaire de saisir des SIREN v" & _
            "alides."
        '
        'FormGestionDesAccesCoface
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(782, 383)
        Me.Controls.Add(Me.lblAvertissement)
        Me.Controls.Add(Me.pnlGrid)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGestionDesAccesCoface"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2 : Gestion des comptes Ellisphere"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.GridControlCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
