Partial Class FormConversionGEE
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConversionGEE))
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.btnAide = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnApropos = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.pbGroupe = New System.Windows.Forms.PictureBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.gcSociete = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtNO_EMETTEUR2 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_SOCIETE2 = New DevExpress.XtraEditors.TextEdit
        Me.txtNO_EMETTEUR1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOCIETE2 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_SOCIETE1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOCIETE1 = New DevExpress.XtraEditors.TextEdit
        Me.gcPrelevement = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.txtREPERE_DEST2 = New DevExpress.XtraEditors.TextEdit
        Me.txtREPERE_DEST1 = New DevExpress.XtraEditors.TextEdit
        Me.txtPREL2 = New DevExpress.XtraEditors.TextEdit
        Me.txtPREL1 = New DevExpress.XtraEditors.TextEdit
        Me.txtREMISE_PREL2 = New DevExpress.XtraEditors.TextEdit
        Me.txtREMISE_PREL1 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_DEST2 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_DEST1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOC_DEST2 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOC_DEST1 = New DevExpress.XtraEditors.TextEdit
        Me.txtDEST2 = New DevExpress.XtraEditors.TextEdit
        Me.txtDEST1 = New DevExpress.XtraEditors.TextEdit
        Me.gcReleve = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.txtECRITURE2 = New DevExpress.XtraEditors.TextEdit
        Me.txtECRITURE1 = New DevExpress.XtraEditors.TextEdit
        Me.txtREL2 = New DevExpress.XtraEditors.TextEdit
        Me.txtREL1 = New DevExpress.XtraEditors.TextEdit
        Me.gcPortefeuille = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtEFFET2 = New DevExpress.XtraEditors.TextEdit
        Me.txtEFFET1 = New DevExpress.XtraEditors.TextEdit
        Me.txtREMISE_EFFET2 = New DevExpress.XtraEditors.TextEdit
        Me.txtREMISE_EFFET1 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_CLIENT2 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_CLIENT1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOC_CLIENT2 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOC_CLIENT1 = New DevExpress.XtraEditors.TextEdit
        Me.txtCLIENT2 = New DevExpress.XtraEditors.TextEdit
        Me.txtCLIENT1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.gcVirement = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.txtREPERE_BENEF2 = New DevExpress.XtraEditors.TextEdit
        Me.txtREPERE_BENEF1 = New DevExpress.XtraEditors.TextEdit
        Me.txtVIREMENT2 = New DevExpress.XtraEditors.TextEdit
        Me.txtVIREMENT1 = New DevExpress.XtraEditors.TextEdit
        Me.txtREMISE_VIREMENT2 = New DevExpress.XtraEditors.TextEdit
        Me.txtREMISE_VIREMENT1 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_BENEF2 = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM_BENEF1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOC_BENEF2 = New DevExpress.XtraEditors.TextEdit
        Me.txtSOC_BENEF1 = New DevExpress.XtraEditors.TextEdit
        Me.txtBENEF2 = New DevExpress.XtraEditors.TextEdit
        Me.txtBENEF1 = New DevExpress.XtraEditors.TextEdit
        Me.gcTransmission = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.txtRELANCE2 = New DevExpress.XtraEditors.TextEdit
        Me.txtRELANCE1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSCE_OPE2 = New DevExpress.XtraEditors.TextEdit
        Me.txtSCE_OPE1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSCENARIO2 = New DevExpress.XtraEditors.TextEdit
        Me.txtSCENARIO1 = New DevExpress.XtraEditors.TextEdit
        Me.txtOPERATION2 = New DevExpress.XtraEditors.TextEdit
        Me.txtOPERATION1 = New DevExpress.XtraEditors.TextEdit
        Me.txtSERVEUR2 = New DevExpress.XtraEditors.TextEdit
        Me.txtSERVEUR1 = New DevExpress.XtraEditors.TextEdit
        Me.pbcConvBase = New DevExpress.XtraEditors.ProgressBarControl
        Me.bgwConversion = New System.ComponentModel.BackgroundWorker
        Me.lblTacheEffectuee = New DevExpress.XtraEditors.LabelControl
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSociete.SuspendLayout()
        CType(Me.txtNO_EMETTEUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_SOCIETE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNO_EMETTEUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOCIETE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_SOCIETE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOCIETE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPrelevement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPrelevement.SuspendLayout()
        CType(Me.txtREPERE_DEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREPERE_DEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPREL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPREL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_PREL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_PREL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_DEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_DEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_DEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_DEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcReleve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReleve.SuspendLayout()
        CType(Me.txtECRITURE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtECRITURE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPortefeuille, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPortefeuille.SuspendLayout()
        CType(Me.txtEFFET2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEFFET1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_EFFET2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_EFFET1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCLIENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCLIENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcVirement.SuspendLayout()
        CType(Me.txtREPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcTransmission.SuspendLayout()
        CType(Me.txtRELANCE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRELANCE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCE_OPE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCE_OPE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCENARIO2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCENARIO1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOPERATION2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOPERATION1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSERVEUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSERVEUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbcConvBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseBackColor = True
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Appearance.Options.UseTextOptions = True
        Me.lblEnTete.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEnTete.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblEnTete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblEnTete.Location = New System.Drawing.Point(134, 16)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(484, 52)
        Me.lblEnTete.TabIndex = 121
        Me.lblEnTete.Text = "Conversion des bases de données de la Gamme Entreprise Euro"
        '
        'btnAide
        '
        Me.btnAide.Image = CType(resources.GetObject("btnAide.Image"), System.Drawing.Image)
        Me.btnAide.Location = New System.Drawing.Point(136, 7)
        Me.btnAide.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.btnAide.Name = "btnAide"
        Me.HelpProvider1.SetShowHelp(Me.btnAide, False)
        Me.btnAide.Size = New System.Drawing.Size(34, 29)
        Me.btnAide.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.btnAide)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnApropos)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 614)
        Me.Panel1.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(872, 43)
        Me.Panel1.TabIndex = 123
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'btnApropos
        '
        Me.btnApropos.Location = New System.Drawing.Point(174, 7)
        Me.btnApropos.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.btnApropos.Name = "btnApropos"
        Me.btnApropos.Size = New System.Drawing.Size(75, 29)
        Me.btnApropos.TabIndex = 7
        Me.btnApropos.Text = "A propos.."
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Enabled = False
        Me.btnQuitter.Location = New System.Drawing.Point(786, 7)
        Me.btnQuitter.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(64, 29)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Controls.Add(Me.pbGroupe)
        Me.Panel2.Controls.Add(Me.lblEnTete)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(872, 112)
        Me.Panel2.TabIndex = 127
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.BackColor = System.Drawing.Color.Transparent
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(624, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 119
        Me.pbGroupe.TabStop = False
        '
        'pbLogo
        '
        Me.pbLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbLogo.Image = CType(resources.GetObject("pbLogo.Image"), System.Drawing.Image)
        Me.pbLogo.Location = New System.Drawing.Point(24, 0)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(104, 112)
        Me.pbLogo.TabIndex = 4
        Me.pbLogo.TabStop = False
        '
        'gcSociete
        '
        Me.gcSociete.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcSociete.Appearance.Options.UseBorderColor = True
        Me.gcSociete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcSociete.Controls.Add(Me.LabelControl7)
        Me.gcSociete.Controls.Add(Me.LabelControl6)
        Me.gcSociete.Controls.Add(Me.LabelControl5)
        Me.gcSociete.Controls.Add(Me.txtNO_EMETTEUR2)
        Me.gcSociete.Controls.Add(Me.txtDOM_SOCIETE2)
        Me.gcSociete.Controls.Add(Me.txtNO_EMETTEUR1)
        Me.gcSociete.Controls.Add(Me.txtSOCIETE2)
        Me.gcSociete.Controls.Add(Me.txtDOM_SOCIETE1)
        Me.gcSociete.Controls.Add(Me.txtSOCIETE1)
        Me.gcSociete.Location = New System.Drawing.Point(24, 118)
        Me.gcSociete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcSociete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcSociete.Name = "gcSociete"
        Me.gcSociete.Size = New System.Drawing.Size(394, 100)
        Me.gcSociete.TabIndex = 128
        Me.gcSociete.Text = "Société"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(33, 78)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl7.TabIndex = 140
        Me.LabelControl7.Text = "N° Emeteur :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(33, 52)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl6.TabIndex = 139
        Me.LabelControl6.Text = "Compte(s) :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(33, 26)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl5.TabIndex = 138
        Me.LabelControl5.Text = "Société(s) :"
        '
        'txtNO_EMETTEUR2
        '
        Me.txtNO_EMETTEUR2.Location = New System.Drawing.Point(270, 75)
        Me.txtNO_EMETTEUR2.Name = "txtNO_EMETTEUR2"
        Me.txtNO_EMETTEUR2.Properties.ReadOnly = True
        Me.txtNO_EMETTEUR2.Size = New System.Drawing.Size(100, 20)
        Me.txtNO_EMETTEUR2.TabIndex = 137
        '
        'txtDOM_SOCIETE2
        '
        Me.txtDOM_SOCIETE2.Location = New System.Drawing.Point(270, 49)
        Me.txtDOM_SOCIETE2.Name = "txtDOM_SOCIETE2"
        Me.txtDOM_SOCIETE2.Properties.ReadOnly = True
        Me.txtDOM_SOCIETE2.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_SOCIETE2.TabIndex = 137
        '
        'txtNO_EMETTEUR1
        '
        Me.txtNO_EMETTEUR1.Location = New System.Drawing.Point(122, 75)
        Me.txtNO_EMETTEUR1.Name = "txtNO_EMETTEUR1"
        Me.txtNO_EMETTEUR1.Properties.ReadOnly = True
        Me.txtNO_EMETTEUR1.Size = New System.Drawing.Size(100, 20)
        Me.txtNO_EMETTEUR1.TabIndex = 136
        '
        'txtSOCIETE2
        '
        Me.txtSOCIETE2.Location = New System.Drawing.Point(270, 23)
        Me.txtSOCIETE2.Name = "txtSOCIETE2"
        Me.txtSOCIETE2.Properties.ReadOnly = True
        Me.txtSOCIETE2.Size = New System.Drawing.Size(100, 20)
        Me.txtSOCIETE2.TabIndex = 1
        '
        'txtDOM_SOCIETE1
        '
        Me.txtDOM_SOCIETE1.Location = New System.Drawing.Point(122, 49)
        Me.txtDOM_SOCIETE1.Name = "txtDOM_SOCIETE1"
        Me.txtDOM_SOCIETE1.Properties.ReadOnly = True
        Me.txtDOM_SOCIETE1.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_SOCIETE1.TabIndex = 136
        '
        'txtSOCIETE1
        '
        Me.txtSOCIETE1.Location = New System.Drawing.Point(122, 23)
        Me.txtSOCIETE1.Name = "txtSOCIETE1"
        Me.txtSOCIETE1.Properties.ReadOnly = True
        Me.txtSOCIETE1.Size = New System.Drawing.Size(100, 20)
        Me.txtSOCIETE1.TabIndex = 0
        '
        'gcPrelevement
        '
        Me.gcPrelevement.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcPrelevement.Appearance.Options.UseBorderColor = True
        Me.gcPrelevement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcPrelevement.Controls.Add(Me.LabelControl18)
        Me.gcPrelevement.Controls.Add(Me.LabelControl13)
        Me.gcPrelevement.Controls.Add(Me.LabelControl14)
        Me.gcPrelevement.Controls.Add(Me.LabelControl15)
        Me.gcPrelevement.Controls.Add(Me.LabelControl16)
        Me.gcPrelevement.Controls.Add(Me.LabelControl17)
        Me.gcPrelevement.Controls.Add(Me.txtREPERE_DEST2)
        Me.gcPrelevement.Controls.Add(Me.txtREPERE_DEST1)
        Me.gcPrelevement.Controls.Add(Me.txtPREL2)
        Me.gcPrelevement.Controls.Add(Me.txtPREL1)
        Me.gcPrelevement.Controls.Add(Me.txtREMISE_PREL2)
        Me.gcPrelevement.Controls.Add(Me.txtREMISE_PREL1)
        Me.gcPrelevement.Controls.Add(Me.txtDOM_DEST2)
        Me.gcPrelevement.Controls.Add(Me.txtDOM_DEST1)
        Me.gcPrelevement.Controls.Add(Me.txtSOC_DEST2)
        Me.gcPrelevement.Controls.Add(Me.txtSOC_DEST1)
        Me.gcPrelevement.Controls.Add(Me.txtDEST2)
        Me.gcPrelevement.Controls.Add(Me.txtDEST1)
        Me.gcPrelevement.Location = New System.Drawing.Point(24, 378)
        Me.gcPrelevement.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcPrelevement.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcPrelevement.Name = "gcPrelevement"
        Me.gcPrelevement.Size = New System.Drawing.Size(394, 178)
        Me.gcPrelevement.TabIndex = 129
        Me.gcPrelevement.Text = "Prélèvement"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(33, 155)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl18.TabIndex = 165
        Me.LabelControl18.Text = "Repère(s) :"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(33, 129)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl13.TabIndex = 164
        Me.LabelControl13.Text = "Prélèvement(s) :"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(33, 103)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl14.TabIndex = 163
        Me.LabelControl14.Text = "Remise(s) :"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(33, 77)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl15.TabIndex = 162
        Me.LabelControl15.Text = "Compte(s) :"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(33, 51)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl16.TabIndex = 161
        Me.LabelControl16.Text = "Société(s) :"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(33, 25)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl17.TabIndex = 160
        Me.LabelControl17.Text = "Destinataire(s) :"
        '
        'txtREPERE_DEST2
        '
        Me.txtREPERE_DEST2.Location = New System.Drawing.Point(270, 152)
        Me.txtREPERE_DEST2.Name = "txtREPERE_DEST2"
        Me.txtREPERE_DEST2.Properties.ReadOnly = True
        Me.txtREPERE_DEST2.Size = New System.Drawing.Size(100, 20)
        Me.txtREPERE_DEST2.TabIndex = 159
        '
        'txtREPERE_DEST1
        '
        Me.txtREPERE_DEST1.Location = New System.Drawing.Point(122, 152)
        Me.txtREPERE_DEST1.Name = "txtREPERE_DEST1"
        Me.txtREPERE_DEST1.Properties.ReadOnly = True
        Me.txtREPERE_DEST1.Size = New System.Drawing.Size(100, 20)
        Me.txtREPERE_DEST1.TabIndex = 158
        '
        'txtPREL2
        '
        Me.txtPREL2.Location = New System.Drawing.Point(270, 126)
        Me.txtPREL2.Name = "txtPREL2"
        Me.txtPREL2.Properties.ReadOnly = True
        Me.txtPREL2.Size = New System.Drawing.Size(100, 20)
        Me.txtPREL2.TabIndex = 157
        '
        'txtPREL1
        '
        Me.txtPREL1.Location = New System.Drawing.Point(122, 126)
        Me.txtPREL1.Name = "txtPREL1"
        Me.txtPREL1.Properties.ReadOnly = True
        Me.txtPREL1.Size = New System.Drawing.Size(100, 20)
        Me.txtPREL1.TabIndex = 156
        '
        'txtREMISE_PREL2
        '
        Me.txtREMISE_PREL2.Location = New System.Drawing.Point(270, 100)
        Me.txtREMISE_PREL2.Name = "txtREMISE_PREL2"
        Me.txtREMISE_PREL2.Properties.ReadOnly = True
        Me.txtREMISE_PREL2.Size = New System.Drawing.Size(100, 20)
        Me.txtREMISE_PREL2.TabIndex = 155
        '
        'txtREMISE_PREL1
        '
        Me.txtREMISE_PREL1.Location = New System.Drawing.Point(122, 100)
        Me.txtREMISE_PREL1.Name = "txtREMISE_PREL1"
        Me.txtREMISE_PREL1.Properties.ReadOnly = True
        Me.txtREMISE_PREL1.Size = New System.Drawing.Size(100, 20)
        Me.txtREMISE_PREL1.TabIndex = 154
        '
        'txtDOM_DEST2
        '
        Me.txtDOM_DEST2.Location = New System.Drawing.Point(270, 74)
        Me.txtDOM_DEST2.Name = "txtDOM_DEST2"
        Me.txtDOM_DEST2.Properties.ReadOnly = True
        Me.txtDOM_DEST2.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_DEST2.TabIndex = 153
        '
        'txtDOM_DEST1
        '
        Me.txtDOM_DEST1.Location = New System.Drawing.Point(122, 74)
        Me.txtDOM_DEST1.Name = "txtDOM_DEST1"
        Me.txtDOM_DEST1.Properties.ReadOnly = True
        Me.txtDOM_DEST1.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_DEST1.TabIndex = 152
        '
        'txtSOC_DEST2
        '
        Me.txtSOC_DEST2.Location = New System.Drawing.Point(270, 48)
        Me.txtSOC_DEST2.Name = "txtSOC_DEST2"
        Me.txtSOC_DEST2.Properties.ReadOnly = True
        Me.txtSOC_DEST2.Size = New System.Drawing.Size(100, 20)
        Me.txtSOC_DEST2.TabIndex = 151
        '
        'txtSOC_DEST1
        '
        Me.txtSOC_DEST1.Location = New System.Drawing.Point(122, 48)
        Me.txtSOC_DEST1.Name = "txtSOC_DEST1"
        Me.txtSOC_DEST1.Properties.ReadOnly = True
        Me.txtSOC_DEST1.Size = New System.Drawing.Size(100, 20)
        Me.txtSOC_DEST1.TabIndex = 150
        '
        'txtDEST2
        '
        Me.txtDEST2.Location = New System.Drawing.Point(270, 22)
        Me.txtDEST2.Name = "txtDEST2"
        Me.txtDEST2.Properties.ReadOnly = True
        Me.txtDEST2.Size = New System.Drawing.Size(100, 20)
        Me.txtDEST2.TabIndex = 149
        '
        'txtDEST1
        '
        Me.txtDEST1.Location = New System.Drawing.Point(122, 22)
        Me.txtDEST1.Name = "txtDEST1"
        Me.txtDEST1.Properties.ReadOnly = True
        Me.txtDEST1.Size = New System.Drawing.Size(100, 20)
        Me.txtDEST1.TabIndex = 148
        '
        'gcReleve
        '
        Me.gcReleve.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcReleve.Appearance.Options.UseBorderColor = True
        Me.gcReleve.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcReleve.Controls.Add(Me.LabelControl25)
        Me.gcReleve.Controls.Add(Me.LabelControl26)
        Me.gcReleve.Controls.Add(Me.txtECRITURE2)
        Me.gcReleve.Controls.Add(Me.txtECRITURE1)
        Me.gcReleve.Controls.Add(Me.txtREL2)
        Me.gcReleve.Controls.Add(Me.txtREL1)
        Me.gcReleve.Location = New System.Drawing.Point(457, 300)
        Me.gcReleve.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcReleve.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcReleve.Name = "gcReleve"
        Me.gcReleve.Size = New System.Drawing.Size(394, 74)
        Me.gcReleve.TabIndex = 131
        Me.gcReleve.Text = "Relevé"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(33, 52)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl25.TabIndex = 171
        Me.LabelControl25.Text = "Ecriture(s) :"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(33, 26)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl26.TabIndex = 170
        Me.LabelControl26.Text = "Relevé(s) :"
        '
        'txtECRITURE2
        '
        Me.txtECRITURE2.Location = New System.Drawing.Point(270, 49)
        Me.txtECRITURE2.Name = "txtECRITURE2"
        Me.txtECRITURE2.Properties.ReadOnly = True
        Me.txtECRITURE2.Size = New System.Drawing.Size(100, 20)
        Me.txtECRITURE2.TabIndex = 169
        '
        'txtECRITURE1
        '
        Me.txtECRITURE1.Location = New System.Drawing.Point(122, 49)
        Me.txtECRITURE1.Name = "txtECRITURE1"
        Me.txtECRITURE1.Properties.ReadOnly = True
        Me.txtECRITURE1.Size = New System.Drawing.Size(100, 20)
        Me.txtECRITURE1.TabIndex = 168
        '
        'txtREL2
        '
        Me.txtREL2.Location = New System.Drawing.Point(270, 23)
        Me.txtREL2.Name = "txtREL2"
        Me.txtREL2.Properties.ReadOnly = True
        Me.txtREL2.Size = New System.Drawing.Size(100, 20)
        Me.txtREL2.TabIndex = 167
        '
        'txtREL1
        '
        Me.txtREL1.Location = New System.Drawing.Point(122, 23)
        Me.txtREL1.Name = "txtREL1"
        Me.txtREL1.Properties.ReadOnly = True
        Me.txtREL1.Size = New System.Drawing.Size(100, 20)
        Me.txtREL1.TabIndex = 166
        '
        'gcPortefeuille
        '
        Me.gcPortefeuille.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcPortefeuille.Appearance.Options.UseBorderColor = True
        Me.gcPortefeuille.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcPortefeuille.Controls.Add(Me.LabelControl11)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl12)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl8)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl9)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl10)
        Me.gcPortefeuille.Controls.Add(Me.txtEFFET2)
        Me.gcPortefeuille.Controls.Add(Me.txtEFFET1)
        Me.gcPortefeuille.Controls.Add(Me.txtREMISE_EFFET2)
        Me.gcPortefeuille.Controls.Add(Me.txtREMISE_EFFET1)
        Me.gcPortefeuille.Controls.Add(Me.txtDOM_CLIENT2)
        Me.gcPortefeuille.Controls.Add(Me.txtDOM_CLIENT1)
        Me.gcPortefeuille.Controls.Add(Me.txtSOC_CLIENT2)
        Me.gcPortefeuille.Controls.Add(Me.txtSOC_CLIENT1)
        Me.gcPortefeuille.Controls.Add(Me.txtCLIENT2)
        Me.gcPortefeuille.Controls.Add(Me.txtCLIENT1)
        Me.gcPortefeuille.Location = New System.Drawing.Point(24, 222)
        Me.gcPortefeuille.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcPortefeuille.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcPortefeuille.Name = "gcPortefeuille"
        Me.gcPortefeuille.Size = New System.Drawing.Size(394, 152)
        Me.gcPortefeuille.TabIndex = 129
        Me.gcPortefeuille.Text = "Portefeuille"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(33, 130)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl11.TabIndex = 152
        Me.LabelControl11.Text = "Effet(s) :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(33, 104)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl12.TabIndex = 151
        Me.LabelControl12.Text = "Remise(s) :"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(33, 78)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl8.TabIndex = 150
        Me.LabelControl8.Text = "Compte(s) :"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(33, 52)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl9.TabIndex = 149
        Me.LabelControl9.Text = "Société(s) :"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(33, 26)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl10.TabIndex = 148
        Me.LabelControl10.Text = "Client(s) :"
        '
        'txtEFFET2
        '
        Me.txtEFFET2.Location = New System.Drawing.Point(270, 127)
        Me.txtEFFET2.Name = "txtEFFET2"
        Me.txtEFFET2.Properties.ReadOnly = True
        Me.txtEFFET2.Size = New System.Drawing.Size(100, 20)
        Me.txtEFFET2.TabIndex = 147
        '
        'txtEFFET1
        '
        Me.txtEFFET1.Location = New System.Drawing.Point(122, 127)
        Me.txtEFFET1.Name = "txtEFFET1"
        Me.txtEFFET1.Properties.ReadOnly = True
        Me.txtEFFET1.Size = New System.Drawing.Size(100, 20)
        Me.txtEFFET1.TabIndex = 146
        '
        'txtREMISE_EFFET2
        '
        Me.txtREMISE_EFFET2.Location = New System.Drawing.Point(270, 101)
        Me.txtREMISE_EFFET2.Name = "txtREMISE_EFFET2"
        Me.txtREMISE_EFFET2.Properties.ReadOnly = True
        Me.txtREMISE_EFFET2.Size = New System.Drawing.Size(100, 20)
        Me.txtREMISE_EFFET2.TabIndex = 145
        '
        'txtREMISE_EFFET1
        '
        Me.txtREMISE_EFFET1.Location = New System.Drawing.Point(122, 101)
        Me.txtREMISE_EFFET1.Name = "txtREMISE_EFFET1"
        Me.txtREMISE_EFFET1.Properties.ReadOnly = True
        Me.txtREMISE_EFFET1.Size = New System.Drawing.Size(100, 20)
        Me.txtREMISE_EFFET1.TabIndex = 144
        '
        'txtDOM_CLIENT2
        '
        Me.txtDOM_CLIENT2.Location = New System.Drawing.Point(270, 75)
        Me.txtDOM_CLIENT2.Name = "txtDOM_CLIENT2"
        Me.txtDOM_CLIENT2.Properties.ReadOnly = True
        Me.txtDOM_CLIENT2.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_CLIENT2.TabIndex = 143
        '
        'txtDOM_CLIENT1
        '
        Me.txtDOM_CLIENT1.Location = New System.Drawing.Point(122, 75)
        Me.txtDOM_CLIENT1.Name = "txtDOM_CLIENT1"
        Me.txtDOM_CLIENT1.Properties.ReadOnly = True
        Me.txtDOM_CLIENT1.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_CLIENT1.TabIndex = 142
        '
        'txtSOC_CLIENT2
        '
        Me.txtSOC_CLIENT2.Location = New System.Drawing.Point(270, 49)
        Me.txtSOC_CLIENT2.Name = "txtSOC_CLIENT2"
        Me.txtSOC_CLIENT2.Properties.ReadOnly = True
        Me.txtSOC_CLIENT2.Size = New System.Drawing.Size(100, 20)
        Me.txtSOC_CLIENT2.TabIndex = 141
        '
        'txtSOC_CLIENT1
        '
        Me.txtSOC_CLIENT1.Location = New System.Drawing.Point(122, 49)
        Me.txtSOC_CLIENT1.Name = "txtSOC_CLIENT1"
        Me.txtSOC_CLIENT1.Properties.ReadOnly = True
        Me.txtSOC_CLIENT1.Size = New System.Drawing.Size(100, 20)
        Me.txtSOC_CLIENT1.TabIndex = 140
        '
        'txtCLIENT2
        '
        Me.txtCLIENT2.Location = New System.Drawing.Point(270, 23)
        Me.txtCLIENT2.Name = "txtCLIENT2"
        Me.txtCLIENT2.Properties.ReadOnly = True
        Me.txtCLIENT2.Size = New System.Drawing.Size(100, 20)
        Me.txtCLIENT2.TabIndex = 139
        '
        'txtCLIENT1
        '
        Me.txtCLIENT1.Location = New System.Drawing.Point(122, 23)
        Me.txtCLIENT1.Name = "txtCLIENT1"
        Me.txtCLIENT1.Properties.ReadOnly = True
        Me.txtCLIENT1.Size = New System.Drawing.Size(100, 20)
        Me.txtCLIENT1.TabIndex = 138
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(146, 113)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl1.TabIndex = 132
        Me.LabelControl1.Text = "Anciennes bases"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(294, 113)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl2.TabIndex = 133
        Me.LabelControl2.Text = "Nouvelles bases"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(727, 113)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl3.TabIndex = 135
        Me.LabelControl3.Text = "Nouvelles bases"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(579, 113)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl4.TabIndex = 134
        Me.LabelControl4.Text = "Anciennes bases"
        '
        'gcVirement
        '
        Me.gcVirement.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcVirement.Appearance.Options.UseBorderColor = True
        Me.gcVirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcVirement.Controls.Add(Me.LabelControl19)
        Me.gcVirement.Controls.Add(Me.LabelControl20)
        Me.gcVirement.Controls.Add(Me.LabelControl21)
        Me.gcVirement.Controls.Add(Me.LabelControl22)
        Me.gcVirement.Controls.Add(Me.LabelControl23)
        Me.gcVirement.Controls.Add(Me.LabelControl24)
        Me.gcVirement.Controls.Add(Me.txtREPERE_BENEF2)
        Me.gcVirement.Controls.Add(Me.txtREPERE_BENEF1)
        Me.gcVirement.Controls.Add(Me.txtVIREMENT2)
        Me.gcVirement.Controls.Add(Me.txtVIREMENT1)
        Me.gcVirement.Controls.Add(Me.txtREMISE_VIREMENT2)
        Me.gcVirement.Controls.Add(Me.txtREMISE_VIREMENT1)
        Me.gcVirement.Controls.Add(Me.txtDOM_BENEF2)
        Me.gcVirement.Controls.Add(Me.txtDOM_BENEF1)
        Me.gcVirement.Controls.Add(Me.txtSOC_BENEF2)
        Me.gcVirement.Controls.Add(Me.txtSOC_BENEF1)
        Me.gcVirement.Controls.Add(Me.txtBENEF2)
        Me.gcVirement.Controls.Add(Me.txtBENEF1)
        Me.gcVirement.Location = New System.Drawing.Point(457, 118)
        Me.gcVirement.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcVirement.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcVirement.Name = "gcVirement"
        Me.gcVirement.Size = New System.Drawing.Size(394, 178)
        Me.gcVirement.TabIndex = 136
        Me.gcVirement.Text = "Virement"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(33, 156)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl19.TabIndex = 165
        Me.LabelControl19.Text = "Repère(s) :"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(33, 130)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl20.TabIndex = 164
        Me.LabelControl20.Text = "Virement(s) :"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(33, 104)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl21.TabIndex = 163
        Me.LabelControl21.Text = "Remise(s) :"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(33, 78)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl22.TabIndex = 162
        Me.LabelControl22.Text = "Compte(s) :"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(33, 52)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl23.TabIndex = 161
        Me.LabelControl23.Text = "Société(s) :"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(33, 26)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl24.TabIndex = 160
        Me.LabelControl24.Text = "Bénéficiaire(s) :"
        '
        'txtREPERE_BENEF2
        '
        Me.txtREPERE_BENEF2.Location = New System.Drawing.Point(270, 153)
        Me.txtREPERE_BENEF2.Name = "txtREPERE_BENEF2"
        Me.txtREPERE_BENEF2.Properties.ReadOnly = True
        Me.txtREPERE_BENEF2.Size = New System.Drawing.Size(100, 20)
        Me.txtREPERE_BENEF2.TabIndex = 159
        '
        'txtREPERE_BENEF1
        '
        Me.txtREPERE_BENEF1.Location = New System.Drawing.Point(122, 153)
        Me.txtREPERE_BENEF1.Name = "txtREPERE_BENEF1"
        Me.txtREPERE_BENEF1.Properties.ReadOnly = True
        Me.txtREPERE_BENEF1.Size = New System.Drawing.Size(100, 20)
        Me.txtREPERE_BENEF1.TabIndex = 158
        '
        'txtVIREMENT2
        '
        Me.txtVIREMENT2.Location = New System.Drawing.Point(270, 127)
        Me.txtVIREMENT2.Name = "txtVIREMENT2"
        Me.txtVIREMENT2.Properties.ReadOnly = True
        Me.txtVIREMENT2.Size = New System.Drawing.Size(100, 20)
        Me.txtVIREMENT2.TabIndex = 157
        '
        'txtVIREMENT1
        '
        Me.txtVIREMENT1.Location = New System.Drawing.Point(122, 127)
        Me.txtVIREMENT1.Name = "txtVIREMENT1"
        Me.txtVIREMENT1.Properties.ReadOnly = True
        Me.txtVIREMENT1.Size = New System.Drawing.Size(100, 20)
        Me.txtVIREMENT1.TabIndex = 156
        '
        'txtREMISE_VIREMENT2
        '
        Me.txtREMISE_VIREMENT2.Location = New System.Drawing.Point(270, 101)
        Me.txtREMISE_VIREMENT2.Name = "txtREMISE_VIREMENT2"
        Me.txtREMISE_VIREMENT2.Properties.ReadOnly = True
        Me.txtREMISE_VIREMENT2.Size = New System.Drawing.Size(100, 20)
        Me.txtREMISE_VIREMENT2.TabIndex = 155
        '
        'txtREMISE_VIREMENT1
        '
        Me.txtREMISE_VIREMENT1.Location = New System.Drawing.Point(122, 101)
        Me.txtREMISE_VIREMENT1.Name = "txtREMISE_VIREMENT1"
        Me.txtREMISE_VIREMENT1.Properties.ReadOnly = True
        Me.txtREMISE_VIREMENT1.Size = New System.Drawing.Size(100, 20)
        Me.txtREMISE_VIREMENT1.TabIndex = 154
        '
        'txtDOM_BENEF2
        '
        Me.txtDOM_BENEF2.Location = New System.Drawing.Point(270, 75)
        Me.txtDOM_BENEF2.Name = "txtDOM_BENEF2"
        Me.txtDOM_BENEF2.Properties.ReadOnly = True
        Me.txtDOM_BENEF2.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_BENEF2.TabIndex = 153
        '
        'txtDOM_BENEF1
        '
        Me.txtDOM_BENEF1.Location = New System.Drawing.Point(122, 75)
        Me.txtDOM_BENEF1.Name = "txtDOM_BENEF1"
        Me.txtDOM_BENEF1.Properties.ReadOnly = True
        Me.txtDOM_BENEF1.Size = New System.Drawing.Size(100, 20)
        Me.txtDOM_BENEF1.TabIndex = 152
        '
        'txtSOC_BENEF2
        '
        Me.txtSOC_BENEF2.Location = New System.Drawing.Point(270, 49)
        Me.txtSOC_BENEF2.Name = "txtSOC_BENEF2"
        Me.txtSOC_BENEF2.Properties.ReadOnly = True
        Me.txtSOC_BENEF2.Size = New System.Drawing.Size(100, 20)
        Me.txtSOC_BENEF2.TabIndex = 151
        '
        'txtSOC_BENEF1
        '
        Me.txtSOC_BENEF1.Location = New System.Drawing.Point(122, 49)
        Me.txtSOC_BENEF1.Name = "txtSOC_BENEF1"
        Me.txtSOC_BENEF1.Properties.ReadOnly = True
        Me.txtSOC_BENEF1.Size = New System.Drawing.Size(100, 20)
        Me.txtSOC_BENEF1.TabIndex = 150
        '
        'txtBENEF2
        '
        Me.txtBENEF2.Location = New System.Drawing.Point(270, 23)
        Me.txtBENEF2.Name = "txtBENEF2"
        Me.txtBENEF2.Properties.ReadOnly = True
        Me.txtBENEF2.Size = New System.Drawing.Size(100, 20)
        Me.txtBENEF2.TabIndex = 149
        '
        'txtBENEF1
        '
        Me.txtBENEF1.Location = New System.Drawing.Point(122, 23)
        Me.txtBENEF1.Name = "txtBENEF1"
        Me.txtBENEF1.Properties.ReadOnly = True
        Me.txtBENEF1.Size = New System.Drawing.Size(100, 20)
        Me.txtBENEF1.TabIndex = 148
        '
        'gcTransmission
        '
        Me.gcTransmission.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcTransmission.Appearance.Options.UseBorderColor = True
        Me.gcTransmission.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcTransmission.Controls.Add(Me.LabelControl27)
        Me.gcTransmission.Controls.Add(Me.LabelControl28)
        Me.gcTransmission.Controls.Add(Me.LabelControl29)
        Me.gcTransmission.Controls.Add(Me.LabelControl30)
        Me.gcTransmission.Controls.Add(Me.LabelControl31)
        Me.gcTransmission.Controls.Add(Me.txtRELANCE2)
        Me.gcTransmission.Controls.Add(Me.txtRELANCE1)
        Me.gcTransmission.Controls.Add(Me.txtSCE_OPE2)
        Me.gcTransmission.Controls.Add(Me.txtSCE_OPE1)
        Me.gcTransmission.Controls.Add(Me.txtSCENARIO2)
        Me.gcTransmission.Controls.Add(Me.txtSCENARIO1)
        Me.gcTransmission.Controls.Add(Me.txtOPERATION2)
        Me.gcTransmission.Controls.Add(Me.txtOPERATION1)
        Me.gcTransmission.Controls.Add(Me.txtSERVEUR2)
        Me.gcTransmission.Controls.Add(Me.txtSERVEUR1)
        Me.gcTransmission.Location = New System.Drawing.Point(457, 378)
        Me.gcTransmission.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcTransmission.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcTransmission.Name = "gcTransmission"
        Me.gcTransmission.Size = New System.Drawing.Size(394, 151)
        Me.gcTransmission.TabIndex = 137
        Me.gcTransmission.Text = "Transmission"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(32, 129)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl27.TabIndex = 152
        Me.LabelControl27.Text = "Relance(s) :"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(32, 103)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl28.TabIndex = 151
        Me.LabelControl28.Text = "Opé/scénario(s) :"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(33, 77)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl29.TabIndex = 150
        Me.LabelControl29.Text = "Scénario(s) :"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(33, 51)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl30.TabIndex = 149
        Me.LabelControl30.Text = "Opération(s) :"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(33, 25)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl31.TabIndex = 148
        Me.LabelControl31.Text = "Serveur(s) :"
        '
        'txtRELANCE2
        '
        Me.txtRELANCE2.Location = New System.Drawing.Point(270, 126)
        Me.txtRELANCE2.Name = "txtRELANCE2"
        Me.txtRELANCE2.Properties.ReadOnly = True
        Me.txtRELANCE2.Size = New System.Drawing.Size(100, 20)
        Me.txtRELANCE2.TabIndex = 147
        '
        'txtRELANCE1
        '
        Me.txtRELANCE1.Location = New System.Drawing.Point(122, 126)
        Me.txtRELANCE1.Name = "txtRELANCE1"
        Me.txtRELANCE1.Properties.ReadOnly = True
        Me.txtRELANCE1.Size = New System.Drawing.Size(100, 20)
        Me.txtRELANCE1.TabIndex = 146
        '
        'txtSCE_OPE2
        '
        Me.txtSCE_OPE2.Location = New System.Drawing.Point(270, 100)
        Me.txtSCE_OPE2.Name = "txtSCE_OPE2"
        Me.txtSCE_OPE2.Properties.ReadOnly = True
        Me.txtSCE_OPE2.Size = New System.Drawing.Size(100, 20)
        Me.txtSCE_OPE2.TabIndex = 145
        '
        'txtSCE_OPE1
        '
        Me.txtSCE_OPE1.Location = New System.Drawing.Point(122, 100)
        Me.txtSCE_OPE1.Name = "txtSCE_OPE1"
        Me.txtSCE_OPE1.Properties.ReadOnly = True
        Me.txtSCE_OPE1.Size = New System.Drawing.Size(100, 20)
        Me.txtSCE_OPE1.TabIndex = 144
        '
        'txtSCENARIO2
        '
        Me.txtSCENARIO2.Location = New System.Drawing.Point(270, 74)
        Me.txtSCENARIO2.Name = "txtSCENARIO2"
        Me.txtSCENARIO2.Properties.ReadOnly = True
        Me.txtSCENARIO2.Size = New System.Drawing.Size(100, 20)
        Me.txtSCENARIO2.TabIndex = 143
        '
        'txtSCENARIO1
        '
        Me.txtSCENARIO1.Location = New System.Drawing.Point(122, 74)
        Me.txtSCENARIO1.Name = "txtSCENARIO1"
        Me.txtSCENARIO1.Properties.ReadOnly = True
        Me.txtSCENARIO1.Size = New System.Drawing.Size(100, 20)
        Me.txtSCENARIO1.TabIndex = 142
        '
        'txtOPERATION2
        '
        Me.txtOPERATION2.Location = New System.Drawing.Point(270, 48)
        Me.txtOPERATION2.Name = "txtOPERATION2"
        Me.txtOPERATION2.Properties.ReadOnly = True
        Me.txtOPERATION2.Size = New System.Drawing.Size(100, 20)
        Me.txtOPERATION2.TabIndex = 141
        '
        'txtOPERATION1
        '
        Me.txtOPERATION1.Location = New System.Drawing.Point(122, 48)
        Me.txtOPERATION1.Name = "txtOPERATION1"
        Me.txtOPERATION1.Properties.ReadOnly = True
        Me.txtOPERATION1.Size = New System.Drawing.Size(100, 20)
        Me.txtOPERATION1.TabIndex = 140
        '
        'txtSERVEUR2
        '
        Me.txtSERVEUR2.Location = New System.Drawing.Point(270, 22)
        Me.txtSERVEUR2.Name = "txtSERVEUR2"
        Me.txtSERVEUR2.Properties.ReadOnly = True
        Me.txtSERVEUR2.Size = New System.Drawing.Size(100, 20)
        Me.txtSERVEUR2.TabIndex = 139
        '
        'txtSERVEUR1
        '
        Me.txtSERVEUR1.Location = New System.Drawing.Point(122, 22)
        Me.txtSERVEUR1.Name = "txtSERVEUR1"
        Me.txtSERVEUR1.Properties.ReadOnly = True
        Me.txtSERVEUR1.Size = New System.Drawing.Size(100, 20)
        Me.txtSERVEUR1.TabIndex = 138
        '
        'pbcConvBase
        '
        Me.pbcConvBase.Location = New System.Drawing.Point(24, 589)
        Me.pbcConvBase.Name = "pbcConvBase"
        Me.pbcConvBase.Properties.Maximum = 44
        Me.pbcConvBase.Properties.ShowTitle = True
        Me.pbcConvBase.Size = New System.Drawing.Size(827, 21)
        Me.pbcConvBase.TabIndex = 138
        Me.pbcConvBase.Tag = ""
        '
        'bgwConversion
        '
        Me.bgwConversion.WorkerReportsProgress = True
        Me.bgwConversion.WorkerSupportsCancellation = True
        '
        'lblTacheEffectuee
        '
        Me.lblTacheEffectuee.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTacheEffectuee.Appearance.Options.UseFont = True
        Me.lblTacheEffectuee.Appearance.Options.UseTextOptions = True
        Me.lblTacheEffectuee.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTacheEffectuee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTacheEffectuee.Location = New System.Drawing.Point(24, 563)
        Me.lblTacheEffectuee.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.lblTacheEffectuee.Name = "lblTacheEffectuee"
        Me.lblTacheEffectuee.Size = New System.Drawing.Size(827, 23)
        Me.lblTacheEffectuee.TabIndex = 139
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.lblTacheEffectuee)
        Me.XtraScrollableControl1.Controls.Add(Me.pbcConvBase)
        Me.XtraScrollableControl1.Controls.Add(Me.gcTransmission)
        Me.XtraScrollableControl1.Controls.Add(Me.gcVirement)
        Me.XtraScrollableControl1.Controls.Add(Me.gcPortefeuille)
        Me.XtraScrollableControl1.Controls.Add(Me.gcReleve)
        Me.XtraScrollableControl1.Controls.Add(Me.gcPrelevement)
        Me.XtraScrollableControl1.Controls.Add(Me.gcSociete)
        Me.XtraScrollableControl1.Controls.Add(Me.Panel2)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(872, 614)
        Me.XtraScrollableControl1.TabIndex = 140
        '
        'FormConversionGEE
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(872, 657)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.MaximizeBox = False
        Me.Name = "FormConversionGEE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilitaire de conversion"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSociete.ResumeLayout(False)
        Me.gcSociete.PerformLayout()
        CType(Me.txtNO_EMETTEUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_SOCIETE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNO_EMETTEUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOCIETE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_SOCIETE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOCIETE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPrelevement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPrelevement.ResumeLayout(False)
        Me.gcPrelevement.PerformLayout()
        CType(Me.txtREPERE_DEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREPERE_DEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPREL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPREL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_PREL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_PREL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_DEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_DEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_DEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_DEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcReleve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReleve.ResumeLayout(False)
        Me.gcReleve.PerformLayout()
        CType(Me.txtECRITURE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtECRITURE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPortefeuille, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPortefeuille.ResumeLayout(False)
        Me.gcPortefeuille.PerformLayout()
        CType(Me.txtEFFET2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEFFET1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_EFFET2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_EFFET1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCLIENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCLIENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcVirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcVirement.ResumeLayout(False)
        Me.gcVirement.PerformLayout()
        CType(Me.txtREPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTransmission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcTransmission.ResumeLayout(False)
        Me.gcTransmission.PerformLayout()
        CType(Me.txtRELANCE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRELANCE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCE_OPE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCE_OPE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCENARIO2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCENARIO1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOPERATION2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOPERATION1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSERVEUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSERVEUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbcConvBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
