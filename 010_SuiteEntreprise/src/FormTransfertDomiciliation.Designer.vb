<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTransfertDomiciliation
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

    Friend WithEvents colIntitule2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanque2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAgence2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBbanIban2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDosCode1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDosCode2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIntitule1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanque1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAgence1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBbanIban1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDeselect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTexte2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTexte1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditSociete2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtSociete1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colDevise2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDevise1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNbCompte1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNbCompte2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colDosCode2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIntitule2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBanque2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAgence2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBbanIban2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDevise2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnDeselect = New DevExpress.XtraEditors.SimpleButton
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colDosCode1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIntitule1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBanque1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAgence1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBbanIban1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDevise1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.lblTexte2 = New DevExpress.XtraEditors.LabelControl
        Me.lblTexte1 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.LookUpEditSociete2 = New DevExpress.XtraEditors.LookUpEdit
        Me.txtSociete1 = New DevExpress.XtraEditors.TextEdit
        Me.lblNbCompte1 = New DevExpress.XtraEditors.LabelControl
        Me.lblNbCompte2 = New DevExpress.XtraEditors.LabelControl
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LookUpEditSociete2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(19, 370)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(716, 210)
        Me.GridControl2.TabIndex = 999
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDosCode2, Me.colIntitule2, Me.colBanque2, Me.colAgence2, Me.colBbanIban2, Me.colDevise2})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsMenu.EnableColumnMenu = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsSelection.UseIndicatorForSelection = False
        Me.GridView2.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'colDosCode2
        '
        Me.colDosCode2.FieldName = "DOS_CODE"
        Me.colDosCode2.Name = "colDosCode2"
        Me.colDosCode2.OptionsFilter.AllowFilter = False
        '
        'colIntitule2
        '
        Me.colIntitule2.Caption = "Intitulé"
        Me.colIntitule2.FieldName = "DOS_INTITULE"
        Me.colIntitule2.Name = "colIntitule2"
        Me.colIntitule2.OptionsColumn.AllowEdit = False
        Me.colIntitule2.Visible = True
        Me.colIntitule2.VisibleIndex = 0
        Me.colIntitule2.Width = 144
        '
        'colBanque2
        '
        Me.colBanque2.Caption = "Banque"
        Me.colBanque2.FieldName = "DOS_BANQUE"
        Me.colBanque2.Name = "colBanque2"
        Me.colBanque2.OptionsColumn.AllowEdit = False
        Me.colBanque2.Visible = True
        Me.colBanque2.VisibleIndex = 1
        Me.colBanque2.Width = 144
        '
        'colAgence2
        '
        Me.colAgence2.Caption = "Agence"
        Me.colAgence2.FieldName = "DOS_AGENCE"
        Me.colAgence2.Name = "colAgence2"
        Me.colAgence2.OptionsColumn.AllowEdit = False
        Me.colAgence2.Visible = True
        Me.colAgence2.VisibleIndex = 2
        Me.colAgence2.Width = 144
        '
        'colBbanIban2
        '
        Me.colBbanIban2.Caption = "BBAN/IBAN"
        Me.colBbanIban2.FieldName = "BBAN_IBAN"
        Me.colBbanIban2.Name = "colBbanIban2"
        Me.colBbanIban2.OptionsColumn.AllowEdit = False
        Me.colBbanIban2.Visible = True
        Me.colBbanIban2.VisibleIndex = 3
        Me.colBbanIban2.Width = 239
        '
        'colDevise2
        '
        Me.colDevise2.Caption = "Devise"
        Me.colDevise2.FieldName = "DOS_DEVISE"
        Me.colDevise2.Name = "colDevise2"
        Me.colDevise2.OptionsColumn.AllowEdit = False
        Me.colDevise2.Visible = True
        Me.colDevise2.VisibleIndex = 4
        Me.colDevise2.Width = 42
        '
        'btnDeselect
        '
        Me.btnDeselect.Image = My.Resources.Resources.arrow_up_blue_24_24
        Me.btnDeselect.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDeselect.Location = New System.Drawing.Point(398, 340)
        Me.btnDeselect.Name = "btnDeselect"
        Me.btnDeselect.Size = New System.Drawing.Size(28, 25)
        Me.btnDeselect.TabIndex = 999
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.arrow_down_blue_24_24
        Me.btnSelect.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSelect.Location = New System.Drawing.Point(310, 340)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(28, 24)
        Me.btnSelect.TabIndex = 999
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(19, 92)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(716, 242)
        Me.GridControl1.TabIndex = 999
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDosCode1, Me.colIntitule1, Me.colBanque1, Me.colAgence1, Me.colBbanIban1, Me.colDevise1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.UseIndicatorForSelection = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colDosCode1
        '
        Me.colDosCode1.FieldName = "DOS_CODE"
        Me.colDosCode1.Name = "colDosCode1"
        Me.colDosCode1.OptionsColumn.AllowEdit = False
        Me.colDosCode1.OptionsFilter.AllowFilter = False
        '
        'colIntitule1
        '
        Me.colIntitule1.Caption = "Intitulé"
        Me.colIntitule1.FieldName = "DOS_INTITULE"
        Me.colIntitule1.Name = "colIntitule1"
        Me.colIntitule1.OptionsColumn.AllowEdit = False
        Me.colIntitule1.Visible = True
        Me.colIntitule1.VisibleIndex = 0
        Me.colIntitule1.Width = 142
        '
        'colBanque1
        '
        Me.colBanque1.Caption = "Banque"
        Me.colBanque1.FieldName = "DOS_BANQUE"
        Me.colBanque1.Name = "colBanque1"
        Me.colBanque1.OptionsColumn.AllowEdit = False
        Me.colBanque1.Visible = True
        Me.colBanque1.VisibleIndex = 1
        Me.colBanque1.Width = 142
        '
        'colAgence1
        '
        Me.colAgence1.Caption = "Agence"
        Me.colAgence1.FieldName = "DOS_AGENCE"
        Me.colAgence1.Name = "colAgence1"
        Me.colAgence1.OptionsColumn.AllowEdit = False
        Me.colAgence1.Visible = True
        Me.colAgence1.VisibleIndex = 2
        Me.colAgence1.Width = 142
        '
        'colBbanIban1
        '
        Me.colBbanIban1.Caption = "BBAN/IBAN"
        Me.colBbanIban1.FieldName = "BBAN_IBAN"
        Me.colBbanIban1.Name = "colBbanIban1"
        Me.colBbanIban1.OptionsColumn.AllowEdit = False
        Me.colBbanIban1.Visible = True
        Me.colBbanIban1.VisibleIndex = 3
        Me.colBbanIban1.Width = 230
        '
        'colDevise1
        '
        Me.colDevise1.Caption = "Devise"
        Me.colDevise1.FieldName = "DOS_DEVISE"
        Me.colDevise1.Name = "colDevise1"
        Me.colDevise1.OptionsColumn.AllowEdit = False
        Me.colDevise1.Visible = True
        Me.colDevise1.VisibleIndex = 4
        Me.colDevise1.Width = 42
        '
        'lblTexte2
        '
        Me.lblTexte2.Location = New System.Drawing.Point(399, 19)
        Me.lblTexte2.Name = "lblTexte2"
        Me.lblTexte2.Size = New System.Drawing.Size(139, 13)
        Me.lblTexte2.TabIndex = 999
        Me.lblTexte2.Text = "Sélectionnez la société cible :"
        '
        'lblTexte1
        '
        Me.lblTexte1.Location = New System.Drawing.Point(19, 19)
        Me.lblTexte1.Name = "lblTexte1"
        Me.lblTexte1.Size = New System.Drawing.Size(206, 13)
        Me.lblTexte1.TabIndex = 999
        Me.lblTexte1.Text = "Société contenant les comptes à déplacer :"
        '
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.Options.UseFont = True
        Me.Label1.Location = New System.Drawing.Point(19, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Sélectionnez les comptes à déplacer :"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 586)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(747, 40)
        Me.PanelControl1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(747, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(394, 6)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Enabled = False
        Me.btnValider.Location = New System.Drawing.Point(270, 6)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'LookUpEditSociete2
        '
        Me.LookUpEditSociete2.Location = New System.Drawing.Point(399, 38)
        Me.LookUpEditSociete2.Name = "LookUpEditSociete2"
        Me.LookUpEditSociete2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSociete2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "Name1")})
        Me.LookUpEditSociete2.Properties.DisplayMember = "SOC_NOM"
        Me.LookUpEditSociete2.Properties.NullText = ""
        Me.LookUpEditSociete2.Properties.ShowFooter = False
        Me.LookUpEditSociete2.Properties.ShowHeader = False
        Me.LookUpEditSociete2.Properties.ValueMember = "SOC_CODE"
        Me.LookUpEditSociete2.Size = New System.Drawing.Size(336, 20)
        Me.LookUpEditSociete2.TabIndex = 1000
        '
        'txtSociete1
        '
        Me.txtSociete1.Enabled = False
        Me.txtSociete1.Location = New System.Drawing.Point(19, 38)
        Me.txtSociete1.Name = "txtSociete1"
        Me.txtSociete1.Size = New System.Drawing.Size(336, 20)
        Me.txtSociete1.TabIndex = 1001
        '
        'lblNbCompte1
        '
        Me.lblNbCompte1.Appearance.Options.UseTextOptions = True
        Me.lblNbCompte1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNbCompte1.AutoEllipsis = True
        Me.lblNbCompte1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNbCompte1.Location = New System.Drawing.Point(432, 73)
        Me.lblNbCompte1.Name = "lblNbCompte1"
        Me.lblNbCompte1.Size = New System.Drawing.Size(303, 13)
        Me.lblNbCompte1.TabIndex = 1002
        Me.lblNbCompte1.Text = "LabelControl1"
        '
        'lblNbCompte2
        '
        Me.lblNbCompte2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNbCompte2.Appearance.Options.UseTextOptions = True
        Me.lblNbCompte2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNbCompte2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNbCompte2.Location = New System.Drawing.Point(432, 352)
        Me.lblNbCompte2.Name = "lblNbCompte2"
        Me.lblNbCompte2.Size = New System.Drawing.Size(303, 13)
        Me.lblNbCompte2.TabIndex = 1003
        Me.lblNbCompte2.Text = "LabelControl1"
        '
        'FormTransfertDomiciliation
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(755, 626)
        Me.Controls.Add(Me.lblNbCompte2)
        Me.Controls.Add(Me.lblNbCompte1)
        Me.Controls.Add(Me.txtSociete1)
        Me.Controls.Add(Me.LookUpEditSociete2)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDeselect)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.lblTexte2)
        Me.Controls.Add(Me.lblTexte1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTransfertDomiciliation"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deplacement des comptes émetteur"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LookUpEditSociete2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
