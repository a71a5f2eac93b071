Partial Class FormAjoutOperationDAT
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpEditGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblGroupeDivers As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbAdd As DevExpress.XtraEditors.SimpleButton

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.sbAdd = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.LookUpEditGroupe = New DevExpress.XtraEditors.LookUpEdit
        Me.lblGroupeDivers = New DevExpress.XtraEditors.LabelControl
        Me.ComboBoxEditTypeDepot = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditCapital = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditNbDuree = New DevExpress.XtraEditors.SpinEdit
        Me.ComboBoxEditPasDuree = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.DateEditOuverture = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.ComboBoxEditModeVersement = New DevExpress.XtraEditors.ComboBoxEdit
        Me.SpinEditTaux = New DevExpress.XtraEditors.SpinEdit
        Me.CheckEditTaux = New DevExpress.XtraEditors.CheckEdit
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl
        Me.TimerAnalyse = New System.Windows.Forms.Timer(Me.components)
        Me.lblInfoDuree = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LookUpEditGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditTypeDepot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditCapital.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditNbDuree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditPasDuree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOuverture.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOuverture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditModeVersement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditTaux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTaux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.sbAdd)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 308)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 40)
        Me.Panel1.TabIndex = 0
        '
        'sbAdd
        '
        Me.sbAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.sbAdd.Location = New System.Drawing.Point(181, 9)
        Me.sbAdd.Name = "sbAdd"
        Me.sbAdd.Size = New System.Drawing.Size(64, 25)
        Me.sbAdd.TabIndex = 1057
        Me.sbAdd.Text = "Ajouter"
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
        Me.LabelControl4.Size = New System.Drawing.Size(336, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(260, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Annuler"
        '
        'LookUpEditGroupe
        '
        Me.LookUpEditGroupe.Location = New System.Drawing.Point(107, 9)
        Me.LookUpEditGroupe.Name = "LookUpEditGroupe"
        Me.LookUpEditGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        Me.LookUpEditGroupe.Properties.DisplayMember = "GROUP_NAME"
        Me.LookUpEditGroupe.Properties.NullText = ""
        Me.LookUpEditGroupe.Properties.ShowFooter = False
        Me.LookUpEditGroupe.Properties.ShowHeader = False
        Me.LookUpEditGroupe.Properties.ValueMember = "ID"
        Me.LookUpEditGroupe.Size = New System.Drawing.Size(217, 20)
        Me.LookUpEditGroupe.TabIndex = 1041
        '
        'lblGroupeDivers
        '
        Me.lblGroupeDivers.Location = New System.Drawing.Point(12, 12)
        Me.lblGroupeDivers.Name = "lblGroupeDivers"
        Me.lblGroupeDivers.Size = New System.Drawing.Size(42, 13)
        Me.lblGroupeDivers.TabIndex = 1040
        Me.lblGroupeDivers.Text = "Groupe :"
        '
        'ComboBoxEditTypeDepot
        '
        Me.ComboBoxEditTypeDepot.EditValue = "CDN (Certificat de Dépôt Négociable)"
        Me.ComboBoxEditTypeDepot.Location = New System.Drawing.Point(107, 49)
        Me.ComboBoxEditTypeDepot.Name = "ComboBoxEditTypeDepot"
        Me.ComboBoxEditTypeDepot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditTypeDepot.Properties.Items.AddRange(New Object() {"CDN (Certificat de Dépôt Négociable)", "BMT (Bon à Moyen Terme Négociable)", "DAT (Dépôt À Terme)"})
        Me.ComboBoxEditTypeDepot.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditTypeDepot.Size = New System.Drawing.Size(217, 20)
        Me.ComboBoxEditTypeDepot.TabIndex = 1042
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 52)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 1043
        Me.LabelControl1.Text = "Type de dépôt :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 99)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl2.TabIndex = 1044
        Me.LabelControl2.Text = "Capital :"
        '
        'SpinEditCapital
        '
        Me.SpinEditCapital.EditValue = New Decimal(New Integer() {150000, 0, 0, 0})
        Me.SpinEditCapital.Location = New System.Drawing.Point(107, 96)
        Me.SpinEditCapital.Name = "SpinEditCapital"
        Me.SpinEditCapital.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditCapital.Properties.DisplayFormat.FormatString = "### ### ### ##0.00 EUR"
        Me.SpinEditCapital.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditCapital.Properties.EditFormat.FormatString = "### ### ### ##0.00 EUR"
        Me.SpinEditCapital.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditCapital.Properties.MaxValue = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.SpinEditCapital.Properties.MinValue = New Decimal(New Integer() {150000, 0, 0, 0})
        Me.SpinEditCapital.Size = New System.Drawing.Size(125, 20)
        Me.SpinEditCapital.TabIndex = 1045
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 141)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl3.TabIndex = 1046
        Me.LabelControl3.Text = "Durée :"
        '
        'SpinEditNbDuree
        '
        Me.SpinEditNbDuree.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditNbDuree.Location = New System.Drawing.Point(107, 138)
        Me.SpinEditNbDuree.Name = "SpinEditNbDuree"
        Me.SpinEditNbDuree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditNbDuree.Properties.IsFloatValue = False
        Me.SpinEditNbDuree.Properties.Mask.EditMask = "N00"
        Me.SpinEditNbDuree.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.SpinEditNbDuree.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditNbDuree.Size = New System.Drawing.Size(57, 20)
        Me.SpinEditNbDuree.TabIndex = 1047
        '
        'ComboBoxEditPasDuree
        '
        Me.ComboBoxEditPasDuree.EditValue = "Jour(s)"
        Me.ComboBoxEditPasDuree.Location = New System.Drawing.Point(170, 138)
        Me.ComboBoxEditPasDuree.Name = "ComboBoxEditPasDuree"
        Me.ComboBoxEditPasDuree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditPasDuree.Properties.Items.AddRange(New Object() {"Jour(s)", "Mois", "An(s)"})
        Me.ComboBoxEditPasDuree.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditPasDuree.Size = New System.Drawing.Size(62, 20)
        Me.ComboBoxEditPasDuree.TabIndex = 1048
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 184)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl5.TabIndex = 1049
        Me.LabelControl5.Text = "Date d'ouverture :"
        '
        'DateEditOuverture
        '
        Me.DateEditOuverture.EditValue = Nothing
        Me.DateEditOuverture.Location = New System.Drawing.Point(107, 181)
        Me.DateEditOuverture.Name = "DateEditOuverture"
        Me.DateEditOuverture.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditOuverture.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DateEditOuverture.Size = New System.Drawing.Size(100, 20)
        Me.DateEditOuverture.TabIndex = 1050
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 226)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(127, 13)
        Me.LabelControl6.TabIndex = 1051
        Me.LabelControl6.Text = "Mode versement intérêts :"
        '
        'ComboBoxEditModeVersement
        '
        Me.ComboBoxEditModeVersement.EditValue = "À terme"
        Me.ComboBoxEditModeVersement.Location = New System.Drawing.Point(145, 223)
        Me.ComboBoxEditModeVersement.Name = "ComboBoxEditModeVersement"
        Me.ComboBoxEditModeVersement.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditModeVersement.Properties.Items.AddRange(New Object() {"À terme", "Mensuel", "Trimestriel", "Semestriel", "Annuel"})
        Me.ComboBoxEditModeVersement.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditModeVersement.Size = New System.Drawing.Size(100, 20)
        Me.ComboBoxEditModeVersement.TabIndex = 1052
        '
        'SpinEditTaux
        '
        Me.SpinEditTaux.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditTaux.Enabled = False
        Me.SpinEditTaux.Location = New System.Drawing.Point(107, 261)
        Me.SpinEditTaux.Name = "SpinEditTaux"
        Me.SpinEditTaux.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditTaux.Properties.DisplayFormat.FormatString = "##0.00 \%"
        Me.SpinEditTaux.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditTaux.Properties.EditFormat.FormatString = "##0.00 \%"
        Me.SpinEditTaux.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditTaux.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditTaux.Size = New System.Drawing.Size(75, 20)
        Me.SpinEditTaux.TabIndex = 1057
        '
        'CheckEditTaux
        '
        Me.CheckEditTaux.Location = New System.Drawing.Point(10, 261)
        Me.CheckEditTaux.Name = "CheckEditTaux"
        Me.CheckEditTaux.Properties.Caption = "Taux :"
        Me.CheckEditTaux.Size = New System.Drawing.Size(75, 19)
        Me.CheckEditTaux.TabIndex = 1058
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 289)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(0, 13)
        Me.lblInfo.TabIndex = 1059
        '
        'lblInfoDuree
        '
        Me.lblInfoDuree.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoDuree.Appearance.Options.UseForeColor = True
        Me.lblInfoDuree.Location = New System.Drawing.Point(107, 164)
        Me.lblInfoDuree.Name = "lblInfoDuree"
        Me.lblInfoDuree.Size = New System.Drawing.Size(52, 13)
        Me.lblInfoDuree.TabIndex = 1054
        Me.lblInfoDuree.Text = "Info Durée"
        '
        'FormAjoutOperationDAT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(336, 348)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.CheckEditTaux)
        Me.Controls.Add(Me.SpinEditTaux)
        Me.Controls.Add(Me.lblInfoDuree)
        Me.Controls.Add(Me.ComboBoxEditModeVersement)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.DateEditOuverture)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.ComboBoxEditPasDuree)
        Me.Controls.Add(Me.SpinEditNbDuree)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.SpinEditCapital)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.ComboBoxEditTypeDepot)
        Me.Controls.Add(Me.LookUpEditGroupe)
        Me.Controls.Add(Me.lblGroupeDivers)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutOperationDAT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout d'un dépôt à terme"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LookUpEditGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditTypeDepot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditCapital.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditNbDuree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditPasDuree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOuverture.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOuverture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditModeVersement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditTaux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTaux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxEditTypeDepot As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditCapital As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditNbDuree As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ComboBoxEditPasDuree As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditOuverture As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditModeVersement As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SpinEditTaux As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CheckEditTaux As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimerAnalyse As System.Windows.Forms.Timer
    Friend WithEvents lblInfoDuree As DevExpress.XtraEditors.LabelControl
End Class
