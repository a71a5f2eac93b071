<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAjoutPieceJointe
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjoutPieceJointe))
        Me.ImageListValid = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnAjouter = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.imgLogoVALNOTRA = New System.Windows.Forms.PictureBox
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LBCSuperSignatairesPanier = New DevExpress.XtraEditors.ListBoxControl
        Me.LBCPanier = New DevExpress.XtraEditors.ListBoxControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.TimerUpdateGrid = New System.Windows.Forms.Timer(Me.components)
        Me.TextEditNomPieceJointe = New DevExpress.XtraEditors.TextEdit
        Me.lblNomPieceJointe = New DevExpress.XtraEditors.LabelControl
        Me.sbBrowse = New DevExpress.XtraEditors.SimpleButton
        Me.lblTaille = New DevExpress.XtraEditors.LabelControl
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblType_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblCommentaire = New DevExpress.XtraEditors.LabelControl
        Me.TextEditCommentaire = New DevExpress.XtraEditors.TextEdit
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.imgLogoVALNOTRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCSuperSignatairesPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditNomPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageListValid
        '
        Me.ImageListValid.ImageStream = CType(resources.GetObject("ImageListValid.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListValid.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListValid.Images.SetKeyName(0, "red.png")
        Me.ImageListValid.Images.SetKeyName(1, "orange.png")
        Me.ImageListValid.Images.SetKeyName(2, "green.png")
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
        Me.LabelControl4.Size = New System.Drawing.Size(584, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btSupprimer)
        Me.Panel1.Controls.Add(Me.btnAjouter)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 319)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 40)
        Me.Panel1.TabIndex = 1000
        '
        'btSupprimer
        '
        Me.btSupprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSupprimer.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btSupprimer.Location = New System.Drawing.Point(392, 9)
        Me.btSupprimer.Name = "btSupprimer"
        Me.btSupprimer.Size = New System.Drawing.Size(87, 26)
        Me.btSupprimer.TabIndex = 1005
        Me.btSupprimer.Text = "Supprimer"
        '
        'btnAjouter
        '
        Me.btnAjouter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjouter.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAjouter.Location = New System.Drawing.Point(299, 9)
        Me.btnAjouter.Name = "btnAjouter"
        Me.btnAjouter.Size = New System.Drawing.Size(87, 26)
        Me.btnAjouter.TabIndex = 1004
        Me.btnAjouter.Text = "Ajouter"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(485, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(87, 26)
        Me.btnAnnuler.TabIndex = 1003
        Me.btnAnnuler.Text = "Annuler"
        '
        'imgLogoVALNOTRA
        '
        Me.imgLogoVALNOTRA.BackColor = System.Drawing.Color.Silver
        Me.imgLogoVALNOTRA.Image = CType(resources.GetObject("imgLogoVALNOTRA.Image"), System.Drawing.Image)
        Me.imgLogoVALNOTRA.Location = New System.Drawing.Point(8, 12)
        Me.imgLogoVALNOTRA.Name = "imgLogoVALNOTRA"
        Me.imgLogoVALNOTRA.Size = New System.Drawing.Size(115, 72)
        Me.imgLogoVALNOTRA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLogoVALNOTRA.TabIndex = 1012
        Me.imgLogoVALNOTRA.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.imgLogoVALNOTRA)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 319)
        Me.Panel2.TabIndex = 1014
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 284)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(106, 9)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl8.TabIndex = 1016
        Me.LabelControl8.Text = "Confirmation par Simple Signature"
        '
        'LBCSuperSignatairesPanier
        '
        Me.LBCSuperSignatairesPanier.Location = New System.Drawing.Point(96, 28)
        Me.LBCSuperSignatairesPanier.Name = "LBCSuperSignatairesPanier"
        Me.LBCSuperSignatairesPanier.Size = New System.Drawing.Size(181, 95)
        Me.LBCSuperSignatairesPanier.TabIndex = 1017
        '
        'LBCPanier
        '
        Me.LBCPanier.Location = New System.Drawing.Point(548, 28)
        Me.LBCPanier.Name = "LBCPanier"
        Me.LBCPanier.Size = New System.Drawing.Size(181, 95)
        Me.LBCPanier.TabIndex = 1015
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(538, 9)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(205, 13)
        Me.LabelControl6.TabIndex = 1012
        Me.LabelControl6.Text = "Panier - Confirmation par Double Signature"
        '
        'TimerUpdateGrid
        '
        Me.TimerUpdateGrid.Enabled = True
        Me.TimerUpdateGrid.Interval = 10000
        '
        'TextEditNomPieceJointe
        '
        Me.TextEditNomPieceJointe.Location = New System.Drawing.Point(273, 37)
        Me.TextEditNomPieceJointe.Name = "TextEditNomPieceJointe"
        Me.TextEditNomPieceJointe.Size = New System.Drawing.Size(251, 20)
        Me.TextEditNomPieceJointe.TabIndex = 1015
        '
        'lblNomPieceJointe
        '
        Me.lblNomPieceJointe.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNomPieceJointe.Appearance.Options.UseFont = True
        Me.lblNomPieceJointe.Location = New System.Drawing.Point(138, 40)
        Me.lblNomPieceJointe.Name = "lblNomPieceJointe"
        Me.lblNomPieceJointe.Size = New System.Drawing.Size(130, 13)
        Me.lblNomPieceJointe.TabIndex = 1016
        Me.lblNomPieceJointe.Text = "Nom de la pièce jointe :"
        '
        'sbBrowse
        '
        Me.sbBrowse.Location = New System.Drawing.Point(530, 34)
        Me.sbBrowse.Name = "sbBrowse"
        Me.sbBrowse.Size = New System.Drawing.Size(30, 23)
        Me.sbBrowse.TabIndex = 1017
        Me.sbBrowse.Text = ">>"
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(138, 68)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1018
        Me.lblTaille.Text = "Taille :"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(412, 68)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1019
        Me.lblType.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Location = New System.Drawing.Point(175, 68)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille_Value.TabIndex = 1020
        Me.lblTaille_Value.Text = "Taille :"
        '
        'lblType_Value
        '
        Me.lblType_Value.Location = New System.Drawing.Point(449, 68)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblType_Value.TabIndex = 1021
        Me.lblType_Value.Text = "Type :"
        '
        'lblCommentaire
        '
        Me.lblCommentaire.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCommentaire.Appearance.Options.UseFont = True
        Me.lblCommentaire.Location = New System.Drawing.Point(138, 165)
        Me.lblCommentaire.Name = "lblCommentaire"
        Me.lblCommentaire.Size = New System.Drawing.Size(83, 13)
        Me.lblCommentaire.TabIndex = 1022
        Me.lblCommentaire.Text = "Commentaire :"
        '
        'TextEditCommentaire
        '
        Me.TextEditCommentaire.Location = New System.Drawing.Point(138, 184)
        Me.TextEditCommentaire.Name = "TextEditCommentaire"
        Me.TextEditCommentaire.Size = New System.Drawing.Size(405, 20)
        Me.TextEditCommentaire.TabIndex = 1023
        '
        'FormAjoutPieceJointe
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 359)
        Me.Controls.Add(Me.TextEditCommentaire)
        Me.Controls.Add(Me.lblCommentaire)
        Me.Controls.Add(Me.lblType_Value)
        Me.Controls.Add(Me.lblTaille_Value)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.lblTaille)
        Me.Controls.Add(Me.sbBrowse)
        Me.Controls.Add(Me.lblNomPieceJointe)
        Me.Controls.Add(Me.TextEditNomPieceJointe)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutPieceJointe"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pièce jointe"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.imgLogoVALNOTRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCSuperSignatairesPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditNomPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAjouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgLogoVALNOTRA As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBCSuperSignatairesPanier As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LBCPanier As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageListValid As System.Windows.Forms.ImageList
    Friend WithEvents TimerUpdateGrid As System.Windows.Forms.Timer
    Friend WithEvents btSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditNomPieceJointe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNomPieceJointe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTaille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCommentaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCommentaire As DevExpress.XtraEditors.TextEdit
End Class
