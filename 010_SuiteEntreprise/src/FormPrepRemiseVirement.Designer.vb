<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrepRemiseVirement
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

    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlPieceJointe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditAddPieceJointe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButtonBrowsePieceJointe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditPathPieceJointe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCommentaire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonCheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRefRemise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtEmetteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefRemise As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblTypeVir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxDateExec As DevExpress.XtraEditors.GroupControl
    Friend WithEvents radDate1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDate2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboTypeVir As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit

    'REMarque : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.gbxDateExec = New DevExpress.XtraEditors.GroupControl
        Me.dtpDateExecution = New ControlUtil.DateEditSuite
        Me.radDate2 = New DevExpress.XtraEditors.CheckEdit
        Me.radDate1 = New DevExpress.XtraEditors.CheckEdit
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl
        Me.txtEmetteur = New DevExpress.XtraEditors.TextEdit
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.cboCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit
        Me.lblEmetteur = New DevExpress.XtraEditors.LabelControl
        Me.lblRib = New DevExpress.XtraEditors.LabelControl
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl
        Me.txtRefRemise = New ControlUtil.TextboxAlphaNum
        Me.cboTypeVir = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblTypeVir = New DevExpress.XtraEditors.LabelControl
        Me.lblRefRemise = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControlPieceJointe = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonCheck = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditCommentaire = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblType_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButtonBrowsePieceJointe = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditPathPieceJointe = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditAddPieceJointe = New DevExpress.XtraEditors.CheckEdit
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDateExec.SuspendLayout()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypeVir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlPieceJointe.SuspendLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl2)
        Me.gbxCaracteristiques.Controls.Add(Me.gbxDateExec)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTotal)
        Me.gbxCaracteristiques.Controls.Add(Me.txtEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumRib4)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumRib2)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumRib1)
        Me.gbxCaracteristiques.Controls.Add(Me.txtRib3)
        Me.gbxCaracteristiques.Controls.Add(Me.cboCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.txtSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib)
        Me.gbxCaracteristiques.Controls.Add(Me.lblCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMontant)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.txtRefRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.cboTypeVir)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTypeVir)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRefRemise)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(19, 19)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(422, 320)
        Me.gbxCaracteristiques.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(422, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Caractéristiques"
        '
        'gbxDateExec
        '
        Me.gbxDateExec.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDateExec.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxDateExec.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDateExec.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDateExec.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxDateExec.Controls.Add(Me.dtpDateExecution)
        Me.gbxDateExec.Controls.Add(Me.radDate2)
        Me.gbxDateExec.Controls.Add(Me.radDate1)
        Me.gbxDateExec.Location = New System.Drawing.Point(0, 98)
        Me.gbxDateExec.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxDateExec.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDateExec.Name = "gbxDateExec"
        Me.gbxDateExec.Size = New System.Drawing.Size(422, 86)
        Me.gbxDateExec.TabIndex = 1
        Me.gbxDateExec.Text = "Date d'exécution"
        '
        'dtpDateExecution
        '
        Me.dtpDateExecution.EditValue = Nothing
        Me.dtpDateExecution.Location = New System.Drawing.Point(10, 34)
        Me.dtpDateExecution.Masque = "dd/MM/yyyy"
        Me.dtpDateExecution.Name = "dtpDateExecution"
        Me.dtpDateExecution.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateExecution.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateExecution.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateExecution.TabIndex = 0
        '
        'radDate2
        '
        Me.radDate2.Location = New System.Drawing.Point(108, 46)
        Me.radDate2.Name = "radDate2"
        Me.radDate2.Properties.Caption = "Uniquement pour les virements sélectionnés n'ayant pas de date d'exécution prévis" & _
            "ionnelle"
        Me.radDate2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDate2.Properties.RadioGroupIndex = 1
        Me.radDate2.Size = New System.Drawing.Size(280, 31)
        Me.radDate2.TabIndex = 2
        Me.radDate2.TabStop = False
        '
        'radDate1
        '
        Me.radDate1.EditValue = True
        Me.radDate1.Location = New System.Drawing.Point(108, 22)
        Me.radDate1.Name = "radDate1"
        Me.radDate1.Properties.Caption = "Pour l'ensemble des virements de la remise"
        Me.radDate1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDate1.Properties.RadioGroupIndex = 1
        Me.radDate1.Size = New System.Drawing.Size(280, 19)
        Me.radDate1.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTotal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.Location = New System.Drawing.Point(110, 52)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(288, 40)
        Me.lblTotal.TabIndex = 999
        Me.lblTotal.Text = "0 virement"
        '
        'txtEmetteur
        '
        Me.txtEmetteur.Location = New System.Drawing.Point(110, 243)
        Me.txtEmetteur.Name = "txtEmetteur"
        Me.txtEmetteur.Properties.ReadOnly = True
        Me.txtEmetteur.Size = New System.Drawing.Size(288, 20)
        Me.txtEmetteur.TabIndex = 7
        Me.txtEmetteur.TabStop = False
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(374, 217)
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
        Me.txtnumRib4.TabIndex = 6
        Me.txtnumRib4.TabStop = False
        Me.txtnumRib4.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(158, 217)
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
        Me.txtnumRib2.TabIndex = 4
        Me.txtnumRib2.TabStop = False
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(110, 217)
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
        Me.txtnumRib1.TabIndex = 3
        Me.txtnumRib1.TabStop = False
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(206, 217)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.Properties.ReadOnly = True
        Me.txtRib3.ReadOnlyTexte = True
        Me.txtRib3.Size = New System.Drawing.Size(168, 20)
        Me.txtRib3.TabIndex = 5
        Me.txtRib3.TabStop = False
        Me.txtRib3.TextAlign = "Center"
        '
        'cboCompte
        '
        Me.cboCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompte.DropDownWidth = 288
        Me.cboCompte.Location = New System.Drawing.Point(110, 191)
        Me.cboCompte.Name = "cboCompte"
        Me.cboCompte.Size = New System.Drawing.Size(288, 21)
        Me.cboCompte.TabIndex = 2
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(110, 26)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(288, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblEmetteur
        '
        Me.lblEmetteur.Location = New System.Drawing.Point(0, 246)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(44, 13)
        Me.lblEmetteur.TabIndex = 999
        Me.lblEmetteur.Text = "Emetteur"
        '
        'lblRib
        '
        Me.lblRib.Location = New System.Drawing.Point(0, 224)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(26, 13)
        Me.lblRib.TabIndex = 999
        Me.lblRib.Text = "RIB *"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 194)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(0, 52)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(40, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant"
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(0, 29)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'txtRefRemise
        '
        Me.txtRefRemise.AutoriserCaractEspace = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNum = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRefRemise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRefRemise.CharacterCasing = "Upper"
        Me.txtRefRemise.EditValue = ""
        Me.txtRefRemise.Location = New System.Drawing.Point(110, 269)
        Me.txtRefRemise.MaxLength = 7
        Me.txtRefRemise.Name = "txtRefRemise"
        Me.txtRefRemise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefRemise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefRemise.Properties.MaxLength = 7
        Me.txtRefRemise.ReadOnlyTexte = False
        Me.txtRefRemise.Size = New System.Drawing.Size(288, 20)
        Me.txtRefRemise.TabIndex = 8
        Me.txtRefRemise.TextAlign = ""
        '
        'cboTypeVir
        '
        Me.cboTypeVir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeVir.DropDownWidth = 288
        Me.cboTypeVir.Location = New System.Drawing.Point(110, 295)
        Me.cboTypeVir.Name = "cboTypeVir"
        Me.cboTypeVir.Size = New System.Drawing.Size(288, 21)
        Me.cboTypeVir.TabIndex = 9
        '
        'lblTypeVir
        '
        Me.lblTypeVir.Location = New System.Drawing.Point(0, 298)
        Me.lblTypeVir.Name = "lblTypeVir"
        Me.lblTypeVir.Size = New System.Drawing.Size(84, 13)
        Me.lblTypeVir.TabIndex = 999
        Me.lblTypeVir.Text = "Type de virement"
        '
        'lblRefRemise
        '
        Me.lblRefRemise.Location = New System.Drawing.Point(0, 272)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Size = New System.Drawing.Size(84, 13)
        Me.lblRefRemise.TabIndex = 999
        Me.lblRefRemise.Text = "Référence remise"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Controls.Add(Me.btnAnnuler)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 439)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(462, 39)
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
        Me.LabelControl4.Size = New System.Drawing.Size(462, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnValider
        '
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(221, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(104, 24)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Appearance.Options.UseFont = True
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(333, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(104, 24)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Annuler"
        '
        'PanelControlPieceJointe
        '
        Me.PanelControlPieceJointe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlPieceJointe.Appearance.Options.UseBackColor = True
        Me.PanelControlPieceJointe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlPieceJointe.Controls.Add(Me.SimpleButtonCheck)
        Me.PanelControlPieceJointe.Controls.Add(Me.TextEditCommentaire)
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl3)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille)
        Me.PanelControlPieceJointe.Controls.Add(Me.SimpleButtonBrowsePieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.TextEditPathPieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl1)
        Me.PanelControlPieceJointe.Enabled = False
        Me.PanelControlPieceJointe.Location = New System.Drawing.Point(19, 347)
        Me.PanelControlPieceJointe.Name = "PanelControlPieceJointe"
        Me.PanelControlPieceJointe.Size = New System.Drawing.Size(422, 91)
        Me.PanelControlPieceJointe.TabIndex = 1000
        '
        'SimpleButtonCheck
        '
        Me.SimpleButtonCheck.Image = My.Resources.Resources.view
        Me.SimpleButtonCheck.Location = New System.Drawing.Point(394, 21)
        Me.SimpleButtonCheck.Name = "SimpleButtonCheck"
        Me.SimpleButtonCheck.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonCheck.TabIndex = 1030
        Me.SimpleButtonCheck.ToolTip = "Ouvrir la pièce jointe renseignée"
        '
        'TextEditCommentaire
        '
        Me.TextEditCommentaire.Location = New System.Drawing.Point(110, 62)
        Me.TextEditCommentaire.Name = "TextEditCommentaire"
        Me.TextEditCommentaire.Size = New System.Drawing.Size(288, 20)
        Me.TextEditCommentaire.TabIndex = 1027
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(0, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl3.TabIndex = 1026
        Me.LabelControl3.Text = "Commentaire :"
        '
        'lblType_Value
        '
        Me.lblType_Value.Location = New System.Drawing.Point(330, 46)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblType_Value.TabIndex = 1025
        Me.lblType_Value.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Location = New System.Drawing.Point(147, 46)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille_Value.TabIndex = 1024
        Me.lblTaille_Value.Text = "Taille :"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(293, 46)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1023
        Me.lblType.Text = "Type :"
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(110, 46)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1022
        Me.lblTaille.Text = "Taille :"
        '
        'SimpleButtonBrowsePieceJointe
        '
        Me.SimpleButtonBrowsePieceJointe.Location = New System.Drawing.Point(366, 21)
        Me.SimpleButtonBrowsePieceJointe.Name = "SimpleButtonBrowsePieceJointe"
        Me.SimpleButtonBrowsePieceJointe.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonBrowsePieceJointe.TabIndex = 2
        Me.SimpleButtonBrowsePieceJointe.Text = ">>"
        '
        'TextEditPathPieceJointe
        '
        Me.TextEditPathPieceJointe.Location = New System.Drawing.Point(110, 23)
        Me.TextEditPathPieceJointe.Name = "TextEditPathPieceJointe"
        Me.TextEditPathPieceJointe.Size = New System.Drawing.Size(251, 20)
        Me.TextEditPathPieceJointe.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(0, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Chemin :"
        '
        'CheckEditAddPieceJointe
        '
        Me.CheckEditAddPieceJointe.Location = New System.Drawing.Point(17, 345)
        Me.CheckEditAddPieceJointe.Name = "CheckEditAddPieceJointe"
        Me.CheckEditAddPieceJointe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEditAddPieceJointe.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAddPieceJointe.Properties.Caption = "Ajouter une pièce jointe et/ou un commentaire"
        Me.CheckEditAddPieceJointe.Size = New System.Drawing.Size(352, 19)
        Me.CheckEditAddPieceJointe.TabIndex = 0
        '
        'FormPrepRemiseVirement
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(470, 478)
        Me.Controls.Add(Me.CheckEditAddPieceJointe)
        Me.Controls.Add(Me.PanelControlPieceJointe)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gbxCaracteristiques)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrepRemiseVirement"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création de la remise de virements"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDateExec.ResumeLayout(False)
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypeVir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlPieceJointe.ResumeLayout(False)
        Me.PanelControlPieceJointe.PerformLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
