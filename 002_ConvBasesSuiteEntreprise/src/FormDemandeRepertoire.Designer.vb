<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDemandeRepertoire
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
        Me.txtCheminDonneesSE2005 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCheminDonneesSEv2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblDonnees = New DevExpress.XtraEditors.LabelControl()
        Me.txtCheminRemisesSE2005 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCheminRemisesSEv2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblRemises = New DevExpress.XtraEditors.LabelControl()
        Me.txtCheminAfbSE2005 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCheminAfbSEv2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAfb = New DevExpress.XtraEditors.LabelControl()
        Me.lblSE2005 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSEv2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'txtCheminDonneesSE2005
        '
        Me.txtCheminDonneesSE2005.Location = New System.Drawing.Point(120, 44)
        Me.txtCheminDonneesSE2005.Name = "txtCheminDonneesSE2005"
        Me.txtCheminDonneesSE2005.Size = New System.Drawing.Size(300, 20)
        Me.txtCheminDonneesSE2005.TabIndex = 0
        '
        'txtCheminDonneesSEv2
        '
        Me.txtCheminDonneesSEv2.Location = New System.Drawing.Point(440, 44)
        Me.txtCheminDonneesSEv2.Name = "txtCheminDonneesSEv2"
        Me.txtCheminDonneesSEv2.Size = New System.Drawing.Size(300, 20)
        Me.txtCheminDonneesSEv2.TabIndex = 1
        '
        'lblDonnees
        '
        Me.lblDonnees.Location = New System.Drawing.Point(12, 47)
        Me.lblDonnees.Name = "lblDonnees"
        Me.lblDonnees.Text = "Répertoire DONNEES :"
        '
        'txtCheminRemisesSE2005
        '
        Me.txtCheminRemisesSE2005.Location = New System.Drawing.Point(120, 74)
        Me.txtCheminRemisesSE2005.Name = "txtCheminRemisesSE2005"
        Me.txtCheminRemisesSE2005.Size = New System.Drawing.Size(300, 20)
        Me.txtCheminRemisesSE2005.TabIndex = 2
        '
        'txtCheminRemisesSEv2
        '
        Me.txtCheminRemisesSEv2.Location = New System.Drawing.Point(440, 74)
        Me.txtCheminRemisesSEv2.Name = "txtCheminRemisesSEv2"
        Me.txtCheminRemisesSEv2.Size = New System.Drawing.Size(300, 20)
        Me.txtCheminRemisesSEv2.TabIndex = 3
        '
        'lblRemises
        '
        Me.lblRemises.Location = New System.Drawing.Point(12, 77)
        Me.lblRemises.Name = "lblRemises"
        Me.lblRemises.Text = "Répertoire REMISES :"
        '
        'txtCheminAfbSE2005
        '
        Me.txtCheminAfbSE2005.Location = New System.Drawing.Point(120, 104)
        Me.txtCheminAfbSE2005.Name = "txtCheminAfbSE2005"
        Me.txtCheminAfbSE2005.Size = New System.Drawing.Size(300, 20)
        Me.txtCheminAfbSE2005.TabIndex = 4
        '
        'txtCheminAfbSEv2
        '
        Me.txtCheminAfbSEv2.Location = New System.Drawing.Point(440, 104)
        Me.txtCheminAfbSEv2.Name = "txtCheminAfbSEv2"
        Me.txtCheminAfbSEv2.Size = New System.Drawing.Size(300, 20)
        Me.txtCheminAfbSEv2.TabIndex = 5
        '
        'lblAfb
        '
        Me.lblAfb.Location = New System.Drawing.Point(12, 107)
        Me.lblAfb.Name = "lblAfb"
        Me.lblAfb.Text = "Répertoire AFB :"
        '
        'lblSE2005
        '
        Me.lblSE2005.Location = New System.Drawing.Point(120, 20)
        Me.lblSE2005.Name = "lblSE2005"
        Me.lblSE2005.Text = "Suite Entreprise 2005"
        '
        'lblSEv2
        '
        Me.lblSEv2.Location = New System.Drawing.Point(440, 20)
        Me.lblSEv2.Name = "lblSEv2"
        Me.lblSEv2.Text = "Suite Entreprise v2"
        '
        'btnValider
        '
        Me.btnValider.Location = New System.Drawing.Point(580, 144)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(75, 25)
        Me.btnValider.TabIndex = 6
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Location = New System.Drawing.Point(660, 144)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(75, 25)
        Me.btnAnnuler.TabIndex = 7
        Me.btnAnnuler.Text = "Annuler"
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'FormDemandeRepertoire
        '
        Me.AcceptButton = Me.btnValider
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(752, 179)
        Me.Controls.Add(Me.txtCheminDonneesSE2005)
        Me.Controls.Add(Me.txtCheminDonneesSEv2)
        Me.Controls.Add(Me.lblDonnees)
        Me.Controls.Add(Me.txtCheminRemisesSE2005)
        Me.Controls.Add(Me.txtCheminRemisesSEv2)
        Me.Controls.Add(Me.lblRemises)
        Me.Controls.Add(Me.txtCheminAfbSE2005)
        Me.Controls.Add(Me.txtCheminAfbSEv2)
        Me.Controls.Add(Me.lblAfb)
        Me.Controls.Add(Me.lblSE2005)
        Me.Controls.Add(Me.lblSEv2)
        Me.Controls.Add(Me.btnValider)
        Me.Controls.Add(Me.btnAnnuler)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDemandeRepertoire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Répertoires de la conversion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtCheminDonneesSE2005 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCheminDonneesSEv2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDonnees As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCheminRemisesSE2005 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCheminRemisesSEv2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRemises As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCheminAfbSE2005 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCheminAfbSEv2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAfb As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSE2005 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSEv2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
End Class
