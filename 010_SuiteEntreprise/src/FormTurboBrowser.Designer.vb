Partial Class FormTurboBrowser
    Inherits DevExpress.XtraEditors.XtraForm

    'La méthode substituée Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemPictureEditImpression As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents TextEditCurrentPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sbRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents lvBrowse As System.Windows.Forms.ListView
    Friend WithEvents clmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmChangeLe As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmType As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaille As System.Windows.Forms.ColumnHeader
    Friend WithEvents sbUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollectionIconSmall As System.Windows.Forms.ImageList
    Friend WithEvents ImageCollectionIconLarge As System.Windows.Forms.ImageList
    Friend WithEvents CheckEditHide As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TimerCheck As System.Windows.Forms.Timer
    Friend WithEvents cbLecteur As DevExpress.XtraEditors.ComboBoxEdit

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTurboBrowser))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.RepositoryItemPictureEditImpression = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.TextEditCurrentPath = New DevExpress.XtraEditors.TextEdit
        Me.sbRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.lvBrowse = New System.Windows.Forms.ListView
        Me.clmName = New System.Windows.Forms.ColumnHeader
        Me.clmChangeLe = New System.Windows.Forms.ColumnHeader
        Me.clmType = New System.Windows.Forms.ColumnHeader
        Me.clmTaille = New System.Windows.Forms.ColumnHeader
        Me.ImageCollectionIconLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageCollectionIconSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.sbUp = New DevExpress.XtraEditors.SimpleButton
        Me.CheckEditHide = New DevExpress.XtraEditors.CheckEdit
        Me.TimerCheck = New System.Windows.Forms.Timer(Me.components)
        Me.cbLecteur = New DevExpress.XtraEditors.ComboBoxEdit
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEditImpression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCurrentPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditHide.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbLecteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnSupprimer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New Point(0, 405)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(870, 40)
        Me.Panel1.TabIndex = 0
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
        Me.LabelControl4.Size = New System.Drawing.Size(870, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSupprimer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSupprimer.Location = New System.Drawing.Point(716, 9)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(72, 25)
        Me.btnSupprimer.TabIndex = 3
        Me.btnSupprimer.Tag = ""
        Me.btnSupprimer.Text = "Sélectionner"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(794, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(64, 25)
        Me.btnQuitter.TabIndex = 5
        Me.btnQuitter.Tag = "QUITTER"
        Me.btnQuitter.Text = "Quitter"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 405)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New Point(0, 370)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 999
        Me.Logo.TabStop = False
        '
        'RepositoryItemPictureEditImpression
        '
        Me.RepositoryItemPictureEditImpression.Name = "RepositoryItemPictureEditImpression"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'TextEditCurrentPath
        '
        Me.TextEditCurrentPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEditCurrentPath.Location = New Point(307, 33)
        Me.TextEditCurrentPath.Name = "TextEditCurrentPath"
        Me.TextEditCurrentPath.Size = New System.Drawing.Size(521, 20)
        Me.TextEditCurrentPath.TabIndex = 1000
        '
        'sbRefresh
        '
        Me.sbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbRefresh.Image = My.Resources.refresh___16px
        Me.sbRefresh.Location = New Point(834, 31)
        Me.sbRefresh.Name = "sbRefresh"
        Me.sbRefresh.Size = New System.Drawing.Size(24, 23)
        Me.sbRefresh.TabIndex = 1001
        '
        'lvBrowse
        '
        Me.lvBrowse.AllowColumnReorder = True
        Me.lvBrowse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBrowse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvBrowse.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmName, Me.clmChangeLe, Me.clmType, Me.clmTaille})
        Me.lvBrowse.FullRowSelect = True
        Me.lvBrowse.HideSelection = False
        Me.lvBrowse.LargeImageList = Me.ImageCollectionIconLarge
        Me.lvBrowse.Location = New Point(138, 59)
        Me.lvBrowse.MultiSelect = False
        Me.lvBrowse.Name = "lvBrowse"
        Me.lvBrowse.ShowGroups = False
        Me.lvBrowse.Size = New System.Drawing.Size(720, 340)
        Me.lvBrowse.SmallImageList = Me.ImageCollectionIconSmall
        Me.lvBrowse.TabIndex = 1002
        Me.lvBrowse.UseCompatibleStateImageBehavior = False
        Me.lvBrowse.View = System.Windows.Forms.View.Details
        '
        'clmName
        '
        Me.clmName.Text = "Nom"
        Me.clmName.Width = 396
        '
        'clmChangeLe
        '
        Me.clmChangeLe.Text = "Modifié le"
        Me.clmChangeLe.Width = 91
        '
        'clmType
        '
        Me.clmType.Text = "Type"
        Me.clmType.Width = 115
        '
        'clmTaille
        '
        Me.clmTaille.Text = "Taille"
        '
        'ImageCollectionIconLarge
        '
        Me.ImageCollectionIconLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageCollectionIconLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollectionIconLarge.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageCollectionIconSmall
        '
        Me.ImageCollectionIconSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageCollectionIconSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageCollectionIconSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'sbUp
        '
        Me.sbUp.Image = My.Resources.folder_up
        Me.sbUp.Location = New Point(277, 31)
        Me.sbUp.Name = "sbUp"
        Me.sbUp.Size = New System.Drawing.Size(24, 23)
        Me.sbUp.TabIndex = 1003
        '
        'CheckEditHide
        '
        Me.CheckEditHide.Location = New Point(138, 6)
        Me.CheckEditHide.Name = "CheckEditHide"
        Me.CheckEditHide.Properties.Caption = "Cacher les fichiers déjà associés à un mandat"
        Me.CheckEditHide.Size = New System.Drawing.Size(242, 18)
        Me.CheckEditHide.TabIndex = 1005
        '
        'TimerCheck
        '
        Me.TimerCheck.Interval = 500
        '
        'cbLecteur
        '
        Me.cbLecteur.Location = New Point(138, 33)
        Me.cbLecteur.Name = "cbLecteur"
        Me.cbLecteur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbLecteur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbLecteur.Size = New System.Drawing.Size(133, 20)
        Me.cbLecteur.TabIndex = 1006
        '
        'FormTurboBrowser
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(870, 445)
        Me.Controls.Add(Me.cbLecteur)
        Me.Controls.Add(Me.CheckEditHide)
        Me.Controls.Add(Me.sbUp)
        Me.Controls.Add(Me.lvBrowse)
        Me.Controls.Add(Me.sbRefresh)
        Me.Controls.Add(Me.TextEditCurrentPath)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormTurboBrowser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choix d'un mandat dématérialisé"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEditImpression, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCurrentPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditHide.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbLecteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
