Partial Class FormIntegrerRemise
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reécrit la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDateLimite2 As System.Windows.Forms.Label
    Friend WithEvents lblRibIntitule As System.Windows.Forms.Label
    Friend WithEvents lblRib4 As System.Windows.Forms.Label
    Friend WithEvents lblRib3 As System.Windows.Forms.Label
    Friend WithEvents lblRib2 As System.Windows.Forms.Label
    Friend WithEvents lblRib1 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblCompte As System.Windows.Forms.Label
    Friend WithEvents lbCompte2 As System.Windows.Forms.Label
    Friend WithEvents radEcritureTotale As System.Windows.Forms.RadioButton
    Friend WithEvents radEcritureUnitaire As System.Windows.Forms.RadioButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIgnorer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSociete As System.Windows.Forms.Label
    Friend WithEvents lblSociete2 As System.Windows.Forms.Label
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblType2 As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblNomFichier2 As System.Windows.Forms.Label
    Friend WithEvents lblNomFichier As System.Windows.Forms.Label
    Friend WithEvents lblTypeOperation2 As System.Windows.Forms.Label
    Friend WithEvents lblTypeOperation As System.Windows.Forms.Label
    Friend WithEvents btnSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnModifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblIban As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblMonnaie As System.Windows.Forms.Label
    Friend WithEvents lblMonnaie2 As System.Windows.Forms.Label
    Friend WithEvents lblWarning2 As System.Windows.Forms.Label
    Friend WithEvents lblAucuneOpe As System.Windows.Forms.Label


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl
        Me.lblDecalageDateValeur = New DevExpress.XtraEditors.LabelControl
        Me.lblWarning2 = New System.Windows.Forms.Label
        Me.lblMonnaie = New System.Windows.Forms.Label
        Me.lblMonnaie2 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.lblIban = New System.Windows.Forms.Label
        Me.lblTypeOperation = New System.Windows.Forms.Label
        Me.lblTypeOperation2 = New System.Windows.Forms.Label
        Me.lblNomFichier = New System.Windows.Forms.Label
        Me.lblNomFichier2 = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblType2 = New System.Windows.Forms.Label
        Me.lblSociete = New System.Windows.Forms.Label
        Me.lblSociete2 = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblCompte = New System.Windows.Forms.Label
        Me.lblDateLimite2 = New System.Windows.Forms.Label
        Me.lblRibIntitule = New System.Windows.Forms.Label
        Me.lbCompte2 = New System.Windows.Forms.Label
        Me.lblRib4 = New System.Windows.Forms.Label
        Me.lblRib3 = New System.Windows.Forms.Label
        Me.lblRib2 = New System.Windows.Forms.Label
        Me.lblRib1 = New System.Windows.Forms.Label
        Me.radEcritureUnitaire = New System.Windows.Forms.RadioButton
        Me.radEcritureTotale = New System.Windows.Forms.RadioButton
        Me.pnlGrid = New System.Windows.Forms.Panel
        Me.lblAucuneOpe = New System.Windows.Forms.Label
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuStripRemise = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemModifier = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.ID = New System.Data.DataColumn
        Me.LIBELLE_OPERATION = New System.Data.DataColumn
        Me.REF_OPERATION = New System.Data.DataColumn
        Me.CODE_OPERATION = New System.Data.DataColumn
        Me.TYPE_OPERATION = New System.Data.DataColumn
        Me.MONTANT_OPERATION = New System.Data.DataColumn
        Me.DATE_ECHEANCE = New System.Data.DataColumn
        Me.DATE_VALEUR = New System.Data.DataColumn
        Me.NUM_PIECE = New System.Data.DataColumn
        Me.ECR_COMMENTAIRE = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLIBELLE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colREF_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTYPE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANT_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDATE_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDATE_VALEUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNUM_PIECE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colECR_COMMENTAIRE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifier = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.sbToutIntegrer = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnIgnorer = New DevExpress.XtraEditors.SimpleButton
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripRemise.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.lblDecalageDateValeur)
        Me.gbxCaracteristiques.Controls.Add(Me.lblWarning2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMonnaie)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMonnaie2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblWarning)
        Me.gbxCaracteristiques.Controls.Add(Me.lblIban)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTypeOperation)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTypeOperation2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblNomFichier)
        Me.gbxCaracteristiques.Controls.Add(Me.lblNomFichier2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblType)
        Me.gbxCaracteristiques.Controls.Add(Me.lblType2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDate)
        Me.gbxCaracteristiques.Controls.Add(Me.lblCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDateLimite2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRibIntitule)
        Me.gbxCaracteristiques.Controls.Add(Me.lbCompte2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib4)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib3)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib2)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRib1)
        Me.gbxCaracteristiques.Controls.Add(Me.radEcritureUnitaire)
        Me.gbxCaracteristiques.Controls.Add(Me.radEcritureTotale)
        Me.gbxCaracteristiques.Controls.Add(Me.pnlGrid)
        Me.gbxCaracteristiques.Controls.Add(Me.btnSupprimer)
        Me.gbxCaracteristiques.Controls.Add(Me.btnModifier)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(8, 9)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(760, 577)
        Me.gbxCaracteristiques.TabIndex = 0
        '
        'lblDecalageDateValeur
        '
        Me.lblDecalageDateValeur.Appearance.Options.UseTextOptions = True
        Me.lblDecalageDateValeur.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDecalageDateValeur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDecalageDateValeur.Location = New System.Drawing.Point(220, 179)
        Me.lblDecalageDateValeur.Name = "lblDecalageDateValeur"
        Me.lblDecalageDateValeur.Size = New System.Drawing.Size(532, 13)
        Me.lblDecalageDateValeur.TabIndex = 57
        Me.lblDecalageDateValeur.Text = "Aucun décalage de date de valeur"
        '
        'lblWarning2
        '
        Me.lblWarning2.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning2.ForeColor = System.Drawing.Color.Red
        Me.lblWarning2.Location = New System.Drawing.Point(436, 121)
        Me.lblWarning2.Name = "lblWarning2"
        Me.lblWarning2.Size = New System.Drawing.Size(312, 69)
        Me.lblWarning2.TabIndex = 56
        Me.lblWarning2.Visible = False
        '
        'lblMonnaie
        '
        Me.lblMonnaie.BackColor = System.Drawing.SystemColors.Window
        Me.lblMonnaie.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonnaie.Location = New System.Drawing.Point(564, 95)
        Me.lblMonnaie.Name = "lblMonnaie"
        Me.lblMonnaie.Size = New System.Drawing.Size(96, 22)
        Me.lblMonnaie.TabIndex = 55
        Me.lblMonnaie.Text = "EUR"
        Me.lblMonnaie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonnaie2
        '
        Me.lblMonnaie2.BackColor = System.Drawing.Color.Transparent
        Me.lblMonnaie2.Location = New System.Drawing.Point(436, 95)
        Me.lblMonnaie2.Name = "lblMonnaie2"
        Me.lblMonnaie2.Size = New System.Drawing.Size(128, 22)
        Me.lblMonnaie2.TabIndex = 54
        Me.lblMonnaie2.Text = "Monnaie"
        Me.lblMonnaie2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblWarning.Location = New System.Drawing.Point(124, 121)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(304, 22)
        Me.lblWarning.TabIndex = 53
        Me.lblWarning.Text = "ATTENTION ! ce fichier a déjà fait l'objet d'une intégration"
        Me.lblWarning.Visible = False
        '
        'lblIban
        '
        Me.lblIban.BackColor = System.Drawing.SystemColors.Window
        Me.lblIban.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIban.Location = New System.Drawing.Point(124, 69)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(288, 23)
        Me.lblIban.TabIndex = 52
        Me.lblIban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTypeOperation
        '
        Me.lblTypeOperation.BackColor = System.Drawing.SystemColors.Window
        Me.lblTypeOperation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeOperation.Location = New System.Drawing.Point(564, 43)
        Me.lblTypeOperation.Name = "lblTypeOperation"
        Me.lblTypeOperation.Size = New System.Drawing.Size(184, 23)
        Me.lblTypeOperation.TabIndex = 51
        Me.lblTypeOperation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTypeOperation2
        '
        Me.lblTypeOperation2.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeOperation2.Location = New System.Drawing.Point(436, 43)
        Me.lblTypeOperation2.Name = "lblTypeOperation2"
        Me.lblTypeOperation2.Size = New System.Drawing.Size(128, 23)
        Me.lblTypeOperation2.TabIndex = 50
        Me.lblTypeOperation2.Text = "Type d'opération"
        Me.lblTypeOperation2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomFichier
        '
        Me.lblNomFichier.BackColor = System.Drawing.SystemColors.Window
        Me.lblNomFichier.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNomFichier.Location = New System.Drawing.Point(124, 95)
        Me.lblNomFichier.Name = "lblNomFichier"
        Me.lblNomFichier.Size = New System.Drawing.Size(288, 22)
        Me.lblNomFichier.TabIndex = 49
        Me.lblNomFichier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomFichier2
        '
        Me.lblNomFichier2.BackColor = System.Drawing.Color.Transparent
        Me.lblNomFichier2.Location = New System.Drawing.Point(12, 95)
        Me.lblNomFichier2.Name = "lblNomFichier2"
        Me.lblNomFichier2.Size = New System.Drawing.Size(100, 22)
        Me.lblNomFichier2.TabIndex = 48
        Me.lblNomFichier2.Text = "Fichier"
        Me.lblNomFichier2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblType
        '
        Me.lblType.BackColor = System.Drawing.SystemColors.Window
        Me.lblType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblType.Location = New System.Drawing.Point(564, 69)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(184, 23)
        Me.lblType.TabIndex = 47
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblType2
        '
        Me.lblType2.BackColor = System.Drawing.Color.Transparent
        Me.lblType2.Location = New System.Drawing.Point(436, 69)
        Me.lblType2.Name = "lblType2"
        Me.lblType2.Size = New System.Drawing.Size(128, 23)
        Me.lblType2.TabIndex = 46
        Me.lblType2.Text = "Type de remise"
        Me.lblType2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.SystemColors.Window
        Me.lblSociete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSociete.Location = New System.Drawing.Point(124, 17)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(288, 23)
        Me.lblSociete.TabIndex = 45
        Me.lblSociete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSociete2
        '
        Me.lblSociete2.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete2.Location = New System.Drawing.Point(12, 17)
        Me.lblSociete2.Name = "lblSociete2"
        Me.lblSociete2.Size = New System.Drawing.Size(100, 23)
        Me.lblSociete2.TabIndex = 44
        Me.lblSociete2.Text = "Société"
        Me.lblSociete2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.SystemColors.Window
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDate.Location = New System.Drawing.Point(564, 17)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(96, 23)
        Me.lblDate.TabIndex = 40
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCompte
        '
        Me.lblCompte.BackColor = System.Drawing.SystemColors.Window
        Me.lblCompte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCompte.Location = New System.Drawing.Point(124, 43)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(288, 23)
        Me.lblCompte.TabIndex = 33
        Me.lblCompte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateLimite2
        '
        Me.lblDateLimite2.BackColor = System.Drawing.Color.Transparent
        Me.lblDateLimite2.Location = New System.Drawing.Point(436, 17)
        Me.lblDateLimite2.Name = "lblDateLimite2"
        Me.lblDateLimite2.Size = New System.Drawing.Size(128, 23)
        Me.lblDateLimite2.TabIndex = 25
        Me.lblDateLimite2.Text = "Date de remise"
        Me.lblDateLimite2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRibIntitule
        '
        Me.lblRibIntitule.BackColor = System.Drawing.Color.Transparent
        Me.lblRibIntitule.Location = New System.Drawing.Point(12, 69)
        Me.lblRibIntitule.Name = "lblRibIntitule"
        Me.lblRibIntitule.Size = New System.Drawing.Size(100, 23)
        Me.lblRibIntitule.TabIndex = 5
        Me.lblRibIntitule.Text = "RIB"
        Me.lblRibIntitule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCompte2
        '
        Me.lbCompte2.BackColor = System.Drawing.Color.Transparent
        Me.lbCompte2.Location = New System.Drawing.Point(12, 43)
        Me.lbCompte2.Name = "lbCompte2"
        Me.lbCompte2.Size = New System.Drawing.Size(100, 23)
        Me.lbCompte2.TabIndex = 0
        Me.lbCompte2.Text = "Compte"
        Me.lbCompte2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRib4
        '
        Me.lblRib4.BackColor = System.Drawing.SystemColors.Window
        Me.lblRib4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRib4.Location = New System.Drawing.Point(388, 69)
        Me.lblRib4.Name = "lblRib4"
        Me.lblRib4.Size = New System.Drawing.Size(24, 23)
        Me.lblRib4.TabIndex = 38
        Me.lblRib4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRib3
        '
        Me.lblRib3.BackColor = System.Drawing.SystemColors.Window
        Me.lblRib3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRib3.Location = New System.Drawing.Point(220, 69)
        Me.lblRib3.Name = "lblRib3"
        Me.lblRib3.Size = New System.Drawing.Size(168, 23)
        Me.lblRib3.TabIndex = 37
        Me.lblRib3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRib2
        '
        Me.lblRib2.BackColor = System.Drawing.SystemColors.Window
        Me.lblRib2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRib2.Location = New System.Drawing.Point(172, 69)
        Me.lblRib2.Name = "lblRib2"
        Me.lblRib2.Size = New System.Drawing.Size(48, 23)
        Me.lblRib2.TabIndex = 36
        Me.lblRib2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRib1
        '
        Me.lblRib1.BackColor = System.Drawing.SystemColors.Window
        Me.lblRib1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRib1.Location = New System.Drawing.Point(124, 69)
        Me.lblRib1.Name = "lblRib1"
        Me.lblRib1.Size = New System.Drawing.Size(48, 23)
        Me.lblRib1.TabIndex = 35
        Me.lblRib1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radEcritureUnitaire
        '
        Me.radEcritureUnitaire.BackColor = System.Drawing.Color.Transparent
        Me.radEcritureUnitaire.Checked = True
        Me.radEcritureUnitaire.Location = New System.Drawing.Point(20, 164)
        Me.radEcritureUnitaire.Name = "radEcritureUnitaire"
        Me.radEcritureUnitaire.Size = New System.Drawing.Size(368, 26)
        Me.radEcritureUnitaire.TabIndex = 43
        Me.radEcritureUnitaire.TabStop = True
        Me.radEcritureUnitaire.Text = "Créer une écriture par opération"
        Me.radEcritureUnitaire.UseVisualStyleBackColor = False
        '
        'radEcritureTotale
        '
        Me.radEcritureTotale.BackColor = System.Drawing.Color.Transparent
        Me.radEcritureTotale.Location = New System.Drawing.Point(20, 138)
        Me.radEcritureTotale.Name = "radEcritureTotale"
        Me.radEcritureTotale.Size = New System.Drawing.Size(368, 26)
        Me.radEcritureTotale.TabIndex = 42
        Me.radEcritureTotale.Text = "Créer une écriture globale par date d'opération et date de valeur"
        Me.radEcritureTotale.UseVisualStyleBackColor = False
        '
        'pnlGrid
        '
        Me.pnlGrid.Controls.Add(Me.lblAucuneOpe)
        Me.pnlGrid.Controls.Add(Me.GridControl1)
        Me.pnlGrid.Location = New System.Drawing.Point(8, 198)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(744, 336)
        Me.pnlGrid.TabIndex = 1
        '
        'lblAucuneOpe
        '
        Me.lblAucuneOpe.BackColor = System.Drawing.Color.White
        Me.lblAucuneOpe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAucuneOpe.Location = New System.Drawing.Point(8, 34)
        Me.lblAucuneOpe.Name = "lblAucuneOpe"
        Me.lblAucuneOpe.Size = New System.Drawing.Size(728, 130)
        Me.lblAucuneOpe.TabIndex = 0
        Me.lblAucuneOpe.Text = "Fichier incorrect, vide ou ne disposant d'aucun compte paramétré dans la Suite En" & _
            "treprise v2. Aucune opération disponible."
        Me.lblAucuneOpe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAucuneOpe.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.ContextMenuStripRemise
        Me.GridControl1.DataMember = "DataTable1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(744, 336)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStripRemise
        '
        Me.ContextMenuStripRemise.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ContextMenuStripRemise.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemModifier, Me.ToolStripMenuItemSupprimer})
        Me.ContextMenuStripRemise.Name = "ContextMenuStripRemise"
        Me.ContextMenuStripRemise.Size = New System.Drawing.Size(128, 48)
        '
        'ToolStripMenuItemModifier
        '
        Me.ToolStripMenuItemModifier.Image = My.Resources.Resources.document_edit
        Me.ToolStripMenuItemModifier.Name = "ToolStripMenuItemModifier"
        Me.ToolStripMenuItemModifier.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItemModifier.Text = "Modifier"
        '
        'ToolStripMenuItemSupprimer
        '
        Me.ToolStripMenuItemSupprimer.Image = My.Resources.Resources.delete2
        Me.ToolStripMenuItemSupprimer.Name = "ToolStripMenuItemSupprimer"
        Me.ToolStripMenuItemSupprimer.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItemSupprimer.Text = "Supprimer"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.ID, Me.LIBELLE_OPERATION, Me.REF_OPERATION, Me.CODE_OPERATION, Me.TYPE_OPERATION, Me.MONTANT_OPERATION, Me.DATE_ECHEANCE, Me.DATE_VALEUR, Me.NUM_PIECE, Me.ECR_COMMENTAIRE})
        Me.DataTable1.TableName = "DataTable1"
        '
        'ID
        '
        Me.ID.Caption = "ID"
        Me.ID.ColumnName = "ID"
        Me.ID.DataType = GetType(Double)
        '
        'LIBELLE_OPERATION
        '
        Me.LIBELLE_OPERATION.Caption = "LIBELLE_OPERATION"
        Me.LIBELLE_OPERATION.ColumnName = "LIBELLE_OPERATION"
        '
        'REF_OPERATION
        '
        Me.REF_OPERATION.Caption = "REF_OPERATION"
        Me.REF_OPERATION.ColumnName = "REF_OPERATION"
        '
        'CODE_OPERATION
        '
        Me.CODE_OPERATION.Caption = "CODE_OPERATION"
        Me.CODE_OPERATION.ColumnName = "CODE_OPERATION"
        '
        'TYPE_OPERATION
        '
        Me.TYPE_OPERATION.Caption = "TYPE_OPERATION"
        Me.TYPE_OPERATION.ColumnName = "TYPE_OPERATION"
        '
        'MONTANT_OPERATION
        '
        Me.MONTANT_OPERATION.Caption = "MONTANT_OPERATION"
        Me.MONTANT_OPERATION.ColumnName = "MONTANT_OPERATION"
        '
        'DATE_ECHEANCE
        '
        Me.DATE_ECHEANCE.Caption = "DATE_ECHEANCE"
        Me.DATE_ECHEANCE.ColumnName = "DATE_ECHEANCE"
        Me.DATE_ECHEANCE.DataType = GetType(Date)
        '
        'DATE_VALEUR
        '
        Me.DATE_VALEUR.Caption = "DATE_VALEUR"
        Me.DATE_VALEUR.ColumnName = "DATE_VALEUR"
        Me.DATE_VALEUR.DataType = GetType(Date)
        '
        'NUM_PIECE
        '
        Me.NUM_PIECE.Caption = "NUM_PIECE"
        Me.NUM_PIECE.ColumnName = "NUM_PIECE"
        '
        'ECR_COMMENTAIRE
        '
        Me.ECR_COMMENTAIRE.Caption = "ECR_COMMENTAIRE"
        Me.ECR_COMMENTAIRE.ColumnName = "ECR_COMMENTAIRE"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colLIBELLE_OPERATION, Me.colREF_OPERATION, Me.colCODE_OPERATION, Me.colTYPE_OPERATION, Me.colMONTANT_OPERATION, Me.colDATE_ECHEANCE, Me.colDATE_VALEUR, Me.colNUM_PIECE, Me.colECR_COMMENTAIRE})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colLIBELLE_OPERATION
        '
        Me.colLIBELLE_OPERATION.Caption = "Libellé"
        Me.colLIBELLE_OPERATION.FieldName = "LIBELLE_OPERATION"
        Me.colLIBELLE_OPERATION.MinWidth = 140
        Me.colLIBELLE_OPERATION.Name = "colLIBELLE_OPERATION"
        Me.colLIBELLE_OPERATION.Visible = True
        Me.colLIBELLE_OPERATION.VisibleIndex = 0
        Me.colLIBELLE_OPERATION.Width = 140
        '
        'colREF_OPERATION
        '
        Me.colREF_OPERATION.Caption = "Référence"
        Me.colREF_OPERATION.FieldName = "REF_OPERATION"
        Me.colREF_OPERATION.MinWidth = 140
        Me.colREF_OPERATION.Name = "colREF_OPERATION"
        Me.colREF_OPERATION.Visible = True
        Me.colREF_OPERATION.VisibleIndex = 1
        Me.colREF_OPERATION.Width = 140
        '
        'colCODE_OPERATION
        '
        Me.colCODE_OPERATION.FieldName = "CODE_OPERATION"
        Me.colCODE_OPERATION.Name = "colCODE_OPERATION"
        '
        'colTYPE_OPERATION
        '
        Me.colTYPE_OPERATION.Caption = "Type opération"
        Me.colTYPE_OPERATION.FieldName = "TYPE_OPERATION"
        Me.colTYPE_OPERATION.MinWidth = 140
        Me.colTYPE_OPERATION.Name = "colTYPE_OPERATION"
        Me.colTYPE_OPERATION.Visible = True
        Me.colTYPE_OPERATION.VisibleIndex = 2
        Me.colTYPE_OPERATION.Width = 140
        '
        'colMONTANT_OPERATION
        '
        Me.colMONTANT_OPERATION.Caption = "Montant"
        Me.colMONTANT_OPERATION.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colMONTANT_OPERATION.FieldName = "MONTANT_OPERATION"
        Me.colMONTANT_OPERATION.MinWidth = 100
        Me.colMONTANT_OPERATION.Name = "colMONTANT_OPERATION"
        Me.colMONTANT_OPERATION.Visible = True
        Me.colMONTANT_OPERATION.VisibleIndex = 3
        Me.colMONTANT_OPERATION.Width = 100
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colDATE_ECHEANCE
        '
        Me.colDATE_ECHEANCE.Caption = "Date opération"
        Me.colDATE_ECHEANCE.FieldName = "DATE_ECHEANCE"
        Me.colDATE_ECHEANCE.MaxWidth = 95
        Me.colDATE_ECHEANCE.MinWidth = 95
        Me.colDATE_ECHEANCE.Name = "colDATE_ECHEANCE"
        Me.colDATE_ECHEANCE.Visible = True
        Me.colDATE_ECHEANCE.VisibleIndex = 4
        Me.colDATE_ECHEANCE.Width = 95
        '
        'colDATE_VALEUR
        '
        Me.colDATE_VALEUR.Caption = "Date valeur"
        Me.colDATE_VALEUR.FieldName = "DATE_VALEUR"
        Me.colDATE_VALEUR.MaxWidth = 95
        Me.colDATE_VALEUR.MinWidth = 95
        Me.colDATE_VALEUR.Name = "colDATE_VALEUR"
        Me.colDATE_VALEUR.Visible = True
        Me.colDATE_VALEUR.VisibleIndex = 5
        Me.colDATE_VALEUR.Width = 95
        '
        'colNUM_PIECE
        '
        Me.colNUM_PIECE.FieldName = "NUM_PIECE"
        Me.colNUM_PIECE.Name = "colNUM_PIECE"
        '
        'colECR_COMMENTAIRE
        '
        Me.colECR_COMMENTAIRE.FieldName = "ECR_COMMENTAIRE"
        Me.colECR_COMMENTAIRE.Name = "colECR_COMMENTAIRE"
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.btnSupprimer.Appearance.Options.UseForeColor = True
        Me.btnSupprimer.Location = New System.Drawing.Point(384, 543)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(128, 25)
        Me.btnSupprimer.TabIndex = 3
        Me.btnSupprimer.Text = "Supprimer écriture"
        '
        'btnModifier
        '
        Me.btnModifier.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnModifier.Appearance.Options.UseForeColor = True
        Me.btnModifier.Location = New System.Drawing.Point(248, 543)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(128, 25)
        Me.btnModifier.TabIndex = 2
        Me.btnModifier.Text = "Modifier écriture"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.sbToutIntegrer)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnIgnorer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 588)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 43)
        Me.Panel1.TabIndex = 4
        '
        'sbToutIntegrer
        '
        Me.sbToutIntegrer.Location = New System.Drawing.Point(308, 10)
        Me.sbToutIntegrer.Name = "sbToutIntegrer"
        Me.sbToutIntegrer.Size = New System.Drawing.Size(112, 24)
        Me.sbToutIntegrer.TabIndex = 1001
        Me.sbToutIntegrer.Text = "Tout intégrer"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(772, 3)
        Me.LabelControl4.TabIndex = 1000
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(632, 10)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(128, 24)
        Me.btnQuitter.TabIndex = 2
        Me.btnQuitter.Text = "Arrêter l'intégration"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Location = New System.Drawing.Point(426, 10)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(112, 24)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Intégrer"
        '
        'btnIgnorer
        '
        Me.btnIgnorer.Location = New System.Drawing.Point(544, 10)
        Me.btnIgnorer.Name = "btnIgnorer"
        Me.btnIgnorer.Size = New System.Drawing.Size(80, 24)
        Me.btnIgnorer.TabIndex = 1
        Me.btnIgnorer.Text = "Ignorer"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.gbxCaracteristiques)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(772, 631)
        Me.XtraScrollableControl1.TabIndex = 5
        '
        'FormIntegrerRemise
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(772, 631)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormIntegrerRemise"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intégration d'une remise"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripRemise.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents ID As System.Data.DataColumn
    Friend WithEvents LIBELLE_OPERATION As System.Data.DataColumn
    Friend WithEvents REF_OPERATION As System.Data.DataColumn
    Friend WithEvents CODE_OPERATION As System.Data.DataColumn
    Friend WithEvents TYPE_OPERATION As System.Data.DataColumn
    Friend WithEvents MONTANT_OPERATION As System.Data.DataColumn
    Friend WithEvents DATE_ECHEANCE As System.Data.DataColumn
    Friend WithEvents DATE_VALEUR As System.Data.DataColumn
    Friend WithEvents NUM_PIECE As System.Data.DataColumn
    Friend WithEvents ECR_COMMENTAIRE As System.Data.DataColumn
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLIBELLE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREF_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCODE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTYPE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATE_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATE_VALEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNUM_PIECE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECR_COMMENTAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ContextMenuStripRemise As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemModifier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblDecalageDateValeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbToutIntegrer As DevExpress.XtraEditors.SimpleButton

End Class
