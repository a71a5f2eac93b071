<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCreationRegleMandatCI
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelectionCourante = New DevExpress.XtraEditors.LabelControl()
        Me.ceSelection = New DevExpress.XtraEditors.CheckEdit()
        Me.ceTexteFixe = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEditFixe = New DevExpress.XtraEditors.TextEdit()
        Me.cePredefini = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboBoxEditText = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditEnregistrement = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ceSelection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceTexteFixe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditFixe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePredefini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditEnregistrement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 232)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(663, 40)
        Me.Panel1.TabIndex = 1001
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
        Me.LabelControl4.Size = New System.Drawing.Size(663, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(483, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 24)
        Me.btnEnregistrer.TabIndex = 5
        Me.btnEnregistrer.Text = "Ajouter"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(570, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(331, 13)
        Me.LabelControl5.TabIndex = 1019
        Me.LabelControl5.Text = "Sélectionner un élément à ajouter à la structure de la RUM"
        '
        'lblSelectionCourante
        '
        Me.lblSelectionCourante.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.lblSelectionCourante.Appearance.Options.UseForeColor = True
        Me.lblSelectionCourante.Location = New System.Drawing.Point(501, 167)
        Me.lblSelectionCourante.Name = "lblSelectionCourante"
        Me.lblSelectionCourante.Size = New System.Drawing.Size(0, 13)
        Me.lblSelectionCourante.TabIndex = 1029
        '
        'ceSelection
        '
        Me.ceSelection.Location = New System.Drawing.Point(10, 113)
        Me.ceSelection.Name = "ceSelection"
        Me.ceSelection.Properties.Caption = "Texte extrait du destinataire"
        Me.ceSelection.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ceSelection.Properties.RadioGroupIndex = 1
        Me.ceSelection.Size = New System.Drawing.Size(165, 19)
        Me.ceSelection.TabIndex = 1030
        Me.ceSelection.TabStop = False
        '
        'ceTexteFixe
        '
        Me.ceTexteFixe.Location = New System.Drawing.Point(10, 82)
        Me.ceTexteFixe.Name = "ceTexteFixe"
        Me.ceTexteFixe.Properties.Caption = "Texte fixe"
        Me.ceTexteFixe.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ceTexteFixe.Properties.RadioGroupIndex = 1
        Me.ceTexteFixe.Size = New System.Drawing.Size(88, 19)
        Me.ceTexteFixe.TabIndex = 1031
        Me.ceTexteFixe.TabStop = False
        '
        'TextEditFixe
        '
        Me.TextEditFixe.Enabled = False
        Me.TextEditFixe.Location = New System.Drawing.Point(181, 82)
        Me.TextEditFixe.Name = "TextEditFixe"
        Me.TextEditFixe.Size = New System.Drawing.Size(100, 20)
        Me.TextEditFixe.TabIndex = 1032
        '
        'cePredefini
        '
        Me.cePredefini.EditValue = True
        Me.cePredefini.Location = New System.Drawing.Point(10, 48)
        Me.cePredefini.Name = "cePredefini"
        Me.cePredefini.Properties.Caption = "Texte dynamique"
        Me.cePredefini.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.cePredefini.Properties.RadioGroupIndex = 1
        Me.cePredefini.Size = New System.Drawing.Size(119, 19)
        Me.cePredefini.TabIndex = 1033
        '
        'ComboBoxEditText
        '
        Me.ComboBoxEditText.Location = New System.Drawing.Point(181, 48)
        Me.ComboBoxEditText.Name = "ComboBoxEditText"
        Me.ComboBoxEditText.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditText.Properties.Items.AddRange(New Object() {"Jour de l'année (1~365)", "Jour du mois (1~31)", "Mois de l'année (1-12)", "Année (ex : 2012)", "Année 2 (ex : 12)", "Date du jour complete (jour-mois-année)", "Date du jour complete 2 (mois-jour-année)", "Incrément automatique (6 caractères)"})
        Me.ComboBoxEditText.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditText.Size = New System.Drawing.Size(271, 20)
        Me.ComboBoxEditText.TabIndex = 1034
        '
        'ComboBoxEditEnregistrement
        '
        Me.ComboBoxEditEnregistrement.EditValue = ""
        Me.ComboBoxEditEnregistrement.Enabled = False
        Me.ComboBoxEditEnregistrement.Location = New System.Drawing.Point(181, 113)
        Me.ComboBoxEditEnregistrement.Name = "ComboBoxEditEnregistrement"
        Me.ComboBoxEditEnregistrement.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditEnregistrement.Properties.Items.AddRange(New Object() {"Code", "Raison Sociale", "Adresse", "Complément d'adresse", "Code Postal", "Ville", "Téléphone", "E-Mail", "Intitulé du groupe", "Référence du groupe", "Libellé du groupe", "Domiciliation", "Code Banque", "Code Guichet", "Numéro de Compte", "Clé RIB", "Identifiant"})
        Me.ComboBoxEditEnregistrement.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditEnregistrement.Size = New System.Drawing.Size(287, 20)
        Me.ComboBoxEditEnregistrement.TabIndex = 1039
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(251, 151)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit1.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit1.Properties.Mask.EditMask = "[1-9]{1}[0-9]{0,1}"
        Me.SpinEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SpinEdit1.Properties.Mask.ShowPlaceHolders = False
        Me.SpinEdit1.Properties.MaxValue = New Decimal(New Integer() {35, 0, 0, 0})
        Me.SpinEdit1.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Size = New System.Drawing.Size(38, 20)
        Me.SpinEdit1.TabIndex = 1040
        Me.SpinEdit1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(181, 154)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl1.TabIndex = 1041
        Me.LabelControl1.Text = "De la position"
        Me.LabelControl1.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(295, 154)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl2.TabIndex = 1042
        Me.LabelControl2.Text = "à la position"
        Me.LabelControl2.Visible = False
        '
        'SpinEdit2
        '
        Me.SpinEdit2.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit2.Location = New System.Drawing.Point(358, 151)
        Me.SpinEdit2.Name = "SpinEdit2"
        Me.SpinEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit2.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit2.Properties.Mask.EditMask = "[1-9]{1}[0-9]{0,1}"
        Me.SpinEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SpinEdit2.Properties.Mask.ShowPlaceHolders = False
        Me.SpinEdit2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit2.Properties.MaxValue = New Decimal(New Integer() {35, 0, 0, 0})
        Me.SpinEdit2.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit2.Size = New System.Drawing.Size(38, 20)
        Me.SpinEdit2.TabIndex = 1043
        Me.SpinEdit2.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Enabled = False
        Me.LabelControl3.Location = New System.Drawing.Point(181, 186)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl3.TabIndex = 1044
        Me.LabelControl3.Text = "1 caractère"
        Me.LabelControl3.Visible = False
        '
        'FormCreationRegleMandatCI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 272)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.SpinEdit2)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SpinEdit1)
        Me.Controls.Add(Me.ComboBoxEditEnregistrement)
        Me.Controls.Add(Me.ComboBoxEditText)
        Me.Controls.Add(Me.cePredefini)
        Me.Controls.Add(Me.TextEditFixe)
        Me.Controls.Add(Me.ceTexteFixe)
        Me.Controls.Add(Me.ceSelection)
        Me.Controls.Add(Me.lblSelectionCourante)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCreationRegleMandatCI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Création d'une règle"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ceSelection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceTexteFixe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditFixe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cePredefini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditEnregistrement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelectionCourante As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceSelection As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceTexteFixe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEditFixe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cePredefini As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEditText As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBoxEditEnregistrement As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
