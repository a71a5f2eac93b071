<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChoixColonnes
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

    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlBoutonsNouveau As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedListBoxControlColonnes As DevExpress.XtraEditors.CheckedListBoxControl

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.pnlBoutonsNouveau = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.CheckedListBoxControlColonnes = New DevExpress.XtraEditors.CheckedListBoxControl
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsNouveau.SuspendLayout()
        CType(Me.CheckedListBoxControlColonnes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(41, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(127, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'pnlBoutonsNouveau
        '
        Me.pnlBoutonsNouveau.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsNouveau.Controls.Add(Me.LabelControl3)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnregistrer)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnQuitter)
        Me.pnlBoutonsNouveau.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsNouveau.Location = New System.Drawing.Point(4, 282)
        Me.pnlBoutonsNouveau.Name = "pnlBoutonsNouveau"
        Me.pnlBoutonsNouveau.Size = New System.Drawing.Size(216, 40)
        Me.pnlBoutonsNouveau.TabIndex = 999
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(216, 3)
        Me.LabelControl3.TabIndex = 999
        '
        'CheckedListBoxControlColonnes
        '
        Me.CheckedListBoxControlColonnes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckedListBoxControlColonnes.CheckOnClick = True
        Me.CheckedListBoxControlColonnes.Location = New System.Drawing.Point(7, 7)
        Me.CheckedListBoxControlColonnes.Name = "CheckedListBoxControlColonnes"
        Me.CheckedListBoxControlColonnes.Size = New System.Drawing.Size(213, 269)
        Me.CheckedListBoxControlColonnes.TabIndex = 1000
        '
        'FormChoixColonnes
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(224, 322)
        Me.Controls.Add(Me.CheckedListBoxControlColonnes)
        Me.Controls.Add(Me.pnlBoutonsNouveau)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChoixColonnes"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choix des colonnes"
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsNouveau.ResumeLayout(False)
        CType(Me.CheckedListBoxControlColonnes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
