<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAjoutModificationVirementEquilibrage
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjoutModificationVirementEquilibrage))
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumnCompteDestinataire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCompteEmetteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookUpEditGroupe = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl()
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeApresEquiDest = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeInitialDest = New DevExpress.XtraEditors.LabelControl()
        Me.TextboxMontantOpe = New ControlUtil.TextboxMontant()
        Me.lblSoldeApresEquiDest_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeInitialDest_Value = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditCompteDest = New DevExpress.XtraEditors.LookUpEdit()
        Me.PanelControlCompteEmetteur = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoCompteEmetteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeApresEquiEmetteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeInitialEmetteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeApresEquiEmetteur_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeInitialEmetteur_Value = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditCompteEmetteur = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblTitleEmetteur = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlCompteDestinataire = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoCompteDestinataire = New DevExpress.XtraEditors.LabelControl()
        Me.lblTitleDestinataire = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditTypeOpe = New DevExpress.XtraEditors.LookUpEdit()
        Me.pnlBas = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextboxMontantOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditCompteDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCompteEmetteur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCompteEmetteur.SuspendLayout()
        CType(Me.LookUpEditCompteEmetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCompteDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCompteDestinataire.SuspendLayout()
        CType(Me.LookUpEditTypeOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBas.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageCollection.Images.SetKeyName(0, "arrow_left - 32px.png")
        Me.ImageCollection.Images.SetKeyName(1, "arrow_left - 32px.png")
        '
        'GridColumnCompteDestinataire
        '
        Me.GridColumnCompteDestinataire.Caption = "Cpt. destinataire"
        Me.GridColumnCompteDestinataire.FieldName = "NOM_CPT_DEST"
        Me.GridColumnCompteDestinataire.Name = "GridColumnCompteDestinataire"
        Me.GridColumnCompteDestinataire.Visible = True
        Me.GridColumnCompteDestinataire.VisibleIndex = 2
        Me.GridColumnCompteDestinataire.Width = 102
        '
        'GridColumnCompteEmetteur
        '
        Me.GridColumnCompteEmetteur.Caption = "Cpt. emetteur"
        Me.GridColumnCompteEmetteur.FieldName = "NOM_CPT_EMETTEUR"
        Me.GridColumnCompteEmetteur.Name = "GridColumnCompteEmetteur"
        Me.GridColumnCompteEmetteur.Visible = True
        Me.GridColumnCompteEmetteur.VisibleIndex = 0
        Me.GridColumnCompteEmetteur.Width = 165
        '
        'LookUpEditGroupe
        '
        Me.LookUpEditGroupe.Location = New System.Drawing.Point(7, 43)
        Me.LookUpEditGroupe.Name = "LookUpEditGroupe"
        Me.LookUpEditGroupe.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.LookUpEditGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GroupName")})
        Me.LookUpEditGroupe.Properties.DisplayMember = "GROUP_NAME"
        Me.LookUpEditGroupe.Properties.ShowFooter = False
        Me.LookUpEditGroupe.Properties.ShowHeader = False
        Me.LookUpEditGroupe.Properties.ValueMember = "ID"
        Me.LookUpEditGroupe.Size = New System.Drawing.Size(270, 20)
        Me.LookUpEditGroupe.TabIndex = 1069
        '
        'lblSociete
        '
        Me.lblSociete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSociete.Appearance.Options.UseFont = True
        Me.lblSociete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSociete.LineVisible = True
        Me.lblSociete.Location = New System.Drawing.Point(8, 24)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(270, 13)
        Me.lblSociete.TabIndex = 1068
        Me.lblSociete.Text = "Groupe sans compte centralisateur"
        '
        'lblMontant
        '
        Me.lblMontant.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMontant.Appearance.Options.UseFont = True
        Me.lblMontant.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMontant.LineVisible = True
        Me.lblMontant.Location = New System.Drawing.Point(8, 206)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(270, 13)
        Me.lblMontant.TabIndex = 1067
        Me.lblMontant.Text = "Montant"
        '
        'lblSoldeApresEquiDest
        '
        Me.lblSoldeApresEquiDest.Location = New System.Drawing.Point(3, 64)
        Me.lblSoldeApresEquiDest.Name = "lblSoldeApresEquiDest"
        Me.lblSoldeApresEquiDest.Size = New System.Drawing.Size(63, 13)
        Me.lblSoldeApresEquiDest.TabIndex = 1064
        Me.lblSoldeApresEquiDest.Text = "Solde après :"
        '
        'lblSoldeInitialDest
        '
        Me.lblSoldeInitialDest.Location = New System.Drawing.Point(3, 19)
        Me.lblSoldeInitialDest.Name = "lblSoldeInitialDest"
        Me.lblSoldeInitialDest.Size = New System.Drawing.Size(60, 13)
        Me.lblSoldeInitialDest.TabIndex = 1063
        Me.lblSoldeInitialDest.Text = "Solde initial :"
        '
        'TextboxMontantOpe
        '
        Me.TextboxMontantOpe.AutoriserNegatif = False
        Me.TextboxMontantOpe.AutoriserNegatifUniquement = False
        Me.TextboxMontantOpe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontantOpe.EditValue = "0,00"
        Me.TextboxMontantOpe.Location = New System.Drawing.Point(10, 225)
        Me.TextboxMontantOpe.longueurPartieEntiereDuMontant = 10
        Me.TextboxMontantOpe.MaxLength = 0
        Me.TextboxMontantOpe.Name = "TextboxMontantOpe"
        Me.TextboxMontantOpe.NbDecimales = 2
        Me.TextboxMontantOpe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextboxMontantOpe.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TextboxMontantOpe.Properties.Appearance.Options.UseBackColor = True
        Me.TextboxMontantOpe.Properties.Appearance.Options.UseTextOptions = True
        Me.TextboxMontantOpe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextboxMontantOpe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextboxMontantOpe.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.TextboxMontantOpe.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextboxMontantOpe.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextboxMontantOpe.ReadOnlyTexte = False
        Me.TextboxMontantOpe.Size = New System.Drawing.Size(156, 20)
        Me.TextboxMontantOpe.TabIndex = 1059
        '
        'lblSoldeApresEquiDest_Value
        '
        Me.lblSoldeApresEquiDest_Value.Location = New System.Drawing.Point(72, 64)
        Me.lblSoldeApresEquiDest_Value.Name = "lblSoldeApresEquiDest_Value"
        Me.lblSoldeApresEquiDest_Value.Size = New System.Drawing.Size(112, 13)
        Me.lblSoldeApresEquiDest_Value.TabIndex = 1058
        Me.lblSoldeApresEquiDest_Value.Text = "MONTANT APRES EQUI"
        '
        'lblSoldeInitialDest_Value
        '
        Me.lblSoldeInitialDest_Value.Location = New System.Drawing.Point(72, 19)
        Me.lblSoldeInitialDest_Value.Name = "lblSoldeInitialDest_Value"
        Me.lblSoldeInitialDest_Value.Size = New System.Drawing.Size(77, 13)
        Me.lblSoldeInitialDest_Value.TabIndex = 1057
        Me.lblSoldeInitialDest_Value.Text = "MONTANT PREV"
        '
        'LookUpEditCompteDest
        '
        Me.LookUpEditCompteDest.Location = New System.Drawing.Point(3, 38)
        Me.LookUpEditCompteDest.Name = "LookUpEditCompteDest"
        Me.LookUpEditCompteDest.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.LookUpEditCompteDest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditCompteDest.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", "DOS_BANQUE")})
        Me.LookUpEditCompteDest.Properties.DisplayMember = "DOS_INTITULE"
        Me.LookUpEditCompteDest.Properties.NullText = ""
        Me.LookUpEditCompteDest.Properties.ShowFooter = False
        Me.LookUpEditCompteDest.Properties.ShowHeader = False
        Me.LookUpEditCompteDest.Properties.ValueMember = "DOS_CODE"
        Me.LookUpEditCompteDest.Size = New System.Drawing.Size(264, 20)
        Me.LookUpEditCompteDest.TabIndex = 1056
        '
        'PanelControlCompteEmetteur
        '
        Me.PanelControlCompteEmetteur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCompteEmetteur.Controls.Add(Me.lblInfoCompteEmetteur)
        Me.PanelControlCompteEmetteur.Controls.Add(Me.lblSoldeApresEquiEmetteur)
        Me.PanelControlCompteEmetteur.Controls.Add(Me.lblSoldeInitialEmetteur)
        Me.PanelControlCompteEmetteur.Controls.Add(Me.lblSoldeApresEquiEmetteur_Value)
        Me.PanelControlCompteEmetteur.Controls.Add(Me.lblSoldeInitialEmetteur_Value)
        Me.PanelControlCompteEmetteur.Controls.Add(Me.LookUpEditCompteEmetteur)
        Me.PanelControlCompteEmetteur.Controls.Add(Me.lblTitleEmetteur)
        Me.PanelControlCompteEmetteur.Location = New System.Drawing.Point(7, 79)
        Me.PanelControlCompteEmetteur.Name = "PanelControlCompteEmetteur"
        Me.PanelControlCompteEmetteur.Size = New System.Drawing.Size(270, 100)
        Me.PanelControlCompteEmetteur.TabIndex = 1070
        '
        'lblInfoCompteEmetteur
        '
        Me.lblInfoCompteEmetteur.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoCompteEmetteur.Appearance.Options.UseForeColor = True
        Me.lblInfoCompteEmetteur.Location = New System.Drawing.Point(1, 87)
        Me.lblInfoCompteEmetteur.Name = "lblInfoCompteEmetteur"
        Me.lblInfoCompteEmetteur.Size = New System.Drawing.Size(247, 13)
        Me.lblInfoCompteEmetteur.TabIndex = 1068
        Me.lblInfoCompteEmetteur.Text = "Ce compte est déjà utilisé pour une autre opération"
        Me.lblInfoCompteEmetteur.Visible = False
        '
        'lblSoldeApresEquiEmetteur
        '
        Me.lblSoldeApresEquiEmetteur.Location = New System.Drawing.Point(3, 64)
        Me.lblSoldeApresEquiEmetteur.Name = "lblSoldeApresEquiEmetteur"
        Me.lblSoldeApresEquiEmetteur.Size = New System.Drawing.Size(63, 13)
        Me.lblSoldeApresEquiEmetteur.TabIndex = 1067
        Me.lblSoldeApresEquiEmetteur.Text = "Solde après :"
        '
        'lblSoldeInitialEmetteur
        '
        Me.lblSoldeInitialEmetteur.Location = New System.Drawing.Point(3, 19)
        Me.lblSoldeInitialEmetteur.Name = "lblSoldeInitialEmetteur"
        Me.lblSoldeInitialEmetteur.Size = New System.Drawing.Size(60, 13)
        Me.lblSoldeInitialEmetteur.TabIndex = 1066
        Me.lblSoldeInitialEmetteur.Text = "Solde initial :"
        '
        'lblSoldeApresEquiEmetteur_Value
        '
        Me.lblSoldeApresEquiEmetteur_Value.Location = New System.Drawing.Point(69, 64)
        Me.lblSoldeApresEquiEmetteur_Value.Name = "lblSoldeApresEquiEmetteur_Value"
        Me.lblSoldeApresEquiEmetteur_Value.Size = New System.Drawing.Size(112, 13)
        Me.lblSoldeApresEquiEmetteur_Value.TabIndex = 1065
        Me.lblSoldeApresEquiEmetteur_Value.Text = "MONTANT APRES EQUI"
        '
        'lblSoldeInitialEmetteur_Value
        '
        Me.lblSoldeInitialEmetteur_Value.Location = New System.Drawing.Point(69, 19)
        Me.lblSoldeInitialEmetteur_Value.Name = "lblSoldeInitialEmetteur_Value"
        Me.lblSoldeInitialEmetteur_Value.Size = New System.Drawing.Size(77, 13)
        Me.lblSoldeInitialEmetteur_Value.TabIndex = 1064
        Me.lblSoldeInitialEmetteur_Value.Text = "MONTANT PREV"
        '
        'LookUpEditCompteEmetteur
        '
        Me.LookUpEditCompteEmetteur.Location = New System.Drawing.Point(3, 38)
        Me.LookUpEditCompteEmetteur.Name = "LookUpEditCompteEmetteur"
        Me.LookUpEditCompteEmetteur.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.LookUpEditCompteEmetteur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditCompteEmetteur.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", "DOS_BANQUE")})
        Me.LookUpEditCompteEmetteur.Properties.DisplayMember = "DOS_INTITULE"
        Me.LookUpEditCompteEmetteur.Properties.NullText = ""
        Me.LookUpEditCompteEmetteur.Properties.ShowFooter = False
        Me.LookUpEditCompteEmetteur.Properties.ShowHeader = False
        Me.LookUpEditCompteEmetteur.Properties.ValueMember = "DOS_CODE"
        Me.LookUpEditCompteEmetteur.Size = New System.Drawing.Size(264, 20)
        Me.LookUpEditCompteEmetteur.TabIndex = 1063
        '
        'lblTitleEmetteur
        '
        Me.lblTitleEmetteur.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitleEmetteur.Appearance.Options.UseFont = True
        Me.lblTitleEmetteur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitleEmetteur.LineVisible = True
        Me.lblTitleEmetteur.Location = New System.Drawing.Point(1, 0)
        Me.lblTitleEmetteur.Name = "lblTitleEmetteur"
        Me.lblTitleEmetteur.Size = New System.Drawing.Size(266, 13)
        Me.lblTitleEmetteur.TabIndex = 0
        Me.lblTitleEmetteur.Text = "Compte émetteur"
        '
        'PanelControlCompteDestinataire
        '
        Me.PanelControlCompteDestinataire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCompteDestinataire.Controls.Add(Me.lblInfoCompteDestinataire)
        Me.PanelControlCompteDestinataire.Controls.Add(Me.lblTitleDestinataire)
        Me.PanelControlCompteDestinataire.Controls.Add(Me.lblSoldeInitialDest)
        Me.PanelControlCompteDestinataire.Controls.Add(Me.LookUpEditCompteDest)
        Me.PanelControlCompteDestinataire.Controls.Add(Me.lblSoldeInitialDest_Value)
        Me.PanelControlCompteDestinataire.Controls.Add(Me.lblSoldeApresEquiDest_Value)
        Me.PanelControlCompteDestinataire.Controls.Add(Me.lblSoldeApresEquiDest)
        Me.PanelControlCompteDestinataire.Location = New System.Drawing.Point(348, 79)
        Me.PanelControlCompteDestinataire.Name = "PanelControlCompteDestinataire"
        Me.PanelControlCompteDestinataire.Size = New System.Drawing.Size(270, 100)
        Me.PanelControlCompteDestinataire.TabIndex = 1071
        '
        'lblInfoCompteDestinataire
        '
        Me.lblInfoCompteDestinataire.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoCompteDestinataire.Appearance.Options.UseForeColor = True
        Me.lblInfoCompteDestinataire.Location = New System.Drawing.Point(3, 87)
        Me.lblInfoCompteDestinataire.Name = "lblInfoCompteDestinataire"
        Me.lblInfoCompteDestinataire.Size = New System.Drawing.Size(247, 13)
        Me.lblInfoCompteDestinataire.TabIndex = 1065
        Me.lblInfoCompteDestinataire.Text = "Ce compte est déjà utilisé pour une autre opération"
        Me.lblInfoCompteDestinataire.Visible = False
        '
        'lblTitleDestinataire
        '
        Me.lblTitleDestinataire.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitleDestinataire.Appearance.Options.UseFont = True
        Me.lblTitleDestinataire.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitleDestinataire.LineVisible = True
        Me.lblTitleDestinataire.Location = New System.Drawing.Point(0, 0)
        Me.lblTitleDestinataire.Name = "lblTitleDestinataire"
        Me.lblTitleDestinataire.Size = New System.Drawing.Size(267, 13)
        Me.lblTitleDestinataire.TabIndex = 0
        Me.lblTitleDestinataire.Text = "Compte destinataire"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(8, 260)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(270, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Type d'opération"
        '
        'LookUpEditTypeOpe
        '
        Me.LookUpEditTypeOpe.Location = New System.Drawing.Point(8, 279)
        Me.LookUpEditTypeOpe.Name = "LookUpEditTypeOpe"
        Me.LookUpEditTypeOpe.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.LookUpEditTypeOpe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditTypeOpe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TYPE_OPE", "TYPE_OPE")})
        Me.LookUpEditTypeOpe.Properties.DisplayMember = "TYPE_OPE"
        Me.LookUpEditTypeOpe.Properties.ShowFooter = False
        Me.LookUpEditTypeOpe.Properties.ShowHeader = False
        Me.LookUpEditTypeOpe.Properties.ValueMember = "TYPE_OPE"
        Me.LookUpEditTypeOpe.Size = New System.Drawing.Size(264, 20)
        Me.LookUpEditTypeOpe.TabIndex = 1072
        '
        'pnlBas
        '
        Me.pnlBas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBas.Appearance.Options.UseBackColor = True
        Me.pnlBas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBas.Controls.Add(Me.LabelControl19)
        Me.pnlBas.Controls.Add(Me.btnQuitter)
        Me.pnlBas.Controls.Add(Me.btnEnregistrer)
        Me.pnlBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBas.Location = New System.Drawing.Point(4, 316)
        Me.pnlBas.Name = "pnlBas"
        Me.pnlBas.Size = New System.Drawing.Size(617, 40)
        Me.pnlBas.TabIndex = 1073
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl19.LineVisible = True
        Me.LabelControl19.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(617, 3)
        Me.LabelControl19.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(498, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(88, 24)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(404, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(88, 24)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(298, 113)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(30, 24)
        Me.LabelControl2.TabIndex = 1069
        Me.LabelControl2.Text = ">>"
        '
        'FormAjoutModificationVirementEquilibrage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(625, 356)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.pnlBas)
        Me.Controls.Add(Me.LookUpEditTypeOpe)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PanelControlCompteDestinataire)
        Me.Controls.Add(Me.PanelControlCompteEmetteur)
        Me.Controls.Add(Me.LookUpEditGroupe)
        Me.Controls.Add(Me.lblSociete)
        Me.Controls.Add(Me.lblMontant)
        Me.Controls.Add(Me.TextboxMontantOpe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutModificationVirementEquilibrage"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout d'un virement d'équilibrage"
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextboxMontantOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditCompteDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlCompteEmetteur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlCompteEmetteur.ResumeLayout(False)
        Me.PanelControlCompteEmetteur.PerformLayout()
        CType(Me.LookUpEditCompteEmetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlCompteDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlCompteDestinataire.ResumeLayout(False)
        Me.PanelControlCompteDestinataire.PerformLayout()
        CType(Me.LookUpEditTypeOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBas.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControlCompteEmetteur As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoCompteDestinataire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoCompteEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlCompteDestinataire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitleEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeApresEquiEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeInitialEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeApresEquiEmetteur_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeInitialEmetteur_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditCompteEmetteur As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblTitleDestinataire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditTypeOpe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents pnlBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpEditGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeApresEquiDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeInitialDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextboxMontantOpe As ControlUtil.TextboxMontant
    Friend WithEvents lblSoldeApresEquiDest_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSoldeInitialDest_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditCompteDest As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridColumnCompteDestinataire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCompteEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
End Class
