Partial Public Class FormAjoutOperationOPCVM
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpEditGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblGroupeDivers As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditSicav As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrixUnitaire As System.Windows.Forms.Label
    Friend WithEvents lblPrixUnitaire_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStock_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperationEnCours As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperationEnCours_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditTypeOpe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblTypeOpe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblQuantite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditQuantite As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbAdd As DevExpress.XtraEditors.SimpleButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.sbAdd = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.LookUpEditGroupe = New DevExpress.XtraEditors.LookUpEdit
        Me.lblGroupeDivers = New DevExpress.XtraEditors.LabelControl
        Me.LookUpEditSicav = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblPrixUnitaire = New System.Windows.Forms.Label
        Me.lblPrixUnitaire_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblStock = New DevExpress.XtraEditors.LabelControl
        Me.lblStock_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblOperationEnCours = New DevExpress.XtraEditors.LabelControl
        Me.lblOperationEnCours_Value = New DevExpress.XtraEditors.LabelControl
        Me.ComboBoxEditTypeOpe = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblTypeOpe = New DevExpress.XtraEditors.LabelControl
        Me.lblQuantite = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditQuantite = New DevExpress.XtraEditors.SpinEdit
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant_Value = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LookUpEditGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSicav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditTypeOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditQuantite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Location = New System.Drawing.Point(0, 268)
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
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.LookUpEditGroupe.Location = New System.Drawing.Point(84, 9)
        Me.LookUpEditGroupe.Name = "LookUpEditGroupe"
        Me.LookUpEditGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        Me.LookUpEditGroupe.Properties.DisplayMember = "GROUP_NAME"
        Me.LookUpEditGroupe.Properties.NullText = ""
        Me.LookUpEditGroupe.Properties.ShowFooter = False
        Me.LookUpEditGroupe.Properties.ShowHeader = False
        Me.LookUpEditGroupe.Properties.ValueMember = "ID"
        Me.LookUpEditGroupe.Size = New System.Drawing.Size(161, 20)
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
        'LookUpEditSicav
        '
        Me.LookUpEditSicav.Location = New System.Drawing.Point(84, 35)
        Me.LookUpEditSicav.Name = "LookUpEditSicav"
        Me.LookUpEditSicav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSicav.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NOM_SICAV", "NOM_SICAV"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CODE_VALEUR", "CODE_VALEUR")})
        Me.LookUpEditSicav.Properties.DisplayMember = "NOM_SICAV"
        Me.LookUpEditSicav.Properties.NullText = "Pas de solution paramétrée"
        Me.LookUpEditSicav.Properties.ShowFooter = False
        Me.LookUpEditSicav.Properties.ShowHeader = False
        Me.LookUpEditSicav.Properties.ValueMember = "ID_SICAV"
        Me.LookUpEditSicav.Size = New System.Drawing.Size(161, 20)
        Me.LookUpEditSicav.TabIndex = 1043
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 1042
        Me.LabelControl1.Text = "SICAV / FCP :"
        '
        'lblPrixUnitaire
        '
        Me.lblPrixUnitaire.AutoSize = True
        Me.lblPrixUnitaire.Location = New System.Drawing.Point(35, 78)
        Me.lblPrixUnitaire.Name = "lblPrixUnitaire"
        Me.lblPrixUnitaire.Size = New System.Drawing.Size(71, 13)
        Me.lblPrixUnitaire.TabIndex = 1044
        Me.lblPrixUnitaire.Text = "Prix unitaire :"
        '
        'lblPrixUnitaire_Value
        '
        Me.lblPrixUnitaire_Value.Location = New System.Drawing.Point(171, 78)
        Me.lblPrixUnitaire_Value.Name = "lblPrixUnitaire_Value"
        Me.lblPrixUnitaire_Value.Size = New System.Drawing.Size(49, 13)
        Me.lblPrixUnitaire_Value.TabIndex = 1045
        Me.lblPrixUnitaire_Value.Text = "MONTANT"
        '
        'lblStock
        '
        Me.lblStock.Location = New System.Drawing.Point(38, 103)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(33, 13)
        Me.lblStock.TabIndex = 1046
        Me.lblStock.Text = "Stock :"
        '
        'lblStock_Value
        '
        Me.lblStock_Value.Location = New System.Drawing.Point(171, 103)
        Me.lblStock_Value.Name = "lblStock_Value"
        Me.lblStock_Value.Size = New System.Drawing.Size(33, 13)
        Me.lblStock_Value.TabIndex = 1047
        Me.lblStock_Value.Text = "STOCK"
        '
        'lblOperationEnCours
        '
        Me.lblOperationEnCours.Location = New System.Drawing.Point(38, 129)
        Me.lblOperationEnCours.Name = "lblOperationEnCours"
        Me.lblOperationEnCours.Size = New System.Drawing.Size(127, 13)
        Me.lblOperationEnCours.TabIndex = 1048
        Me.lblOperationEnCours.Text = "Autre operation en cours :"
        '
        'lblOperationEnCours_Value
        '
        Me.lblOperationEnCours_Value.Location = New System.Drawing.Point(171, 129)
        Me.lblOperationEnCours_Value.Name = "lblOperationEnCours_Value"
        Me.lblOperationEnCours_Value.Size = New System.Drawing.Size(20, 13)
        Me.lblOperationEnCours_Value.TabIndex = 1049
        Me.lblOperationEnCours_Value.Text = "OPE"
        '
        'ComboBoxEditTypeOpe
        '
        Me.ComboBoxEditTypeOpe.EditValue = "Souscription"
        Me.ComboBoxEditTypeOpe.Location = New System.Drawing.Point(171, 173)
        Me.ComboBoxEditTypeOpe.Name = "ComboBoxEditTypeOpe"
        Me.ComboBoxEditTypeOpe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditTypeOpe.Properties.Items.AddRange(New Object() {"Souscription", "Rachat"})
        Me.ComboBoxEditTypeOpe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditTypeOpe.Size = New System.Drawing.Size(81, 20)
        Me.ComboBoxEditTypeOpe.TabIndex = 1050
        '
        'lblTypeOpe
        '
        Me.lblTypeOpe.Location = New System.Drawing.Point(38, 176)
        Me.lblTypeOpe.Name = "lblTypeOpe"
        Me.lblTypeOpe.Size = New System.Drawing.Size(88, 13)
        Me.lblTypeOpe.TabIndex = 1051
        Me.lblTypeOpe.Text = "Type d'opération :"
        '
        'lblQuantite
        '
        Me.lblQuantite.Location = New System.Drawing.Point(38, 202)
        Me.lblQuantite.Name = "lblQuantite"
        Me.lblQuantite.Size = New System.Drawing.Size(49, 13)
        Me.lblQuantite.TabIndex = 1052
        Me.lblQuantite.Text = "Quantité :"
        '
        'SpinEditQuantite
        '
        Me.SpinEditQuantite.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditQuantite.Location = New System.Drawing.Point(171, 199)
        Me.SpinEditQuantite.Name = "SpinEditQuantite"
        Me.SpinEditQuantite.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditQuantite.Properties.IsFloatValue = False
        Me.SpinEditQuantite.Properties.Mask.EditMask = "N00"
        Me.SpinEditQuantite.Size = New System.Drawing.Size(81, 20)
        Me.SpinEditQuantite.TabIndex = 1053
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(38, 227)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(47, 13)
        Me.lblMontant.TabIndex = 1054
        Me.lblMontant.Text = "Montant :"
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.Location = New System.Drawing.Point(171, 227)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(49, 13)
        Me.lblMontant_Value.TabIndex = 1055
        Me.lblMontant_Value.Text = "MONTANT"
        '
        'LabelControl12
        '
        Me.LabelControl12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.LineVisible = True
        Me.LabelControl12.Location = New System.Drawing.Point(10, 148)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(314, 13)
        Me.LabelControl12.TabIndex = 1056
        '
        'FormAjoutOperationOPCVM
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(336, 308)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.lblMontant_Value)
        Me.Controls.Add(Me.lblMontant)
        Me.Controls.Add(Me.SpinEditQuantite)
        Me.Controls.Add(Me.lblQuantite)
        Me.Controls.Add(Me.lblTypeOpe)
        Me.Controls.Add(Me.ComboBoxEditTypeOpe)
        Me.Controls.Add(Me.lblOperationEnCours_Value)
        Me.Controls.Add(Me.lblOperationEnCours)
        Me.Controls.Add(Me.lblStock_Value)
        Me.Controls.Add(Me.lblStock)
        Me.Controls.Add(Me.lblPrixUnitaire_Value)
        Me.Controls.Add(Me.lblPrixUnitaire)
        Me.Controls.Add(Me.LookUpEditSicav)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LookUpEditGroupe)
        Me.Controls.Add(Me.lblGroupeDivers)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutOperationOPCVM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout d'un placement d'excédent en SICAV/FCP"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LookUpEditGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSicav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditTypeOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditQuantite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
