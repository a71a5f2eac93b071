<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAccueilConvBases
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
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl()
        Me.lblChoix = New DevExpress.XtraEditors.LabelControl()
        Me.rbSE2005 = New System.Windows.Forms.RadioButton()
        Me.rbGEE = New System.Windows.Forms.RadioButton()
        Me.rbGEESuccessive = New System.Windows.Forms.RadioButton()
        Me.lblAConvertir = New DevExpress.XtraEditors.LabelControl()
        Me.lblCibles = New DevExpress.XtraEditors.LabelControl()
        Me.lblDonnees = New DevExpress.XtraEditors.LabelControl()
        Me.meCheminDonneesAConvertir = New DevExpress.XtraEditors.MemoEdit()
        Me.btnParcourirDonneesAConvertir = New DevExpress.XtraEditors.SimpleButton()
        Me.meCheminDonneesCibles = New DevExpress.XtraEditors.MemoEdit()
        Me.btnParcourirDonneesCibles = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRemises = New DevExpress.XtraEditors.LabelControl()
        Me.meCheminRemisesAConvertir = New DevExpress.XtraEditors.MemoEdit()
        Me.btnParcourirRemisesAConvertir = New DevExpress.XtraEditors.SimpleButton()
        Me.meCheminRemisesCibles = New DevExpress.XtraEditors.MemoEdit()
        Me.btnParcourirRemisesCibles = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAfb = New DevExpress.XtraEditors.LabelControl()
        Me.meCheminAfbAConvertir = New DevExpress.XtraEditors.MemoEdit()
        Me.btnParcourirAfbAConvertir = New DevExpress.XtraEditors.SimpleButton()
        Me.meCheminAfbCibles = New DevExpress.XtraEditors.MemoEdit()
        Me.btnParcourirAfbCibles = New DevExpress.XtraEditors.SimpleButton()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Seven"
        '
        'pbLogo
        '
        Me.pbLogo.Location = New System.Drawing.Point(12, 12)
        Me.pbLogo.Size = New System.Drawing.Size(110, 60)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabStop = False
        Me.pbLogo.Name = "pbLogo"
        '
        'lblEnTete
        '
        Me.lblEnTete.Location = New System.Drawing.Point(140, 20)
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Text = "Utilitaire de conversion des bases de données"
        Me.lblEnTete.Name = "lblEnTete"
        '
        'lblChoix
        '
        Me.lblChoix.Location = New System.Drawing.Point(140, 48)
        Me.lblChoix.Text = "Choisissez la gamme à convertir vers la Suite Entreprise v2 :"
        Me.lblChoix.Name = "lblChoix"
        '
        'rbSE2005
        '
        Me.rbSE2005.Location = New System.Drawing.Point(30, 84)
        Me.rbSE2005.Size = New System.Drawing.Size(560, 20)
        Me.rbSE2005.Checked = True
        Me.rbSE2005.Text = "Suite Entreprise 2005"
        Me.rbSE2005.Name = "rbSE2005"
        Me.rbSE2005.TabIndex = 0
        '
        'rbGEE
        '
        Me.rbGEE.Location = New System.Drawing.Point(30, 106)
        Me.rbGEE.Size = New System.Drawing.Size(560, 20)
        Me.rbGEE.Text = "Gamme Entreprise Euro"
        Me.rbGEE.Name = "rbGEE"
        Me.rbGEE.TabIndex = 1
        '
        'rbGEESuccessive
        '
        Me.rbGEESuccessive.Location = New System.Drawing.Point(30, 128)
        Me.rbGEESuccessive.Size = New System.Drawing.Size(560, 20)
        Me.rbGEESuccessive.Text = "Gamme Entreprise Euro, conversions successives"
        Me.rbGEESuccessive.Name = "rbGEESuccessive"
        Me.rbGEESuccessive.TabIndex = 2
        '
        'lblAConvertir
        '
        Me.lblAConvertir.Location = New System.Drawing.Point(150, 164)
        Me.lblAConvertir.Text = "Répertoires à convertir"
        Me.lblAConvertir.Name = "lblAConvertir"
        '
        'lblCibles
        '
        Me.lblCibles.Location = New System.Drawing.Point(470, 164)
        Me.lblCibles.Text = "Répertoires de la Suite Entreprise v2"
        Me.lblCibles.Name = "lblCibles"
        '
        'lblDonnees
        '
        Me.lblDonnees.Location = New System.Drawing.Point(12, 188)
        Me.lblDonnees.Text = "Répertoire DONNEES :"
        Me.lblDonnees.Name = "lblDonnees"
        '
        'meCheminDonneesAConvertir
        '
        Me.meCheminDonneesAConvertir.Location = New System.Drawing.Point(150, 184)
        Me.meCheminDonneesAConvertir.Size = New System.Drawing.Size(270, 36)
        Me.meCheminDonneesAConvertir.Name = "meCheminDonneesAConvertir"
        Me.meCheminDonneesAConvertir.TabIndex = 3
        '
        'btnParcourirDonneesAConvertir
        '
        Me.btnParcourirDonneesAConvertir.Location = New System.Drawing.Point(424, 184)
        Me.btnParcourirDonneesAConvertir.Size = New System.Drawing.Size(26, 22)
        Me.btnParcourirDonneesAConvertir.Text = "..."
        Me.btnParcourirDonneesAConvertir.Name = "btnParcourirDonneesAConvertir"
        Me.btnParcourirDonneesAConvertir.TabIndex = 4
        '
        'meCheminDonneesCibles
        '
        Me.meCheminDonneesCibles.Location = New System.Drawing.Point(470, 184)
        Me.meCheminDonneesCibles.Size = New System.Drawing.Size(270, 36)
        Me.meCheminDonneesCibles.Name = "meCheminDonneesCibles"
        Me.meCheminDonneesCibles.TabIndex = 5
        '
        'btnParcourirDonneesCibles
        '
        Me.btnParcourirDonneesCibles.Location = New System.Drawing.Point(744, 184)
        Me.btnParcourirDonneesCibles.Size = New System.Drawing.Size(26, 22)
        Me.btnParcourirDonneesCibles.Text = "..."
        Me.btnParcourirDonneesCibles.Name = "btnParcourirDonneesCibles"
        Me.btnParcourirDonneesCibles.TabIndex = 6
        '
        'lblRemises
        '
        Me.lblRemises.Location = New System.Drawing.Point(12, 232)
        Me.lblRemises.Text = "Répertoire REMISES :"
        Me.lblRemises.Name = "lblRemises"
        '
        'meCheminRemisesAConvertir
        '
        Me.meCheminRemisesAConvertir.Location = New System.Drawing.Point(150, 228)
        Me.meCheminRemisesAConvertir.Size = New System.Drawing.Size(270, 36)
        Me.meCheminRemisesAConvertir.Name = "meCheminRemisesAConvertir"
        Me.meCheminRemisesAConvertir.TabIndex = 7
        '
        'btnParcourirRemisesAConvertir
        '
        Me.btnParcourirRemisesAConvertir.Location = New System.Drawing.Point(424, 228)
        Me.btnParcourirRemisesAConvertir.Size = New System.Drawing.Size(26, 22)
        Me.btnParcourirRemisesAConvertir.Text = "..."
        Me.btnParcourirRemisesAConvertir.Name = "btnParcourirRemisesAConvertir"
        Me.btnParcourirRemisesAConvertir.TabIndex = 8
        '
        'meCheminRemisesCibles
        '
        Me.meCheminRemisesCibles.Location = New System.Drawing.Point(470, 228)
        Me.meCheminRemisesCibles.Size = New System.Drawing.Size(270, 36)
        Me.meCheminRemisesCibles.Name = "meCheminRemisesCibles"
        Me.meCheminRemisesCibles.TabIndex = 9
        '
        'btnParcourirRemisesCibles
        '
        Me.btnParcourirRemisesCibles.Location = New System.Drawing.Point(744, 228)
        Me.btnParcourirRemisesCibles.Size = New System.Drawing.Size(26, 22)
        Me.btnParcourirRemisesCibles.Text = "..."
        Me.btnParcourirRemisesCibles.Name = "btnParcourirRemisesCibles"
        Me.btnParcourirRemisesCibles.TabIndex = 10
        '
        'lblAfb
        '
        Me.lblAfb.Location = New System.Drawing.Point(12, 276)
        Me.lblAfb.Text = "Répertoire AFB :"
        Me.lblAfb.Name = "lblAfb"
        '
        'meCheminAfbAConvertir
        '
        Me.meCheminAfbAConvertir.Location = New System.Drawing.Point(150, 272)
        Me.meCheminAfbAConvertir.Size = New System.Drawing.Size(270, 36)
        Me.meCheminAfbAConvertir.Name = "meCheminAfbAConvertir"
        Me.meCheminAfbAConvertir.TabIndex = 11
        '
        'btnParcourirAfbAConvertir
        '
        Me.btnParcourirAfbAConvertir.Location = New System.Drawing.Point(424, 272)
        Me.btnParcourirAfbAConvertir.Size = New System.Drawing.Size(26, 22)
        Me.btnParcourirAfbAConvertir.Text = "..."
        Me.btnParcourirAfbAConvertir.Name = "btnParcourirAfbAConvertir"
        Me.btnParcourirAfbAConvertir.TabIndex = 12
        '
        'meCheminAfbCibles
        '
        Me.meCheminAfbCibles.Location = New System.Drawing.Point(470, 272)
        Me.meCheminAfbCibles.Size = New System.Drawing.Size(270, 36)
        Me.meCheminAfbCibles.Name = "meCheminAfbCibles"
        Me.meCheminAfbCibles.TabIndex = 13
        '
        'btnParcourirAfbCibles
        '
        Me.btnParcourirAfbCibles.Location = New System.Drawing.Point(744, 272)
        Me.btnParcourirAfbCibles.Size = New System.Drawing.Size(26, 22)
        Me.btnParcourirAfbCibles.Text = "..."
        Me.btnParcourirAfbCibles.Name = "btnParcourirAfbCibles"
        Me.btnParcourirAfbCibles.TabIndex = 14
        '
        'btnValider
        '
        Me.btnValider.Location = New System.Drawing.Point(596, 326)
        Me.btnValider.Size = New System.Drawing.Size(75, 25)
        Me.btnValider.Text = "Valider"
        Me.btnValider.Name = "btnValider"
        Me.btnValider.TabIndex = 15
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Location = New System.Drawing.Point(676, 326)
        Me.btnAnnuler.Size = New System.Drawing.Size(75, 25)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Text = "Annuler"
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.TabIndex = 16
        '
        'FormAccueilConvBases
        '
        Me.AcceptButton = Me.btnValider
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(764, 364)
        Me.Controls.Add(Me.pbLogo)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.lblChoix)
        Me.Controls.Add(Me.rbSE2005)
        Me.Controls.Add(Me.rbGEE)
        Me.Controls.Add(Me.rbGEESuccessive)
        Me.Controls.Add(Me.lblAConvertir)
        Me.Controls.Add(Me.lblCibles)
        Me.Controls.Add(Me.lblDonnees)
        Me.Controls.Add(Me.meCheminDonneesAConvertir)
        Me.Controls.Add(Me.btnParcourirDonneesAConvertir)
        Me.Controls.Add(Me.meCheminDonneesCibles)
        Me.Controls.Add(Me.btnParcourirDonneesCibles)
        Me.Controls.Add(Me.lblRemises)
        Me.Controls.Add(Me.meCheminRemisesAConvertir)
        Me.Controls.Add(Me.btnParcourirRemisesAConvertir)
        Me.Controls.Add(Me.meCheminRemisesCibles)
        Me.Controls.Add(Me.btnParcourirRemisesCibles)
        Me.Controls.Add(Me.lblAfb)
        Me.Controls.Add(Me.meCheminAfbAConvertir)
        Me.Controls.Add(Me.btnParcourirAfbAConvertir)
        Me.Controls.Add(Me.meCheminAfbCibles)
        Me.Controls.Add(Me.btnParcourirAfbCibles)
        Me.Controls.Add(Me.btnValider)
        Me.Controls.Add(Me.btnAnnuler)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormAccueilConvBases"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilitaire de conversion"
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChoix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rbSE2005 As System.Windows.Forms.RadioButton
    Friend WithEvents rbGEE As System.Windows.Forms.RadioButton
    Friend WithEvents rbGEESuccessive As System.Windows.Forms.RadioButton
    Friend WithEvents lblAConvertir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCibles As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDonnees As DevExpress.XtraEditors.LabelControl
    Friend WithEvents meCheminDonneesAConvertir As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnParcourirDonneesAConvertir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents meCheminDonneesCibles As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnParcourirDonneesCibles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRemises As DevExpress.XtraEditors.LabelControl
    Friend WithEvents meCheminRemisesAConvertir As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnParcourirRemisesAConvertir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents meCheminRemisesCibles As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnParcourirRemisesCibles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAfb As DevExpress.XtraEditors.LabelControl
    Friend WithEvents meCheminAfbAConvertir As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnParcourirAfbAConvertir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents meCheminAfbCibles As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnParcourirAfbCibles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
End Class
