<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGestionTachesPlanifiees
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.sbOuvrirPlanificateurTaches = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.sbOK = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.sbNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.sbModifier = New DevExpress.XtraEditors.SimpleButton()
        Me.sbDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_OK = New DevExpress.XtraEditors.SimpleButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsLancer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsEditerTache = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEditerBatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsActiverDesactiver = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSupprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblAucunElement = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.sbOuvrirPlanificateurTaches)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.sbOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 329)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 40)
        Me.Panel1.TabIndex = 0
        '
        'sbOuvrirPlanificateurTaches
        '
        Me.sbOuvrirPlanificateurTaches.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbOuvrirPlanificateurTaches.Image = Global.SuiteEntreprise.My.Resources.Resources.gear
        Me.sbOuvrirPlanificateurTaches.Location = New System.Drawing.Point(149, 9)
        Me.sbOuvrirPlanificateurTaches.Name = "sbOuvrirPlanificateurTaches"
        Me.sbOuvrirPlanificateurTaches.Size = New System.Drawing.Size(143, 26)
        Me.sbOuvrirPlanificateurTaches.TabIndex = 1001
        Me.sbOuvrirPlanificateurTaches.Text = "Planificateur de tâches"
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
        Me.LabelControl4.Size = New System.Drawing.Size(878, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'sbOK
        '
        Me.sbOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbOK.Location = New System.Drawing.Point(802, 9)
        Me.sbOK.Name = "sbOK"
        Me.sbOK.Size = New System.Drawing.Size(64, 26)
        Me.sbOK.TabIndex = 0
        Me.sbOK.Text = "OK"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 329)
        Me.Panel2.TabIndex = 999
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 294)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 35)
        Me.PictureBox1.TabIndex = 999
        Me.PictureBox1.TabStop = False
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
        Me.LogoEvreRa.Location = New System.Drawing.Point(630, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'GridControl1
        '
        Me.GridControl1.Enabled = False
        Me.GridControl1.Location = New System.Drawing.Point(149, 84)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(717, 239)
        Me.GridControl1.TabIndex = 1000
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'sbNouveau
        '
        Me.sbNouveau.Image = Global.SuiteEntreprise.My.Resources.Resources.window_add
        Me.sbNouveau.Location = New System.Drawing.Point(149, 55)
        Me.sbNouveau.Name = "sbNouveau"
        Me.sbNouveau.Size = New System.Drawing.Size(75, 23)
        Me.sbNouveau.TabIndex = 1001
        Me.sbNouveau.Text = "Nouveau"
        '
        'sbModifier
        '
        Me.sbModifier.Enabled = False
        Me.sbModifier.Image = Global.SuiteEntreprise.My.Resources.Resources.window_edit
        Me.sbModifier.Location = New System.Drawing.Point(230, 55)
        Me.sbModifier.Name = "sbModifier"
        Me.sbModifier.Size = New System.Drawing.Size(75, 23)
        Me.sbModifier.TabIndex = 1002
        Me.sbModifier.Text = "Modifier"
        '
        'sbDelete
        '
        Me.sbDelete.Enabled = False
        Me.sbDelete.Image = Global.SuiteEntreprise.My.Resources.Resources.delete2
        Me.sbDelete.Location = New System.Drawing.Point(311, 55)
        Me.sbDelete.Name = "sbDelete"
        Me.sbDelete.Size = New System.Drawing.Size(75, 23)
        Me.sbDelete.TabIndex = 1003
        Me.sbDelete.Text = "Supprimer"
        '
        'btn_OK
        '
        Me.btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_OK.Location = New System.Drawing.Point(802, 9)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(64, 23)
        Me.btn_OK.TabIndex = 0
        Me.btn_OK.Text = "OK"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsLancer, Me.ToolStripSeparator2, Me.tsEditerTache, Me.tsEditerBatch, Me.ToolStripSeparator1, Me.tsActiverDesactiver, Me.tsSupprimer})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(150, 126)
        '
        'tsLancer
        '
        Me.tsLancer.Image = Global.SuiteEntreprise.My.Resources.Resources.play_16px
        Me.tsLancer.Name = "tsLancer"
        Me.tsLancer.Size = New System.Drawing.Size(149, 22)
        Me.tsLancer.Text = "Lancer"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(146, 6)
        '
        'tsEditerTache
        '
        Me.tsEditerTache.Image = Global.SuiteEntreprise.My.Resources.Resources.window_edit
        Me.tsEditerTache.Name = "tsEditerTache"
        Me.tsEditerTache.Size = New System.Drawing.Size(149, 22)
        Me.tsEditerTache.Text = "Éditer la tâche"
        '
        'tsEditerBatch
        '
        Me.tsEditerBatch.Image = Global.SuiteEntreprise.My.Resources.Resources.terminal
        Me.tsEditerBatch.Name = "tsEditerBatch"
        Me.tsEditerBatch.Size = New System.Drawing.Size(149, 22)
        Me.tsEditerBatch.Text = "Éditer le batch"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(146, 6)
        '
        'tsActiverDesactiver
        '
        Me.tsActiverDesactiver.Image = Global.SuiteEntreprise.My.Resources.Resources.disable_16px
        Me.tsActiverDesactiver.Name = "tsActiverDesactiver"
        Me.tsActiverDesactiver.Size = New System.Drawing.Size(149, 22)
        Me.tsActiverDesactiver.Text = "Désactiver"
        '
        'tsSupprimer
        '
        Me.tsSupprimer.Image = Global.SuiteEntreprise.My.Resources.Resources.delete2
        Me.tsSupprimer.Name = "tsSupprimer"
        Me.tsSupprimer.Size = New System.Drawing.Size(149, 22)
        Me.tsSupprimer.Text = "Supprimer"
        '
        'lblAucunElement
        '
        Me.lblAucunElement.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblAucunElement.Appearance.Options.UseBackColor = True
        Me.lblAucunElement.Appearance.Options.UseTextOptions = True
        Me.lblAucunElement.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAucunElement.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAucunElement.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAucunElement.Location = New System.Drawing.Point(338, 172)
        Me.lblAucunElement.Name = "lblAucunElement"
        Me.lblAucunElement.Size = New System.Drawing.Size(313, 72)
        Me.lblAucunElement.TabIndex = 1005
        Me.lblAucunElement.Text = "Aucune tâche n'est actuellement renseignée. Veuillez cliquer sur ""Nouveau"" pour ajouter une nouvelle tâche planifiée."
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = Global.SuiteEntreprise.My.Resources.Resources.office_building
        Me.SimpleButton1.Location = New System.Drawing.Point(311, 9)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(169, 26)
        Me.SimpleButton1.TabIndex = 1002
        Me.SimpleButton1.Text = "Mise à jour Chemins Réseau"
        Me.SimpleButton1.ToolTip = "Remplace toutes les lettres réseau en leur chemin UNC dans la coniguration SEv2 (ex: Z:\DONNEES devient \\machine_distante\DONNEES)"
        Me.SimpleButton1.ToolTipController = Me.ToolTipController1
        Me.SimpleButton1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.SimpleButton1.ToolTipTitle = "Mise à jour Chemins Réseau"
        '
        'FormGestionTachesPlanifiees
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(878, 369)
        Me.Controls.Add(Me.lblAucunElement)
        Me.Controls.Add(Me.sbDelete)
        Me.Controls.Add(Me.sbModifier)
        Me.Controls.Add(Me.sbNouveau)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGestionTachesPlanifiees"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des tâches planifiées"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents sbNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbModifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbOuvrirPlanificateurTaches As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsLancer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsEditerTache As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEditerBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsActiverDesactiver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAucunElement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents LogoEvreRa As PictureBox
End Class
