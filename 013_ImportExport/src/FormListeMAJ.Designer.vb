<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormListeMAJ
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

    Friend WithEvents PanelBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rtbListeMAJ As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LienHypertexte As System.Windows.Forms.LinkLabel
    Friend WithEvents bntImprimer As DevExpress.XtraEditors.SimpleButton
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormListeMAJ))
        Me.PanelBas = New DevExpress.XtraEditors.PanelControl
        Me.LienHypertexte = New System.Windows.Forms.LinkLabel
        Me.bntImprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.rtbListeMAJ = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBas.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBas
        '
        Me.PanelBas.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBas.Appearance.Options.UseBackColor = True
        Me.PanelBas.Controls.Add(Me.LienHypertexte)
        Me.PanelBas.Controls.Add(Me.bntImprimer)
        Me.PanelBas.Controls.Add(Me.btnOK)
        Me.PanelBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBas.Location = New System.Drawing.Point(0, 422)
        Me.PanelBas.Name = "PanelBas"
        Me.PanelBas.Size = New System.Drawing.Size(492, 45)
        Me.PanelBas.TabIndex = 0
        '
        'LienHypertexte
        '
        Me.LienHypertexte.BackColor = System.Drawing.Color.Transparent
        Me.LienHypertexte.Location = New System.Drawing.Point(155, 16)
        Me.LienHypertexte.Name = "LienHypertexte"
        Me.LienHypertexte.Size = New System.Drawing.Size(210, 17)
        Me.LienHypertexte.TabIndex = 2
        Me.LienHypertexte.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LienHypertexte.Visible = False
        '
        'bntImprimer
        '
        Me.bntImprimer.Location = New System.Drawing.Point(24, 10)
        Me.bntImprimer.Name = "bntImprimer"
        Me.bntImprimer.Size = New System.Drawing.Size(75, 25)
        Me.bntImprimer.TabIndex = 1
        Me.bntImprimer.Text = "Imprimer"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(393, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'rtbListeMAJ
        '
        Me.rtbListeMAJ.BackColor = System.Drawing.Color.White
        Me.rtbListeMAJ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbListeMAJ.DetectUrls = False
        Me.rtbListeMAJ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbListeMAJ.Location = New System.Drawing.Point(7, 7)
        Me.rtbListeMAJ.Name = "rtbListeMAJ"
        Me.rtbListeMAJ.ReadOnly = True
        Me.rtbListeMAJ.Size = New System.Drawing.Size(478, 408)
        Me.rtbListeMAJ.TabIndex = 1
        Me.rtbListeMAJ.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.rtbListeMAJ)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(492, 422)
        Me.Panel1.TabIndex = 3
        '
        'FormListeMAJ
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(492, 467)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelBas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FormListeMAJ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rapport d'intégration"
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBas.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
