<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRemiseDisposition
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gpOpe As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcListeOpe As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvListeOpe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSelectionnee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSENS_TRANSFERT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblListeOpe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colNOM_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblDateDebut As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateFin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditDebut As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents spAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colDateFin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateDebut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEditServer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RepositoryItemCheckEditSelection As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents lblAucuneOpe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonLancerComm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonToutCocher As DevExpress.XtraEditors.SimpleButton

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RepositoryItemCheckEditSelection = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButtonLancerComm = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox()
        Me.lblServer = New DevExpress.XtraEditors.LabelControl()
        Me.gpOpe = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButtonToutCocher = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAucuneOpe = New DevExpress.XtraEditors.LabelControl()
        Me.gcListeOpe = New DevExpress.XtraGrid.GridControl()
        Me.gvListeOpe = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOM_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSelectionnee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSENS_TRANSFERT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNOM_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateFin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateDebut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblListeOpe = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateDebut = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateFin = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditDebut = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditFin = New DevExpress.XtraEditors.DateEdit()
        Me.spAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEditServer = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.RepositoryItemCheckEditSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpOpe.SuspendLayout()
        CType(Me.gcListeOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvListeOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDebut.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDebut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCheckEditSelection
        '
        Me.RepositoryItemCheckEditSelection.AutoHeight = False
        Me.RepositoryItemCheckEditSelection.Name = "RepositoryItemCheckEditSelection"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButtonLancerComm)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 509)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(994, 40)
        Me.Panel1.TabIndex = 0
        '
        'SimpleButtonLancerComm
        '
        Me.SimpleButtonLancerComm.Image = My.Resources.Resources.server_client
        Me.SimpleButtonLancerComm.Location = New System.Drawing.Point(760, 9)
        Me.SimpleButtonLancerComm.Name = "SimpleButtonLancerComm"
        Me.SimpleButtonLancerComm.Size = New System.Drawing.Size(152, 25)
        Me.SimpleButtonLancerComm.TabIndex = 1000
        Me.SimpleButtonLancerComm.Text = "Lancer la communication"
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
        Me.LabelControl4.Size = New System.Drawing.Size(994, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(918, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Quitter"
        '
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(746, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 999
        Me.LogoGroupeBP.TabStop = False
        '
        'lblServer
        '
        Me.lblServer.Location = New System.Drawing.Point(12, 66)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(45, 13)
        Me.lblServer.TabIndex = 1000
        Me.lblServer.Text = "Serveur :"
        '
        'gpOpe
        '
        Me.gpOpe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpOpe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gpOpe.Controls.Add(Me.SimpleButtonToutCocher)
        Me.gpOpe.Controls.Add(Me.lblAucuneOpe)
        Me.gpOpe.Controls.Add(Me.gcListeOpe)
        Me.gpOpe.Controls.Add(Me.lblListeOpe)
        Me.gpOpe.Location = New System.Drawing.Point(12, 99)
        Me.gpOpe.Name = "gpOpe"
        Me.gpOpe.ShowCaption = False
        Me.gpOpe.Size = New System.Drawing.Size(970, 349)
        Me.gpOpe.TabIndex = 1002
        Me.gpOpe.Text = "GroupControl1"
        '
        'SimpleButtonToutCocher
        '
        Me.SimpleButtonToutCocher.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SimpleButtonToutCocher.Location = New System.Drawing.Point(3, 318)
        Me.SimpleButtonToutCocher.Name = "SimpleButtonToutCocher"
        Me.SimpleButtonToutCocher.Size = New System.Drawing.Size(89, 23)
        Me.SimpleButtonToutCocher.TabIndex = 1009
        Me.SimpleButtonToutCocher.Text = "Tout cocher"
        '
        'lblAucuneOpe
        '
        Me.lblAucuneOpe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAucuneOpe.Appearance.Options.UseTextOptions = True
        Me.lblAucuneOpe.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAucuneOpe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAucuneOpe.Location = New System.Drawing.Point(14, 48)
        Me.lblAucuneOpe.Name = "lblAucuneOpe"
        Me.lblAucuneOpe.Size = New System.Drawing.Size(943, 13)
        Me.lblAucuneOpe.TabIndex = 2
        Me.lblAucuneOpe.Text = "Aucune opération de sens retour paramétrée pour ce serveur"
        Me.lblAucuneOpe.Visible = False
        '
        'gcListeOpe
        '
        Me.gcListeOpe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcListeOpe.Location = New System.Drawing.Point(3, 19)
        Me.gcListeOpe.MainView = Me.gvListeOpe
        Me.gcListeOpe.Name = "gcListeOpe"
        Me.gcListeOpe.Size = New System.Drawing.Size(964, 293)
        Me.gcListeOpe.TabIndex = 1
        Me.gcListeOpe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvListeOpe})
        '
        'gvListeOpe
        '
        Me.gvListeOpe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_OPERATION, Me.colNOM_OPERATION, Me.colSelectionnee, Me.colNOM_FICHIER, Me.colSENS_TRANSFERT, Me.colNOM_SERVEUR, Me.colDateFin, Me.colDateDebut})
        Me.gvListeOpe.GridControl = Me.gcListeOpe
        Me.gvListeOpe.Name = "gvListeOpe"
        Me.gvListeOpe.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvListeOpe.OptionsView.ShowGroupPanel = False
        Me.gvListeOpe.OptionsView.ShowIndicator = False
        '
        'colID_OPERATION
        '
        Me.colID_OPERATION.Caption = " "
        Me.colID_OPERATION.FieldName = "ID_OPERATION"
        Me.colID_OPERATION.Name = "colID_OPERATION"
        '
        'colNOM_OPERATION
        '
        Me.colNOM_OPERATION.Caption = "Nom de l'opération"
        Me.colNOM_OPERATION.FieldName = "NOM_OPERATION"
        Me.colNOM_OPERATION.Name = "colNOM_OPERATION"
        Me.colNOM_OPERATION.OptionsColumn.AllowEdit = False
        Me.colNOM_OPERATION.Visible = True
        Me.colNOM_OPERATION.VisibleIndex = 1
        Me.colNOM_OPERATION.Width = 194
        '
        'colSelectionnee
        '
        Me.colSelectionnee.Caption = " "
        Me.colSelectionnee.ColumnEdit = Me.RepositoryItemCheckEditSelection
        Me.colSelectionnee.FieldName = "SELECTED"
        Me.colSelectionnee.Name = "colSelectionnee"
        Me.colSelectionnee.Visible = True
        Me.colSelectionnee.VisibleIndex = 0
        Me.colSelectionnee.Width = 24
        '
        'colNOM_FICHIER
        '
        Me.colNOM_FICHIER.Caption = "Nom du fichier"
        Me.colNOM_FICHIER.FieldName = "NOM_FICHIER"
        Me.colNOM_FICHIER.Name = "colNOM_FICHIER"
        Me.colNOM_FICHIER.OptionsColumn.AllowEdit = False
        Me.colNOM_FICHIER.Visible = True
        Me.colNOM_FICHIER.VisibleIndex = 4
        Me.colNOM_FICHIER.Width = 351
        '
        'colSENS_TRANSFERT
        '
        Me.colSENS_TRANSFERT.Caption = "Sens"
        Me.colSENS_TRANSFERT.FieldName = "SENS_TRANSFERT"
        Me.colSENS_TRANSFERT.Name = "colSENS_TRANSFERT"
        Me.colSENS_TRANSFERT.OptionsColumn.AllowEdit = False
        Me.colSENS_TRANSFERT.Visible = True
        Me.colSENS_TRANSFERT.VisibleIndex = 3
        Me.colSENS_TRANSFERT.Width = 66
        '
        'colNOM_SERVEUR
        '
        Me.colNOM_SERVEUR.Caption = "Nom du server"
        Me.colNOM_SERVEUR.FieldName = "NOM_SERVEUR"
        Me.colNOM_SERVEUR.Name = "colNOM_SERVEUR"
        Me.colNOM_SERVEUR.OptionsColumn.AllowEdit = False
        Me.colNOM_SERVEUR.Visible = True
        Me.colNOM_SERVEUR.VisibleIndex = 2
        Me.colNOM_SERVEUR.Width = 158
        '
        'colDateFin
        '
        Me.colDateFin.Caption = "Date de fin"
        Me.colDateFin.FieldName = "DATE_FIN"
        Me.colDateFin.Name = "colDateFin"
        Me.colDateFin.OptionsColumn.AllowEdit = False
        Me.colDateFin.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.colDateFin.Visible = True
        Me.colDateFin.VisibleIndex = 6
        '
        'colDateDebut
        '
        Me.colDateDebut.Caption = "Date de début"
        Me.colDateDebut.FieldName = "DATE_DEBUT"
        Me.colDateDebut.Name = "colDateDebut"
        Me.colDateDebut.OptionsColumn.AllowEdit = False
        Me.colDateDebut.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.colDateDebut.Visible = True
        Me.colDateDebut.VisibleIndex = 5
        Me.colDateDebut.Width = 92
        '
        'lblListeOpe
        '
        Me.lblListeOpe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblListeOpe.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblListeOpe.Appearance.Options.UseFont = True
        Me.lblListeOpe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblListeOpe.LineVisible = True
        Me.lblListeOpe.Location = New System.Drawing.Point(0, 0)
        Me.lblListeOpe.Name = "lblListeOpe"
        Me.lblListeOpe.Size = New System.Drawing.Size(967, 13)
        Me.lblListeOpe.TabIndex = 0
        Me.lblListeOpe.Text = "Liste des opérations de sens retour paramétrées"
        '
        'lblDateDebut
        '
        Me.lblDateDebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDateDebut.Location = New System.Drawing.Point(12, 457)
        Me.lblDateDebut.Name = "lblDateDebut"
        Me.lblDateDebut.Size = New System.Drawing.Size(76, 13)
        Me.lblDateDebut.TabIndex = 1003
        Me.lblDateDebut.Text = "Date de début :"
        '
        'lblDateFin
        '
        Me.lblDateFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDateFin.Location = New System.Drawing.Point(12, 483)
        Me.lblDateFin.Name = "lblDateFin"
        Me.lblDateFin.Size = New System.Drawing.Size(60, 13)
        Me.lblDateFin.TabIndex = 1004
        Me.lblDateFin.Text = "Date de fin :"
        '
        'DateEditDebut
        '
        Me.DateEditDebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateEditDebut.EditValue = Nothing
        Me.DateEditDebut.Location = New System.Drawing.Point(94, 454)
        Me.DateEditDebut.Name = "DateEditDebut"
        Me.DateEditDebut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditDebut.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditDebut.Size = New System.Drawing.Size(100, 20)
        Me.DateEditDebut.TabIndex = 1005
        '
        'DateEditFin
        '
        Me.DateEditFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateEditFin.EditValue = Nothing
        Me.DateEditFin.Location = New System.Drawing.Point(94, 480)
        Me.DateEditFin.Name = "DateEditFin"
        Me.DateEditFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditFin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditFin.Size = New System.Drawing.Size(100, 20)
        Me.DateEditFin.TabIndex = 1006
        '
        'spAdd
        '
        Me.spAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.spAdd.Location = New System.Drawing.Point(200, 457)
        Me.spAdd.Name = "spAdd"
        Me.spAdd.Size = New System.Drawing.Size(128, 39)
        Me.spAdd.TabIndex = 1007
        Me.spAdd.Text = "Ajouter plage de date"
        '
        'LookUpEditServer
        '
        Me.LookUpEditServer.Location = New System.Drawing.Point(63, 63)
        Me.LookUpEditServer.Name = "LookUpEditServer"
        Me.LookUpEditServer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditServer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NOM_SERVEUR", "NOM_SERVEUR")})
        Me.LookUpEditServer.Properties.DisplayMember = "NOM_SERVEUR"
        Me.LookUpEditServer.Properties.NullText = ""
        Me.LookUpEditServer.Properties.ShowFooter = False
        Me.LookUpEditServer.Properties.ShowHeader = False
        Me.LookUpEditServer.Properties.ValueMember = "ID_SERVEUR"
        Me.LookUpEditServer.Size = New System.Drawing.Size(173, 20)
        Me.LookUpEditServer.TabIndex = 1008
        '
        'FormRemiseDisposition
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(994, 549)
        Me.Controls.Add(Me.LookUpEditServer)
        Me.Controls.Add(Me.spAdd)
        Me.Controls.Add(Me.DateEditFin)
        Me.Controls.Add(Me.DateEditDebut)
        Me.Controls.Add(Me.lblDateFin)
        Me.Controls.Add(Me.lblDateDebut)
        Me.Controls.Add(Me.gpOpe)
        Me.Controls.Add(Me.lblServer)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRemiseDisposition"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilitaire de remise à disposition de relevés"
        CType(Me.RepositoryItemCheckEditSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpOpe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpOpe.ResumeLayout(False)
        CType(Me.gcListeOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvListeOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDebut.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDebut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox

End Class
