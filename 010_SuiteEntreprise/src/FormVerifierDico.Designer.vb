<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVerifierDico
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVerifierDico))
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.PanelBas = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnVerifier = New DevExpress.XtraEditors.SimpleButton
        Me.btnTermine = New DevExpress.XtraEditors.SimpleButton
        Me.lblResumeTraitement = New DevExpress.XtraEditors.LabelControl
        Me.btnPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBoxInfoDico = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeIsoDico = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeIso = New DevExpress.XtraEditors.LabelControl
        Me.lblLangueDico = New DevExpress.XtraEditors.LabelControl
        Me.lblLangue = New DevExpress.XtraEditors.LabelControl
        Me.txtEmplacement = New DevExpress.XtraEditors.TextEdit
        Me.lblEmplacement = New DevExpress.XtraEditors.LabelControl
        Me.lblNBEntrees = New DevExpress.XtraEditors.LabelControl
        Me.lblNbEntreesDico = New DevExpress.XtraEditors.LabelControl
        Me.lblVerifier = New DevExpress.XtraEditors.LabelControl
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
        Me.GroupBoxAvancement = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.Panel4 = New DevExpress.XtraEditors.PanelControl
        Me.ListViewAvancement = New System.Windows.Forms.ListView
        Me.Fichier = New System.Windows.Forms.ColumnHeader
        Me.Traite = New System.Windows.Forms.ColumnHeader
        Me.GroupBoxProjet = New DevExpress.XtraEditors.PanelControl
        Me.txtProjetBPEtew = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtProjetTurboDLL = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtProjetSEv2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblProjet = New DevExpress.XtraEditors.LabelControl
        Me.bgwAdminLangues = New System.ComponentModel.BackgroundWorker
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBas.SuspendLayout()
        CType(Me.GroupBoxInfoDico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxInfoDico.SuspendLayout()
        CType(Me.txtEmplacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxAvancement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAvancement.SuspendLayout()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.GroupBoxProjet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxProjet.SuspendLayout()
        CType(Me.txtProjetBPEtew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProjetTurboDLL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProjetSEv2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(132, 568)
        Me.Panel3.TabIndex = 96
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 568)
        Me.Panel2.TabIndex = 94
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 533)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 35)
        Me.PictureBox1.TabIndex = 97
        Me.PictureBox1.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 4
        Me.Logo.TabStop = False
        '
        'PanelBas
        '
        Me.PanelBas.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelBas.Appearance.Options.UseBackColor = True
        Me.PanelBas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBas.Controls.Add(Me.LabelControl4)
        Me.PanelBas.Controls.Add(Me.btnVerifier)
        Me.PanelBas.Controls.Add(Me.btnTermine)
        Me.PanelBas.Controls.Add(Me.lblResumeTraitement)
        Me.PanelBas.Controls.Add(Me.btnPrecedent)
        Me.PanelBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBas.Location = New System.Drawing.Point(0, 568)
        Me.PanelBas.Name = "PanelBas"
        Me.PanelBas.Size = New System.Drawing.Size(792, 40)
        Me.PanelBas.TabIndex = 95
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
        Me.LabelControl4.TabIndex = 46
        '
        'btnVerifier
        '
        Me.btnVerifier.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerifier.Location = New System.Drawing.Point(595, 9)
        Me.btnVerifier.Name = "btnVerifier"
        Me.btnVerifier.Size = New System.Drawing.Size(88, 26)
        Me.btnVerifier.TabIndex = 4
        Me.btnVerifier.Text = "Vérifier"
        '
        'btnTermine
        '
        Me.btnTermine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTermine.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTermine.Location = New System.Drawing.Point(699, 8)
        Me.btnTermine.Name = "btnTermine"
        Me.btnTermine.Size = New System.Drawing.Size(89, 26)
        Me.btnTermine.TabIndex = 3
        Me.btnTermine.Text = "Terminé"
        '
        'lblResumeTraitement
        '
        Me.lblResumeTraitement.Appearance.ForeColor = System.Drawing.Color.FromArgb(214, 24, 24)
        Me.lblResumeTraitement.Appearance.Options.UseForeColor = True
        Me.lblResumeTraitement.Location = New System.Drawing.Point(12, 7)
        Me.lblResumeTraitement.Name = "lblResumeTraitement"
        Me.lblResumeTraitement.Size = New System.Drawing.Size(0, 13)
        Me.lblResumeTraitement.TabIndex = 2
        '
        'btnPrecedent
        '
        Me.btnPrecedent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrecedent.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPrecedent.Location = New System.Drawing.Point(700, 8)
        Me.btnPrecedent.Name = "btnPrecedent"
        Me.btnPrecedent.Size = New System.Drawing.Size(83, 26)
        Me.btnPrecedent.TabIndex = 1
        Me.btnPrecedent.Text = "<< Précédent"
        '
        'GroupBoxInfoDico
        '
        Me.GroupBoxInfoDico.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxInfoDico.Appearance.Options.UseBackColor = True
        Me.GroupBoxInfoDico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxInfoDico.Controls.Add(Me.LabelControl2)
        Me.GroupBoxInfoDico.Controls.Add(Me.lblCodeIsoDico)
        Me.GroupBoxInfoDico.Controls.Add(Me.lblCodeIso)
        Me.GroupBoxInfoDico.Controls.Add(Me.lblLangueDico)
        Me.GroupBoxInfoDico.Controls.Add(Me.lblLangue)
        Me.GroupBoxInfoDico.Controls.Add(Me.txtEmplacement)
        Me.GroupBoxInfoDico.Controls.Add(Me.lblEmplacement)
        Me.GroupBoxInfoDico.Controls.Add(Me.lblNBEntrees)
        Me.GroupBoxInfoDico.Controls.Add(Me.lblNbEntreesDico)
        Me.GroupBoxInfoDico.Location = New System.Drawing.Point(178, 84)
        Me.GroupBoxInfoDico.Name = "GroupBoxInfoDico"
        Me.GroupBoxInfoDico.Size = New System.Drawing.Size(568, 121)
        Me.GroupBoxInfoDico.TabIndex = 99
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(568, 21)
        Me.LabelControl2.TabIndex = 43
        Me.LabelControl2.Text = "Informations sur le dictionnaire"
        '
        'lblCodeIsoDico
        '
        Me.lblCodeIsoDico.Appearance.Options.UseTextOptions = True
        Me.lblCodeIsoDico.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeIsoDico.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeIsoDico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodeIsoDico.Location = New System.Drawing.Point(286, 86)
        Me.lblCodeIsoDico.Name = "lblCodeIsoDico"
        Me.lblCodeIsoDico.Size = New System.Drawing.Size(108, 32)
        Me.lblCodeIsoDico.TabIndex = 11
        '
        'lblCodeIso
        '
        Me.lblCodeIso.Appearance.Options.UseTextOptions = True
        Me.lblCodeIso.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeIso.Location = New System.Drawing.Point(224, 86)
        Me.lblCodeIso.Name = "lblCodeIso"
        Me.lblCodeIso.Size = New System.Drawing.Size(53, 13)
        Me.lblCodeIso.TabIndex = 10
        Me.lblCodeIso.Text = "Code ISO : "
        '
        'lblLangueDico
        '
        Me.lblLangueDico.Appearance.Options.UseTextOptions = True
        Me.lblLangueDico.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblLangueDico.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblLangueDico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblLangueDico.Location = New System.Drawing.Point(67, 86)
        Me.lblLangueDico.Name = "lblLangueDico"
        Me.lblLangueDico.Size = New System.Drawing.Size(151, 32)
        Me.lblLangueDico.TabIndex = 9
        '
        'lblLangue
        '
        Me.lblLangue.Appearance.Options.UseTextOptions = True
        Me.lblLangue.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblLangue.Location = New System.Drawing.Point(16, 86)
        Me.lblLangue.Name = "lblLangue"
        Me.lblLangue.Size = New System.Drawing.Size(42, 13)
        Me.lblLangue.TabIndex = 8
        Me.lblLangue.Text = "Langue : "
        '
        'txtEmplacement
        '
        Me.txtEmplacement.Location = New System.Drawing.Point(128, 34)
        Me.txtEmplacement.Name = "txtEmplacement"
        Me.txtEmplacement.Properties.ReadOnly = True
        Me.txtEmplacement.Size = New System.Drawing.Size(424, 20)
        Me.txtEmplacement.TabIndex = 7
        '
        'lblEmplacement
        '
        Me.lblEmplacement.Appearance.Options.UseTextOptions = True
        Me.lblEmplacement.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblEmplacement.Location = New System.Drawing.Point(16, 34)
        Me.lblEmplacement.Name = "lblEmplacement"
        Me.lblEmplacement.Size = New System.Drawing.Size(70, 13)
        Me.lblEmplacement.TabIndex = 6
        Me.lblEmplacement.Text = "Emplacement : "
        '
        'lblNBEntrees
        '
        Me.lblNBEntrees.Appearance.Options.UseTextOptions = True
        Me.lblNBEntrees.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblNBEntrees.Location = New System.Drawing.Point(400, 86)
        Me.lblNBEntrees.Name = "lblNBEntrees"
        Me.lblNBEntrees.Size = New System.Drawing.Size(68, 13)
        Me.lblNBEntrees.TabIndex = 4
        Me.lblNBEntrees.Text = "Nb d'entrées :"
        '
        'lblNbEntreesDico
        '
        Me.lblNbEntreesDico.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblNbEntreesDico.Appearance.Options.UseTextOptions = True
        Me.lblNbEntreesDico.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblNbEntreesDico.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblNbEntreesDico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNbEntreesDico.Location = New System.Drawing.Point(474, 86)
        Me.lblNbEntreesDico.Name = "lblNbEntreesDico"
        Me.lblNbEntreesDico.Size = New System.Drawing.Size(89, 32)
        Me.lblNbEntreesDico.TabIndex = 5
        '
        'lblVerifier
        '
        Me.lblVerifier.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerifier.Appearance.Options.UseFont = True
        Me.lblVerifier.Location = New System.Drawing.Point(178, 48)
        Me.lblVerifier.Name = "lblVerifier"
        Me.lblVerifier.Size = New System.Drawing.Size(184, 16)
        Me.lblVerifier.TabIndex = 97
        Me.lblVerifier.Text = "Vérification du dictionnaire"
        '
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(544, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 98
        Me.LogoGroupeBP.TabStop = False
        '
        'GroupBoxAvancement
        '
        Me.GroupBoxAvancement.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxAvancement.Appearance.Options.UseBackColor = True
        Me.GroupBoxAvancement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxAvancement.Controls.Add(Me.LabelControl3)
        Me.GroupBoxAvancement.Controls.Add(Me.Panel4)
        Me.GroupBoxAvancement.Location = New System.Drawing.Point(178, 348)
        Me.GroupBoxAvancement.Name = "GroupBoxAvancement"
        Me.GroupBoxAvancement.Size = New System.Drawing.Size(568, 211)
        Me.GroupBoxAvancement.TabIndex = 100
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(568, 21)
        Me.LabelControl3.TabIndex = 45
        Me.LabelControl3.Text = "Avancement du traitement"
        '
        'Panel4
        '
        Me.Panel4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Appearance.Options.UseBackColor = True
        Me.Panel4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel4.Controls.Add(Me.ListViewAvancement)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(568, 211)
        Me.Panel4.TabIndex = 0
        '
        'ListViewAvancement
        '
        Me.ListViewAvancement.AutoArrange = False
        Me.ListViewAvancement.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Fichier, Me.Traite})
        Me.ListViewAvancement.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ListViewAvancement.GridLines = True
        Me.ListViewAvancement.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewAvancement.Location = New System.Drawing.Point(0, 27)
        Me.ListViewAvancement.MultiSelect = False
        Me.ListViewAvancement.Name = "ListViewAvancement"
        Me.ListViewAvancement.Size = New System.Drawing.Size(568, 184)
        Me.ListViewAvancement.TabIndex = 1
        Me.ListViewAvancement.UseCompatibleStateImageBehavior = False
        Me.ListViewAvancement.View = System.Windows.Forms.View.Details
        '
        'Fichier
        '
        Me.Fichier.Width = 450
        '
        'GroupBoxProjet
        '
        Me.GroupBoxProjet.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxProjet.Appearance.Options.UseBackColor = True
        Me.GroupBoxProjet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxProjet.Controls.Add(Me.txtProjetBPEtew)
        Me.GroupBoxProjet.Controls.Add(Me.LabelControl7)
        Me.GroupBoxProjet.Controls.Add(Me.txtProjetTurboDLL)
        Me.GroupBoxProjet.Controls.Add(Me.LabelControl5)
        Me.GroupBoxProjet.Controls.Add(Me.txtProjetSEv2)
        Me.GroupBoxProjet.Controls.Add(Me.LabelControl6)
        Me.GroupBoxProjet.Controls.Add(Me.LabelControl1)
        Me.GroupBoxProjet.Controls.Add(Me.lblProjet)
        Me.GroupBoxProjet.Location = New System.Drawing.Point(178, 214)
        Me.GroupBoxProjet.Name = "GroupBoxProjet"
        Me.GroupBoxProjet.Size = New System.Drawing.Size(568, 117)
        Me.GroupBoxProjet.TabIndex = 101
        '
        'txtProjetBPEtew
        '
        Me.txtProjetBPEtew.Location = New System.Drawing.Point(128, 90)
        Me.txtProjetBPEtew.Name = "txtProjetBPEtew"
        Me.txtProjetBPEtew.Properties.ReadOnly = True
        Me.txtProjetBPEtew.Size = New System.Drawing.Size(424, 20)
        Me.txtProjetBPEtew.TabIndex = 51
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl7.Location = New System.Drawing.Point(16, 93)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl7.TabIndex = 50
        Me.LabelControl7.Text = "Projet BPEtew : "
        '
        'txtProjetTurboDLL
        '
        Me.txtProjetTurboDLL.Location = New System.Drawing.Point(128, 57)
        Me.txtProjetTurboDLL.Name = "txtProjetTurboDLL"
        Me.txtProjetTurboDLL.Properties.ReadOnly = True
        Me.txtProjetTurboDLL.Size = New System.Drawing.Size(424, 20)
        Me.txtProjetTurboDLL.TabIndex = 49
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl5.Location = New System.Drawing.Point(16, 60)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl5.TabIndex = 48
        Me.LabelControl5.Text = "Projet TurboDLL : "
        '
        'txtProjetSEv2
        '
        Me.txtProjetSEv2.Location = New System.Drawing.Point(128, 24)
        Me.txtProjetSEv2.Name = "txtProjetSEv2"
        Me.txtProjetSEv2.Properties.ReadOnly = True
        Me.txtProjetSEv2.Size = New System.Drawing.Size(424, 20)
        Me.txtProjetSEv2.TabIndex = 47
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.Location = New System.Drawing.Point(16, 27)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl6.TabIndex = 46
        Me.LabelControl6.Text = "Projet SEv2 : "
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(568, 21)
        Me.LabelControl1.TabIndex = 44
        Me.LabelControl1.Text = "Projet en traitement"
        '
        'lblProjet
        '
        Me.lblProjet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProjet.Location = New System.Drawing.Point(0, 0)
        Me.lblProjet.Name = "lblProjet"
        Me.lblProjet.Size = New System.Drawing.Size(0, 13)
        Me.lblProjet.TabIndex = 0
        '
        'bgwAdminLangues
        '
        Me.bgwAdminLangues.WorkerReportsProgress = True
        Me.bgwAdminLangues.WorkerSupportsCancellation = True
        '
        'FormVerifierDico
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(792, 608)
        Me.Controls.Add(Me.GroupBoxProjet)
        Me.Controls.Add(Me.GroupBoxAvancement)
        Me.Controls.Add(Me.GroupBoxInfoDico)
        Me.Controls.Add(Me.lblVerifier)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanelBas)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVerifierDico"
        Me.Text = "FormVerifierDico"
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBas.ResumeLayout(False)
        Me.PanelBas.PerformLayout()
        CType(Me.GroupBoxInfoDico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInfoDico.ResumeLayout(False)
        Me.GroupBoxInfoDico.PerformLayout()
        CType(Me.txtEmplacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxAvancement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAvancement.ResumeLayout(False)
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.GroupBoxProjet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxProjet.ResumeLayout(False)
        Me.GroupBoxProjet.PerformLayout()
        CType(Me.txtProjetBPEtew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProjetTurboDLL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProjetSEv2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVerifier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNBEntrees As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNbEntreesDico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBoxInfoDico As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodeIsoDico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeIso As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLangueDico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLangue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmplacement As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmplacement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBoxAvancement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBoxProjet As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ListViewAvancement As System.Windows.Forms.ListView
    Friend WithEvents btnPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblResumeTraitement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnVerifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblProjet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Fichier As System.Windows.Forms.ColumnHeader
    Friend WithEvents Traite As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnTermine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bgwAdminLangues As System.ComponentModel.BackgroundWorker
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProjetTurboDLL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProjetSEv2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProjetBPEtew As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
End Class
