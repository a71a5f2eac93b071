<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormComptePipot
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditReleve As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LookUpEditDevise As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TextEditBanque As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpinEditSolde As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LookUpEditSociete As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnNouvelleSociete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents gpInitialisationDuSolde As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblInitialisationDuSolde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxCompteBancaire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIntitule As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblIntitule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormComptePipot))
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.gbxCompteBancaire = New DevExpress.XtraEditors.PanelControl()
        Me.TextEditBanque = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditDevise = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIntitule = New ControlUtil.TextboxAlphaNum()
        Me.lblIntitule = New DevExpress.XtraEditors.LabelControl()
        Me.gpInitialisationDuSolde = New DevExpress.XtraEditors.GroupControl()
        Me.SpinEditSolde = New DevExpress.XtraEditors.SpinEdit()
        Me.DateEditReleve = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInitialisationDuSolde = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditSociete = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnNouvelleSociete = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteBancaire.SuspendLayout()
        CType(Me.TextEditBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditDevise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIntitule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpInitialisationDuSolde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpInitialisationDuSolde.SuspendLayout()
        CType(Me.SpinEditSolde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ToolTipController1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ToolTipController1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.ToolTipController1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        Me.ToolTipController1.Appearance.Options.UseBorderColor = True
        Me.ToolTipController1.Appearance.Options.UseTextOptions = True
        Me.ToolTipController1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.Default
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'PanelBoutons
        '
        Me.PanelBoutons.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelBoutons.Appearance.Options.UseBackColor = True
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 209)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(672, 40)
        Me.PanelBoutons.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(672, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(539, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(94, 24)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(439, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(94, 24)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'gbxCompteBancaire
        '
        Me.gbxCompteBancaire.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompteBancaire.Appearance.Options.UseBackColor = True
        Me.gbxCompteBancaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompteBancaire.Controls.Add(Me.TextEditBanque)
        Me.gbxCompteBancaire.Controls.Add(Me.LabelControl5)
        Me.gbxCompteBancaire.Controls.Add(Me.LabelControl3)
        Me.gbxCompteBancaire.Controls.Add(Me.txtIntitule)
        Me.gbxCompteBancaire.Controls.Add(Me.lblIntitule)
        Me.gbxCompteBancaire.Location = New System.Drawing.Point(7, 33)
        Me.gbxCompteBancaire.Name = "gbxCompteBancaire"
        Me.gbxCompteBancaire.Size = New System.Drawing.Size(672, 102)
        Me.gbxCompteBancaire.TabIndex = 1000
        '
        'TextEditBanque
        '
        Me.TextEditBanque.Location = New System.Drawing.Point(122, 55)
        Me.TextEditBanque.Name = "TextEditBanque"
        Me.TextEditBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditBanque.Size = New System.Drawing.Size(177, 20)
        Me.TextEditBanque.TabIndex = 1003
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(3, 62)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl5.TabIndex = 1002
        Me.LabelControl5.Text = "Banque :"
        '
        'LookUpEditDevise
        '
        Me.LookUpEditDevise.Location = New System.Drawing.Point(109, 28)
        Me.LookUpEditDevise.Name = "LookUpEditDevise"
        Me.LookUpEditDevise.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEditDevise.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LookUpEditDevise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditDevise.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_ISO_DEVISE", "DEV_ISO_DEVISE")})
        Me.LookUpEditDevise.Properties.DisplayMember = "DEV_ISO_DEVISE"
        Me.LookUpEditDevise.Properties.NullText = ""
        Me.LookUpEditDevise.Properties.ShowFooter = False
        Me.LookUpEditDevise.Properties.ShowHeader = False
        Me.LookUpEditDevise.Properties.ValueMember = "DEV_ISO_DEVISE"
        Me.LookUpEditDevise.Size = New System.Drawing.Size(66, 20)
        Me.LookUpEditDevise.TabIndex = 1001
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(672, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Compte bancaire"
        '
        'txtIntitule
        '
        Me.txtIntitule.AutoriserCaractEspace = True
        Me.txtIntitule.AutoriserCaractNonAlphaNum = True
        Me.txtIntitule.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIntitule.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIntitule.CharacterCasing = "Upper"
        Me.txtIntitule.EditValue = ""
        Me.txtIntitule.Location = New System.Drawing.Point(122, 26)
        Me.txtIntitule.MaxLength = 20
        Me.txtIntitule.Name = "txtIntitule"
        Me.txtIntitule.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIntitule.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIntitule.Properties.MaxLength = 20
        Me.txtIntitule.ReadOnlyTexte = False
        Me.txtIntitule.Size = New System.Drawing.Size(538, 20)
        Me.txtIntitule.TabIndex = 0
        Me.txtIntitule.TextAlign = ""
        '
        'lblIntitule
        '
        Me.lblIntitule.Location = New System.Drawing.Point(0, 29)
        Me.lblIntitule.Name = "lblIntitule"
        Me.lblIntitule.Size = New System.Drawing.Size(94, 13)
        Me.lblIntitule.TabIndex = 999
        Me.lblIntitule.Text = "Intitulé du compte :"
        '
        'gpInitialisationDuSolde
        '
        Me.gpInitialisationDuSolde.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpInitialisationDuSolde.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gpInitialisationDuSolde.Controls.Add(Me.SpinEditSolde)
        Me.gpInitialisationDuSolde.Controls.Add(Me.DateEditReleve)
        Me.gpInitialisationDuSolde.Controls.Add(Me.LookUpEditDevise)
        Me.gpInitialisationDuSolde.Controls.Add(Me.LabelControl1)
        Me.gpInitialisationDuSolde.Controls.Add(Me.lblInitialisationDuSolde)
        Me.gpInitialisationDuSolde.Location = New System.Drawing.Point(7, 141)
        Me.gpInitialisationDuSolde.Name = "gpInitialisationDuSolde"
        Me.gpInitialisationDuSolde.ShowCaption = False
        Me.gpInitialisationDuSolde.Size = New System.Drawing.Size(672, 66)
        Me.gpInitialisationDuSolde.TabIndex = 1001
        Me.gpInitialisationDuSolde.Text = "Initialisation du solde"
        '
        'SpinEditSolde
        '
        Me.SpinEditSolde.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditSolde.Location = New System.Drawing.Point(3, 28)
        Me.SpinEditSolde.Name = "SpinEditSolde"
        Me.SpinEditSolde.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditSolde.Properties.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.SpinEditSolde.Properties.MinValue = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.SpinEditSolde.Size = New System.Drawing.Size(100, 20)
        Me.SpinEditSolde.TabIndex = 1002
        '
        'DateEditReleve
        '
        Me.DateEditReleve.EditValue = Nothing
        Me.DateEditReleve.Location = New System.Drawing.Point(199, 28)
        Me.DateEditReleve.Name = "DateEditReleve"
        Me.DateEditReleve.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditReleve.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditReleve.Size = New System.Drawing.Size(100, 20)
        Me.DateEditReleve.TabIndex = 1001
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(181, 31)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl1.TabIndex = 1000
        Me.LabelControl1.Text = "au"
        '
        'lblInitialisationDuSolde
        '
        Me.lblInitialisationDuSolde.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInitialisationDuSolde.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblInitialisationDuSolde.Appearance.Options.UseFont = True
        Me.lblInitialisationDuSolde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInitialisationDuSolde.LineVisible = True
        Me.lblInitialisationDuSolde.Location = New System.Drawing.Point(0, 3)
        Me.lblInitialisationDuSolde.Name = "lblInitialisationDuSolde"
        Me.lblInitialisationDuSolde.Size = New System.Drawing.Size(672, 13)
        Me.lblInitialisationDuSolde.TabIndex = 0
        Me.lblInitialisationDuSolde.Text = "Initialisation du solde"
        '
        'LookUpEditSociete
        '
        Me.LookUpEditSociete.Enabled = False
        Me.LookUpEditSociete.Location = New System.Drawing.Point(108, 7)
        Me.LookUpEditSociete.Name = "LookUpEditSociete"
        Me.LookUpEditSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSociete.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.LookUpEditSociete.Properties.DisplayMember = "SOC_NOM"
        Me.LookUpEditSociete.Properties.NullText = "Veuillez sélectionner ou créer une société"
        Me.LookUpEditSociete.Properties.ShowFooter = False
        Me.LookUpEditSociete.Properties.ShowHeader = False
        Me.LookUpEditSociete.Properties.ValueMember = "SOC_CODE"
        Me.LookUpEditSociete.Size = New System.Drawing.Size(538, 20)
        Me.LookUpEditSociete.TabIndex = 1005
        '
        'btnNouvelleSociete
        '
        Me.btnNouvelleSociete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnNouvelleSociete.Appearance.Options.UseFont = True
        Me.btnNouvelleSociete.Enabled = False
        Me.btnNouvelleSociete.Image = My.Resources.Resources.window_add
        Me.btnNouvelleSociete.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNouvelleSociete.Location = New System.Drawing.Point(652, 6)
        Me.btnNouvelleSociete.Name = "btnNouvelleSociete"
        Me.btnNouvelleSociete.Size = New System.Drawing.Size(24, 24)
        Me.btnNouvelleSociete.TabIndex = 1004
        Me.btnNouvelleSociete.TabStop = False
        Me.btnNouvelleSociete.Text = "Nouveau"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(7, 10)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 1003
        Me.LabelControl6.Text = "Société :"
        '
        'FormComptePipot
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(680, 249)
        Me.Controls.Add(Me.LookUpEditSociete)
        Me.Controls.Add(Me.btnNouvelleSociete)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.gpInitialisationDuSolde)
        Me.Controls.Add(Me.gbxCompteBancaire)
        Me.Controls.Add(Me.PanelBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormComptePipot"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compte libre"
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompteBancaire.ResumeLayout(False)
        Me.gbxCompteBancaire.PerformLayout()
        CType(Me.TextEditBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditDevise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIntitule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpInitialisationDuSolde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpInitialisationDuSolde.ResumeLayout(False)
        Me.gpInitialisationDuSolde.PerformLayout()
        CType(Me.SpinEditSolde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
