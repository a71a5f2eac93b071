Partial Class FormScheduler
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LabelHeureNow = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LabelHeureScenario = New System.Windows.Forms.Label
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'LabelHeureNow
        '
        Me.LabelHeureNow.Location = New System.Drawing.Point(37, 0)
        Me.LabelHeureNow.Name = "LabelHeureNow"
        Me.LabelHeureNow.Size = New System.Drawing.Size(240, 32)
        Me.LabelHeureNow.TabIndex = 0
        Me.LabelHeureNow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'LabelHeureScenario
        '
        Me.LabelHeureScenario.Location = New System.Drawing.Point(0, 32)
        Me.LabelHeureScenario.Name = "LabelHeureScenario"
        Me.LabelHeureScenario.Size = New System.Drawing.Size(312, 24)
        Me.LabelHeureScenario.TabIndex = 1
        Me.LabelHeureScenario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnuler.Location = New System.Drawing.Point(121, 56)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(72, 24)
        Me.BtnAnnuler.TabIndex = 2
        Me.BtnAnnuler.Text = "Annuler"
        '
        'FormScheduler
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnAnnuler
        Me.ClientSize = New System.Drawing.Size(314, 88)
        Me.Controls.Add(Me.BtnAnnuler)
        Me.Controls.Add(Me.LabelHeureScenario)
        Me.Controls.Add(Me.LabelHeureNow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormScheduler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scénario programmé"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelHeureNow As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LabelHeureScenario As System.Windows.Forms.Label
    Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton

End Class
