<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCreationRegleMandat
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
      Me.SpinEditDe = New DevExpress.XtraEditors.SpinEdit()
      Me.SpinEditA = New DevExpress.XtraEditors.SpinEdit()
      Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
      Me.lblLongueurSelection = New DevExpress.XtraEditors.LabelControl()
      Me.ceMan = New DevExpress.XtraEditors.CheckEdit()
      Me.ceListe = New DevExpress.XtraEditors.CheckEdit()
      Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
      Me.ComboBoxEditSelection = New DevExpress.XtraEditors.ComboBoxEdit()
      Me.lblSelectionCourante = New DevExpress.XtraEditors.LabelControl()
      Me.ceSelection = New DevExpress.XtraEditors.CheckEdit()
      Me.ceTexteFixe = New DevExpress.XtraEditors.CheckEdit()
      Me.TextEditFixe = New DevExpress.XtraEditors.TextEdit()
      Me.cePredefini = New DevExpress.XtraEditors.CheckEdit()
      Me.ComboBoxEditText = New DevExpress.XtraEditors.ComboBoxEdit()
      Me.ceTailleFixe = New DevExpress.XtraEditors.CheckEdit()
      Me.ceTailleVariable = New DevExpress.XtraEditors.CheckEdit()
      Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
      Me.ComboBoxEditEnregistrement = New DevExpress.XtraEditors.ComboBoxEdit()
      CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Panel1.SuspendLayout()
      CType(Me.SpinEditDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SpinEditA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ceMan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ceListe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ComboBoxEditSelection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ceSelection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ceTexteFixe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextEditFixe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.cePredefini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ComboBoxEditText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ceTailleFixe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ceTailleVariable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ComboBoxEditEnregistrement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
      'SpinEditDe
      '
      Me.SpinEditDe.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
      Me.SpinEditDe.Enabled = False
      Me.SpinEditDe.Location = New System.Drawing.Point(299, 164)
      Me.SpinEditDe.Name = "SpinEditDe"
      Me.SpinEditDe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.SpinEditDe.Properties.IsFloatValue = False
      Me.SpinEditDe.Properties.Mask.EditMask = "N00"
      Me.SpinEditDe.Properties.MaxValue = New Decimal(New Integer() {160, 0, 0, 0})
      Me.SpinEditDe.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
      Me.SpinEditDe.Size = New System.Drawing.Size(42, 20)
      Me.SpinEditDe.TabIndex = 1021
      '
      'SpinEditA
      '
      Me.SpinEditA.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
      Me.SpinEditA.Enabled = False
      Me.SpinEditA.Location = New System.Drawing.Point(453, 164)
      Me.SpinEditA.Name = "SpinEditA"
      Me.SpinEditA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.SpinEditA.Properties.IsFloatValue = False
      Me.SpinEditA.Properties.Mask.EditMask = "N00"
      Me.SpinEditA.Properties.MaxValue = New Decimal(New Integer() {160, 0, 0, 0})
      Me.SpinEditA.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
      Me.SpinEditA.Size = New System.Drawing.Size(42, 20)
      Me.SpinEditA.TabIndex = 1022
      '
      'LabelControl7
      '
      Me.LabelControl7.Location = New System.Drawing.Point(347, 167)
      Me.LabelControl7.Name = "LabelControl7"
      Me.LabelControl7.Size = New System.Drawing.Size(100, 13)
      Me.LabelControl7.TabIndex = 1023
      Me.LabelControl7.Text = "à la colonne (incluse)"
      '
      'lblLongueurSelection
      '
      Me.lblLongueurSelection.Appearance.ForeColor = System.Drawing.Color.Gray
      Me.lblLongueurSelection.Appearance.Options.UseForeColor = True
      Me.lblLongueurSelection.Location = New System.Drawing.Point(181, 190)
      Me.lblLongueurSelection.Name = "lblLongueurSelection"
      Me.lblLongueurSelection.Size = New System.Drawing.Size(187, 13)
      Me.lblLongueurSelection.TabIndex = 1024
      Me.lblLongueurSelection.Text = "Longueur de la sélection : 1 charactère"
      '
      'ceMan
      '
      Me.ceMan.Enabled = False
      Me.ceMan.Location = New System.Drawing.Point(179, 164)
      Me.ceMan.Name = "ceMan"
      Me.ceMan.Properties.Caption = ""
      Me.ceMan.Properties.CheckStyle = CType(((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Select1) _
                  Or DevExpress.XtraEditors.Controls.CheckStyles.Select2), DevExpress.XtraEditors.Controls.CheckStyles)
      Me.ceMan.Size = New System.Drawing.Size(26, 19)
      Me.ceMan.TabIndex = 1025
      '
      'ceListe
      '
      Me.ceListe.Enabled = False
      Me.ceListe.Location = New System.Drawing.Point(179, 139)
      Me.ceListe.Name = "ceListe"
      Me.ceListe.Properties.Caption = ""
      Me.ceListe.Properties.CheckStyle = CType(((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Select1) _
                  Or DevExpress.XtraEditors.Controls.CheckStyles.Select2), DevExpress.XtraEditors.Controls.CheckStyles)
      Me.ceListe.Size = New System.Drawing.Size(22, 19)
      Me.ceListe.TabIndex = 1026
      '
      'LabelControl8
      '
      Me.LabelControl8.Location = New System.Drawing.Point(211, 167)
      Me.LabelControl8.Name = "LabelControl8"
      Me.LabelControl8.Size = New System.Drawing.Size(82, 13)
      Me.LabelControl8.TabIndex = 1027
      Me.LabelControl8.Text = "depuis la colonne"
      '
      'ComboBoxEditSelection
      '
      Me.ComboBoxEditSelection.Enabled = False
      Me.ComboBoxEditSelection.Location = New System.Drawing.Point(211, 139)
      Me.ComboBoxEditSelection.Name = "ComboBoxEditSelection"
      Me.ComboBoxEditSelection.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.ComboBoxEditSelection.Properties.Items.AddRange(New Object() {"Numéro national d'émetteur (NNE)", "Référence", "Nom/Raison sociale du débiteur", "Nom de la banque du débiteur", "Code guichet de la banque du débiteur", "Numéro de compte du débiteur", "Montant", "Libellé", "Code établissement de la banque du débiteur"})
      Me.ComboBoxEditSelection.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
      Me.ComboBoxEditSelection.Size = New System.Drawing.Size(241, 20)
      Me.ComboBoxEditSelection.TabIndex = 1028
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
      Me.ceSelection.Properties.Caption = "Texte extrait du fichier"
      Me.ceSelection.Properties.CheckStyle = CType(((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Select1) _
                  Or DevExpress.XtraEditors.Controls.CheckStyles.Select2), DevExpress.XtraEditors.Controls.CheckStyles)
      Me.ceSelection.Size = New System.Drawing.Size(135, 19)
      Me.ceSelection.TabIndex = 1030
      '
      'ceTexteFixe
      '
      Me.ceTexteFixe.Location = New System.Drawing.Point(10, 82)
      Me.ceTexteFixe.Name = "ceTexteFixe"
      Me.ceTexteFixe.Properties.Caption = "Texte fixe"
      Me.ceTexteFixe.Properties.CheckStyle = CType(((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Select1) _
                  Or DevExpress.XtraEditors.Controls.CheckStyles.Select2), DevExpress.XtraEditors.Controls.CheckStyles)
      Me.ceTexteFixe.Size = New System.Drawing.Size(88, 19)
      Me.ceTexteFixe.TabIndex = 1031
      '
      'TextEditFixe
      '
      Me.TextEditFixe.Enabled = False
      Me.TextEditFixe.Location = New System.Drawing.Point(181, 81)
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
      Me.cePredefini.Properties.CheckStyle = CType(((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Select1) _
                  Or DevExpress.XtraEditors.Controls.CheckStyles.Select2), DevExpress.XtraEditors.Controls.CheckStyles)
      Me.cePredefini.Size = New System.Drawing.Size(119, 19)
      Me.cePredefini.TabIndex = 1033
      '
      'ComboBoxEditText
      '
      Me.ComboBoxEditText.Location = New System.Drawing.Point(181, 47)
      Me.ComboBoxEditText.Name = "ComboBoxEditText"
      Me.ComboBoxEditText.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.ComboBoxEditText.Properties.Items.AddRange(New Object() {"Jour de l'année (1~365)", "Jour du mois (1~31)", "Mois de l'année (1-12)", "Année (ex : 2012)", "Année 2 (ex : 12)", "Date du jour complete (jour-mois-année)", "Date du jour complete 2 (mois-jour-année)", "Incrément automatique (6 caractères)"})
      Me.ComboBoxEditText.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
      Me.ComboBoxEditText.Size = New System.Drawing.Size(271, 20)
      Me.ComboBoxEditText.TabIndex = 1034
      '
      'ceTailleFixe
      '
      Me.ceTailleFixe.Location = New System.Drawing.Point(458, 139)
      Me.ceTailleFixe.Name = "ceTailleFixe"
      Me.ceTailleFixe.Properties.Caption = "Taille fixe"
      Me.ceTailleFixe.Properties.CheckStyle = CType(((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Select1) _
                  Or DevExpress.XtraEditors.Controls.CheckStyles.Select2), DevExpress.XtraEditors.Controls.CheckStyles)
      Me.ceTailleFixe.Size = New System.Drawing.Size(72, 19)
      Me.ceTailleFixe.TabIndex = 1035
      '
      'ceTailleVariable
      '
      Me.ceTailleVariable.EditValue = True
      Me.ceTailleVariable.Location = New System.Drawing.Point(536, 139)
      Me.ceTailleVariable.Name = "ceTailleVariable"
      Me.ceTailleVariable.Properties.Caption = "Taille variable"
      Me.ceTailleVariable.Properties.CheckStyle = CType(((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Select1) _
                  Or DevExpress.XtraEditors.Controls.CheckStyles.Select2), DevExpress.XtraEditors.Controls.CheckStyles)
      Me.ceTailleVariable.Size = New System.Drawing.Size(92, 19)
      Me.ceTailleVariable.TabIndex = 1037
      '
      'LabelControl1
      '
      Me.LabelControl1.Location = New System.Drawing.Point(181, 116)
      Me.LabelControl1.Name = "LabelControl1"
      Me.LabelControl1.Size = New System.Drawing.Size(108, 13)
      Me.LabelControl1.TabIndex = 1038
      Me.LabelControl1.Text = "Code Enregistrement :"
      '
      'ComboBoxEditEnregistrement
      '
      Me.ComboBoxEditEnregistrement.EditValue = "06-Enregistrement destinataire"
      Me.ComboBoxEditEnregistrement.Location = New System.Drawing.Point(295, 113)
      Me.ComboBoxEditEnregistrement.Name = "ComboBoxEditEnregistrement"
      Me.ComboBoxEditEnregistrement.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.ComboBoxEditEnregistrement.Properties.Items.AddRange(New Object() {"06-Enregistrement destinataire", "07-Enregistrement optionnel"})
      Me.ComboBoxEditEnregistrement.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
      Me.ComboBoxEditEnregistrement.Size = New System.Drawing.Size(173, 20)
      Me.ComboBoxEditEnregistrement.TabIndex = 1039
      '
      'FormCreationRegleMandat
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(663, 272)
      Me.Controls.Add(Me.ComboBoxEditEnregistrement)
      Me.Controls.Add(Me.LabelControl1)
      Me.Controls.Add(Me.ceTailleVariable)
      Me.Controls.Add(Me.ceTailleFixe)
      Me.Controls.Add(Me.ComboBoxEditText)
      Me.Controls.Add(Me.cePredefini)
      Me.Controls.Add(Me.TextEditFixe)
      Me.Controls.Add(Me.ceTexteFixe)
      Me.Controls.Add(Me.ceSelection)
      Me.Controls.Add(Me.lblSelectionCourante)
      Me.Controls.Add(Me.ComboBoxEditSelection)
      Me.Controls.Add(Me.LabelControl8)
      Me.Controls.Add(Me.ceListe)
      Me.Controls.Add(Me.ceMan)
      Me.Controls.Add(Me.lblLongueurSelection)
      Me.Controls.Add(Me.LabelControl7)
      Me.Controls.Add(Me.SpinEditA)
      Me.Controls.Add(Me.SpinEditDe)
      Me.Controls.Add(Me.LabelControl5)
      Me.Controls.Add(Me.Panel1)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "FormCreationRegleMandat"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "Création d'une règle"
      CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.Panel1.ResumeLayout(False)
      CType(Me.SpinEditDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SpinEditA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ceMan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ceListe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ComboBoxEditSelection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ceSelection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ceTexteFixe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextEditFixe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.cePredefini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ComboBoxEditText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ceTailleFixe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ceTailleVariable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ComboBoxEditEnregistrement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditDe As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditA As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLongueurSelection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceMan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceListe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditSelection As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSelectionCourante As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceSelection As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceTexteFixe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEditFixe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cePredefini As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEditText As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ceTailleFixe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceTailleVariable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditEnregistrement As DevExpress.XtraEditors.ComboBoxEdit
End Class
