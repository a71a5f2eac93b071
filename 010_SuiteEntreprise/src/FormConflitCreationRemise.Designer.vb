<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConflitCreationRemise
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConflitCreationRemise))
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PanelControlMessageErreur = New DevExpress.XtraEditors.PanelControl
        Me.LayoutControlMessageErreur = New DevExpress.XtraLayout.LayoutControl
        Me.lblMessage3 = New DevExpress.XtraEditors.LabelControl
        Me.lblMessage2 = New DevExpress.XtraEditors.LabelControl
        Me.lblMessage1 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lciMessage1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciMessage2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciMessage3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.RadioGroupChoixRemise = New DevExpress.XtraEditors.RadioGroup
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlMessageErreur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMessageErreur.SuspendLayout()
        CType(Me.LayoutControlMessageErreur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMessageErreur.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMessage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMessage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMessage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroupChoixRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(450, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(72, 25)
        Me.btnAnnuler.TabIndex = 3
        Me.btnAnnuler.Text = "Annuler"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 232)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 40)
        Me.Panel1.TabIndex = 999
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(369, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(75, 25)
        Me.btnValider.TabIndex = 2
        Me.btnValider.TabStop = False
        Me.btnValider.Text = "Valider"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'PanelControlMessageErreur
        '
        Me.PanelControlMessageErreur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControlMessageErreur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlMessageErreur.Controls.Add(Me.LayoutControlMessageErreur)
        Me.PanelControlMessageErreur.Location = New System.Drawing.Point(7, 7)
        Me.PanelControlMessageErreur.Name = "PanelControlMessageErreur"
        Me.PanelControlMessageErreur.Size = New System.Drawing.Size(536, 101)
        Me.PanelControlMessageErreur.TabIndex = 1000
        '
        'LayoutControlMessageErreur
        '
        Me.LayoutControlMessageErreur.Controls.Add(Me.lblMessage3)
        Me.LayoutControlMessageErreur.Controls.Add(Me.lblMessage2)
        Me.LayoutControlMessageErreur.Controls.Add(Me.lblMessage1)
        Me.LayoutControlMessageErreur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlMessageErreur.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlMessageErreur.Name = "LayoutControlMessageErreur"
        Me.LayoutControlMessageErreur.Root = Me.LayoutControlGroup1
        Me.LayoutControlMessageErreur.Size = New System.Drawing.Size(536, 101)
        Me.LayoutControlMessageErreur.TabIndex = 0
        Me.LayoutControlMessageErreur.Text = "LayoutControl1"
        '
        'lblMessage3
        '
        Me.lblMessage3.Location = New System.Drawing.Point(12, 76)
        Me.lblMessage3.Name = "lblMessage3"
        Me.lblMessage3.Size = New System.Drawing.Size(114, 13)
        Me.lblMessage3.StyleController = Me.LayoutControlMessageErreur
        Me.lblMessage3.TabIndex = 5
        Me.lblMessage3.Text = "Que voulez-vous faire ?"
        '
        'lblMessage2
        '
        Me.lblMessage2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblMessage2.Appearance.Options.UseForeColor = True
        Me.lblMessage2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblMessage2.Location = New System.Drawing.Point(12, 29)
        Me.lblMessage2.MaximumSize = New System.Drawing.Size(536, 0)
        Me.lblMessage2.Name = "lblMessage2"
        Me.lblMessage2.Size = New System.Drawing.Size(512, 33)
        Me.lblMessage2.StyleController = Me.LayoutControlMessageErreur
        Me.lblMessage2.TabIndex = 1
        Me.lblMessage2.Text = "Par ailleurs une signature (de XXX) et un refus (de XXX) concernent déjà ce flux."
        '
        'lblMessage1
        '
        Me.lblMessage1.Location = New System.Drawing.Point(12, 12)
        Me.lblMessage1.Name = "lblMessage1"
        Me.lblMessage1.Size = New System.Drawing.Size(132, 13)
        Me.lblMessage1.StyleController = Me.LayoutControlMessageErreur
        Me.lblMessage1.TabIndex = 4
        Me.lblMessage1.Text = "Le fichier ""XXX"" existe déjà."
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciMessage1, Me.lciMessage2, Me.lciMessage3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(536, 101)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciMessage1
        '
        Me.lciMessage1.Control = Me.lblMessage1
        Me.lciMessage1.CustomizationFormText = "lciMessage1"
        Me.lciMessage1.Location = New System.Drawing.Point(0, 0)
        Me.lciMessage1.Name = "lciMessage1"
        Me.lciMessage1.Size = New System.Drawing.Size(516, 17)
        Me.lciMessage1.Text = "lciMessage1"
        Me.lciMessage1.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMessage1.TextToControlDistance = 0
        Me.lciMessage1.TextVisible = False
        '
        'lciMessage2
        '
        Me.lciMessage2.Control = Me.lblMessage2
        Me.lciMessage2.CustomizationFormText = "lciMessage2"
        Me.lciMessage2.Location = New System.Drawing.Point(0, 17)
        Me.lciMessage2.Name = "lciMessage2"
        Me.lciMessage2.Size = New System.Drawing.Size(516, 37)
        Me.lciMessage2.Text = "lciMessage2"
        Me.lciMessage2.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMessage2.TextToControlDistance = 0
        Me.lciMessage2.TextVisible = False
        '
        'lciMessage3
        '
        Me.lciMessage3.Control = Me.lblMessage3
        Me.lciMessage3.CustomizationFormText = "lciMessage3"
        Me.lciMessage3.Location = New System.Drawing.Point(0, 54)
        Me.lciMessage3.Name = "lciMessage3"
        Me.lciMessage3.Size = New System.Drawing.Size(516, 27)
        Me.lciMessage3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lciMessage3.Text = "lciMessage3"
        Me.lciMessage3.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMessage3.TextToControlDistance = 0
        Me.lciMessage3.TextVisible = False
        '
        'RadioGroupChoixRemise
        '
        Me.RadioGroupChoixRemise.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroupChoixRemise.Location = New System.Drawing.Point(7, 114)
        Me.RadioGroupChoixRemise.Name = "RadioGroupChoixRemise"
        Me.RadioGroupChoixRemise.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupChoixRemise.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupChoixRemise.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("ADD", "Ajouter cette remise au fichier existant"), New DevExpress.XtraEditors.Controls.RadioGroupItem("CREATE", "Créer un nouveau fichier (XXX_0001.SCT)"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DELETE", "Écraser/Supprimer le fichier existant")})
        Me.RadioGroupChoixRemise.Size = New System.Drawing.Size(536, 113)
        Me.RadioGroupChoixRemise.TabIndex = 1001
        '
        'FormConflitCreationRemise
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(550, 272)
        Me.Controls.Add(Me.RadioGroupChoixRemise)
        Me.Controls.Add(Me.PanelControlMessageErreur)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConflitCreationRemise"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conflit lors de la création de la remise"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlMessageErreur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMessageErreur.ResumeLayout(False)
        CType(Me.LayoutControlMessageErreur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMessageErreur.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMessage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMessage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMessage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroupChoixRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents PanelControlMessageErreur As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlMessageErreur As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblMessage2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMessage1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciMessage1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciMessage2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RadioGroupChoixRemise As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblMessage3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciMessage3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
