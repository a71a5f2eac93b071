<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConvComptesEnBeneficiaires
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl()
        Me.ComboBoxEditTypeBenef = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.radUneSociete = New DevExpress.XtraEditors.CheckEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.gbxParametres = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtReference = New ControlUtil.TextboxAlphaNum()
        Me.lblReference = New DevExpress.XtraEditors.LabelControl()
        Me.txtLibelle = New ControlUtil.TextboxAlphaNum()
        Me.lblLibelle = New DevExpress.XtraEditors.LabelControl()
        Me.txtGroupe = New ControlUtil.TextboxAlphaNum()
        Me.lblGroupe = New DevExpress.XtraEditors.LabelControl()
        Me.radSelectionSocietes = New DevExpress.XtraEditors.CheckEdit()
        Me.radToutesSocietes = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlDataGridSelect = New DevExpress.XtraEditors.PanelControl()
        Me.lblLegende = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlConv = New DevExpress.XtraGrid.GridControl()
        Me.DataSetConv = New System.Data.DataSet()
        Me.DataTableConv = New System.Data.DataTable()
        Me.SOC_CODE = New System.Data.DataColumn()
        Me.SOC_NOM = New System.Data.DataColumn()
        Me.GridViewConv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.ComboBoxEditTypeBenef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radUneSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxParametres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxParametres.SuspendLayout()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLibelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSelectionSocietes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radToutesSocietes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDataGridSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDataGridSelect.SuspendLayout()
        CType(Me.GridControlConv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetConv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableConv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewConv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelInfos
        '
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.ComboBoxEditTypeBenef)
        Me.PanelInfos.Controls.Add(Me.Label3)
        Me.PanelInfos.Controls.Add(Me.radUneSociete)
        Me.PanelInfos.Controls.Add(Me.Label1)
        Me.PanelInfos.Controls.Add(Me.Label2)
        Me.PanelInfos.Controls.Add(Me.gbxParametres)
        Me.PanelInfos.Controls.Add(Me.radSelectionSocietes)
        Me.PanelInfos.Controls.Add(Me.radToutesSocietes)
        Me.PanelInfos.Controls.Add(Me.pnlDataGridSelect)
        Me.PanelInfos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInfos.Location = New System.Drawing.Point(4, 4)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(526, 530)
        Me.PanelInfos.TabIndex = 999
        '
        'ComboBoxEditTypeBenef
        '
        Me.ComboBoxEditTypeBenef.EditValue = "de virement"
        Me.ComboBoxEditTypeBenef.Location = New System.Drawing.Point(186, 136)
        Me.ComboBoxEditTypeBenef.Name = "ComboBoxEditTypeBenef"
        Me.ComboBoxEditTypeBenef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditTypeBenef.Properties.Items.AddRange(New Object() {TurboDLL.General.Traduire("de virement"), TurboDLL.General.Traduire("de virement SEPA")})
        Me.ComboBoxEditTypeBenef.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditTypeBenef.Size = New System.Drawing.Size(113, 20)
        Me.ComboBoxEditTypeBenef.TabIndex = 1000
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(47, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Convertir en bénéficiaires : "
        '
        'radUneSociete
        '
        Me.radUneSociete.EditValue = True
        Me.radUneSociete.Location = New System.Drawing.Point(45, 158)
        Me.radUneSociete.Name = "radUneSociete"
        Me.radUneSociete.Properties.Caption = "Uniquement la société en cours"
        Me.radUneSociete.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radUneSociete.Properties.RadioGroupIndex = 1
        Me.radUneSociete.Size = New System.Drawing.Size(428, 19)
        Me.radUneSociete.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Appearance.Options.UseTextOptions = True
        Me.Label1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label1.Location = New System.Drawing.Point(47, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(426, 42)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Les bénéficiaires créés peuvent être rattachés à un groupe pour permettre de les retrouver facilement. Dans ce cas, vous avez la possibilité de leur associer un libellé et/ou une référence."
        '
        'Label2
        '
        Me.Label2.Appearance.Options.UseTextOptions = True
        Me.Label2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Location = New System.Drawing.Point(47, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(426, 28)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Cet utilitaire permet de convertir les sociétés en bénéficiaires du module Virement pour réaliser des virements compte à compte."
        '
        'gbxParametres
        '
        Me.gbxParametres.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxParametres.Appearance.Options.UseBackColor = True
        Me.gbxParametres.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxParametres.Controls.Add(Me.LabelControl1)
        Me.gbxParametres.Controls.Add(Me.txtReference)
        Me.gbxParametres.Controls.Add(Me.lblReference)
        Me.gbxParametres.Controls.Add(Me.txtLibelle)
        Me.gbxParametres.Controls.Add(Me.lblLibelle)
        Me.gbxParametres.Controls.Add(Me.txtGroupe)
        Me.gbxParametres.Controls.Add(Me.lblGroupe)
        Me.gbxParametres.Location = New System.Drawing.Point(47, 356)
        Me.gbxParametres.Name = "gbxParametres"
        Me.gbxParametres.Size = New System.Drawing.Size(426, 112)
        Me.gbxParametres.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(426, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Parametres du groupe"
        '
        'txtReference
        '
        Me.txtReference.AutoriserCaractEspace = True
        Me.txtReference.AutoriserCaractNonAlphaNum = True
        Me.txtReference.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtReference.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReference.CharacterCasing = "Upper"
        Me.txtReference.EditValue = ""
        Me.txtReference.Location = New System.Drawing.Point(82, 78)
        Me.txtReference.MaxLength = 12
        Me.txtReference.Name = "txtReference"
        Me.txtReference.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReference.Properties.MaxLength = 12
        Me.txtReference.ReadOnlyTexte = False
        Me.txtReference.Size = New System.Drawing.Size(344, 20)
        Me.txtReference.TabIndex = 2
        Me.txtReference.TextAlign = ""
        '
        'lblReference
        '
        Me.lblReference.Location = New System.Drawing.Point(0, 81)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(50, 13)
        Me.lblReference.TabIndex = 999
        Me.lblReference.Text = "Référence"
        '
        'txtLibelle
        '
        Me.txtLibelle.AutoriserCaractEspace = True
        Me.txtLibelle.AutoriserCaractNonAlphaNum = True
        Me.txtLibelle.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtLibelle.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtLibelle.CharacterCasing = "Upper"
        Me.txtLibelle.EditValue = ""
        Me.txtLibelle.Location = New System.Drawing.Point(82, 52)
        Me.txtLibelle.MaxLength = 31
        Me.txtLibelle.Name = "txtLibelle"
        Me.txtLibelle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtLibelle.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLibelle.Properties.MaxLength = 31
        Me.txtLibelle.ReadOnlyTexte = False
        Me.txtLibelle.Size = New System.Drawing.Size(344, 20)
        Me.txtLibelle.TabIndex = 1
        Me.txtLibelle.TextAlign = ""
        '
        'lblLibelle
        '
        Me.lblLibelle.Location = New System.Drawing.Point(0, 55)
        Me.lblLibelle.Name = "lblLibelle"
        Me.lblLibelle.Size = New System.Drawing.Size(29, 13)
        Me.lblLibelle.TabIndex = 999
        Me.lblLibelle.Text = "Libellé"
        '
        'txtGroupe
        '
        Me.txtGroupe.AutoriserCaractEspace = True
        Me.txtGroupe.AutoriserCaractNonAlphaNum = True
        Me.txtGroupe.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtGroupe.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtGroupe.CharacterCasing = "Upper"
        Me.txtGroupe.EditValue = ""
        Me.txtGroupe.Location = New System.Drawing.Point(82, 26)
        Me.txtGroupe.MaxLength = 10
        Me.txtGroupe.Name = "txtGroupe"
        Me.txtGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtGroupe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGroupe.Properties.MaxLength = 10
        Me.txtGroupe.ReadOnlyTexte = False
        Me.txtGroupe.Size = New System.Drawing.Size(344, 20)
        Me.txtGroupe.TabIndex = 0
        Me.txtGroupe.TextAlign = ""
        '
        'lblGroupe
        '
        Me.lblGroupe.Location = New System.Drawing.Point(0, 29)
        Me.lblGroupe.Name = "lblGroupe"
        Me.lblGroupe.Size = New System.Drawing.Size(35, 13)
        Me.lblGroupe.TabIndex = 999
        Me.lblGroupe.Text = "Groupe"
        '
        'radSelectionSocietes
        '
        Me.radSelectionSocietes.Location = New System.Drawing.Point(45, 206)
        Me.radSelectionSocietes.Name = "radSelectionSocietes"
        Me.radSelectionSocietes.Properties.Caption = "Une sélection de sociétés :"
        Me.radSelectionSocietes.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radSelectionSocietes.Properties.RadioGroupIndex = 1
        Me.radSelectionSocietes.Size = New System.Drawing.Size(428, 19)
        Me.radSelectionSocietes.TabIndex = 2
        Me.radSelectionSocietes.TabStop = False
        '
        'radToutesSocietes
        '
        Me.radToutesSocietes.Location = New System.Drawing.Point(45, 182)
        Me.radToutesSocietes.Name = "radToutesSocietes"
        Me.radToutesSocietes.Properties.Caption = "Toutes les sociétés"
        Me.radToutesSocietes.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radToutesSocietes.Properties.RadioGroupIndex = 1
        Me.radToutesSocietes.Size = New System.Drawing.Size(428, 19)
        Me.radToutesSocietes.TabIndex = 1
        Me.radToutesSocietes.TabStop = False
        '
        'pnlDataGridSelect
        '
        Me.pnlDataGridSelect.Appearance.BackColor = System.Drawing.Color.FromArgb(243, 248, 255)
        Me.pnlDataGridSelect.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.pnlDataGridSelect.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGridSelect.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGridSelect.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlDataGridSelect.Controls.Add(Me.lblLegende)
        Me.pnlDataGridSelect.Controls.Add(Me.GridControlConv)
        Me.pnlDataGridSelect.Enabled = False
        Me.pnlDataGridSelect.Location = New System.Drawing.Point(47, 253)
        Me.pnlDataGridSelect.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDataGridSelect.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDataGridSelect.Name = "pnlDataGridSelect"
        Me.pnlDataGridSelect.Size = New System.Drawing.Size(426, 86)
        Me.pnlDataGridSelect.TabIndex = 999
        '
        'lblLegende
        '
        Me.lblLegende.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.lblLegende.Appearance.Options.UseBorderColor = True
        Me.lblLegende.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblLegende.Location = New System.Drawing.Point(235, 66)
        Me.lblLegende.Name = "lblLegende"
        Me.lblLegende.Size = New System.Drawing.Size(186, 15)
        Me.lblLegende.TabIndex = 999
        Me.lblLegende.Text = "Multi-sélection : CTRL + Souris gauche"
        Me.lblLegende.Visible = False
        '
        'GridControlConv
        '
        Me.GridControlConv.DataMember = "DataTableConv"
        Me.GridControlConv.DataSource = Me.DataSetConv
        Me.GridControlConv.Enabled = False
        Me.GridControlConv.Location = New System.Drawing.Point(0, 0)
        Me.GridControlConv.MainView = Me.GridViewConv
        Me.GridControlConv.Name = "GridControlConv"
        Me.GridControlConv.Size = New System.Drawing.Size(426, 86)
        Me.GridControlConv.TabIndex = 999
        Me.GridControlConv.TabStop = False
        Me.GridControlConv.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewConv})
        '
        'DataSetConv
        '
        Me.DataSetConv.DataSetName = "NewDataSet"
        Me.DataSetConv.Tables.AddRange(New System.Data.DataTable() {Me.DataTableConv})
        '
        'DataTableConv
        '
        Me.DataTableConv.Columns.AddRange(New System.Data.DataColumn() {Me.SOC_CODE, Me.SOC_NOM})
        Me.DataTableConv.TableName = "DataTableConv"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        '
        'SOC_NOM
        '
        Me.SOC_NOM.ColumnName = "SOC_NOM"
        '
        'GridViewConv
        '
        Me.GridViewConv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSOC_CODE, Me.colSOC_NOM})
        Me.GridViewConv.GridControl = Me.GridControlConv
        Me.GridViewConv.Name = "GridViewConv"
        Me.GridViewConv.OptionsMenu.EnableColumnMenu = False
        Me.GridViewConv.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewConv.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewConv.OptionsView.ShowColumnHeaders = False
        Me.GridViewConv.OptionsView.ShowGroupPanel = False
        Me.GridViewConv.OptionsView.ShowIndicator = False
        '
        'colSOC_CODE
        '
        Me.colSOC_CODE.Caption = "SOC_CODE"
        Me.colSOC_CODE.FieldName = "SOC_CODE"
        Me.colSOC_CODE.Name = "colSOC_CODE"
        Me.colSOC_CODE.OptionsColumn.AllowEdit = False
        Me.colSOC_CODE.OptionsColumn.AllowSize = False
        Me.colSOC_CODE.OptionsColumn.FixedWidth = True
        Me.colSOC_CODE.OptionsFilter.AllowFilter = False
        '
        'colSOC_NOM
        '
        Me.colSOC_NOM.Caption = "SOC_NOM"
        Me.colSOC_NOM.FieldName = "SOC_NOM"
        Me.colSOC_NOM.Name = "colSOC_NOM"
        Me.colSOC_NOM.OptionsColumn.AllowEdit = False
        Me.colSOC_NOM.OptionsColumn.AllowSize = False
        Me.colSOC_NOM.OptionsColumn.FixedWidth = True
        Me.colSOC_NOM.OptionsFilter.AllowFilter = False
        Me.colSOC_NOM.Visible = True
        Me.colSOC_NOM.VisibleIndex = 0
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 494)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(526, 40)
        Me.PanelBoutons.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(526, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(369, 6)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(104, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(259, 6)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(104, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'FormConvComptesEnBeneficiaires
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(534, 534)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.PanelInfos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConvComptesEnBeneficiaires"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conversion des comptes en bénéficiaires"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        Me.PanelInfos.PerformLayout()
        CType(Me.ComboBoxEditTypeBenef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radUneSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxParametres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxParametres.ResumeLayout(False)
        Me.gbxParametres.PerformLayout()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLibelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSelectionSocietes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radToutesSocietes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDataGridSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDataGridSelect.ResumeLayout(False)
        Me.pnlDataGridSelect.PerformLayout()
        CType(Me.GridControlConv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetConv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableConv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewConv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlConv As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewConv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSetConv As System.Data.DataSet
    Friend WithEvents DataTableConv As System.Data.DataTable
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents SOC_NOM As System.Data.DataColumn
    Friend WithEvents colSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxParametres As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGroupe As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblLibelle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLibelle As ControlUtil.TextboxAlphaNum
    Friend WithEvents pnlDataGridSelect As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radToutesSocietes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radSelectionSocietes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radUneSociete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegende As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditTypeBenef As DevExpress.XtraEditors.ComboBoxEdit
End Class
