<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAttente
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
        Me.lblTitre = New DevExpress.XtraEditors.LabelControl()
        Me.mpbAttente = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.lblMessage = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'lblTitre
        '
        Me.lblTitre.Location = New System.Drawing.Point(12, 12)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(296, 13)
        Me.lblTitre.TabIndex = 0
        Me.lblTitre.Text = "Edition du rapport de conversion, veuillez patienter..."
        '
        'mpbAttente
        '
        Me.mpbAttente.Location = New System.Drawing.Point(12, 34)
        Me.mpbAttente.Name = "mpbAttente"
        Me.mpbAttente.Size = New System.Drawing.Size(330, 20)
        Me.mpbAttente.TabIndex = 1
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(12, 62)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(0, 13)
        Me.lblMessage.TabIndex = 2
        '
        'FormAttente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 86)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.mpbAttente)
        Me.Controls.Add(Me.lblTitre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormAttente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rapport de conversion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTitre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mpbAttente As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents lblMessage As DevExpress.XtraEditors.LabelControl
End Class
