<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAccueilAdministrationDesLangues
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAccueilAdministrationDesLangues))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.btnSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.lblVerification = New DevExpress.XtraEditors.LabelControl
        Me.btnParcourir1 = New DevExpress.XtraEditors.SimpleButton
        Me.txtRepProjetSEv2 = New DevExpress.XtraEditors.TextEdit
        Me.lblRepProjet = New DevExpress.XtraEditors.LabelControl
        Me.lblNBEntrees = New DevExpress.XtraEditors.LabelControl
        Me.btnParcourir = New DevExpress.XtraEditors.SimpleButton
        Me.txtFichierDico = New DevExpress.XtraEditors.TextEdit
        Me.lblFichierDico = New DevExpress.XtraEditors.LabelControl
        Me.lblNBEntreesDico = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeIsoDico = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeIso = New DevExpress.XtraEditors.LabelControl
        Me.lblLangueDico = New DevExpress.XtraEditors.LabelControl
        Me.lblLangue = New DevExpress.XtraEditors.LabelControl
        Me.btnParcourir2 = New DevExpress.XtraEditors.SimpleButton
        Me.txtRepProjetTurboDLL = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.btnParcourir3 = New DevExpress.XtraEditors.SimpleButton
        Me.txtRepProjetBPEtew = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepProjetSEv2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFichierDico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepProjetTurboDLL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepProjetBPEtew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.btnSuivant)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 333)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(747, 40)
        Me.Panel1.TabIndex = 59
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
        Me.LabelControl3.Size = New System.Drawing.Size(747, 3)
        Me.LabelControl3.TabIndex = 45
        '
        'btnSuivant
        '
        Me.btnSuivant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuivant.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSuivant.Location = New System.Drawing.Point(573, 8)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(72, 25)
        Me.btnSuivant.TabIndex = 0
        Me.btnSuivant.Text = "Suivant >>"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(669, 8)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 6
        Me.btnAnnuler.Text = "Annuler"
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseBackColor = True
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(175, 70)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(360, 16)
        Me.lblEnTete.TabIndex = 58
        Me.lblEnTete.Text = "Administration des langues de la Suite Entreprise v2"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(499, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 57
        Me.LogoEvreRa.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 333)
        Me.Panel2.TabIndex = 91
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 298)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 35)
        Me.PictureBox1.TabIndex = 9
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
        'lblVerification
        '
        Me.lblVerification.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblVerification.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblVerification.Appearance.Options.UseBackColor = True
        Me.lblVerification.Appearance.Options.UseForeColor = True
        Me.lblVerification.Appearance.Options.UseTextOptions = True
        Me.lblVerification.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblVerification.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblVerification.Location = New System.Drawing.Point(175, 106)
        Me.lblVerification.Name = "lblVerification"
        Me.lblVerification.Size = New System.Drawing.Size(500, 13)
        Me.lblVerification.TabIndex = 96
        Me.lblVerification.Text = "Vérification d'un dictionnaire, sélectionnez un dictionnaire et le répertoire du projet Visual Studio"
        '
        'btnParcourir1
        '
        Me.btnParcourir1.Location = New System.Drawing.Point(640, 209)
        Me.btnParcourir1.Name = "btnParcourir1"
        Me.btnParcourir1.Size = New System.Drawing.Size(80, 26)
        Me.btnParcourir1.TabIndex = 104
        Me.btnParcourir1.TabStop = False
        Me.btnParcourir1.Tag = ""
        Me.btnParcourir1.Text = "Parcourir..."
        '
        'txtRepProjetSEv2
        '
        Me.txtRepProjetSEv2.Location = New System.Drawing.Point(342, 212)
        Me.txtRepProjetSEv2.Name = "txtRepProjetSEv2"
        Me.txtRepProjetSEv2.Size = New System.Drawing.Size(292, 20)
        Me.txtRepProjetSEv2.TabIndex = 103
        Me.txtRepProjetSEv2.Tag = "4"
        '
        'lblRepProjet
        '
        Me.lblRepProjet.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRepProjet.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepProjet.Appearance.Options.UseBackColor = True
        Me.lblRepProjet.Appearance.Options.UseFont = True
        Me.lblRepProjet.Location = New System.Drawing.Point(175, 215)
        Me.lblRepProjet.Name = "lblRepProjet"
        Me.lblRepProjet.Size = New System.Drawing.Size(135, 13)
        Me.lblRepProjet.TabIndex = 102
        Me.lblRepProjet.Text = "Répertoire du projet SEv2 : *"
        '
        'lblNBEntrees
        '
        Me.lblNBEntrees.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblNBEntrees.Appearance.Options.UseBackColor = True
        Me.lblNBEntrees.Appearance.Options.UseTextOptions = True
        Me.lblNBEntrees.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblNBEntrees.Location = New System.Drawing.Point(175, 160)
        Me.lblNBEntrees.Name = "lblNBEntrees"
        Me.lblNBEntrees.Size = New System.Drawing.Size(68, 13)
        Me.lblNBEntrees.TabIndex = 100
        Me.lblNBEntrees.Text = "NB d'entrées :"
        '
        'btnParcourir
        '
        Me.btnParcourir.Location = New System.Drawing.Point(640, 131)
        Me.btnParcourir.Name = "btnParcourir"
        Me.btnParcourir.Size = New System.Drawing.Size(80, 26)
        Me.btnParcourir.TabIndex = 99
        Me.btnParcourir.TabStop = False
        Me.btnParcourir.Tag = ""
        Me.btnParcourir.Text = "Parcourir..."
        '
        'txtFichierDico
        '
        Me.txtFichierDico.Location = New System.Drawing.Point(342, 134)
        Me.txtFichierDico.Name = "txtFichierDico"
        Me.txtFichierDico.Size = New System.Drawing.Size(292, 20)
        Me.txtFichierDico.TabIndex = 98
        Me.txtFichierDico.Tag = "3"
        '
        'lblFichierDico
        '
        Me.lblFichierDico.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierDico.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFichierDico.Appearance.Options.UseBackColor = True
        Me.lblFichierDico.Appearance.Options.UseFont = True
        Me.lblFichierDico.Location = New System.Drawing.Point(175, 137)
        Me.lblFichierDico.Name = "lblFichierDico"
        Me.lblFichierDico.Size = New System.Drawing.Size(116, 13)
        Me.lblFichierDico.TabIndex = 97
        Me.lblFichierDico.Text = "Fichier du dictionnaire : *"
        '
        'lblNBEntreesDico
        '
        Me.lblNBEntreesDico.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblNBEntreesDico.Appearance.Options.UseBackColor = True
        Me.lblNBEntreesDico.Appearance.Options.UseTextOptions = True
        Me.lblNBEntreesDico.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblNBEntreesDico.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblNBEntreesDico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNBEntreesDico.Location = New System.Drawing.Point(249, 160)
        Me.lblNBEntreesDico.Name = "lblNBEntreesDico"
        Me.lblNBEntreesDico.Size = New System.Drawing.Size(166, 20)
        Me.lblNBEntreesDico.TabIndex = 101
        '
        'lblCodeIsoDico
        '
        Me.lblCodeIsoDico.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeIsoDico.Appearance.Options.UseBackColor = True
        Me.lblCodeIsoDico.Appearance.Options.UseTextOptions = True
        Me.lblCodeIsoDico.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCodeIsoDico.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeIsoDico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodeIsoDico.Location = New System.Drawing.Point(249, 186)
        Me.lblCodeIsoDico.Name = "lblCodeIsoDico"
        Me.lblCodeIsoDico.Size = New System.Drawing.Size(426, 20)
        Me.lblCodeIsoDico.TabIndex = 108
        '
        'lblCodeIso
        '
        Me.lblCodeIso.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeIso.Appearance.Options.UseBackColor = True
        Me.lblCodeIso.Appearance.Options.UseTextOptions = True
        Me.lblCodeIso.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCodeIso.Location = New System.Drawing.Point(175, 186)
        Me.lblCodeIso.Name = "lblCodeIso"
        Me.lblCodeIso.Size = New System.Drawing.Size(53, 13)
        Me.lblCodeIso.TabIndex = 107
        Me.lblCodeIso.Text = "Code ISO : "
        '
        'lblLangueDico
        '
        Me.lblLangueDico.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblLangueDico.Appearance.Options.UseBackColor = True
        Me.lblLangueDico.Appearance.Options.UseTextOptions = True
        Me.lblLangueDico.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblLangueDico.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblLangueDico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblLangueDico.Location = New System.Drawing.Point(472, 160)
        Me.lblLangueDico.Name = "lblLangueDico"
        Me.lblLangueDico.Size = New System.Drawing.Size(203, 20)
        Me.lblLangueDico.TabIndex = 106
        '
        'lblLangue
        '
        Me.lblLangue.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblLangue.Appearance.Options.UseBackColor = True
        Me.lblLangue.Appearance.Options.UseTextOptions = True
        Me.lblLangue.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblLangue.Location = New System.Drawing.Point(421, 160)
        Me.lblLangue.Name = "lblLangue"
        Me.lblLangue.Size = New System.Drawing.Size(42, 13)
        Me.lblLangue.TabIndex = 105
        Me.lblLangue.Text = "Langue : "
        '
        'btnParcourir2
        '
        Me.btnParcourir2.Location = New System.Drawing.Point(640, 247)
        Me.btnParcourir2.Name = "btnParcourir2"
        Me.btnParcourir2.Size = New System.Drawing.Size(80, 26)
        Me.btnParcourir2.TabIndex = 111
        Me.btnParcourir2.TabStop = False
        Me.btnParcourir2.Tag = ""
        Me.btnParcourir2.Text = "Parcourir..."
        '
        'txtRepProjetTurboDLL
        '
        Me.txtRepProjetTurboDLL.Location = New System.Drawing.Point(342, 250)
        Me.txtRepProjetTurboDLL.Name = "txtRepProjetTurboDLL"
        Me.txtRepProjetTurboDLL.Size = New System.Drawing.Size(292, 20)
        Me.txtRepProjetTurboDLL.TabIndex = 110
        Me.txtRepProjetTurboDLL.Tag = "4"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(175, 253)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl1.TabIndex = 109
        Me.LabelControl1.Text = "Répertoire du projet TurboDLL : *"
        '
        'btnParcourir3
        '
        Me.btnParcourir3.Location = New System.Drawing.Point(640, 286)
        Me.btnParcourir3.Name = "btnParcourir3"
        Me.btnParcourir3.Size = New System.Drawing.Size(80, 26)
        Me.btnParcourir3.TabIndex = 114
        Me.btnParcourir3.TabStop = False
        Me.btnParcourir3.Tag = ""
        Me.btnParcourir3.Text = "Parcourir..."
        '
        'txtRepProjetBPEtew
        '
        Me.txtRepProjetBPEtew.Location = New System.Drawing.Point(342, 289)
        Me.txtRepProjetBPEtew.Name = "txtRepProjetBPEtew"
        Me.txtRepProjetBPEtew.Size = New System.Drawing.Size(292, 20)
        Me.txtRepProjetBPEtew.TabIndex = 113
        Me.txtRepProjetBPEtew.Tag = "4"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(175, 292)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(147, 13)
        Me.LabelControl2.TabIndex = 112
        Me.LabelControl2.Text = "Répertoire du projet BPEtew : *"
        '
        'FormAccueilAdministrationDesLangues
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(747, 373)
        Me.Controls.Add(Me.btnParcourir3)
        Me.Controls.Add(Me.txtRepProjetBPEtew)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.btnParcourir2)
        Me.Controls.Add(Me.txtRepProjetTurboDLL)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lblCodeIsoDico)
        Me.Controls.Add(Me.lblCodeIso)
        Me.Controls.Add(Me.lblLangueDico)
        Me.Controls.Add(Me.lblLangue)
        Me.Controls.Add(Me.btnParcourir1)
        Me.Controls.Add(Me.txtRepProjetSEv2)
        Me.Controls.Add(Me.lblRepProjet)
        Me.Controls.Add(Me.lblNBEntrees)
        Me.Controls.Add(Me.btnParcourir)
        Me.Controls.Add(Me.txtFichierDico)
        Me.Controls.Add(Me.lblFichierDico)
        Me.Controls.Add(Me.lblNBEntreesDico)
        Me.Controls.Add(Me.lblVerification)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAccueilAdministrationDesLangues"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2 : Administration des langues."
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepProjetSEv2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFichierDico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepProjetTurboDLL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepProjetBPEtew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVerification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRepProjetSEv2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRepProjet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeIsoDico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeIso As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLangueDico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLangue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnParcourir1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnParcourir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtFichierDico As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFichierDico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNBEntrees As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNBEntreesDico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnParcourir2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRepProjetTurboDLL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnParcourir3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRepProjetBPEtew As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
End Class
