Partial Class FormRecherche
#Region " Code généré par le Concepteur Windows Form "

    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    'ATTENTION: La(es) ligne(s) suivante(s) est(sont) requise(s) par le Concepteur Windows Form
    'Vous pouvez la déplacer ou la modifier à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    'La méthode Dispose remplace la méthode Dispose du parent pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecherche As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkEntier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCasse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnPoursuivre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtRecherche = New DevExpress.XtraEditors.TextEdit
        Me.chkEntier = New DevExpress.XtraEditors.CheckEdit
        Me.chkCasse = New DevExpress.XtraEditors.CheckEdit
        Me.btnPoursuivre = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        CType(Me.txtRecherche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "&Rechercher :"
        '
        'txtRecherche
        '
        Me.txtRecherche.EditValue = ""
        Me.txtRecherche.Location = New System.Drawing.Point(78, 24)
        Me.txtRecherche.Name = "txtRecherche"
        Me.txtRecherche.Size = New System.Drawing.Size(214, 20)
        Me.txtRecherche.TabIndex = 0
        '
        'chkEntier
        '
        Me.chkEntier.Location = New System.Drawing.Point(8, 59)
        Me.chkEntier.Name = "chkEntier"
        Me.chkEntier.Properties.Caption = "M&ot entier"
        Me.chkEntier.Size = New System.Drawing.Size(88, 19)
        Me.chkEntier.TabIndex = 2
        '
        'chkCasse
        '
        Me.chkCasse.Location = New System.Drawing.Point(8, 83)
        Me.chkCasse.Name = "chkCasse"
        Me.chkCasse.Properties.Caption = "Respe&cter la casse"
        Me.chkCasse.Size = New System.Drawing.Size(136, 19)
        Me.chkCasse.TabIndex = 3
        '
        'btnPoursuivre
        '
        Me.btnPoursuivre.Enabled = False
        Me.btnPoursuivre.Location = New System.Drawing.Point(298, 22)
        Me.btnPoursuivre.Name = "btnPoursuivre"
        Me.btnPoursuivre.Size = New System.Drawing.Size(96, 25)
        Me.btnPoursuivre.TabIndex = 1
        Me.btnPoursuivre.Text = "&Poursuivre"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Location = New System.Drawing.Point(298, 77)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(96, 24)
        Me.btnAnnuler.TabIndex = 4
        Me.btnAnnuler.Text = "Annuler"
        '
        'FormRecherche
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(402, 113)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnPoursuivre)
        Me.Controls.Add(Me.chkCasse)
        Me.Controls.Add(Me.chkEntier)
        Me.Controls.Add(Me.txtRecherche)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRecherche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher"
        Me.TopMost = True
        CType(Me.txtRecherche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
