Partial Class FormRemplacer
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

    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPoursuivre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCasse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEntier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRecherche As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRemplacerTout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemplacer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRemplace As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl


    'La méthode Dispose remplace la méthode Dispose du parent pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnPoursuivre = New DevExpress.XtraEditors.SimpleButton
        Me.chkCasse = New DevExpress.XtraEditors.CheckEdit
        Me.chkEntier = New DevExpress.XtraEditors.CheckEdit
        Me.txtRecherche = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.btnRemplacerTout = New DevExpress.XtraEditors.SimpleButton
        Me.btnRemplacer = New DevExpress.XtraEditors.SimpleButton
        Me.txtRemplace = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        CType(Me.chkCasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecherche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemplace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Location = New System.Drawing.Point(304, 126)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(96, 24)
        Me.btnAnnuler.TabIndex = 7
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnPoursuivre
        '
        Me.btnPoursuivre.Enabled = False
        Me.btnPoursuivre.Location = New System.Drawing.Point(304, 22)
        Me.btnPoursuivre.Name = "btnPoursuivre"
        Me.btnPoursuivre.Size = New System.Drawing.Size(96, 25)
        Me.btnPoursuivre.TabIndex = 1
        Me.btnPoursuivre.Text = "&Poursuivre"
        '
        'chkCasse
        '
        Me.chkCasse.Location = New System.Drawing.Point(14, 132)
        Me.chkCasse.Name = "chkCasse"
        Me.chkCasse.Properties.Caption = "Respe&cter la casse"
        Me.chkCasse.Size = New System.Drawing.Size(136, 19)
        Me.chkCasse.TabIndex = 6
        '
        'chkEntier
        '
        Me.chkEntier.Location = New System.Drawing.Point(14, 108)
        Me.chkEntier.Name = "chkEntier"
        Me.chkEntier.Properties.Caption = "M&ot entier"
        Me.chkEntier.Size = New System.Drawing.Size(88, 19)
        Me.chkEntier.TabIndex = 5
        '
        'txtRecherche
        '
        Me.txtRecherche.EditValue = ""
        Me.txtRecherche.Location = New System.Drawing.Point(98, 24)
        Me.txtRecherche.Name = "txtRecherche"
        Me.txtRecherche.Size = New System.Drawing.Size(184, 20)
        Me.txtRecherche.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "&Rechercher :"
        '
        'btnRemplacerTout
        '
        Me.btnRemplacerTout.Enabled = False
        Me.btnRemplacerTout.Location = New System.Drawing.Point(304, 91)
        Me.btnRemplacerTout.Name = "btnRemplacerTout"
        Me.btnRemplacerTout.Size = New System.Drawing.Size(96, 25)
        Me.btnRemplacerTout.TabIndex = 4
        Me.btnRemplacerTout.Text = "Remplacer &tout"
        '
        'btnRemplacer
        '
        Me.btnRemplacer.Enabled = False
        Me.btnRemplacer.Location = New System.Drawing.Point(304, 57)
        Me.btnRemplacer.Name = "btnRemplacer"
        Me.btnRemplacer.Size = New System.Drawing.Size(96, 24)
        Me.btnRemplacer.TabIndex = 3
        Me.btnRemplacer.Text = "R&emplacer"
        '
        'txtRemplace
        '
        Me.txtRemplace.EditValue = ""
        Me.txtRemplace.Location = New System.Drawing.Point(98, 50)
        Me.txtRemplace.Name = "txtRemplace"
        Me.txtRemplace.Size = New System.Drawing.Size(184, 20)
        Me.txtRemplace.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Re&mplacer par :"
        '
        'FormRemplacer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(416, 161)
        Me.Controls.Add(Me.btnRemplacerTout)
        Me.Controls.Add(Me.btnRemplacer)
        Me.Controls.Add(Me.txtRemplace)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnPoursuivre)
        Me.Controls.Add(Me.chkCasse)
        Me.Controls.Add(Me.chkEntier)
        Me.Controls.Add(Me.txtRecherche)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FormRemplacer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remplacer"
        CType(Me.chkCasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecherche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemplace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
