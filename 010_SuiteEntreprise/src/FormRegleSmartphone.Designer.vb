<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class FormRegleSmartphone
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRegleSmartphone))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnEnregistrerEtDupliquer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrerEtNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lueOperation = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueSociete = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueCompte = New DevExpress.XtraEditors.LookUpEdit()
        Me.DataTableCompte = New System.Data.DataTable()
        Me.DOS_CODE = New System.Data.DataColumn()
        Me.DOS_INTITULE = New System.Data.DataColumn()
        Me.DataTableSociete = New System.Data.DataTable()
        Me.SOC_CODE = New System.Data.DataColumn()
        Me.SOC_NOM = New System.Data.DataColumn()
        Me.LIBELLE = New System.Data.DataColumn()
        Me.EXTENSION = New System.Data.DataColumn()
        Me.DataTableOperation = New System.Data.DataTable()
        Me.DataSetOperation = New System.Data.DataSet()
        Me.txtMontant = New DevExpress.XtraEditors.TextEdit()
        Me.ckeMontantDoubleSignature = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlDetail = New DevExpress.XtraEditors.PanelControl()
        Me.lblGeneral = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.XTCModeSignature = New DevExpress.XtraTab.XtraTabControl()
        Me.PANIER = New DevExpress.XtraTab.XtraTabPage()
        Me.ListValideur = New DevExpress.XtraEditors.ListBoxControl()
        Me.ListProfilsDispo = New DevExpress.XtraEditors.ListBoxControl()
        Me.RetirerDuPanier = New DevExpress.XtraEditors.SimpleButton()
        Me.AjouterAuPanier = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.COLLEGE = New DevExpress.XtraTab.XtraTabPage()
        Me.LBCGroupeB = New DevExpress.XtraEditors.ListBoxControl()
        Me.LBCGroupeA = New DevExpress.XtraEditors.ListBoxControl()
        Me.LBCProfilsSignataires = New DevExpress.XtraEditors.ListBoxControl()
        Me.SupprimerDuGroupeA = New DevExpress.XtraEditors.SimpleButton()
        Me.SupprimerDuGroupeB = New DevExpress.XtraEditors.SimpleButton()
        Me.AjouterAuGroupeB = New DevExpress.XtraEditors.SimpleButton()
        Me.AjouterAuGroupeA = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.P2P = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlP2P = New DevExpress.XtraGrid.GridControl()
        Me.GridViewP2P = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProfil1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RIIProfil1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colProfil2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RIIProfil2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colSupprimer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.icP2P = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DataSetP2P = New System.Data.DataSet()
        Me.DataTableP2P = New System.Data.DataTable()
        Me.PROFIL_SE_1 = New System.Data.DataColumn()
        Me.PROFIL_SE_2 = New System.Data.DataColumn()
        Me.SUPPRIMER = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsP2P = New System.Data.DataTable()
        Me.PROFIL_SE_1_P = New System.Data.DataColumn()
        Me.PROFIL_SE_2_P = New System.Data.DataColumn()
        Me.DataSetCollege = New System.Data.DataSet()
        Me.DataTableGroupeA = New System.Data.DataTable()
        Me.PROFIL_GROUPE_A = New System.Data.DataColumn()
        Me.DataTableGroupeB = New System.Data.DataTable()
        Me.PROFIL_GROUPE_B = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsCollege = New System.Data.DataTable()
        Me.PROFIL_GROUPE_P = New System.Data.DataColumn()
        Me.DataSetPanier = New System.Data.DataSet()
        Me.DataTablePanier = New System.Data.DataTable()
        Me.PROFIL_PANIER = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsPanier = New System.Data.DataTable()
        Me.PROFIL_PANIER_P = New System.Data.DataColumn()
        Me.DataSetPanierSuperSignataire = New System.Data.DataSet()
        Me.DataTablePanierSuperSignataire = New System.Data.DataTable()
        Me.PROFIL_PANIER_SS = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsPanierSuperSignataire = New System.Data.DataTable()
        Me.PROFIL_PANIER_P_SS = New System.Data.DataColumn()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckeMontantDoubleSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetail.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCModeSignature.SuspendLayout()
        Me.PANIER.SuspendLayout()
        CType(Me.ListValideur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListProfilsDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.COLLEGE.SuspendLayout()
        CType(Me.LBCGroupeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCGroupeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCProfilsSignataires, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P2P.SuspendLayout()
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIIProfil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIIProfil2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetCollege, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsCollege, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTablePanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetPanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTablePanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsPanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnEnregistrerEtDupliquer)
        Me.Panel1.Controls.Add(Me.btnEnregistrerEtNouveau)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 370)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(618, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnEnregistrerEtDupliquer
        '
        Me.btnEnregistrerEtDupliquer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrerEtDupliquer.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnEnregistrerEtDupliquer.Location = New System.Drawing.Point(150, 9)
        Me.btnEnregistrerEtDupliquer.Name = "btnEnregistrerEtDupliquer"
        Me.btnEnregistrerEtDupliquer.Size = New System.Drawing.Size(130, 26)
        Me.btnEnregistrerEtDupliquer.TabIndex = 1003
        Me.btnEnregistrerEtDupliquer.Text = "Enregistrer et Dupliquer"
        '
        'btnEnregistrerEtNouveau
        '
        Me.btnEnregistrerEtNouveau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrerEtNouveau.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnEnregistrerEtNouveau.Location = New System.Drawing.Point(286, 9)
        Me.btnEnregistrerEtNouveau.Name = "btnEnregistrerEtNouveau"
        Me.btnEnregistrerEtNouveau.Size = New System.Drawing.Size(130, 26)
        Me.btnEnregistrerEtNouveau.TabIndex = 1002
        Me.btnEnregistrerEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(519, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(87, 26)
        Me.btnAnnuler.TabIndex = 1001
        Me.btnAnnuler.Text = "Quitter"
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
        Me.LabelControl4.Size = New System.Drawing.Size(618, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(422, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(91, 26)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(-2172, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(352, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl1.TabIndex = 1001
        Me.LabelControl1.Text = "PANIER DE VALIDEURS :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 52)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl2.TabIndex = 1002
        Me.LabelControl2.Text = "Compte rattaché :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(292, 52)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl5.TabIndex = 1004
        Me.LabelControl5.Text = "Type d'opération :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(11, 26)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 1005
        Me.LabelControl6.Text = "Société :"
        '
        'lueOperation
        '
        Me.lueOperation.Location = New System.Drawing.Point(386, 49)
        Me.lueOperation.Name = "lueOperation"
        Me.lueOperation.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.lueOperation.Properties.BestFitRowCount = 11
        Me.lueOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueOperation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE", 5, "LIBELLE")})
        Me.lueOperation.Properties.DisplayMember = "LIBELLE"
        Me.lueOperation.Properties.DropDownRows = 11
        Me.lueOperation.Properties.NullText = ""
        Me.lueOperation.Properties.PopupSizeable = False
        Me.lueOperation.Properties.ShowFooter = False
        Me.lueOperation.Properties.ShowHeader = False
        Me.lueOperation.Properties.ValueMember = "EXTENSION"
        Me.lueOperation.Size = New System.Drawing.Size(166, 20)
        Me.lueOperation.TabIndex = 1011
        '
        'lueSociete
        '
        Me.lueSociete.Location = New System.Drawing.Point(105, 23)
        Me.lueSociete.Name = "lueSociete"
        Me.lueSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueSociete.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_CODE", "SOC_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.lueSociete.Properties.DisplayMember = "SOC_NOM"
        Me.lueSociete.Properties.NullText = ""
        Me.lueSociete.Properties.PopupSizeable = False
        Me.lueSociete.Properties.ShowFooter = False
        Me.lueSociete.Properties.ShowHeader = False
        Me.lueSociete.Properties.ValueMember = "SOC_CODE"
        Me.lueSociete.Size = New System.Drawing.Size(166, 20)
        Me.lueSociete.TabIndex = 1012
        '
        'lueCompte
        '
        Me.lueCompte.Enabled = False
        Me.lueCompte.Location = New System.Drawing.Point(105, 49)
        Me.lueCompte.Name = "lueCompte"
        Me.lueCompte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCompte.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_CODE", "DOS_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE")})
        Me.lueCompte.Properties.DisplayMember = "DOS_INTITULE"
        Me.lueCompte.Properties.NullText = ""
        Me.lueCompte.Properties.PopupSizeable = False
        Me.lueCompte.Properties.ShowFooter = False
        Me.lueCompte.Properties.ShowHeader = False
        Me.lueCompte.Properties.ValueMember = "DOS_CODE"
        Me.lueCompte.Size = New System.Drawing.Size(166, 20)
        Me.lueCompte.TabIndex = 1013
        '
        'DataTableCompte
        '
        Me.DataTableCompte.Columns.AddRange(New System.Data.DataColumn() {Me.DOS_CODE, Me.DOS_INTITULE})
        Me.DataTableCompte.TableName = "DataTableCompte"
        '
        'DOS_CODE
        '
        Me.DOS_CODE.ColumnName = "DOS_CODE"
        Me.DOS_CODE.DataType = GetType(Integer)
        '
        'DOS_INTITULE
        '
        Me.DOS_INTITULE.ColumnName = "DOS_INTITULE"
        '
        'DataTableSociete
        '
        Me.DataTableSociete.Columns.AddRange(New System.Data.DataColumn() {Me.SOC_CODE, Me.SOC_NOM})
        Me.DataTableSociete.TableName = "DataTableSociete"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        Me.SOC_CODE.DataType = GetType(Integer)
        '
        'SOC_NOM
        '
        Me.SOC_NOM.ColumnName = "SOC_NOM"
        '
        'LIBELLE
        '
        Me.LIBELLE.ColumnName = "LIBELLE"
        '
        'EXTENSION
        '
        Me.EXTENSION.ColumnName = "EXTENSION"
        '
        'DataTableOperation
        '
        Me.DataTableOperation.Columns.AddRange(New System.Data.DataColumn() {Me.EXTENSION, Me.LIBELLE})
        Me.DataTableOperation.TableName = "DataTableOperation"
        '
        'DataSetOperation
        '
        Me.DataSetOperation.DataSetName = "NewDataSet"
        Me.DataSetOperation.Tables.AddRange(New System.Data.DataTable() {Me.DataTableOperation, Me.DataTableSociete, Me.DataTableCompte})
        '
        'txtMontant
        '
        Me.txtMontant.EditValue = ""
        Me.txtMontant.Enabled = False
        Me.txtMontant.Location = New System.Drawing.Point(96, 41)
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontant.Properties.DisplayFormat.FormatString = "#,###,###,##0 €"
        Me.txtMontant.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMontant.Properties.EditFormat.FormatString = "#,###,###,##0 €"
        Me.txtMontant.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMontant.Properties.Mask.EditMask = "#,###,###,##0 €"
        Me.txtMontant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontant.Properties.Mask.ShowPlaceHolders = False
        Me.txtMontant.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontant.Properties.MaxLength = 12
        Me.txtMontant.Size = New System.Drawing.Size(140, 20)
        Me.txtMontant.TabIndex = 1015
        '
        'ckeMontantDoubleSignature
        '
        Me.ckeMontantDoubleSignature.Location = New System.Drawing.Point(11, 41)
        Me.ckeMontantDoubleSignature.Name = "ckeMontantDoubleSignature"
        Me.ckeMontantDoubleSignature.Properties.Caption = "A partir de :"
        Me.ckeMontantDoubleSignature.Size = New System.Drawing.Size(79, 19)
        Me.ckeMontantDoubleSignature.TabIndex = 1017
        '
        'pnlDetail
        '
        Me.pnlDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDetail.Controls.Add(Me.lblGeneral)
        Me.pnlDetail.Controls.Add(Me.lueOperation)
        Me.pnlDetail.Controls.Add(Me.LabelControl5)
        Me.pnlDetail.Controls.Add(Me.LabelControl6)
        Me.pnlDetail.Controls.Add(Me.lueSociete)
        Me.pnlDetail.Controls.Add(Me.lueCompte)
        Me.pnlDetail.Controls.Add(Me.LabelControl2)
        Me.pnlDetail.Location = New System.Drawing.Point(12, 12)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(594, 75)
        Me.pnlDetail.TabIndex = 1018
        '
        'lblGeneral
        '
        Me.lblGeneral.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGeneral.Appearance.Options.UseBackColor = True
        Me.lblGeneral.Appearance.Options.UseFont = True
        Me.lblGeneral.Appearance.Options.UseTextOptions = True
        Me.lblGeneral.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGeneral.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGeneral.LineVisible = True
        Me.lblGeneral.Location = New System.Drawing.Point(0, 0)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblGeneral.Size = New System.Drawing.Size(594, 13)
        Me.lblGeneral.TabIndex = 1008
        Me.lblGeneral.Text = "Service"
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
        Me.ToolTipController1.AutoPopDelay = 50000
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[False]
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.SimpleButton2)
        Me.PanelControl3.Controls.Add(Me.LabelControl9)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.XTCModeSignature)
        Me.PanelControl3.Controls.Add(Me.ckeMontantDoubleSignature)
        Me.PanelControl3.Controls.Add(Me.txtMontant)
        Me.PanelControl3.Location = New System.Drawing.Point(11, 93)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(595, 268)
        Me.PanelControl3.TabIndex = 1021
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(206, 0)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(20, 20)
        Me.SimpleButton2.TabIndex = 1025
        Me.SimpleButton2.ToolTipTitle = "Indiquez les profils dans le cas d'une confirmation par double signature"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl9.LineVisible = True
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl9.Size = New System.Drawing.Size(595, 19)
        Me.LabelControl9.TabIndex = 1024
        Me.LabelControl9.Text = "Validation"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(242, 44)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(241, 13)
        Me.LabelControl3.TabIndex = 1018
        Me.LabelControl3.Text = "(si non coché : validation quel que soit le montant)"
        '
        'XTCModeSignature
        '
        Me.XTCModeSignature.Location = New System.Drawing.Point(10, 90)
        Me.XTCModeSignature.Name = "XTCModeSignature"
        Me.XTCModeSignature.SelectedTabPage = Me.PANIER
        Me.XTCModeSignature.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCModeSignature.Size = New System.Drawing.Size(570, 173)
        Me.XTCModeSignature.TabIndex = 1009
        Me.XTCModeSignature.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PANIER, Me.COLLEGE, Me.P2P})
        '
        'PANIER
        '
        Me.PANIER.Controls.Add(Me.ListValideur)
        Me.PANIER.Controls.Add(Me.ListProfilsDispo)
        Me.PANIER.Controls.Add(Me.RetirerDuPanier)
        Me.PANIER.Controls.Add(Me.AjouterAuPanier)
        Me.PANIER.Controls.Add(Me.LabelControl14)
        Me.PANIER.Controls.Add(Me.LabelControl1)
        Me.PANIER.Name = "PANIER"
        Me.PANIER.Size = New System.Drawing.Size(563, 166)
        Me.PANIER.Text = "Panier"
        '
        'ListValideur
        '
        Me.ListValideur.Location = New System.Drawing.Point(352, 39)
        Me.ListValideur.Name = "ListValideur"
        Me.ListValideur.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListValideur.Size = New System.Drawing.Size(184, 119)
        Me.ListValideur.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.ListValideur.TabIndex = 1024
        '
        'ListProfilsDispo
        '
        Me.ListProfilsDispo.Location = New System.Drawing.Point(20, 39)
        Me.ListProfilsDispo.Name = "ListProfilsDispo"
        Me.ListProfilsDispo.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListProfilsDispo.Size = New System.Drawing.Size(184, 119)
        Me.ListProfilsDispo.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.ListProfilsDispo.TabIndex = 1023
        '
        'RetirerDuPanier
        '
        Me.RetirerDuPanier.Location = New System.Drawing.Point(239, 98)
        Me.RetirerDuPanier.Name = "RetirerDuPanier"
        Me.RetirerDuPanier.Size = New System.Drawing.Size(88, 23)
        Me.RetirerDuPanier.TabIndex = 1022
        Me.RetirerDuPanier.Text = "<<"
        '
        'AjouterAuPanier
        '
        Me.AjouterAuPanier.Location = New System.Drawing.Point(239, 69)
        Me.AjouterAuPanier.Name = "AjouterAuPanier"
        Me.AjouterAuPanier.Size = New System.Drawing.Size(88, 23)
        Me.AjouterAuPanier.TabIndex = 1021
        Me.AjouterAuPanier.Text = ">>"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl14.TabIndex = 1020
        Me.LabelControl14.Text = "PROFILS DISPONIBLES :"
        '
        'COLLEGE
        '
        Me.COLLEGE.Controls.Add(Me.LBCGroupeB)
        Me.COLLEGE.Controls.Add(Me.LBCGroupeA)
        Me.COLLEGE.Controls.Add(Me.LBCProfilsSignataires)
        Me.COLLEGE.Controls.Add(Me.SupprimerDuGroupeA)
        Me.COLLEGE.Controls.Add(Me.SupprimerDuGroupeB)
        Me.COLLEGE.Controls.Add(Me.AjouterAuGroupeB)
        Me.COLLEGE.Controls.Add(Me.AjouterAuGroupeA)
        Me.COLLEGE.Controls.Add(Me.LabelControl13)
        Me.COLLEGE.Controls.Add(Me.LabelControl12)
        Me.COLLEGE.Controls.Add(Me.LabelControl11)
        Me.COLLEGE.Name = "COLLEGE"
        Me.COLLEGE.Size = New System.Drawing.Size(563, 166)
        Me.COLLEGE.Text = "Collège"
        '
        'LBCGroupeB
        '
        Me.LBCGroupeB.Location = New System.Drawing.Point(352, 110)
        Me.LBCGroupeB.Name = "LBCGroupeB"
        Me.LBCGroupeB.Size = New System.Drawing.Size(199, 52)
        Me.LBCGroupeB.TabIndex = 1020
        '
        'LBCGroupeA
        '
        Me.LBCGroupeA.Location = New System.Drawing.Point(352, 22)
        Me.LBCGroupeA.Name = "LBCGroupeA"
        Me.LBCGroupeA.Size = New System.Drawing.Size(199, 52)
        Me.LBCGroupeA.TabIndex = 1019
        '
        'LBCProfilsSignataires
        '
        Me.LBCProfilsSignataires.Location = New System.Drawing.Point(20, 22)
        Me.LBCProfilsSignataires.Name = "LBCProfilsSignataires"
        Me.LBCProfilsSignataires.Size = New System.Drawing.Size(184, 140)
        Me.LBCProfilsSignataires.TabIndex = 1018
        '
        'SupprimerDuGroupeA
        '
        Me.SupprimerDuGroupeA.Location = New System.Drawing.Point(239, 51)
        Me.SupprimerDuGroupeA.Name = "SupprimerDuGroupeA"
        Me.SupprimerDuGroupeA.Size = New System.Drawing.Size(88, 23)
        Me.SupprimerDuGroupeA.TabIndex = 1017
        Me.SupprimerDuGroupeA.Text = "<<"
        '
        'SupprimerDuGroupeB
        '
        Me.SupprimerDuGroupeB.Location = New System.Drawing.Point(239, 139)
        Me.SupprimerDuGroupeB.Name = "SupprimerDuGroupeB"
        Me.SupprimerDuGroupeB.Size = New System.Drawing.Size(88, 23)
        Me.SupprimerDuGroupeB.TabIndex = 1016
        Me.SupprimerDuGroupeB.Text = "<<"
        '
        'AjouterAuGroupeB
        '
        Me.AjouterAuGroupeB.Location = New System.Drawing.Point(239, 110)
        Me.AjouterAuGroupeB.Name = "AjouterAuGroupeB"
        Me.AjouterAuGroupeB.Size = New System.Drawing.Size(88, 23)
        Me.AjouterAuGroupeB.TabIndex = 1015
        Me.AjouterAuGroupeB.Text = ">>"
        '
        'AjouterAuGroupeA
        '
        Me.AjouterAuGroupeA.Location = New System.Drawing.Point(239, 22)
        Me.AjouterAuGroupeA.Name = "AjouterAuGroupeA"
        Me.AjouterAuGroupeA.Size = New System.Drawing.Size(88, 23)
        Me.AjouterAuGroupeA.TabIndex = 1014
        Me.AjouterAuGroupeA.Text = ">>"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(20, 3)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl13.TabIndex = 1013
        Me.LabelControl13.Text = "PROFILS DISPONIBLES :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(402, 91)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl12.TabIndex = 1011
        Me.LabelControl12.Text = "GROUPE B"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(401, 3)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl11.TabIndex = 1010
        Me.LabelControl11.Text = "GROUPE A"
        '
        'P2P
        '
        Me.P2P.Controls.Add(Me.GridControlP2P)
        Me.P2P.Name = "P2P"
        Me.P2P.Size = New System.Drawing.Size(563, 166)
        Me.P2P.Text = "Liaisons"
        '
        'GridControlP2P
        '
        Me.GridControlP2P.Location = New System.Drawing.Point(3, 3)
        Me.GridControlP2P.MainView = Me.GridViewP2P
        Me.GridControlP2P.Name = "GridControlP2P"
        Me.GridControlP2P.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RIIProfil1, Me.RIIProfil2, Me.RepositoryItemImageComboBox1})
        Me.GridControlP2P.Size = New System.Drawing.Size(560, 160)
        Me.GridControlP2P.TabIndex = 1004
        Me.GridControlP2P.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewP2P})
        '
        'GridViewP2P
        '
        Me.GridViewP2P.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProfil1, Me.colProfil2, Me.colSupprimer})
        Me.GridViewP2P.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewP2P.GridControl = Me.GridControlP2P
        Me.GridViewP2P.Name = "GridViewP2P"
        Me.GridViewP2P.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewP2P.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewP2P.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewP2P.OptionsView.ShowGroupPanel = False
        Me.GridViewP2P.OptionsView.ShowIndicator = False
        '
        'colProfil1
        '
        Me.colProfil1.Caption = "Premier Profil"
        Me.colProfil1.ColumnEdit = Me.RIIProfil1
        Me.colProfil1.FieldName = "PROFIL_SE_1"
        Me.colProfil1.Name = "colProfil1"
        Me.colProfil1.Visible = True
        Me.colProfil1.VisibleIndex = 0
        Me.colProfil1.Width = 244
        '
        'RIIProfil1
        '
        Me.RIIProfil1.AutoHeight = False
        Me.RIIProfil1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIIProfil1.Name = "RIIProfil1"
        Me.RIIProfil1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colProfil2
        '
        Me.colProfil2.Caption = "Deuxième Profil"
        Me.colProfil2.ColumnEdit = Me.RIIProfil2
        Me.colProfil2.FieldName = "PROFIL_SE_2"
        Me.colProfil2.Name = "colProfil2"
        Me.colProfil2.Visible = True
        Me.colProfil2.VisibleIndex = 1
        Me.colProfil2.Width = 255
        '
        'RIIProfil2
        '
        Me.RIIProfil2.AutoHeight = False
        Me.RIIProfil2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIIProfil2.Name = "RIIProfil2"
        Me.RIIProfil2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colSupprimer
        '
        Me.colSupprimer.AppearanceCell.Options.UseTextOptions = True
        Me.colSupprimer.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSupprimer.AppearanceHeader.Options.UseTextOptions = True
        Me.colSupprimer.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSupprimer.Caption = "Suppr."
        Me.colSupprimer.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.colSupprimer.FieldName = "SUPPRIMER"
        Me.colSupprimer.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colSupprimer.Name = "colSupprimer"
        Me.colSupprimer.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colSupprimer.Visible = True
        Me.colSupprimer.VisibleIndex = 2
        Me.colSupprimer.Width = 57
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0)})
        Me.RepositoryItemImageComboBox1.LargeImages = Me.icP2P
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.RepositoryItemImageComboBox1.SmallImages = Me.icP2P
        '
        'icP2P
        '
        Me.icP2P.ImageStream = CType(resources.GetObject("icP2P.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icP2P.Images.SetKeyName(0, "delete2.png")
        '
        'DataSetP2P
        '
        Me.DataSetP2P.DataSetName = "DataSetP2P"
        Me.DataSetP2P.Tables.AddRange(New System.Data.DataTable() {Me.DataTableP2P, Me.DataTableProfilsPotentielsP2P})
        '
        'DataTableP2P
        '
        Me.DataTableP2P.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_SE_1, Me.PROFIL_SE_2, Me.SUPPRIMER})
        Me.DataTableP2P.TableName = "DataTableP2P"
        '
        'PROFIL_SE_1
        '
        Me.PROFIL_SE_1.Caption = "PROFIL_SE_1"
        Me.PROFIL_SE_1.ColumnName = "PROFIL_SE_1"
        '
        'PROFIL_SE_2
        '
        Me.PROFIL_SE_2.Caption = "PROFIL_SE_2"
        Me.PROFIL_SE_2.ColumnName = "PROFIL_SE_2"
        '
        'SUPPRIMER
        '
        Me.SUPPRIMER.Caption = ""
        Me.SUPPRIMER.ColumnName = "SUPPRIMER"
        Me.SUPPRIMER.DataType = GetType(Integer)
        Me.SUPPRIMER.DefaultValue = 0
        '
        'DataTableProfilsPotentielsP2P
        '
        Me.DataTableProfilsPotentielsP2P.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_SE_1_P, Me.PROFIL_SE_2_P})
        Me.DataTableProfilsPotentielsP2P.TableName = "DataTableProfilsPotentielsP2P"
        '
        'PROFIL_SE_1_P
        '
        Me.PROFIL_SE_1_P.ColumnName = "PROFIL_SE_1_P"
        '
        'PROFIL_SE_2_P
        '
        Me.PROFIL_SE_2_P.ColumnName = "PROFIL_SE_2_P"
        '
        'DataSetCollege
        '
        Me.DataSetCollege.DataSetName = "NewDataSet"
        Me.DataSetCollege.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGroupeA, Me.DataTableGroupeB, Me.DataTableProfilsPotentielsCollege})
        '
        'DataTableGroupeA
        '
        Me.DataTableGroupeA.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_GROUPE_A})
        Me.DataTableGroupeA.TableName = "DataTableGroupeA"
        '
        'PROFIL_GROUPE_A
        '
        Me.PROFIL_GROUPE_A.ColumnName = "PROFIL_GROUPE_A"
        '
        'DataTableGroupeB
        '
        Me.DataTableGroupeB.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_GROUPE_B})
        Me.DataTableGroupeB.TableName = "DataTableGroupeB"
        '
        'PROFIL_GROUPE_B
        '
        Me.PROFIL_GROUPE_B.ColumnName = "PROFIL_GROUPE_B"
        '
        'DataTableProfilsPotentielsCollege
        '
        Me.DataTableProfilsPotentielsCollege.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_GROUPE_P})
        Me.DataTableProfilsPotentielsCollege.TableName = "DataTableProfilsPotentielsCollege"
        '
        'PROFIL_GROUPE_P
        '
        Me.PROFIL_GROUPE_P.ColumnName = "PROFIL_GROUPE_P"
        '
        'DataSetPanier
        '
        Me.DataSetPanier.DataSetName = "NewDataSet"
        Me.DataSetPanier.Tables.AddRange(New System.Data.DataTable() {Me.DataTablePanier, Me.DataTableProfilsPotentielsPanier})
        '
        'DataTablePanier
        '
        Me.DataTablePanier.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER})
        Me.DataTablePanier.TableName = "DataTablePanier"
        '
        'PROFIL_PANIER
        '
        Me.PROFIL_PANIER.ColumnName = "PROFIL_PANIER"
        '
        'DataTableProfilsPotentielsPanier
        '
        Me.DataTableProfilsPotentielsPanier.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER_P})
        Me.DataTableProfilsPotentielsPanier.TableName = "DataTableProfilsPotentielsPanier"
        '
        'PROFIL_PANIER_P
        '
        Me.PROFIL_PANIER_P.ColumnName = "PROFIL_PANIER_P"
        '
        'DataSetPanierSuperSignataire
        '
        Me.DataSetPanierSuperSignataire.DataSetName = "DataSetPanierSuperSignataire"
        Me.DataSetPanierSuperSignataire.Tables.AddRange(New System.Data.DataTable() {Me.DataTablePanierSuperSignataire, Me.DataTableProfilsPotentielsPanierSuperSignataire})
        '
        'DataTablePanierSuperSignataire
        '
        Me.DataTablePanierSuperSignataire.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER_SS})
        Me.DataTablePanierSuperSignataire.TableName = "DataTablePanierSuperSignataire"
        '
        'PROFIL_PANIER_SS
        '
        Me.PROFIL_PANIER_SS.ColumnName = "PROFIL_PANIER_SS"
        '
        'DataTableProfilsPotentielsPanierSuperSignataire
        '
        Me.DataTableProfilsPotentielsPanierSuperSignataire.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER_P_SS})
        Me.DataTableProfilsPotentielsPanierSuperSignataire.TableName = "DataTableProfilsPotentielsPanierSuperSignataire"
        '
        'PROFIL_PANIER_P_SS
        '
        Me.PROFIL_PANIER_P_SS.ColumnName = "PROFIL_PANIER_P_SS"
        '
        'FormRegleSmartphone
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(618, 410)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRegleSmartphone"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout / Modification de service de validation"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckeMontantDoubleSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlDetail.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCModeSignature.ResumeLayout(False)
        Me.PANIER.ResumeLayout(False)
        Me.PANIER.PerformLayout()
        CType(Me.ListValideur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListProfilsDispo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.COLLEGE.ResumeLayout(False)
        Me.COLLEGE.PerformLayout()
        CType(Me.LBCGroupeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCGroupeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCProfilsSignataires, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P2P.ResumeLayout(False)
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIIProfil1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIIProfil2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetCollege, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsCollege, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetPanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsPanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
    Friend WithEvents lueOperation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueSociete As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueCompte As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataTableCompte As System.Data.DataTable
    Friend WithEvents DOS_CODE As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE As System.Data.DataColumn
    Friend WithEvents DataTableSociete As System.Data.DataTable
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents SOC_NOM As System.Data.DataColumn
    Friend WithEvents LIBELLE As System.Data.DataColumn
    Friend WithEvents EXTENSION As System.Data.DataColumn
    Friend WithEvents DataTableOperation As System.Data.DataTable
    Friend WithEvents txtMontant As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckeMontantDoubleSignature As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlDetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGeneral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XTCModeSignature As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PANIER As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents COLLEGE As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents P2P As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBCGroupeB As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LBCGroupeA As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LBCProfilsSignataires As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SupprimerDuGroupeA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SupprimerDuGroupeB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AjouterAuGroupeB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AjouterAuGroupeA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetCollege As System.Data.DataSet
    Friend WithEvents DataTableGroupeA As System.Data.DataTable
    Friend WithEvents DataTableGroupeB As System.Data.DataTable
    Friend WithEvents PROFIL_GROUPE_B As System.Data.DataColumn
    Friend WithEvents DataTableProfilsPotentielsCollege As System.Data.DataTable
    Friend WithEvents PROFIL_GROUPE_P As System.Data.DataColumn
    Friend WithEvents PROFIL_GROUPE_A As System.Data.DataColumn
    Friend WithEvents ListProfilsDispo As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents RetirerDuPanier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AjouterAuPanier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListValideur As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents DataSetPanier As System.Data.DataSet
    Friend WithEvents DataTablePanier As System.Data.DataTable
    Friend WithEvents PROFIL_PANIER As System.Data.DataColumn
    Friend WithEvents DataTableProfilsPotentielsPanier As System.Data.DataTable
    Friend WithEvents PROFIL_PANIER_P As System.Data.DataColumn
    Friend WithEvents GridControlP2P As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewP2P As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSetP2P As System.Data.DataSet
    Friend WithEvents DataTableP2P As System.Data.DataTable
    Friend WithEvents DataTableProfilsPotentielsP2P As System.Data.DataTable
    Friend WithEvents colProfil1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIIProfil1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colProfil2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIIProfil2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PROFIL_SE_1 As System.Data.DataColumn
    Friend WithEvents PROFIL_SE_2 As System.Data.DataColumn
    Friend WithEvents PROFIL_SE_1_P As System.Data.DataColumn
    Friend WithEvents PROFIL_SE_2_P As System.Data.DataColumn
    Friend WithEvents colSupprimer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents icP2P As DevExpress.Utils.ImageCollection
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents SUPPRIMER As System.Data.DataColumn
    Friend WithEvents DataSetPanierSuperSignataire As System.Data.DataSet
    Friend WithEvents DataTablePanierSuperSignataire As System.Data.DataTable
    Friend WithEvents PROFIL_PANIER_SS As System.Data.DataColumn
    Friend WithEvents DataTableProfilsPotentielsPanierSuperSignataire As System.Data.DataTable
    Friend WithEvents PROFIL_PANIER_P_SS As System.Data.DataColumn
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrerEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrerEtDupliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataSetOperation As System.Data.DataSet

End Class
