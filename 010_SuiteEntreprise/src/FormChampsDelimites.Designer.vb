<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChampsDelimites
    Inherits DevExpress.XtraEditors.XtraForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCheminFichierSource = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox10 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.sbReinitialiser = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.sbSupprimer = New DevExpress.XtraEditors.SimpleButton()
        Me.sbPositionner = New DevExpress.XtraEditors.SimpleButton()
        Me.sbZoomOut = New DevExpress.XtraEditors.SimpleButton()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.sbZoomIn = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatutDelimiteurs = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.btnCheminFichierSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(409, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Cette étape vous permet de choisir la largeur des champs (séparateurs de colonnes" & _
            ")."
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 46)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(272, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Un séparateur de colonnes est représenté par une ligne."
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 50)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(3, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = " "
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 84)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(272, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Pour créer un séparateur, cliquez à l'emplacement voulu."
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 103)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(275, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Pour supprimer un séparateur, cliquer à nouveau dessus."
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.SimpleButton1.Location = New System.Drawing.Point(904, 9)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 6
        Me.SimpleButton1.Text = "Suivant >"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Location = New System.Drawing.Point(985, 9)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 7
        Me.SimpleButton2.Text = "Annuler"
        '
        'btnCheminFichierSource
        '
        Me.btnCheminFichierSource.Location = New System.Drawing.Point(92, 134)
        Me.btnCheminFichierSource.Name = "btnCheminFichierSource"
        Me.btnCheminFichierSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCheminFichierSource.Size = New System.Drawing.Size(494, 20)
        Me.btnCheminFichierSource.TabIndex = 8
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(13, 137)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl6.TabIndex = 9
        Me.LabelControl6.Text = "Fichier source :"
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Appearance.Options.UseBackColor = True
        Me.GroupBox10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox10.Controls.Add(Me.LabelControl7)
        Me.GroupBox10.Controls.Add(Me.LabelControl6)
        Me.GroupBox10.Controls.Add(Me.LabelControl1)
        Me.GroupBox10.Controls.Add(Me.btnCheminFichierSource)
        Me.GroupBox10.Controls.Add(Me.LabelControl2)
        Me.GroupBox10.Controls.Add(Me.LabelControl4)
        Me.GroupBox10.Controls.Add(Me.LabelControl5)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1057, 172)
        Me.GroupBox10.TabIndex = 10
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1057, 21)
        Me.LabelControl7.TabIndex = 999
        Me.LabelControl7.Text = "Mode de fonctionnement"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButton2)
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.LabelControl8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 498)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1081, 40)
        Me.Panel1.TabIndex = 11
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1081, 3)
        Me.LabelControl8.TabIndex = 999
        '
        'sbReinitialiser
        '
        Me.sbReinitialiser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbReinitialiser.Location = New System.Drawing.Point(967, 24)
        Me.sbReinitialiser.Name = "sbReinitialiser"
        Me.sbReinitialiser.Size = New System.Drawing.Size(75, 23)
        Me.sbReinitialiser.TabIndex = 1001
        Me.sbReinitialiser.Text = "Réinitialiser"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblStatutDelimiteurs)
        Me.PanelControl1.Controls.Add(Me.sbSupprimer)
        Me.PanelControl1.Controls.Add(Me.sbPositionner)
        Me.PanelControl1.Controls.Add(Me.sbZoomOut)
        Me.PanelControl1.Controls.Add(Me.RichTextBox1)
        Me.PanelControl1.Controls.Add(Me.sbZoomIn)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.sbReinitialiser)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 195)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1057, 297)
        Me.PanelControl1.TabIndex = 12
        '
        'sbSupprimer
        '
        Me.sbSupprimer.Location = New System.Drawing.Point(94, 24)
        Me.sbSupprimer.Name = "sbSupprimer"
        Me.sbSupprimer.Size = New System.Drawing.Size(75, 23)
        Me.sbSupprimer.TabIndex = 1004
        Me.sbSupprimer.Text = "Supprimer ..."
        '
        'sbPositionner
        '
        Me.sbPositionner.Location = New System.Drawing.Point(13, 24)
        Me.sbPositionner.Name = "sbPositionner"
        Me.sbPositionner.Size = New System.Drawing.Size(75, 23)
        Me.sbPositionner.TabIndex = 1003
        Me.sbPositionner.Text = "Positionner ..."
        '
        'sbZoomOut
        '
        Me.sbZoomOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbZoomOut.Image = Global.SuiteEntreprise.My.Resources.Resources.zoom_out_16_16
        Me.sbZoomOut.Location = New System.Drawing.Point(938, 24)
        Me.sbZoomOut.Name = "sbZoomOut"
        Me.sbZoomOut.Size = New System.Drawing.Size(23, 23)
        Me.sbZoomOut.TabIndex = 1002
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.Location = New System.Drawing.Point(13, 53)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.RichTextBox1.Size = New System.Drawing.Size(1029, 206)
        Me.RichTextBox1.TabIndex = 1000
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'sbZoomIn
        '
        Me.sbZoomIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbZoomIn.Image = Global.SuiteEntreprise.My.Resources.Resources.zoom_in_16_16
        Me.sbZoomIn.Location = New System.Drawing.Point(909, 24)
        Me.sbZoomIn.Name = "sbZoomIn"
        Me.sbZoomIn.Size = New System.Drawing.Size(23, 23)
        Me.sbZoomIn.TabIndex = 1001
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl9.LineVisible = True
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1057, 21)
        Me.LabelControl9.TabIndex = 999
        Me.LabelControl9.Text = "Données à délimiter"
        '
        'lblStatutDelimiteurs
        '
        Me.lblStatutDelimiteurs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatutDelimiteurs.Location = New System.Drawing.Point(13, 266)
        Me.lblStatutDelimiteurs.Name = "lblStatutDelimiteurs"
        Me.lblStatutDelimiteurs.Size = New System.Drawing.Size(195, 13)
        Me.lblStatutDelimiteurs.TabIndex = 1005
        Me.lblStatutDelimiteurs.Text = "Aucun délimiteur positionné actuellement"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FormChampsDelimites
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1081, 538)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.LabelControl3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(741, 515)
        Me.Name = "FormChampsDelimites"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Définition du format d'intégration des écritures comptables : champs délimités"
        CType(Me.btnCheminFichierSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCheminFichierSource As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents sbReinitialiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbZoomOut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbZoomIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbPositionner As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblStatutDelimiteurs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
