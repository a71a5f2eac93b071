<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChoixCompteSociete
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoc_Nom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDos_Code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDos_Cb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDos_Cg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCos_Compte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDos_Clerib As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDos_Emetteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDos_Intitule As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSoc_Ad1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSoc_Ad2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSoc_Cp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSoc_CodePays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSoc_Ville As DevExpress.XtraEditors.TextEdit

    'Requis par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblRIB = New DevExpress.XtraEditors.LabelControl
        Me.lblTexte = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.lblSoc_Nom = New DevExpress.XtraEditors.TextEdit
        Me.lblDos_Code = New DevExpress.XtraEditors.TextEdit
        Me.lblDos_Cb = New DevExpress.XtraEditors.TextEdit
        Me.lblDos_Cg = New DevExpress.XtraEditors.TextEdit
        Me.lblCos_Compte = New DevExpress.XtraEditors.TextEdit
        Me.lblDos_Clerib = New DevExpress.XtraEditors.TextEdit
        Me.lblDos_Emetteur = New DevExpress.XtraEditors.TextEdit
        Me.lblDos_Intitule = New DevExpress.XtraEditors.TextEdit
        Me.lblSoc_Ad1 = New DevExpress.XtraEditors.TextEdit
        Me.lblSoc_Ad2 = New DevExpress.XtraEditors.TextEdit
        Me.lblSoc_Cp = New DevExpress.XtraEditors.TextEdit
        Me.lblSoc_CodePays = New DevExpress.XtraEditors.TextEdit
        Me.lblSoc_Ville = New DevExpress.XtraEditors.TextEdit
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.lblSoc_Nom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDos_Code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDos_Cb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDos_Cg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCos_Compte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDos_Clerib.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDos_Emetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDos_Intitule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoc_Ad1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoc_Ad2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoc_Cp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoc_CodePays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoc_Ville.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboCompte
        '
        Me.cboCompte.CausesValidation = False
        Me.cboCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompte.DropDownWidth = 280
        Me.cboCompte.Location = New System.Drawing.Point(92, 70)
        Me.cboCompte.MaxDropDownItems = 4
        Me.cboCompte.Name = "cboCompte"
        Me.cboCompte.Size = New System.Drawing.Size(276, 22)
        Me.cboCompte.TabIndex = 0
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(92, 96)
        Me.txtnumRib1.LongPartieEntiere = 0
        Me.txtnumRib1.MaxLength = 5
        Me.txtnumRib1.Name = "txtnumRib1"
        Me.txtnumRib1.NbDecimales = 0
        Me.txtnumRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib1.Properties.MaxLength = 5
        Me.txtnumRib1.Properties.ReadOnly = True
        Me.txtnumRib1.ReadOnlyTexte = True
        Me.txtnumRib1.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib1.TabIndex = 1
        Me.txtnumRib1.TabStop = False
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(140, 96)
        Me.txtnumRib2.LongPartieEntiere = 0
        Me.txtnumRib2.MaxLength = 5
        Me.txtnumRib2.Name = "txtnumRib2"
        Me.txtnumRib2.NbDecimales = 0
        Me.txtnumRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib2.Properties.MaxLength = 5
        Me.txtnumRib2.Properties.ReadOnly = True
        Me.txtnumRib2.ReadOnlyTexte = True
        Me.txtnumRib2.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib2.TabIndex = 2
        Me.txtnumRib2.TabStop = False
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = True
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(188, 96)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.Properties.ReadOnly = True
        Me.txtRib3.ReadOnlyTexte = True
        Me.txtRib3.Size = New System.Drawing.Size(156, 20)
        Me.txtRib3.TabIndex = 3
        Me.txtRib3.TabStop = False
        Me.txtRib3.TextAlign = "Center"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(344, 96)
        Me.txtnumRib4.LongPartieEntiere = 0
        Me.txtnumRib4.MaxLength = 2
        Me.txtnumRib4.Name = "txtnumRib4"
        Me.txtnumRib4.NbDecimales = 0
        Me.txtnumRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib4.Properties.MaxLength = 2
        Me.txtnumRib4.Properties.ReadOnly = True
        Me.txtnumRib4.ReadOnlyTexte = True
        Me.txtnumRib4.Size = New System.Drawing.Size(24, 20)
        Me.txtnumRib4.TabIndex = 4
        Me.txtnumRib4.TabStop = False
        Me.txtnumRib4.TextAlign = "Center"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(28, 73)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(58, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation"
        '
        'lblRIB
        '
        Me.lblRIB.Location = New System.Drawing.Point(28, 99)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(17, 13)
        Me.lblRIB.TabIndex = 999
        Me.lblRIB.Text = "RIB"
        '
        'lblTexte
        '
        Me.lblTexte.Location = New System.Drawing.Point(28, 27)
        Me.lblTexte.Name = "lblTexte"
        Me.lblTexte.Size = New System.Drawing.Size(216, 13)
        Me.lblTexte.TabIndex = 999
        Me.lblTexte.Text = "Choisissez le compte du créancier à créditer :"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 144)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(402, 40)
        Me.PanelControl1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(402, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(208, 6)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(120, 6)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'lblSoc_Nom
        '
        Me.lblSoc_Nom.Location = New System.Drawing.Point(92, 146)
        Me.lblSoc_Nom.Name = "lblSoc_Nom"
        Me.lblSoc_Nom.Size = New System.Drawing.Size(276, 20)
        Me.lblSoc_Nom.TabIndex = 1000
        Me.lblSoc_Nom.Visible = False
        '
        'lblDos_Code
        '
        Me.lblDos_Code.Location = New System.Drawing.Point(92, 146)
        Me.lblDos_Code.Name = "lblDos_Code"
        Me.lblDos_Code.Size = New System.Drawing.Size(26, 20)
        Me.lblDos_Code.TabIndex = 1001
        Me.lblDos_Code.Visible = False
        '
        'lblDos_Cb
        '
        Me.lblDos_Cb.Location = New System.Drawing.Point(118, 146)
        Me.lblDos_Cb.Name = "lblDos_Cb"
        Me.lblDos_Cb.Size = New System.Drawing.Size(26, 20)
        Me.lblDos_Cb.TabIndex = 1002
        Me.lblDos_Cb.Visible = False
        '
        'lblDos_Cg
        '
        Me.lblDos_Cg.Location = New System.Drawing.Point(144, 146)
        Me.lblDos_Cg.Name = "lblDos_Cg"
        Me.lblDos_Cg.Size = New System.Drawing.Size(26, 20)
        Me.lblDos_Cg.TabIndex = 1003
        Me.lblDos_Cg.Visible = False
        '
        'lblCos_Compte
        '
        Me.lblCos_Compte.Location = New System.Drawing.Point(170, 146)
        Me.lblCos_Compte.Name = "lblCos_Compte"
        Me.lblCos_Compte.Size = New System.Drawing.Size(26, 20)
        Me.lblCos_Compte.TabIndex = 1004
        Me.lblCos_Compte.Visible = False
        '
        'lblDos_Clerib
        '
        Me.lblDos_Clerib.Location = New System.Drawing.Point(196, 146)
        Me.lblDos_Clerib.Name = "lblDos_Clerib"
        Me.lblDos_Clerib.Size = New System.Drawing.Size(26, 20)
        Me.lblDos_Clerib.TabIndex = 1005
        Me.lblDos_Clerib.Visible = False
        '
        'lblDos_Emetteur
        '
        Me.lblDos_Emetteur.Location = New System.Drawing.Point(222, 146)
        Me.lblDos_Emetteur.Name = "lblDos_Emetteur"
        Me.lblDos_Emetteur.Size = New System.Drawing.Size(26, 20)
        Me.lblDos_Emetteur.TabIndex = 1006
        Me.lblDos_Emetteur.Visible = False
        '
        'lblDos_Intitule
        '
        Me.lblDos_Intitule.Location = New System.Drawing.Point(248, 146)
        Me.lblDos_Intitule.Name = "lblDos_Intitule"
        Me.lblDos_Intitule.Size = New System.Drawing.Size(26, 20)
        Me.lblDos_Intitule.TabIndex = 1007
        Me.lblDos_Intitule.Visible = False
        '
        'lblSoc_Ad1
        '
        Me.lblSoc_Ad1.Location = New System.Drawing.Point(274, 146)
        Me.lblSoc_Ad1.Name = "lblSoc_Ad1"
        Me.lblSoc_Ad1.Size = New System.Drawing.Size(26, 20)
        Me.lblSoc_Ad1.TabIndex = 1008
        Me.lblSoc_Ad1.Visible = False
        '
        'lblSoc_Ad2
        '
        Me.lblSoc_Ad2.Location = New System.Drawing.Point(300, 146)
        Me.lblSoc_Ad2.Name = "lblSoc_Ad2"
        Me.lblSoc_Ad2.Size = New System.Drawing.Size(26, 20)
        Me.lblSoc_Ad2.TabIndex = 1009
        Me.lblSoc_Ad2.Visible = False
        '
        'lblSoc_Cp
        '
        Me.lblSoc_Cp.Location = New System.Drawing.Point(326, 146)
        Me.lblSoc_Cp.Name = "lblSoc_Cp"
        Me.lblSoc_Cp.Size = New System.Drawing.Size(26, 20)
        Me.lblSoc_Cp.TabIndex = 1010
        Me.lblSoc_Cp.Visible = False
        '
        'lblSoc_CodePays
        '
        Me.lblSoc_CodePays.Location = New System.Drawing.Point(378, 146)
        Me.lblSoc_CodePays.Name = "lblSoc_CodePays"
        Me.lblSoc_CodePays.Size = New System.Drawing.Size(26, 20)
        Me.lblSoc_CodePays.TabIndex = 1011
        Me.lblSoc_CodePays.Visible = False
        '
        'lblSoc_Ville
        '
        Me.lblSoc_Ville.Location = New System.Drawing.Point(352, 146)
        Me.lblSoc_Ville.Name = "lblSoc_Ville"
        Me.lblSoc_Ville.Size = New System.Drawing.Size(26, 20)
        Me.lblSoc_Ville.TabIndex = 1012
        Me.lblSoc_Ville.Visible = False
        '
        'FormChoixCompteSociete
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(410, 184)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblSoc_Ville)
        Me.Controls.Add(Me.lblSoc_CodePays)
        Me.Controls.Add(Me.lblSoc_Cp)
        Me.Controls.Add(Me.lblSoc_Ad2)
        Me.Controls.Add(Me.lblSoc_Ad1)
        Me.Controls.Add(Me.lblDos_Intitule)
        Me.Controls.Add(Me.lblDos_Emetteur)
        Me.Controls.Add(Me.lblDos_Clerib)
        Me.Controls.Add(Me.lblCos_Compte)
        Me.Controls.Add(Me.lblDos_Cg)
        Me.Controls.Add(Me.lblDos_Cb)
        Me.Controls.Add(Me.lblDos_Code)
        Me.Controls.Add(Me.lblSoc_Nom)
        Me.Controls.Add(Me.lblTexte)
        Me.Controls.Add(Me.lblRIB)
        Me.Controls.Add(Me.lblCompte)
        Me.Controls.Add(Me.cboCompte)
        Me.Controls.Add(Me.txtnumRib1)
        Me.Controls.Add(Me.txtnumRib2)
        Me.Controls.Add(Me.txtRib3)
        Me.Controls.Add(Me.txtnumRib4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChoixCompteSociete"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choix d'un compte"
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.lblSoc_Nom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDos_Code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDos_Cb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDos_Cg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCos_Compte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDos_Clerib.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDos_Emetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDos_Intitule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoc_Ad1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoc_Ad2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoc_Cp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoc_CodePays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoc_Ville.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTexte As DevExpress.XtraEditors.LabelControl
End Class
