Partial Class FormReponseReleveLCR
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetReponse As System.Data.DataSet
    Friend WithEvents DataTableReponse As System.Data.DataTable
    Friend WithEvents ID_LCR_A_PAYER As System.Data.DataColumn
    Friend WithEvents LCR_NOM_TIREUR As System.Data.DataColumn
    Friend WithEvents LCR_DATE_ECHEANCE As System.Data.DataColumn
    Friend WithEvents LCR_REF_TIREUR As System.Data.DataColumn
    Friend WithEvents LCR_REF_TIRE As System.Data.DataColumn
    Friend WithEvents LCR_ACCEPTATION2 As System.Data.DataColumn
    Friend WithEvents LCR_MONTANT_ACC As System.Data.DataColumn
    Friend WithEvents LCR_MONTANT_REFUS As System.Data.DataColumn
    Friend WithEvents LCR_MOTIF_REFUS As System.Data.DataColumn
    Friend WithEvents LCR_MOTIF As System.Data.DataColumn
    Friend WithEvents LCR_MONTANT_INITIAL As System.Data.DataColumn
    Friend WithEvents GridControlReponse As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewReponse As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_LCR_A_PAYER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_NOM_TIREUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_DATE_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_REF_TIREUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_REF_TIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_ACCEPTATION2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_MONTANT_ACC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_MONTANT_REFUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLCR_MONTANT_INITIAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditMontantAccepte As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditMontantRefuse As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditDate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditMontantAPayer As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents colLCR_MOTIF_REFUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxMotif As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEditMotif As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPayerTout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefuserTout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTotalInitial As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblMonnaie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateLimite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMonnaie2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateLimite2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumero2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBanque2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRibIntitule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTire2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalAcc1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalRefuse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalInitial2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalAcc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalRefuse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMonnaie = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateLimite = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumero = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.lblTire = New DevExpress.XtraEditors.LabelControl()
        Me.lblMonnaie2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateLimite2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumero2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBanque2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRibIntitule = New DevExpress.XtraEditors.LabelControl()
        Me.lblTire2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRib4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRib3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRib2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRib1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlGrid = New DevExpress.XtraEditors.PanelControl()
        Me.GridControlReponse = New DevExpress.XtraGrid.GridControl()
        Me.DataSetReponse = New System.Data.DataSet()
        Me.DataTableReponse = New System.Data.DataTable()
        Me.ID_LCR_A_PAYER = New System.Data.DataColumn()
        Me.LCR_NOM_TIREUR = New System.Data.DataColumn()
        Me.LCR_DATE_ECHEANCE = New System.Data.DataColumn()
        Me.LCR_REF_TIREUR = New System.Data.DataColumn()
        Me.LCR_REF_TIRE = New System.Data.DataColumn()
        Me.LCR_ACCEPTATION2 = New System.Data.DataColumn()
        Me.LCR_MONTANT_ACC = New System.Data.DataColumn()
        Me.LCR_MONTANT_REFUS = New System.Data.DataColumn()
        Me.LCR_MOTIF_REFUS = New System.Data.DataColumn()
        Me.LCR_MOTIF = New System.Data.DataColumn()
        Me.LCR_MONTANT_INITIAL = New System.Data.DataColumn()
        Me.GridViewReponse = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_LCR_A_PAYER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCR_NOM_TIREUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCR_DATE_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCR_REF_TIREUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCR_REF_TIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCR_ACCEPTATION2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLCR_MONTANT_ACC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMontantAccepte = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colLCR_MONTANT_REFUS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMontantRefuse = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colLCR_MOTIF_REFUS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditMotif = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colLCR_MONTANT_INITIAL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMontantAPayer = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEditDate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBoxMotif = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefuserTout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPayerTout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTotalAcc1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalRefuse2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalInitial2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalAcc = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalRefuse = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalInitial = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGrid.SuspendLayout()
        CType(Me.GridControlReponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetReponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableReponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewReponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontantAccepte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontantRefuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontantAPayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMonnaie)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDateLimite)
        Me.gbxCaracteristiques.Controls.Add(Me.lblNumero)
        Me.gbxCaracteristiques.Controls.Add(Me.lblCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTire)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMonnaie2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDateLimite2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblNumero2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblBanque2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRibIntitule)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTire2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib4)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib3)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib1)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(19, 19)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(810, 99)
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
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(2)
        Me.LabelControl2.Size = New System.Drawing.Size(810, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Caractéristiques du relevé"
        '
        'lblMonnaie
        '
        Me.lblMonnaie.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblMonnaie.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblMonnaie.Appearance.Options.UseBackColor = True
        Me.lblMonnaie.Appearance.Options.UseBorderColor = True
        Me.lblMonnaie.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblMonnaie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblMonnaie.Location = New System.Drawing.Point(666, 79)
        Me.lblMonnaie.Name = "lblMonnaie"
        Me.lblMonnaie.Padding = New System.Windows.Forms.Padding(2)
        Me.lblMonnaie.Size = New System.Drawing.Size(144, 20)
        Me.lblMonnaie.TabIndex = 8
        Me.lblMonnaie.Text = "EUR"
        '
        'lblDateLimite
        '
        Me.lblDateLimite.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateLimite.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblDateLimite.Appearance.Options.UseBackColor = True
        Me.lblDateLimite.Appearance.Options.UseBorderColor = True
        Me.lblDateLimite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDateLimite.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDateLimite.Location = New System.Drawing.Point(666, 53)
        Me.lblDateLimite.Name = "lblDateLimite"
        Me.lblDateLimite.Padding = New System.Windows.Forms.Padding(2)
        Me.lblDateLimite.Size = New System.Drawing.Size(144, 20)
        Me.lblDateLimite.TabIndex = 7
        '
        'lblNumero
        '
        Me.lblNumero.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblNumero.Appearance.Options.UseBackColor = True
        Me.lblNumero.Appearance.Options.UseBorderColor = True
        Me.lblNumero.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNumero.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumero.Location = New System.Drawing.Point(666, 27)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Padding = New System.Windows.Forms.Padding(2)
        Me.lblNumero.Size = New System.Drawing.Size(144, 20)
        Me.lblNumero.TabIndex = 6
        '
        'lblCompte
        '
        Me.lblCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCompte.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblCompte.Appearance.Options.UseBackColor = True
        Me.lblCompte.Appearance.Options.UseBorderColor = True
        Me.lblCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCompte.Location = New System.Drawing.Point(72, 53)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Padding = New System.Windows.Forms.Padding(2)
        Me.lblCompte.Size = New System.Drawing.Size(288, 20)
        Me.lblCompte.TabIndex = 1
        '
        'lblTire
        '
        Me.lblTire.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTire.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblTire.Appearance.Options.UseBackColor = True
        Me.lblTire.Appearance.Options.UseBorderColor = True
        Me.lblTire.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTire.Location = New System.Drawing.Point(72, 27)
        Me.lblTire.Name = "lblTire"
        Me.lblTire.Padding = New System.Windows.Forms.Padding(2)
        Me.lblTire.Size = New System.Drawing.Size(288, 20)
        Me.lblTire.TabIndex = 0
        '
        'lblMonnaie2
        '
        Me.lblMonnaie2.Location = New System.Drawing.Point(571, 82)
        Me.lblMonnaie2.Name = "lblMonnaie2"
        Me.lblMonnaie2.Size = New System.Drawing.Size(40, 13)
        Me.lblMonnaie2.TabIndex = 999
        Me.lblMonnaie2.Text = "Monnaie"
        '
        'lblDateLimite2
        '
        Me.lblDateLimite2.Location = New System.Drawing.Point(571, 56)
        Me.lblDateLimite2.Name = "lblDateLimite2"
        Me.lblDateLimite2.Size = New System.Drawing.Size(89, 13)
        Me.lblDateLimite2.TabIndex = 999
        Me.lblDateLimite2.Text = "Date de règlement"
        '
        'lblNumero2
        '
        Me.lblNumero2.Location = New System.Drawing.Point(571, 30)
        Me.lblNumero2.Name = "lblNumero2"
        Me.lblNumero2.Size = New System.Drawing.Size(45, 13)
        Me.lblNumero2.TabIndex = 999
        Me.lblNumero2.Text = "N° relevé"
        '
        'lblBanque2
        '
        Me.lblBanque2.Location = New System.Drawing.Point(0, 56)
        Me.lblBanque2.Name = "lblBanque2"
        Me.lblBanque2.Size = New System.Drawing.Size(58, 13)
        Me.lblBanque2.TabIndex = 999
        Me.lblBanque2.Text = "Domiciliation"
        '
        'lblRibIntitule
        '
        Me.lblRibIntitule.Location = New System.Drawing.Point(0, 82)
        Me.lblRibIntitule.Name = "lblRibIntitule"
        Me.lblRibIntitule.Size = New System.Drawing.Size(17, 13)
        Me.lblRibIntitule.TabIndex = 999
        Me.lblRibIntitule.Text = "RIB"
        '
        'lblTire2
        '
        Me.lblTire2.Location = New System.Drawing.Point(0, 30)
        Me.lblTire2.Name = "lblTire2"
        Me.lblTire2.Size = New System.Drawing.Size(18, 13)
        Me.lblTire2.TabIndex = 999
        Me.lblTire2.Text = "Tiré"
        '
        'lblRib4
        '
        Me.lblRib4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRib4.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblRib4.Appearance.Options.UseBackColor = True
        Me.lblRib4.Appearance.Options.UseBorderColor = True
        Me.lblRib4.Appearance.Options.UseTextOptions = True
        Me.lblRib4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRib4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRib4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRib4.Location = New System.Drawing.Point(336, 79)
        Me.lblRib4.Name = "lblRib4"
        Me.lblRib4.Padding = New System.Windows.Forms.Padding(2)
        Me.lblRib4.Size = New System.Drawing.Size(24, 20)
        Me.lblRib4.TabIndex = 5
        '
        'lblRib3
        '
        Me.lblRib3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRib3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblRib3.Appearance.Options.UseBackColor = True
        Me.lblRib3.Appearance.Options.UseBorderColor = True
        Me.lblRib3.Appearance.Options.UseTextOptions = True
        Me.lblRib3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRib3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRib3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRib3.Location = New System.Drawing.Point(168, 79)
        Me.lblRib3.Name = "lblRib3"
        Me.lblRib3.Padding = New System.Windows.Forms.Padding(2)
        Me.lblRib3.Size = New System.Drawing.Size(168, 20)
        Me.lblRib3.TabIndex = 4
        '
        'lblRib2
        '
        Me.lblRib2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRib2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblRib2.Appearance.Options.UseBackColor = True
        Me.lblRib2.Appearance.Options.UseBorderColor = True
        Me.lblRib2.Appearance.Options.UseTextOptions = True
        Me.lblRib2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRib2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRib2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRib2.Location = New System.Drawing.Point(120, 79)
        Me.lblRib2.Name = "lblRib2"
        Me.lblRib2.Padding = New System.Windows.Forms.Padding(2)
        Me.lblRib2.Size = New System.Drawing.Size(48, 20)
        Me.lblRib2.TabIndex = 3
        '
        'lblRib1
        '
        Me.lblRib1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRib1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblRib1.Appearance.Options.UseBackColor = True
        Me.lblRib1.Appearance.Options.UseBorderColor = True
        Me.lblRib1.Appearance.Options.UseTextOptions = True
        Me.lblRib1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRib1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRib1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRib1.Location = New System.Drawing.Point(72, 79)
        Me.lblRib1.Name = "lblRib1"
        Me.lblRib1.Padding = New System.Windows.Forms.Padding(2)
        Me.lblRib1.Size = New System.Drawing.Size(48, 20)
        Me.lblRib1.TabIndex = 2
        '
        'pnlGrid
        '
        Me.pnlGrid.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGrid.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGrid.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGrid.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGrid.Controls.Add(Me.GridControlReponse)
        Me.pnlGrid.Location = New System.Drawing.Point(19, 124)
        Me.pnlGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(810, 362)
        Me.pnlGrid.TabIndex = 1
        '
        'GridControlReponse
        '
        Me.GridControlReponse.DataMember = "DataTableReponse"
        Me.GridControlReponse.DataSource = Me.DataSetReponse
        Me.GridControlReponse.Location = New System.Drawing.Point(0, 0)
        Me.GridControlReponse.MainView = Me.GridViewReponse
        Me.GridControlReponse.Name = "GridControlReponse"
        Me.GridControlReponse.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditMontantAccepte, Me.RepositoryItemTextEditMontantRefuse, Me.RepositoryItemTextEditDate, Me.RepositoryItemTextEditMontantAPayer, Me.RepositoryItemComboBoxMotif, Me.RepositoryItemLookUpEditMotif})
        Me.GridControlReponse.Size = New System.Drawing.Size(810, 362)
        Me.GridControlReponse.TabIndex = 999
        Me.GridControlReponse.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewReponse})
        '
        'DataSetReponse
        '
        Me.DataSetReponse.DataSetName = "NewDataSet"
        Me.DataSetReponse.Tables.AddRange(New System.Data.DataTable() {Me.DataTableReponse})
        '
        'DataTableReponse
        '
        Me.DataTableReponse.Columns.AddRange(New System.Data.DataColumn() {Me.ID_LCR_A_PAYER, Me.LCR_NOM_TIREUR, Me.LCR_DATE_ECHEANCE, Me.LCR_REF_TIREUR, Me.LCR_REF_TIRE, Me.LCR_ACCEPTATION2, Me.LCR_MONTANT_ACC, Me.LCR_MONTANT_REFUS, Me.LCR_MOTIF_REFUS, Me.LCR_MOTIF, Me.LCR_MONTANT_INITIAL})
        Me.DataTableReponse.TableName = "DataTableReponse"
        '
        'ID_LCR_A_PAYER
        '
        Me.ID_LCR_A_PAYER.ColumnName = "ID_LCR_A_PAYER"
        '
        'LCR_NOM_TIREUR
        '
        Me.LCR_NOM_TIREUR.ColumnName = "LCR_NOM_TIREUR"
        '
        'LCR_DATE_ECHEANCE
        '
        Me.LCR_DATE_ECHEANCE.ColumnName = "LCR_DATE_ECHEANCE"
        '
        'LCR_REF_TIREUR
        '
        Me.LCR_REF_TIREUR.ColumnName = "LCR_REF_TIREUR"
        '
        'LCR_REF_TIRE
        '
        Me.LCR_REF_TIRE.ColumnName = "LCR_REF_TIRE"
        '
        'LCR_ACCEPTATION2
        '
        Me.LCR_ACCEPTATION2.ColumnName = "LCR_ACCEPTATION2"
        '
        'LCR_MONTANT_ACC
        '
        Me.LCR_MONTANT_ACC.ColumnName = "LCR_MONTANT_ACC"
        Me.LCR_MONTANT_ACC.DataType = GetType(Double)
        '
        'LCR_MONTANT_REFUS
        '
        Me.LCR_MONTANT_REFUS.ColumnName = "LCR_MONTANT_REFUS"
        Me.LCR_MONTANT_REFUS.DataType = GetType(Double)
        '
        'LCR_MOTIF_REFUS
        '
        Me.LCR_MOTIF_REFUS.ColumnName = "LCR_MOTIF_REFUS"
        Me.LCR_MOTIF_REFUS.DataType = GetType(Double)
        '
        'LCR_MOTIF
        '
        Me.LCR_MOTIF.ColumnName = "LCR_MOTIF"
        '
        'LCR_MONTANT_INITIAL
        '
        Me.LCR_MONTANT_INITIAL.ColumnName = "LCR_MONTANT_INITIAL"
        Me.LCR_MONTANT_INITIAL.DataType = GetType(Double)
        '
        'GridViewReponse
        '
        Me.GridViewReponse.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_LCR_A_PAYER, Me.colLCR_NOM_TIREUR, Me.colLCR_DATE_ECHEANCE, Me.colLCR_REF_TIREUR, Me.colLCR_REF_TIRE, Me.colLCR_ACCEPTATION2, Me.colLCR_MONTANT_ACC, Me.colLCR_MONTANT_REFUS, Me.colLCR_MOTIF_REFUS, Me.colLCR_MONTANT_INITIAL})
        Me.GridViewReponse.GridControl = Me.GridControlReponse
        Me.GridViewReponse.Name = "GridViewReponse"
        Me.GridViewReponse.OptionsMenu.EnableColumnMenu = False
        Me.GridViewReponse.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewReponse.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewReponse.OptionsView.ShowGroupPanel = False
        Me.GridViewReponse.OptionsView.ShowIndicator = False
        '
        'colID_LCR_A_PAYER
        '
        Me.colID_LCR_A_PAYER.FieldName = "ID_LCR_A_PAYER"
        Me.colID_LCR_A_PAYER.Name = "colID_LCR_A_PAYER"
        Me.colID_LCR_A_PAYER.OptionsColumn.AllowEdit = False
        Me.colID_LCR_A_PAYER.OptionsColumn.AllowSize = False
        Me.colID_LCR_A_PAYER.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colID_LCR_A_PAYER.OptionsColumn.FixedWidth = True
        Me.colID_LCR_A_PAYER.OptionsFilter.AllowFilter = False
        '
        'colLCR_NOM_TIREUR
        '
        Me.colLCR_NOM_TIREUR.Caption = "Tireur"
        Me.colLCR_NOM_TIREUR.FieldName = "LCR_NOM_TIREUR"
        Me.colLCR_NOM_TIREUR.MinWidth = 129
        Me.colLCR_NOM_TIREUR.Name = "colLCR_NOM_TIREUR"
        Me.colLCR_NOM_TIREUR.OptionsColumn.AllowEdit = False
        Me.colLCR_NOM_TIREUR.OptionsColumn.AllowSize = False
        Me.colLCR_NOM_TIREUR.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_NOM_TIREUR.OptionsColumn.FixedWidth = True
        Me.colLCR_NOM_TIREUR.OptionsFilter.AllowFilter = False
        Me.colLCR_NOM_TIREUR.Visible = True
        Me.colLCR_NOM_TIREUR.VisibleIndex = 0
        Me.colLCR_NOM_TIREUR.Width = 129
        '
        'colLCR_DATE_ECHEANCE
        '
        Me.colLCR_DATE_ECHEANCE.AppearanceCell.Options.UseTextOptions = True
        Me.colLCR_DATE_ECHEANCE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLCR_DATE_ECHEANCE.AppearanceHeader.Options.UseTextOptions = True
        Me.colLCR_DATE_ECHEANCE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLCR_DATE_ECHEANCE.Caption = "Echéance"
        Me.colLCR_DATE_ECHEANCE.FieldName = "LCR_DATE_ECHEANCE"
        Me.colLCR_DATE_ECHEANCE.MinWidth = 90
        Me.colLCR_DATE_ECHEANCE.Name = "colLCR_DATE_ECHEANCE"
        Me.colLCR_DATE_ECHEANCE.OptionsColumn.AllowEdit = False
        Me.colLCR_DATE_ECHEANCE.OptionsColumn.AllowSize = False
        Me.colLCR_DATE_ECHEANCE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_DATE_ECHEANCE.OptionsColumn.FixedWidth = True
        Me.colLCR_DATE_ECHEANCE.OptionsFilter.AllowFilter = False
        Me.colLCR_DATE_ECHEANCE.Visible = True
        Me.colLCR_DATE_ECHEANCE.VisibleIndex = 1
        Me.colLCR_DATE_ECHEANCE.Width = 90
        '
        'colLCR_REF_TIREUR
        '
        Me.colLCR_REF_TIREUR.FieldName = "LCR_REF_TIREUR"
        Me.colLCR_REF_TIREUR.Name = "colLCR_REF_TIREUR"
        Me.colLCR_REF_TIREUR.OptionsColumn.AllowEdit = False
        Me.colLCR_REF_TIREUR.OptionsColumn.AllowSize = False
        Me.colLCR_REF_TIREUR.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_REF_TIREUR.OptionsColumn.FixedWidth = True
        Me.colLCR_REF_TIREUR.OptionsFilter.AllowFilter = False
        '
        'colLCR_REF_TIRE
        '
        Me.colLCR_REF_TIRE.Caption = "Ref tiré"
        Me.colLCR_REF_TIRE.FieldName = "LCR_REF_TIRE"
        Me.colLCR_REF_TIRE.MinWidth = 90
        Me.colLCR_REF_TIRE.Name = "colLCR_REF_TIRE"
        Me.colLCR_REF_TIRE.OptionsColumn.AllowEdit = False
        Me.colLCR_REF_TIRE.OptionsColumn.AllowSize = False
        Me.colLCR_REF_TIRE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_REF_TIRE.OptionsColumn.FixedWidth = True
        Me.colLCR_REF_TIRE.OptionsFilter.AllowFilter = False
        Me.colLCR_REF_TIRE.Visible = True
        Me.colLCR_REF_TIRE.VisibleIndex = 2
        Me.colLCR_REF_TIRE.Width = 90
        '
        'colLCR_ACCEPTATION2
        '
        Me.colLCR_ACCEPTATION2.AppearanceCell.Options.UseTextOptions = True
        Me.colLCR_ACCEPTATION2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLCR_ACCEPTATION2.AppearanceHeader.Options.UseTextOptions = True
        Me.colLCR_ACCEPTATION2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLCR_ACCEPTATION2.Caption = "Acc."
        Me.colLCR_ACCEPTATION2.FieldName = "LCR_ACCEPTATION2"
        Me.colLCR_ACCEPTATION2.MinWidth = 40
        Me.colLCR_ACCEPTATION2.Name = "colLCR_ACCEPTATION2"
        Me.colLCR_ACCEPTATION2.OptionsColumn.AllowEdit = False
        Me.colLCR_ACCEPTATION2.OptionsColumn.AllowSize = False
        Me.colLCR_ACCEPTATION2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_ACCEPTATION2.OptionsColumn.FixedWidth = True
        Me.colLCR_ACCEPTATION2.OptionsFilter.AllowFilter = False
        Me.colLCR_ACCEPTATION2.Visible = True
        Me.colLCR_ACCEPTATION2.VisibleIndex = 3
        '
        'colLCR_MONTANT_ACC
        '
        Me.colLCR_MONTANT_ACC.AppearanceCell.Options.UseTextOptions = True
        Me.colLCR_MONTANT_ACC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colLCR_MONTANT_ACC.AppearanceHeader.Options.UseTextOptions = True
        Me.colLCR_MONTANT_ACC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colLCR_MONTANT_ACC.Caption = "Montant accepté"
        Me.colLCR_MONTANT_ACC.ColumnEdit = Me.RepositoryItemTextEditMontantAccepte
        Me.colLCR_MONTANT_ACC.DisplayFormat.FormatString = "#0.00"
        Me.colLCR_MONTANT_ACC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLCR_MONTANT_ACC.FieldName = "LCR_MONTANT_ACC"
        Me.colLCR_MONTANT_ACC.MinWidth = 125
        Me.colLCR_MONTANT_ACC.Name = "colLCR_MONTANT_ACC"
        Me.colLCR_MONTANT_ACC.OptionsColumn.AllowSize = False
        Me.colLCR_MONTANT_ACC.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_MONTANT_ACC.OptionsColumn.FixedWidth = True
        Me.colLCR_MONTANT_ACC.OptionsFilter.AllowFilter = False
        Me.colLCR_MONTANT_ACC.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colLCR_MONTANT_ACC.Visible = True
        Me.colLCR_MONTANT_ACC.VisibleIndex = 4
        Me.colLCR_MONTANT_ACC.Width = 125
        '
        'RepositoryItemTextEditMontantAccepte
        '
        Me.RepositoryItemTextEditMontantAccepte.AutoHeight = False
        Me.RepositoryItemTextEditMontantAccepte.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontantAccepte.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontantAccepte.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontantAccepte.Name = "RepositoryItemTextEditMontantAccepte"
        '
        'colLCR_MONTANT_REFUS
        '
        Me.colLCR_MONTANT_REFUS.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.colLCR_MONTANT_REFUS.AppearanceCell.Options.UseForeColor = True
        Me.colLCR_MONTANT_REFUS.AppearanceCell.Options.UseTextOptions = True
        Me.colLCR_MONTANT_REFUS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colLCR_MONTANT_REFUS.AppearanceHeader.Options.UseTextOptions = True
        Me.colLCR_MONTANT_REFUS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colLCR_MONTANT_REFUS.Caption = "Montant refusé"
        Me.colLCR_MONTANT_REFUS.ColumnEdit = Me.RepositoryItemTextEditMontantRefuse
        Me.colLCR_MONTANT_REFUS.DisplayFormat.FormatString = "#0.00"
        Me.colLCR_MONTANT_REFUS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLCR_MONTANT_REFUS.FieldName = "LCR_MONTANT_REFUS"
        Me.colLCR_MONTANT_REFUS.MinWidth = 124
        Me.colLCR_MONTANT_REFUS.Name = "colLCR_MONTANT_REFUS"
        Me.colLCR_MONTANT_REFUS.OptionsColumn.AllowSize = False
        Me.colLCR_MONTANT_REFUS.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_MONTANT_REFUS.OptionsColumn.FixedWidth = True
        Me.colLCR_MONTANT_REFUS.OptionsFilter.AllowFilter = False
        Me.colLCR_MONTANT_REFUS.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colLCR_MONTANT_REFUS.Visible = True
        Me.colLCR_MONTANT_REFUS.VisibleIndex = 5
        Me.colLCR_MONTANT_REFUS.Width = 124
        '
        'RepositoryItemTextEditMontantRefuse
        '
        Me.RepositoryItemTextEditMontantRefuse.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.RepositoryItemTextEditMontantRefuse.Appearance.Options.UseForeColor = True
        Me.RepositoryItemTextEditMontantRefuse.AutoHeight = False
        Me.RepositoryItemTextEditMontantRefuse.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontantRefuse.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontantRefuse.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontantRefuse.Name = "RepositoryItemTextEditMontantRefuse"
        '
        'colLCR_MOTIF_REFUS
        '
        Me.colLCR_MOTIF_REFUS.Caption = "Motif"
        Me.colLCR_MOTIF_REFUS.ColumnEdit = Me.RepositoryItemLookUpEditMotif
        Me.colLCR_MOTIF_REFUS.FieldName = "LCR_MOTIF_REFUS"
        Me.colLCR_MOTIF_REFUS.Name = "colLCR_MOTIF_REFUS"
        Me.colLCR_MOTIF_REFUS.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_MOTIF_REFUS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colLCR_MOTIF_REFUS.Visible = True
        Me.colLCR_MOTIF_REFUS.VisibleIndex = 6
        '
        'RepositoryItemLookUpEditMotif
        '
        Me.RepositoryItemLookUpEditMotif.AutoHeight = False
        Me.RepositoryItemLookUpEditMotif.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditMotif.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LCR_MOTIF_REFUS", "Code Rejet"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ECR_LIBMOTIF2", 40, "Description")})
        Me.RepositoryItemLookUpEditMotif.DropDownRows = 10
        Me.RepositoryItemLookUpEditMotif.Name = "RepositoryItemLookUpEditMotif"
        Me.RepositoryItemLookUpEditMotif.NullText = ""
        '
        'colLCR_MONTANT_INITIAL
        '
        Me.colLCR_MONTANT_INITIAL.AppearanceCell.Options.UseTextOptions = True
        Me.colLCR_MONTANT_INITIAL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colLCR_MONTANT_INITIAL.AppearanceHeader.Options.UseTextOptions = True
        Me.colLCR_MONTANT_INITIAL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colLCR_MONTANT_INITIAL.Caption = "Montant à payer"
        Me.colLCR_MONTANT_INITIAL.ColumnEdit = Me.RepositoryItemTextEditMontantAPayer
        Me.colLCR_MONTANT_INITIAL.DisplayFormat.FormatString = "#0.00"
        Me.colLCR_MONTANT_INITIAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLCR_MONTANT_INITIAL.FieldName = "LCR_MONTANT_INITIAL"
        Me.colLCR_MONTANT_INITIAL.MinWidth = 100
        Me.colLCR_MONTANT_INITIAL.Name = "colLCR_MONTANT_INITIAL"
        Me.colLCR_MONTANT_INITIAL.OptionsColumn.AllowEdit = False
        Me.colLCR_MONTANT_INITIAL.OptionsColumn.AllowSize = False
        Me.colLCR_MONTANT_INITIAL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLCR_MONTANT_INITIAL.OptionsColumn.FixedWidth = True
        Me.colLCR_MONTANT_INITIAL.OptionsFilter.AllowFilter = False
        Me.colLCR_MONTANT_INITIAL.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colLCR_MONTANT_INITIAL.Visible = True
        Me.colLCR_MONTANT_INITIAL.VisibleIndex = 7
        Me.colLCR_MONTANT_INITIAL.Width = 100
        '
        'RepositoryItemTextEditMontantAPayer
        '
        Me.RepositoryItemTextEditMontantAPayer.AutoHeight = False
        Me.RepositoryItemTextEditMontantAPayer.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontantAPayer.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontantAPayer.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontantAPayer.Name = "RepositoryItemTextEditMontantAPayer"
        '
        'RepositoryItemTextEditDate
        '
        Me.RepositoryItemTextEditDate.AutoHeight = False
        Me.RepositoryItemTextEditDate.Mask.EditMask = "d"
        Me.RepositoryItemTextEditDate.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.RepositoryItemTextEditDate.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditDate.Name = "RepositoryItemTextEditDate"
        '
        'RepositoryItemComboBoxMotif
        '
        Me.RepositoryItemComboBoxMotif.AutoHeight = False
        Me.RepositoryItemComboBoxMotif.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxMotif.Items.AddRange(New Object() {"90", "70", "71"})
        Me.RepositoryItemComboBoxMotif.Name = "RepositoryItemComboBoxMotif"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnRefuserTout)
        Me.Panel1.Controls.Add(Me.btnPayerTout)
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 534)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(851, 40)
        Me.Panel1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(851, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnRefuserTout
        '
        Me.btnRefuserTout.Location = New System.Drawing.Point(395, 9)
        Me.btnRefuserTout.Name = "btnRefuserTout"
        Me.btnRefuserTout.Size = New System.Drawing.Size(144, 24)
        Me.btnRefuserTout.TabIndex = 1
        Me.btnRefuserTout.Text = "Refuser tous les effets"
        '
        'btnPayerTout
        '
        Me.btnPayerTout.Location = New System.Drawing.Point(91, 9)
        Me.btnPayerTout.Name = "btnPayerTout"
        Me.btnPayerTout.Size = New System.Drawing.Size(144, 24)
        Me.btnPayerTout.TabIndex = 0
        Me.btnPayerTout.Text = "Accepter tous les effets"
        '
        'btnValider
        '
        Me.btnValider.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(665, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(81, 24)
        Me.btnValider.TabIndex = 2
        Me.btnValider.Text = "Valider"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(752, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'lblTotalAcc1
        '
        Me.lblTotalAcc1.Location = New System.Drawing.Point(2, 12)
        Me.lblTotalAcc1.Name = "lblTotalAcc1"
        Me.lblTotalAcc1.Size = New System.Drawing.Size(66, 13)
        Me.lblTotalAcc1.TabIndex = 999
        Me.lblTotalAcc1.Text = "Total Accepté"
        '
        'lblTotalRefuse2
        '
        Me.lblTotalRefuse2.Location = New System.Drawing.Point(311, 12)
        Me.lblTotalRefuse2.Name = "lblTotalRefuse2"
        Me.lblTotalRefuse2.Size = New System.Drawing.Size(61, 13)
        Me.lblTotalRefuse2.TabIndex = 999
        Me.lblTotalRefuse2.Text = "Total Refusé"
        '
        'lblTotalInitial2
        '
        Me.lblTotalInitial2.Location = New System.Drawing.Point(609, 12)
        Me.lblTotalInitial2.Name = "lblTotalInitial2"
        Me.lblTotalInitial2.Size = New System.Drawing.Size(53, 13)
        Me.lblTotalInitial2.TabIndex = 999
        Me.lblTotalInitial2.Text = "Total Initial"
        '
        'lblTotalAcc
        '
        Me.lblTotalAcc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalAcc.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblTotalAcc.Appearance.Options.UseBackColor = True
        Me.lblTotalAcc.Appearance.Options.UseBorderColor = True
        Me.lblTotalAcc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTotalAcc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalAcc.Location = New System.Drawing.Point(72, 6)
        Me.lblTotalAcc.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblTotalAcc.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblTotalAcc.Name = "lblTotalAcc"
        Me.lblTotalAcc.Padding = New System.Windows.Forms.Padding(2)
        Me.lblTotalAcc.Size = New System.Drawing.Size(144, 20)
        Me.lblTotalAcc.TabIndex = 0
        '
        'lblTotalRefuse
        '
        Me.lblTotalRefuse.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalRefuse.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblTotalRefuse.Appearance.Options.UseBackColor = True
        Me.lblTotalRefuse.Appearance.Options.UseBorderColor = True
        Me.lblTotalRefuse.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTotalRefuse.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalRefuse.Location = New System.Drawing.Point(376, 7)
        Me.lblTotalRefuse.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblTotalRefuse.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblTotalRefuse.Name = "lblTotalRefuse"
        Me.lblTotalRefuse.Padding = New System.Windows.Forms.Padding(2)
        Me.lblTotalRefuse.Size = New System.Drawing.Size(144, 20)
        Me.lblTotalRefuse.TabIndex = 1
        '
        'lblTotalInitial
        '
        Me.lblTotalInitial.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalInitial.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblTotalInitial.Appearance.Options.UseBackColor = True
        Me.lblTotalInitial.Appearance.Options.UseBorderColor = True
        Me.lblTotalInitial.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTotalInitial.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalInitial.Location = New System.Drawing.Point(666, 7)
        Me.lblTotalInitial.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblTotalInitial.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblTotalInitial.Name = "lblTotalInitial"
        Me.lblTotalInitial.Padding = New System.Windows.Forms.Padding(2)
        Me.lblTotalInitial.Size = New System.Drawing.Size(144, 20)
        Me.lblTotalInitial.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Appearance.Options.UseBackColor = True
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox1.Controls.Add(Me.lblTotalInitial)
        Me.GroupBox1.Controls.Add(Me.lblTotalAcc1)
        Me.GroupBox1.Controls.Add(Me.lblTotalRefuse2)
        Me.GroupBox1.Controls.Add(Me.lblTotalInitial2)
        Me.GroupBox1.Controls.Add(Me.lblTotalAcc)
        Me.GroupBox1.Controls.Add(Me.lblTotalRefuse)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 490)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(810, 33)
        Me.GroupBox1.TabIndex = 2
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.gbxCaracteristiques)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupBox1)
        Me.XtraScrollableControl1.Controls.Add(Me.pnlGrid)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(851, 530)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormReponseReleveLCR
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(859, 574)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReponseReleveLCR"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Détail réponse au relevé de LCR"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.GridControlReponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetReponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableReponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewReponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontantAccepte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontantRefuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontantAPayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
