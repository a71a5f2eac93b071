<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEnroll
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEnroll))
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblNbDestinataires = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.pnl2_QXBAN = New DevExpress.XtraEditors.TextEdit()
        Me.pnl2_IBAN = New DevExpress.XtraEditors.TextEdit()
        Me.pnl2_CboDomiciliation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl2_Identifiant = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl2_cboCodeDest = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl2_RaisonSociale = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl1_NomDUsage = New DevExpress.XtraEditors.TextEdit()
        Me.pnl1_Identifiant = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl1_CodeDest = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl1_QXBAN = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl1_RaisonSociale = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.pnl3_Identifiant2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl3_QXBAN2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl3_IBAN2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl3_Domiciliation2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl3_RaisonSociale2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl3_CodeDest2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcListeDestinataires = New DevExpress.XtraGrid.GridControl()
        Me.gvListeDestinataires = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDestinataireTrouve = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ic = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colSociete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferenceClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaisonSocialeFichier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQXBANFichier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaisonSocialeBDD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RIIlueRaisonsSocialesEnBase = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnIntegrer = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.pnl2_QXBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl2_IBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl2_CboDomiciliation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl2_Identifiant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl2_cboCodeDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl2_RaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.pnl1_NomDUsage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl1_Identifiant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl1_CodeDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl1_QXBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl1_RaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.pnl3_Identifiant2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl3_QXBAN2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl3_IBAN2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl3_Domiciliation2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl3_RaisonSociale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl3_CodeDest2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcListeDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvListeDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIIlueRaisonsSocialesEnBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.lblNbDestinataires)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1143, 729)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'lblNbDestinataires
        '
        Me.lblNbDestinataires.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNbDestinataires.Appearance.Options.UseTextOptions = True
        Me.lblNbDestinataires.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNbDestinataires.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNbDestinataires.Location = New System.Drawing.Point(972, 12)
        Me.lblNbDestinataires.Name = "lblNbDestinataires"
        Me.lblNbDestinataires.Size = New System.Drawing.Size(159, 16)
        Me.lblNbDestinataires.TabIndex = 1002
        Me.lblNbDestinataires.Text = "x Destinataires"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PictureEdit1)
        Me.PanelControl2.Controls.Add(Me.PanelControl6)
        Me.PanelControl2.Controls.Add(Me.PanelControl5)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(12, 448)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1119, 224)
        Me.PanelControl2.TabIndex = 2
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.arrow_right
        Me.PictureEdit1.Location = New System.Drawing.Point(667, 118)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(37, 34)
        Me.PictureEdit1.TabIndex = 1001
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.PanelControl4)
        Me.PanelControl6.Controls.Add(Me.PanelControl3)
        Me.PanelControl6.Location = New System.Drawing.Point(3, 22)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(658, 199)
        Me.PanelControl6.TabIndex = 1002
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.pnl2_QXBAN)
        Me.PanelControl4.Controls.Add(Me.pnl2_IBAN)
        Me.PanelControl4.Controls.Add(Me.pnl2_CboDomiciliation)
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Controls.Add(Me.pnl2_Identifiant)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.LabelControl23)
        Me.PanelControl4.Controls.Add(Me.pnl2_cboCodeDest)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.pnl2_RaisonSociale)
        Me.PanelControl4.Controls.Add(Me.LabelControl13)
        Me.PanelControl4.Location = New System.Drawing.Point(321, 5)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(331, 188)
        Me.PanelControl4.TabIndex = 1011
        '
        'pnl2_QXBAN
        '
        Me.pnl2_QXBAN.Location = New System.Drawing.Point(79, 135)
        Me.pnl2_QXBAN.Name = "pnl2_QXBAN"
        Me.pnl2_QXBAN.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl2_QXBAN.Properties.Appearance.Options.UseBackColor = True
        Me.pnl2_QXBAN.Properties.ReadOnly = True
        Me.pnl2_QXBAN.Size = New System.Drawing.Size(247, 20)
        Me.pnl2_QXBAN.TabIndex = 1025
        '
        'pnl2_IBAN
        '
        Me.pnl2_IBAN.Location = New System.Drawing.Point(79, 109)
        Me.pnl2_IBAN.Name = "pnl2_IBAN"
        Me.pnl2_IBAN.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl2_IBAN.Properties.Appearance.Options.UseBackColor = True
        Me.pnl2_IBAN.Properties.ReadOnly = True
        Me.pnl2_IBAN.Size = New System.Drawing.Size(247, 20)
        Me.pnl2_IBAN.TabIndex = 1024
        '
        'pnl2_CboDomiciliation
        '
        Me.pnl2_CboDomiciliation.EditValue = ""
        Me.pnl2_CboDomiciliation.Location = New System.Drawing.Point(79, 83)
        Me.pnl2_CboDomiciliation.Name = "pnl2_CboDomiciliation"
        Me.pnl2_CboDomiciliation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pnl2_CboDomiciliation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pnl2_CboDomiciliation.Size = New System.Drawing.Size(247, 20)
        Me.pnl2_CboDomiciliation.TabIndex = 1023
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(8, 84)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl6.TabIndex = 1022
        Me.LabelControl6.Text = "Domiciliation :"
        '
        'pnl2_Identifiant
        '
        Me.pnl2_Identifiant.Location = New System.Drawing.Point(81, 161)
        Me.pnl2_Identifiant.Name = "pnl2_Identifiant"
        Me.pnl2_Identifiant.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl2_Identifiant.Properties.Appearance.Options.UseBackColor = True
        Me.pnl2_Identifiant.Properties.ReadOnly = True
        Me.pnl2_Identifiant.Size = New System.Drawing.Size(247, 20)
        Me.pnl2_Identifiant.TabIndex = 1019
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(8, 164)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl9.TabIndex = 1018
        Me.LabelControl9.Text = "Identifiant :"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl23.LineVisible = True
        Me.LabelControl23.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(331, 21)
        Me.LabelControl23.TabIndex = 1015
        Me.LabelControl23.Text = "Données locales"
        '
        'pnl2_cboCodeDest
        '
        Me.pnl2_cboCodeDest.Location = New System.Drawing.Point(108, 31)
        Me.pnl2_cboCodeDest.Name = "pnl2_cboCodeDest"
        Me.pnl2_cboCodeDest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pnl2_cboCodeDest.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pnl2_cboCodeDest.Size = New System.Drawing.Size(218, 20)
        Me.pnl2_cboCodeDest.TabIndex = 1001
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(8, 32)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl10.TabIndex = 1002
        Me.LabelControl10.Text = "Code destinataire :"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(8, 136)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl11.TabIndex = 1008
        Me.LabelControl11.Text = "QXBAN :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(8, 58)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl12.TabIndex = 1004
        Me.LabelControl12.Text = "Raison Sociale :"
        '
        'pnl2_RaisonSociale
        '
        Me.pnl2_RaisonSociale.Location = New System.Drawing.Point(108, 57)
        Me.pnl2_RaisonSociale.Name = "pnl2_RaisonSociale"
        Me.pnl2_RaisonSociale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl2_RaisonSociale.Properties.Appearance.Options.UseBackColor = True
        Me.pnl2_RaisonSociale.Properties.ReadOnly = True
        Me.pnl2_RaisonSociale.Size = New System.Drawing.Size(218, 20)
        Me.pnl2_RaisonSociale.TabIndex = 1005
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(8, 110)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl13.TabIndex = 1006
        Me.LabelControl13.Text = "IBAN :"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl16)
        Me.PanelControl3.Controls.Add(Me.pnl1_NomDUsage)
        Me.PanelControl3.Controls.Add(Me.pnl1_Identifiant)
        Me.PanelControl3.Controls.Add(Me.LabelControl8)
        Me.PanelControl3.Controls.Add(Me.pnl1_CodeDest)
        Me.PanelControl3.Controls.Add(Me.LabelControl22)
        Me.PanelControl3.Controls.Add(Me.pnl1_QXBAN)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.LabelControl7)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Controls.Add(Me.pnl1_RaisonSociale)
        Me.PanelControl3.Location = New System.Drawing.Point(5, 5)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(310, 188)
        Me.PanelControl3.TabIndex = 1010
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(9, 84)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl16.TabIndex = 1018
        Me.LabelControl16.Text = "Nom d'usage :"
        '
        'pnl1_NomDUsage
        '
        Me.pnl1_NomDUsage.Location = New System.Drawing.Point(117, 83)
        Me.pnl1_NomDUsage.Name = "pnl1_NomDUsage"
        Me.pnl1_NomDUsage.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl1_NomDUsage.Properties.Appearance.Options.UseBackColor = True
        Me.pnl1_NomDUsage.Properties.ReadOnly = True
        Me.pnl1_NomDUsage.Size = New System.Drawing.Size(188, 20)
        Me.pnl1_NomDUsage.TabIndex = 1019
        '
        'pnl1_Identifiant
        '
        Me.pnl1_Identifiant.Location = New System.Drawing.Point(78, 161)
        Me.pnl1_Identifiant.Name = "pnl1_Identifiant"
        Me.pnl1_Identifiant.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl1_Identifiant.Properties.Appearance.Options.UseBackColor = True
        Me.pnl1_Identifiant.Properties.ReadOnly = True
        Me.pnl1_Identifiant.Size = New System.Drawing.Size(227, 20)
        Me.pnl1_Identifiant.TabIndex = 1017
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 162)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl8.TabIndex = 1016
        Me.LabelControl8.Text = "Identifiant :"
        '
        'pnl1_CodeDest
        '
        Me.pnl1_CodeDest.Location = New System.Drawing.Point(117, 31)
        Me.pnl1_CodeDest.Name = "pnl1_CodeDest"
        Me.pnl1_CodeDest.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl1_CodeDest.Properties.Appearance.Options.UseBackColor = True
        Me.pnl1_CodeDest.Properties.ReadOnly = True
        Me.pnl1_CodeDest.Size = New System.Drawing.Size(188, 20)
        Me.pnl1_CodeDest.TabIndex = 1015
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseBackColor = True
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl22.LineVisible = True
        Me.LabelControl22.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(310, 21)
        Me.LabelControl22.TabIndex = 1014
        Me.LabelControl22.Text = "Informations SEPAmail Enrôlement"
        '
        'pnl1_QXBAN
        '
        Me.pnl1_QXBAN.EditValue = ""
        Me.pnl1_QXBAN.Location = New System.Drawing.Point(78, 135)
        Me.pnl1_QXBAN.Name = "pnl1_QXBAN"
        Me.pnl1_QXBAN.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl1_QXBAN.Properties.Appearance.Options.UseBackColor = True
        Me.pnl1_QXBAN.Properties.ReadOnly = True
        Me.pnl1_QXBAN.Size = New System.Drawing.Size(227, 20)
        Me.pnl1_QXBAN.TabIndex = 1009
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl2.TabIndex = 1002
        Me.LabelControl2.Text = "Code destinataire :"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(9, 136)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl7.TabIndex = 1008
        Me.LabelControl7.Text = "QXBAN :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 58)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl5.TabIndex = 1004
        Me.LabelControl5.Text = "Raison Sociale :"
        '
        'pnl1_RaisonSociale
        '
        Me.pnl1_RaisonSociale.Location = New System.Drawing.Point(117, 57)
        Me.pnl1_RaisonSociale.Name = "pnl1_RaisonSociale"
        Me.pnl1_RaisonSociale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl1_RaisonSociale.Properties.Appearance.Options.UseBackColor = True
        Me.pnl1_RaisonSociale.Properties.ReadOnly = True
        Me.pnl1_RaisonSociale.Size = New System.Drawing.Size(188, 20)
        Me.pnl1_RaisonSociale.TabIndex = 1005
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.pnl3_Identifiant2)
        Me.PanelControl5.Controls.Add(Me.LabelControl15)
        Me.PanelControl5.Controls.Add(Me.pnl3_QXBAN2)
        Me.PanelControl5.Controls.Add(Me.LabelControl14)
        Me.PanelControl5.Controls.Add(Me.pnl3_IBAN2)
        Me.PanelControl5.Controls.Add(Me.LabelControl24)
        Me.PanelControl5.Controls.Add(Me.pnl3_Domiciliation2)
        Me.PanelControl5.Controls.Add(Me.LabelControl18)
        Me.PanelControl5.Controls.Add(Me.pnl3_RaisonSociale2)
        Me.PanelControl5.Controls.Add(Me.LabelControl19)
        Me.PanelControl5.Controls.Add(Me.pnl3_CodeDest2)
        Me.PanelControl5.Controls.Add(Me.LabelControl20)
        Me.PanelControl5.Controls.Add(Me.LabelControl21)
        Me.PanelControl5.Location = New System.Drawing.Point(710, 22)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(401, 199)
        Me.PanelControl5.TabIndex = 1012
        '
        'pnl3_Identifiant2
        '
        Me.pnl3_Identifiant2.Location = New System.Drawing.Point(109, 166)
        Me.pnl3_Identifiant2.Name = "pnl3_Identifiant2"
        Me.pnl3_Identifiant2.Size = New System.Drawing.Size(287, 20)
        Me.pnl3_Identifiant2.TabIndex = 1026
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(11, 91)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl15.TabIndex = 1024
        Me.LabelControl15.Text = "Domiciliation :"
        '
        'pnl3_QXBAN2
        '
        Me.pnl3_QXBAN2.Location = New System.Drawing.Point(109, 140)
        Me.pnl3_QXBAN2.Name = "pnl3_QXBAN2"
        Me.pnl3_QXBAN2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl3_QXBAN2.Properties.Appearance.Options.UseBackColor = True
        Me.pnl3_QXBAN2.Properties.ReadOnly = True
        Me.pnl3_QXBAN2.Size = New System.Drawing.Size(287, 20)
        Me.pnl3_QXBAN2.TabIndex = 1028
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(11, 169)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl14.TabIndex = 1020
        Me.LabelControl14.Text = "Identifiant :"
        '
        'pnl3_IBAN2
        '
        Me.pnl3_IBAN2.Location = New System.Drawing.Point(109, 114)
        Me.pnl3_IBAN2.Name = "pnl3_IBAN2"
        Me.pnl3_IBAN2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.pnl3_IBAN2.Properties.Appearance.Options.UseBackColor = True
        Me.pnl3_IBAN2.Properties.ReadOnly = True
        Me.pnl3_IBAN2.Size = New System.Drawing.Size(287, 20)
        Me.pnl3_IBAN2.TabIndex = 1027
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl24.LineVisible = True
        Me.LabelControl24.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(397, 21)
        Me.LabelControl24.TabIndex = 1016
        Me.LabelControl24.Text = "Données fusionnées à intégrer"
        '
        'pnl3_Domiciliation2
        '
        Me.pnl3_Domiciliation2.Location = New System.Drawing.Point(109, 88)
        Me.pnl3_Domiciliation2.Name = "pnl3_Domiciliation2"
        Me.pnl3_Domiciliation2.Size = New System.Drawing.Size(287, 20)
        Me.pnl3_Domiciliation2.TabIndex = 1026
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(11, 39)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl18.TabIndex = 1002
        Me.LabelControl18.Text = "Code destinataire :"
        '
        'pnl3_RaisonSociale2
        '
        Me.pnl3_RaisonSociale2.Location = New System.Drawing.Point(109, 62)
        Me.pnl3_RaisonSociale2.Name = "pnl3_RaisonSociale2"
        Me.pnl3_RaisonSociale2.Size = New System.Drawing.Size(287, 20)
        Me.pnl3_RaisonSociale2.TabIndex = 1019
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(11, 143)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl19.TabIndex = 1008
        Me.LabelControl19.Text = "QXBAN :"
        '
        'pnl3_CodeDest2
        '
        Me.pnl3_CodeDest2.Location = New System.Drawing.Point(109, 36)
        Me.pnl3_CodeDest2.Name = "pnl3_CodeDest2"
        Me.pnl3_CodeDest2.Size = New System.Drawing.Size(287, 20)
        Me.pnl3_CodeDest2.TabIndex = 1018
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(11, 65)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl20.TabIndex = 1004
        Me.LabelControl20.Text = "Raison Sociale :"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(11, 117)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl21.TabIndex = 1006
        Me.LabelControl21.Text = "IBAN :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1119, 21)
        Me.LabelControl1.TabIndex = 1000
        Me.LabelControl1.Text = "Détail du destinataire sélectionné"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gcListeDestinataires)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1119, 405)
        Me.PanelControl1.TabIndex = 1
        '
        'gcListeDestinataires
        '
        Me.gcListeDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcListeDestinataires.Location = New System.Drawing.Point(0, 21)
        Me.gcListeDestinataires.MainView = Me.gvListeDestinataires
        Me.gcListeDestinataires.Name = "gcListeDestinataires"
        Me.gcListeDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RIIlueRaisonsSocialesEnBase, Me.RepositoryItemGridLookUpEdit1})
        Me.gcListeDestinataires.Size = New System.Drawing.Size(1119, 384)
        Me.gcListeDestinataires.TabIndex = 1001
        Me.gcListeDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvListeDestinataires})
        '
        'gvListeDestinataires
        '
        Me.gvListeDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDestinataireTrouve, Me.colSociete, Me.colReferenceClient, Me.colRaisonSocialeFichier, Me.colQXBANFichier, Me.colRaisonSocialeBDD, Me.colAction, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.gvListeDestinataires.GridControl = Me.gcListeDestinataires
        Me.gvListeDestinataires.GroupCount = 1
        Me.gvListeDestinataires.Name = "gvListeDestinataires"
        Me.gvListeDestinataires.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvListeDestinataires.OptionsBehavior.Editable = False
        Me.gvListeDestinataires.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvListeDestinataires.OptionsView.ShowGroupPanel = False
        Me.gvListeDestinataires.OptionsView.ShowIndicator = False
        Me.gvListeDestinataires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSociete, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDestinataireTrouve
        '
        Me.colDestinataireTrouve.AppearanceCell.Options.UseTextOptions = True
        Me.colDestinataireTrouve.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDestinataireTrouve.AppearanceHeader.Options.UseTextOptions = True
        Me.colDestinataireTrouve.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDestinataireTrouve.Caption = "Trouvé"
        Me.colDestinataireTrouve.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.colDestinataireTrouve.FieldName = "IS_TROUVE"
        Me.colDestinataireTrouve.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colDestinataireTrouve.Name = "colDestinataireTrouve"
        Me.colDestinataireTrouve.OptionsColumn.AllowEdit = False
        Me.colDestinataireTrouve.OptionsColumn.AllowSize = False
        Me.colDestinataireTrouve.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colDestinataireTrouve.Width = 78
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemImageComboBox1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1)})
        Me.RepositoryItemImageComboBox1.LargeImages = Me.ic
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ic
        '
        'ic
        '
        Me.ic.ImageStream = CType(resources.GetObject("ic.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic.Images.SetKeyName(0, "pawn_glass_green.png")
        Me.ic.Images.SetKeyName(1, "pawn_glass_yellow.png")
        '
        'colSociete
        '
        Me.colSociete.Caption = "Société(s) émettrice(s)"
        Me.colSociete.FieldName = "SOC_NOM"
        Me.colSociete.Name = "colSociete"
        Me.colSociete.Width = 139
        '
        'colReferenceClient
        '
        Me.colReferenceClient.Caption = "Références Client"
        Me.colReferenceClient.FieldName = "CUST_REF"
        Me.colReferenceClient.Name = "colReferenceClient"
        Me.colReferenceClient.Visible = True
        Me.colReferenceClient.VisibleIndex = 0
        Me.colReferenceClient.Width = 162
        '
        'colRaisonSocialeFichier
        '
        Me.colRaisonSocialeFichier.Caption = "Nom ou Raison Sociale dans le fichier"
        Me.colRaisonSocialeFichier.FieldName = "RS_FICHIER"
        Me.colRaisonSocialeFichier.Name = "colRaisonSocialeFichier"
        Me.colRaisonSocialeFichier.OptionsColumn.AllowEdit = False
        Me.colRaisonSocialeFichier.Visible = True
        Me.colRaisonSocialeFichier.VisibleIndex = 1
        Me.colRaisonSocialeFichier.Width = 185
        '
        'colQXBANFichier
        '
        Me.colQXBANFichier.Caption = "QXBAN dans le fichier"
        Me.colQXBANFichier.FieldName = "QXBAN_FICHIER"
        Me.colQXBANFichier.Name = "colQXBANFichier"
        Me.colQXBANFichier.OptionsColumn.AllowEdit = False
        Me.colQXBANFichier.Width = 239
        '
        'colRaisonSocialeBDD
        '
        Me.colRaisonSocialeBDD.Caption = "Nom ou raison sociale en base de données"
        Me.colRaisonSocialeBDD.FieldName = "DEST_CODE"
        Me.colRaisonSocialeBDD.Name = "colRaisonSocialeBDD"
        Me.colRaisonSocialeBDD.Visible = True
        Me.colRaisonSocialeBDD.VisibleIndex = 2
        Me.colRaisonSocialeBDD.Width = 466
        '
        'colAction
        '
        Me.colAction.AppearanceCell.Options.UseTextOptions = True
        Me.colAction.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAction.AppearanceHeader.Options.UseTextOptions = True
        Me.colAction.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAction.Caption = "Action"
        Me.colAction.FieldName = "ACTION"
        Me.colAction.Name = "colAction"
        Me.colAction.Visible = True
        Me.colAction.VisibleIndex = 3
        Me.colAction.Width = 125
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "PANEL3_DEST_RS"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "PANEL3_DEST_RS"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "PANEL3_DOMICILIATION"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "PANEL3_IBAN"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "PANEL3_QXBAN"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "PANEL3_IDENTIFIANT"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'RIIlueRaisonsSocialesEnBase
        '
        Me.RIIlueRaisonsSocialesEnBase.AutoHeight = False
        Me.RIIlueRaisonsSocialesEnBase.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIIlueRaisonsSocialesEnBase.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_CODE", "Code Destinataire", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RAISON_SOCIALE", 30, "Raison Sociale"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IBAN", 60, "IBAN"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CHAMP_AFFICHE", "CHAMP_AFFICHE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.RIIlueRaisonsSocialesEnBase.Name = "RIIlueRaisonsSocialesEnBase"
        Me.RIIlueRaisonsSocialesEnBase.NullText = ""
        Me.RIIlueRaisonsSocialesEnBase.PopupFormMinSize = New System.Drawing.Size(300, 100)
        '
        'RepositoryItemGridLookUpEdit1
        '
        Me.RepositoryItemGridLookUpEdit1.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.NullText = ""
        Me.RepositoryItemGridLookUpEdit1.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(1119, 21)
        Me.LabelControl3.TabIndex = 1000
        Me.LabelControl3.Text = "Destinataires trouvés depuis le fichier de SEPAmail Enroll"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnIntegrer)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 678)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1143, 51)
        Me.Panel1.TabIndex = 1001
        '
        'btnIntegrer
        '
        Me.btnIntegrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIntegrer.Location = New System.Drawing.Point(945, 14)
        Me.btnIntegrer.Name = "btnIntegrer"
        Me.btnIntegrer.Size = New System.Drawing.Size(90, 25)
        Me.btnIntegrer.TabIndex = 1000
        Me.btnIntegrer.Tag = "INTEGRER"
        Me.btnIntegrer.Text = "Intégrer"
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
        Me.LabelControl4.Size = New System.Drawing.Size(1143, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Image = My.Resources.Resources.delete2
        Me.btnAnnuler.Location = New System.Drawing.Point(1041, 14)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(90, 25)
        Me.btnAnnuler.TabIndex = 3
        Me.btnAnnuler.Tag = "ANNULER"
        Me.btnAnnuler.Text = "Annuler"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(193, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.undo
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem1.Text = "Remettre à ""Nouveau"""
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.delete2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem2.Text = "Ignorer"
        '
        'FormEnroll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1143, 729)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Name = "FormEnroll"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SEPAmail - Enrôlements"
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.pnl2_QXBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl2_IBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl2_CboDomiciliation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl2_Identifiant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl2_cboCodeDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl2_RaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.pnl1_NomDUsage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl1_Identifiant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl1_CodeDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl1_QXBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl1_RaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.pnl3_Identifiant2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl3_QXBAN2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl3_IBAN2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl3_Domiciliation2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl3_RaisonSociale2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl3_CodeDest2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcListeDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvListeDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIIlueRaisonsSocialesEnBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcListeDestinataires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvListeDestinataires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colDestinataireTrouve As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ic As DevExpress.Utils.ImageCollection
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colRaisonSocialeFichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaisonSocialeBDD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIIlueRaisonsSocialesEnBase As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colQXBANFichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnIntegrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNbDestinataires As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colSociete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemGridLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colReferenceClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnl1_QXBAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl1_RaisonSociale As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl2_cboCodeDest As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl2_RaisonSociale As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl1_CodeDest As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl2_Identifiant As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl1_Identifiant As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl2_CboDomiciliation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl2_QXBAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnl2_IBAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl1_NomDUsage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnl3_CodeDest2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnl3_Identifiant2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnl3_QXBAN2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnl3_IBAN2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnl3_Domiciliation2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnl3_RaisonSociale2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn

End Class
