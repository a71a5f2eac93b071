Partial Public Class FormChoixBIC
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTexte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboBic As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtCodeBanque As ControlUtil.TextboxNum

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChoixBIC))
        Me.cboBic = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtCodeBanque = New ControlUtil.TextboxNum
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblRIB = New DevExpress.XtraEditors.LabelControl
        Me.lblTexte = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        CType(Me.cboBic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboBic
        '
        Me.cboBic.CausesValidation = False
        Me.cboBic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBic.DropDownWidth = 400
        Me.cboBic.Location = New System.Drawing.Point(107, 101)
        Me.cboBic.MaxDropDownItems = 4
        Me.cboBic.Name = "cboBic"
        Me.cboBic.Size = New System.Drawing.Size(400, 22)
        Me.cboBic.TabIndex = 1
        '
        'txtCodeBanque
        '
        Me.txtCodeBanque.AutoriserCaractEspace = False
        Me.txtCodeBanque.AutoriserDecimales = False
        Me.txtCodeBanque.CharacterCasing = "Upper"
        Me.txtCodeBanque.EditValue = ""
        Me.txtCodeBanque.Location = New System.Drawing.Point(107, 75)
        Me.txtCodeBanque.LongPartieEntiere = 0
        Me.txtCodeBanque.MaxLength = 5
        Me.txtCodeBanque.Name = "txtCodeBanque"
        Me.txtCodeBanque.NbDecimales = 0
        Me.txtCodeBanque.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBanque.Properties.MaxLength = 5
        Me.txtCodeBanque.Properties.ReadOnly = True
        Me.txtCodeBanque.ReadOnlyTexte = True
        Me.txtCodeBanque.Size = New System.Drawing.Size(400, 20)
        Me.txtCodeBanque.TabIndex = 0
        Me.txtCodeBanque.TabStop = False
        Me.txtCodeBanque.TextAlign = ""
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(30, 104)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(74, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "BIC (Banque) : "
        '
        'lblRIB
        '
        Me.lblRIB.Location = New System.Drawing.Point(30, 78)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(71, 13)
        Me.lblRIB.TabIndex = 999
        Me.lblRIB.Text = "Code banque :"
        '
        'lblTexte
        '
        Me.lblTexte.Appearance.Options.UseTextOptions = True
        Me.lblTexte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTexte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTexte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTexte.Location = New System.Drawing.Point(30, 20)
        Me.lblTexte.Name = "lblTexte"
        Me.lblTexte.Size = New System.Drawing.Size(477, 49)
        Me.lblTexte.TabIndex = 999
        Me.lblTexte.Text = resources.GetString("lblTexte.Text")
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 139)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(536, 40)
        Me.PanelControl1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(536, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(272, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(184, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'FormChoixBIC
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(544, 179)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblTexte)
        Me.Controls.Add(Me.lblRIB)
        Me.Controls.Add(Me.lblCompte)
        Me.Controls.Add(Me.cboBic)
        Me.Controls.Add(Me.txtCodeBanque)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChoixBIC"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choix d'un code BIC"
        CType(Me.cboBic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
