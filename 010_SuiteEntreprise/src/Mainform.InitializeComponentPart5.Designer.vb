Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        '
        'lciFrame2DemarrageSauvegardeBouttonSauvegarde
        '
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.Text = "lciFrame2DemarrageSauvegardeBouttonSauvegarde"
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.TextToControlDistance = 0
        Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde.TextVisible = False
        '
        'lciFrame2DemarrageSauvegardeMemoEdit
        '
        Me.lciFrame2DemarrageSauvegardeMemoEdit.Control = Me.meFrame2DemarrageSauvegarde
        Me.lciFrame2DemarrageSauvegardeMemoEdit.CustomizationFormText = "lciFrame2DemarrageSauvegardeMemoEdit"
        Me.lciFrame2DemarrageSauvegardeMemoEdit.Location = New System.Drawing.Point(0, 0)
        Me.lciFrame2DemarrageSauvegardeMemoEdit.Name = "lciFrame2DemarrageSauvegardeMemoEdit"
        Me.lciFrame2DemarrageSauvegardeMemoEdit.Size = New System.Drawing.Size(719, 79)
        Me.lciFrame2DemarrageSauvegardeMemoEdit.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageSauvegardeMemoEdit.Text = "lciFrame2DemarrageSauvegardeMemoEdit"
        Me.lciFrame2DemarrageSauvegardeMemoEdit.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageSauvegardeMemoEdit.TextToControlDistance = 0
        Me.lciFrame2DemarrageSauvegardeMemoEdit.TextVisible = False
        '
        'NavBarGroupControlContainer4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lcFrame2DemarrageMessagesBanque)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(840, 148)
        Me.NavBarGroupControlContainer4.TabIndex = 2
        '
        'lcFrame2DemarrageMessagesBanque
        '
        Me.lcFrame2DemarrageMessagesBanque.Controls.Add(Me.rtbFrame2DemarrageMessagesBanque)
        Me.lcFrame2DemarrageMessagesBanque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame2DemarrageMessagesBanque.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2DemarrageMessagesBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.lcFrame2DemarrageMessagesBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcFrame2DemarrageMessagesBanque.Name = "lcFrame2DemarrageMessagesBanque"
        Me.lcFrame2DemarrageMessagesBanque.Root = Me.lcgFrame2DemarrageMessagesBanque
        Me.lcFrame2DemarrageMessagesBanque.Size = New System.Drawing.Size(840, 148)
        Me.lcFrame2DemarrageMessagesBanque.TabIndex = 0
        Me.lcFrame2DemarrageMessagesBanque.Text = "lcFrame2DemarrageMessagesBanque"
        '
        'rtbFrame2DemarrageMessagesBanque
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.rtbFrame2DemarrageMessagesBanque, DevExpress.Utils.DefaultBoolean.[Default])
        Me.rtbFrame2DemarrageMessagesBanque.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbFrame2DemarrageMessagesBanque.Location = New System.Drawing.Point(35, 5)
        Me.rtbFrame2DemarrageMessagesBanque.Name = "rtbFrame2DemarrageMessagesBanque"
        Me.rtbFrame2DemarrageMessagesBanque.Size = New System.Drawing.Size(800, 138)
        Me.rtbFrame2DemarrageMessagesBanque.TabIndex = 7
        Me.rtbFrame2DemarrageMessagesBanque.Text = ""
        '
        'lcgFrame2DemarrageMessagesBanque
        '
        Me.lcgFrame2DemarrageMessagesBanque.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgFrame2DemarrageMessagesBanque.AppearanceGroup.Options.UseBackColor = True
        Me.lcgFrame2DemarrageMessagesBanque.CustomizationFormText = "lcgFrame2DemarrageMessagesBanque"
        Me.lcgFrame2DemarrageMessagesBanque.GroupBordersVisible = False
        Me.lcgFrame2DemarrageMessagesBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFrame2DemarrageMessagesBanqueRTB})
        Me.lcgFrame2DemarrageMessagesBanque.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame2DemarrageMessagesBanque.Name = "lcgFrame2DemarrageMessagesBanque"
        Me.lcgFrame2DemarrageMessagesBanque.OptionsItemText.TextToControlDistance = 5
        Me.lcgFrame2DemarrageMessagesBanque.Size = New System.Drawing.Size(840, 148)
        Me.lcgFrame2DemarrageMessagesBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame2DemarrageMessagesBanque.Text = "lcgFrame2DemarrageMessagesBanque"
        Me.lcgFrame2DemarrageMessagesBanque.TextVisible = False
        '
        'lciFrame2DemarrageMessagesBanqueRTB
        '
        Me.lciFrame2DemarrageMessagesBanqueRTB.Control = Me.rtbFrame2DemarrageMessagesBanque
        Me.lciFrame2DemarrageMessagesBanqueRTB.CustomizationFormText = "lciFrame2DemarrageMessagesBanqueRTB"
        Me.lciFrame2DemarrageMessagesBanqueRTB.Location = New System.Drawing.Point(0, 0)
        Me.lciFrame2DemarrageMessagesBanqueRTB.Name = "lciFrame2DemarrageMessagesBanqueRTB"
        Me.lciFrame2DemarrageMessagesBanqueRTB.Size = New System.Drawing.Size(840, 148)
        Me.lciFrame2DemarrageMessagesBanqueRTB.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageMessagesBanqueRTB.Text = "lciFrame2DemarrageMessagesBanqueRTB"
        Me.lciFrame2DemarrageMessagesBanqueRTB.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageMessagesBanqueRTB.TextToControlDistance = 0
        Me.lciFrame2DemarrageMessagesBanqueRTB.TextVisible = False
        '
        'NavBarGroupControlContainer5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer5.Controls.Add(Me.lcFrame2DemarrageIntervention)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(840, 79)
        Me.NavBarGroupControlContainer5.TabIndex = 3
        '
        'lcFrame2DemarrageIntervention
        '
        Me.lcFrame2DemarrageIntervention.Controls.Add(Me.meFrame2DemarrageIntervention)
        Me.lcFrame2DemarrageIntervention.Controls.Add(Me.sbFrame2DemarrageTurboMaintenance)
        Me.lcFrame2DemarrageIntervention.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame2DemarrageIntervention.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2DemarrageIntervention.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.lcFrame2DemarrageIntervention.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcFrame2DemarrageIntervention.Name = "lcFrame2DemarrageIntervention"
        Me.lcFrame2DemarrageIntervention.Root = Me.lcgFrame2DemarrageIntervention
        Me.lcFrame2DemarrageIntervention.Size = New System.Drawing.Size(840, 79)
        Me.lcFrame2DemarrageIntervention.TabIndex = 1
        Me.lcFrame2DemarrageIntervention.Text = "lcFrame2DemarrageIntervention"
        '
        'meFrame2DemarrageIntervention
        '
        Me.meFrame2DemarrageIntervention.Location = New System.Drawing.Point(35, 5)
        Me.meFrame2DemarrageIntervention.Name = "meFrame2DemarrageIntervention"
        Me.meFrame2DemarrageIntervention.Properties.AllowFocused = False
        Me.meFrame2DemarrageIntervention.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.meFrame2DemarrageIntervention.Properties.Appearance.Options.UseBackColor = True
        Me.meFrame2DemarrageIntervention.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.meFrame2DemarrageIntervention.Properties.ReadOnly = True
        Me.meFrame2DemarrageIntervention.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.meFrame2DemarrageIntervention.Size = New System.Drawing.Size(668, 69)
        Me.meFrame2DemarrageIntervention.StyleController = Me.lcFrame2DemarrageIntervention
        Me.meFrame2DemarrageIntervention.TabIndex = 5
        '
        'sbFrame2DemarrageTurboMaintenance
        '
        Me.sbFrame2DemarrageTurboMaintenance.Image = My.Resources.Resources.gear
        Me.sbFrame2DemarrageTurboMaintenance.Location = New System.Drawing.Point(713, 42)
        Me.sbFrame2DemarrageTurboMaintenance.Name = "sbFrame2DemarrageTurboMaintenance"
        Me.sbFrame2DemarrageTurboMaintenance.Size = New System.Drawing.Size(122, 32)
        Me.sbFrame2DemarrageTurboMaintenance.StyleController = Me.lcFrame2DemarrageIntervention
        Me.sbFrame2DemarrageTurboMaintenance.TabIndex = 4
        Me.sbFrame2DemarrageTurboMaintenance.Text = "Maintenance"
        '
        'lcgFrame2DemarrageIntervention
        '
        Me.lcgFrame2DemarrageIntervention.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgFrame2DemarrageIntervention.AppearanceGroup.Options.UseBackColor = True
        Me.lcgFrame2DemarrageIntervention.CustomizationFormText = "Root"
        Me.lcgFrame2DemarrageIntervention.GroupBordersVisible = False
        Me.lcgFrame2DemarrageIntervention.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.esiFrame2DemarrageIntervention1, Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance, Me.lciFrame2DemarrageInterventionMemoEdit})
        Me.lcgFrame2DemarrageIntervention.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame2DemarrageIntervention.Name = "lcgFrame2DemarrageSauvegarde"
        Me.lcgFrame2DemarrageIntervention.OptionsItemText.TextToControlDistance = 5
        Me.lcgFrame2DemarrageIntervention.Size = New System.Drawing.Size(840, 79)
        Me.lcgFrame2DemarrageIntervention.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame2DemarrageIntervention.Text = "lcgFrame2DemarrageSauvegarde"
        Me.lcgFrame2DemarrageIntervention.TextVisible = False
        '
        'esiFrame2DemarrageIntervention1
        '
        Me.esiFrame2DemarrageIntervention1.CustomizationFormText = "EmptySpaceItem1"
        Me.esiFrame2DemarrageIntervention1.Location = New System.Drawing.Point(708, 0)
        Me.esiFrame2DemarrageIntervention1.MaxSize = New System.Drawing.Size(132, 0)
        Me.esiFrame2DemarrageIntervention1.MinSize = New System.Drawing.Size(132, 30)
        Me.esiFrame2DemarrageIntervention1.Name = "esiFrame2DemarrageSauvegarde1"
        Me.esiFrame2DemarrageIntervention1.Size = New System.Drawing.Size(132, 37)
        Me.esiFrame2DemarrageIntervention1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.esiFrame2DemarrageIntervention1.Text = "esiFrame2DemarrageSauvegarde1"
        Me.esiFrame2DemarrageIntervention1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame2DemarrageInterventionBouttonTurboMaintenance
        '
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.Control = Me.sbFrame2DemarrageTurboMaintenance
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.CustomizationFormText = "lciFrame2DemarrageSauvegardeBouttonSauvegarde"
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.Location = New System.Drawing.Point(708, 37)
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.MaxSize = New System.Drawing.Size(132, 0)
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.MinSize = New System.Drawing.Size(132, 35)
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.Name = "lciFrame2DemarrageSauvegardeBouttonSauvegarde"
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.Size = New System.Drawing.Size(132, 42)
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.Text = "lciFrame2DemarrageSauvegardeBouttonSauvegarde"
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.TextToControlDistance = 0
        Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance.TextVisible = False
        '
        'lciFrame2DemarrageInterventionMemoEdit
        '
        Me.lciFrame2DemarrageInterventionMemoEdit.Control = Me.meFrame2DemarrageIntervention
        Me.lciFrame2DemarrageInterventionMemoEdit.CustomizationFormText = "lciFrame2DemarrageSauvegardeMemoEdit"
        Me.lciFrame2DemarrageInterventionMemoEdit.Location = New System.Drawing.Point(0, 0)
        Me.lciFrame2DemarrageInterventionMemoEdit.Name = "lciFrame2DemarrageSauvegardeMemoEdit"
        Me.lciFrame2DemarrageInterventionMemoEdit.Size = New System.Drawing.Size(708, 79)
        Me.lciFrame2DemarrageInterventionMemoEdit.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageInterventionMemoEdit.Text = "lciFrame2DemarrageSauvegardeMemoEdit"
        Me.lciFrame2DemarrageInterventionMemoEdit.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageInterventionMemoEdit.TextToControlDistance = 0
        Me.lciFrame2DemarrageInterventionMemoEdit.TextVisible = False
        '
        'NavBarGroupControlContainer6
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer6, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer6.Controls.Add(Me.lcFrame2DemarrageServices)
        Me.NavBarGroupControlContainer6.Name = "NavBarGroupControlContainer6"
        Me.NavBarGroupControlContainer6.Size = New System.Drawing.Size(833, 79)
        Me.NavBarGroupControlContainer6.TabIndex = 4
        '
        'lcFrame2DemarrageServices
        '
        Me.lcFrame2DemarrageServices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame2DemarrageServices.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2DemarrageServices.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.lcFrame2DemarrageServices.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcFrame2DemarrageServices.Name = "lcFrame2DemarrageServices"
        Me.lcFrame2DemarrageServices.Root = Me.lcgFrame2DemarrageServices
        Me.lcFrame2DemarrageServices.Size = New System.Drawing.Size(833, 79)
        Me.lcFrame2DemarrageServices.TabIndex = 0
        Me.lcFrame2DemarrageServices.Text = "lcFrame2DemarrageServices"
        '
        'lcgFrame2DemarrageServices
        '
        Me.lcgFrame2DemarrageServices.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgFrame2DemarrageServices.AppearanceGroup.Options.UseBackColor = True
        Me.lcgFrame2DemarrageServices.CustomizationFormText = "Root"
        Me.lcgFrame2DemarrageServices.GroupBordersVisible = False
        Me.lcgFrame2DemarrageServices.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.sliFrame2DemarrageServicesTurboRating, Me.esiFrame2DemarrageServices1})
        Me.lcgFrame2DemarrageServices.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame2DemarrageServices.Name = "Root"
        Me.lcgFrame2DemarrageServices.OptionsItemText.TextToControlDistance = 5
        Me.lcgFrame2DemarrageServices.Size = New System.Drawing.Size(833, 79)
        Me.lcgFrame2DemarrageServices.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame2DemarrageServices.Text = "Root"
        Me.lcgFrame2DemarrageServices.TextVisible = False
        '
        'sliFrame2DemarrageServicesTurboRating
        '
        Me.sliFrame2DemarrageServicesTurboRating.CustomizationFormText = "Ellisphere : Activé"
        Me.sliFrame2DemarrageServicesTurboRating.Image = My.Resources.Resources.book_blue
        Me.sliFrame2DemarrageServicesTurboRating.Location = New System.Drawing.Point(0, 0)
        Me.sliFrame2DemarrageServicesTurboRating.Name = "sliFrame2DemarrageServicesTurboRating"
        Me.sliFrame2DemarrageServicesTurboRating.Size = New System.Drawing.Size(833, 26)
        Me.sliFrame2DemarrageServicesTurboRating.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.sliFrame2DemarrageServicesTurboRating.Text = "Ellisphere : Activé"
        Me.sliFrame2DemarrageServicesTurboRating.TextSize = New System.Drawing.Size(106, 16)
        '
        'esiFrame2DemarrageServices1
        '
        Me.esiFrame2DemarrageServices1.CustomizationFormText = "esiFrame2DemarrageServices1"
        Me.esiFrame2DemarrageServices1.Location = New System.Drawing.Point(0, 26)
        Me.esiFrame2DemarrageServices1.Name = "esiFrame2DemarrageServices1"
        Me.esiFrame2DemarrageServices1.Size = New System.Drawing.Size(833, 53)
        Me.esiFrame2DemarrageServices1.Text = "esiFrame2DemarrageServices1"
        Me.esiFrame2DemarrageServices1.TextSize = New System.Drawing.Size(0, 0)
        '
        'NavBarGroupControlContainer7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer7.Controls.Add(Me.lcFrame2DemarrageContacterBanque)
        Me.NavBarGroupControlContainer7.Name = "NavBarGroupControlContainer7"
        Me.NavBarGroupControlContainer7.Size = New System.Drawing.Size(840, 150)
        Me.NavBarGroupControlContainer7.TabIndex = 5
        '
        'lcFrame2DemarrageContacterBanque
        '
        Me.lcFrame2DemarrageContacterBanque.Controls.Add(Me.rtbFrame2DemarrageContacterBanque)
        Me.lcFrame2DemarrageContacterBanque.Controls.Add(Me.lblFrame2DemarrageContacterBanqueNomBanque)
        Me.lcFrame2DemarrageContacterBanque.Controls.Add(Me.lblFrame2DemarrageContacterBanqueTelBanque)
        Me.lcFrame2DemarrageContacterBanque.Controls.Add(Me.hleFrame2DemarrageContacterBanqueEmail)
        Me.lcFrame2DemarrageContacterBanque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcFrame2DemarrageContacterBanque.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2DemarrageContacterBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.lcFrame2DemarrageContacterBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcFrame2DemarrageContacterBanque.Name = "lcFrame2DemarrageContacterBanque"
        Me.lcFrame2DemarrageContacterBanque.Root = Me.lcgFrame2DemarrageContacterBanque
        Me.lcFrame2DemarrageContacterBanque.Size = New System.Drawing.Size(840, 150)
        Me.lcFrame2DemarrageContacterBanque.TabIndex = 1
        Me.lcFrame2DemarrageContacterBanque.Text = "lcFrame2DemarrageContacterBanque"
        '
        'rtbFrame2DemarrageContacterBanque
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.rtbFrame2DemarrageContacterBanque, DevExpress.Utils.DefaultBoolean.[Default])
        Me.rtbFrame2DemarrageContacterBanque.BackColor = System.Drawing.SystemColors.Window
        Me.rtbFrame2DemarrageContacterBanque.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbFrame2DemarrageContacterBanque.Location = New System.Drawing.Point(35, 56)
        Me.rtbFrame2DemarrageContacterBanque.Name = "rtbFrame2DemarrageContacterBanque"
        Me.rtbFrame2DemarrageContacterBanque.ReadOnly = True
        Me.rtbFrame2DemarrageContacterBanque.Size = New System.Drawing.Size(800, 89)
        Me.rtbFrame2DemarrageContacterBanque.TabIndex = 10
        Me.rtbFrame2DemarrageContacterBanque.Text = ""
        '
        'lblFrame2DemarrageContacterBanqueNomBanque
        '
        Me.lblFrame2DemarrageContacterBanqueNomBanque.Location = New System.Drawing.Point(35, 5)
        Me.lblFrame2DemarrageContacterBanqueNomBanque.Name = "lblFrame2DemarrageContacterBanqueNomBanque"
        Me.lblFrame2DemarrageContacterBanqueNomBanque.Size = New System.Drawing.Size(800, 13)
        Me.lblFrame2DemarrageContacterBanqueNomBanque.StyleController = Me.lcFrame2DemarrageContacterBanque
        Me.lblFrame2DemarrageContacterBanqueNomBanque.TabIndex = 9
        '
        'lblFrame2DemarrageContacterBanqueTelBanque
        '
        Me.lblFrame2DemarrageContacterBanqueTelBanque.Location = New System.Drawing.Point(71, 28)
        Me.lblFrame2DemarrageContacterBanqueTelBanque.Name = "lblFrame2DemarrageContacterBanqueTelBanque"
        Me.lblFrame2DemarrageContacterBanqueTelBanque.Size = New System.Drawing.Size(206, 13)
        Me.lblFrame2DemarrageContacterBanqueTelBanque.StyleController = Me.lcFrame2DemarrageContacterBanque
        Me.lblFrame2DemarrageContacterBanqueTelBanque.TabIndex = 8
        '
        'hleFrame2DemarrageContacterBanqueEmail
        '
        Me.hleFrame2DemarrageContacterBanqueEmail.Location = New System.Drawing.Point(353, 28)
        Me.hleFrame2DemarrageContacterBanqueEmail.Name = "hleFrame2DemarrageContacterBanqueEmail"
        Me.hleFrame2DemarrageContacterBanqueEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.hleFrame2DemarrageContacterBanqueEmail.Size = New System.Drawing.Size(482, 18)
        Me.hleFrame2DemarrageContacterBanqueEmail.StyleController = Me.lcFrame2DemarrageContacterBanque
        Me.hleFrame2DemarrageContacterBanqueEmail.TabIndex = 7
        '
        'lcgFrame2DemarrageContacterBanque
        '
        Me.lcgFrame2DemarrageContacterBanque.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgFrame2DemarrageContacterBanque.AppearanceGroup.Options.UseBackColor = True
        Me.lcgFrame2DemarrageContacterBanque.CustomizationFormText = "lcgFrame2DemarrageMessagesBanque"
        Me.lcgFrame2DemarrageContacterBanque.GroupBordersVisible = False
        Me.lcgFrame2DemarrageContacterBanque.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFrame2DemarrageContacterBanqueTel, Me.lciFrame2DemarrageContacterBanqueNomBanque, Me.lciFrame2DemarrageContacterBanque, Me.lciFrame2DemarrageContacterBanqueEmail})
        Me.lcgFrame2DemarrageContacterBanque.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame2DemarrageContacterBanque.Name = "Root"
        Me.lcgFrame2DemarrageContacterBanque.OptionsItemText.TextToControlDistance = 5
        Me.lcgFrame2DemarrageContacterBanque.Size = New System.Drawing.Size(840, 150)
        Me.lcgFrame2DemarrageContacterBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame2DemarrageContacterBanque.Text = "Root"
        Me.lcgFrame2DemarrageContacterBanque.TextVisible = False
        '
        'lciFrame2DemarrageContacterBanqueTel
        '
        Me.lciFrame2DemarrageContacterBanqueTel.Control = Me.lblFrame2DemarrageContacterBanqueTelBanque
        Me.lciFrame2DemarrageContacterBanqueTel.CustomizationFormText = "Tel :"
        Me.lciFrame2DemarrageContacterBanqueTel.Location = New System.Drawing.Point(0, 23)
        Me.lciFrame2DemarrageContacterBanqueTel.Name = "lciFrame2DemarrageContacterBanqueTel"
        Me.lciFrame2DemarrageContacterBanqueTel.Size = New System.Drawing.Size(282, 28)
        Me.lciFrame2DemarrageContacterBanqueTel.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageContacterBanqueTel.Text = "Tel :"
        Me.lciFrame2DemarrageContacterBanqueTel.TextSize = New System.Drawing.Size(31, 13)
        Me.lciFrame2DemarrageContacterBanqueTel.TextToControlDistance = 5
        '
        'lciFrame2DemarrageContacterBanqueNomBanque
        '
        Me.lciFrame2DemarrageContacterBanqueNomBanque.Control = Me.lblFrame2DemarrageContacterBanqueNomBanque
        Me.lciFrame2DemarrageContacterBanqueNomBanque.CustomizationFormText = "lciFrame2DemarrageContacterBanqueNomBanque"
        Me.lciFrame2DemarrageContacterBanqueNomBanque.Location = New System.Drawing.Point(0, 0)
        Me.lciFrame2DemarrageContacterBanqueNomBanque.Name = "lciFrame2DemarrageContacterBanqueNomBanque"
        Me.lciFrame2DemarrageContacterBanqueNomBanque.Size = New System.Drawing.Size(840, 23)
        Me.lciFrame2DemarrageContacterBanqueNomBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageContacterBanqueNomBanque.Text = "lciFrame2DemarrageContacterBanqueNomBanque"
        Me.lciFrame2DemarrageContacterBanqueNomBanque.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageContacterBanqueNomBanque.TextToControlDistance = 0
        Me.lciFrame2DemarrageContacterBanqueNomBanque.TextVisible = False
        '
        'lciFrame2DemarrageContacterBanque
        '
        Me.lciFrame2DemarrageContacterBanque.Control = Me.rtbFrame2DemarrageContacterBanque
        Me.lciFrame2DemarrageContacterBanque.CustomizationFormText = " "
        Me.lciFrame2DemarrageContacterBanque.Location = New System.Drawing.Point(0, 51)
        Me.lciFrame2DemarrageContacterBanque.MinSize = New System.Drawing.Size(60, 30)
        Me.lciFrame2DemarrageContacterBanque.Name = "lciFrame2DemarrageContacterBanque"
        Me.lciFrame2DemarrageContacterBanque.Size = New System.Drawing.Size(840, 99)
        Me.lciFrame2DemarrageContacterBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrame2DemarrageContacterBanque.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageContacterBanque.Text = " "
        Me.lciFrame2DemarrageContacterBanque.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrame2DemarrageContacterBanque.TextToControlDistance = 0
        Me.lciFrame2DemarrageContacterBanque.TextVisible = False
        '
        'lciFrame2DemarrageContacterBanqueEmail
        '
        Me.lciFrame2DemarrageContacterBanqueEmail.Control = Me.hleFrame2DemarrageContacterBanqueEmail
        Me.lciFrame2DemarrageContacterBanqueEmail.CustomizationFormText = "Email :"
        Me.lciFrame2DemarrageContacterBanqueEmail.Location = New System.Drawing.Point(282, 23)
        Me.lciFrame2DemarrageContacterBanqueEmail.Name = "lciFrame2DemarrageContacterBanqueEmail"
        Me.lciFrame2DemarrageContacterBanqueEmail.Size = New System.Drawing.Size(558, 28)
        Me.lciFrame2DemarrageContacterBanqueEmail.Spacing = New DevExpress.XtraLayout.Utils.Padding(30, 0, 0, 0)
        Me.lciFrame2DemarrageContacterBanqueEmail.Text = "Email :"
        Me.lciFrame2DemarrageContacterBanqueEmail.TextSize = New System.Drawing.Size(31, 13)
        Me.lciFrame2DemarrageContacterBanqueEmail.TextToControlDistance = 5
        '
        'nbgFrame2DemarrageSauvegarde
        '
        Me.nbgFrame2DemarrageSauvegarde.Caption = "Sauvegarde"
        Me.nbgFrame2DemarrageSauvegarde.ControlContainer = Me.NavBarGroupControlContainer1
        Me.nbgFrame2DemarrageSauvegarde.GroupClientHeight = 81
        Me.nbgFrame2DemarrageSauvegarde.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgFrame2DemarrageSauvegarde.LargeImage = My.Resources.Resources.data_disk_32_32
        Me.nbgFrame2DemarrageSauvegarde.Name = "nbgFrame2DemarrageSauvegarde"
        '
        'nbgFrame2DemarrageContactBanque
        '
        Me.nbgFrame2DemarrageContactBanque.Caption = "Contacter sa banque"
        Me.nbgFrame2DemarrageContactBanque.ControlContainer = Me.NavBarGroupControlContainer7
        Me.nbgFrame2DemarrageContactBanque.GroupClientHeight = 152
        Me.nbgFrame2DemarrageContactBanque.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgFrame2DemarrageContactBanque.LargeImage = My.Resources.Resources.user1_telephone_32_32
        Me.nbgFrame2DemarrageContactBanque.Name = "nbgFrame2DemarrageContactBanque"
        '
        'nbgFrame2DemarrageMessages
        '
        Me.nbgFrame2DemarrageMessages.Caption = "Messages de la banque"
        Me.nbgFrame2DemarrageMessages.ControlContainer = Me.NavBarGroupControlContainer4
        Me.nbgFrame2DemarrageMessages.GroupClientHeight = 150
        Me.nbgFrame2DemarrageMessages.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgFrame2DemarrageMessages.LargeImage = My.Resources.Resources.mail_32_32
        Me.nbgFrame2DemarrageMessages.Name = "nbgFrame2DemarrageMessages"
        '
        'nbgFrame2DemarrageIntervention
        '
        Me.nbgFrame2DemarrageIntervention.Caption = "Intervention"
        Me.nbgFrame2DemarrageIntervention.ControlContainer = Me.NavBarGroupControlContainer5
        Me.nbgFrame2DemarrageIntervention.Expanded = True
        Me.nbgFrame2DemarrageIntervention.GroupClientHeight = 81
        Me.nbgFrame2DemarrageIntervention.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgFrame2DemarrageIntervention.LargeImage = My.Resources.Resources.data_warning_32_32
        Me.nbgFrame2DemarrageIntervention.Name = "nbgFrame2DemarrageIntervention"
        '
        'nbgFrame2DemarrageServices
        '
        Me.nbgFrame2DemarrageServices.Caption = "Services"
        Me.nbgFrame2DemarrageServices.ControlContainer = Me.NavBarGroupControlContainer6
        Me.nbgFrame2DemarrageServices.GroupClientHeight = 81
        Me.nbgFrame2DemarrageServices.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgFrame2DemarrageServices.LargeImage = My.Resources.Resources.earth2_32_32
        Me.nbgFrame2DemarrageServices.Name = "nbgFrame2DemarrageServices"
        '
        'pcFrame2DemarrageCoteGaucheLogos
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pcFrame2DemarrageCoteGaucheLogos, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pcFrame2DemarrageCoteGaucheLogos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcFrame2DemarrageCoteGaucheLogos.Appearance.Options.UseBackColor = True
        Me.pcFrame2DemarrageCoteGaucheLogos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcFrame2DemarrageCoteGaucheLogos.Controls.Add(Me.pbFrame2DemarrageLogoTurbo)
        Me.pcFrame2DemarrageCoteGaucheLogos.Controls.Add(Me.pbFrame2DemarrageLogoBanques)
        Me.pcFrame2DemarrageCoteGaucheLogos.Location = New System.Drawing.Point(2, 2)
        Me.pcFrame2DemarrageCoteGaucheLogos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.pcFrame2DemarrageCoteGaucheLogos.Name = "pcFrame2DemarrageCoteGaucheLogos"
        Me.pcFrame2DemarrageCoteGaucheLogos.Size = New System.Drawing.Size(149, 589)
        Me.pcFrame2DemarrageCoteGaucheLogos.TabIndex = 5
        '
        'pbFrame2DemarrageLogoTurbo
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pbFrame2DemarrageLogoTurbo, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pbFrame2DemarrageLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.pbFrame2DemarrageLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbFrame2DemarrageLogoTurbo.Image = CType(resources.GetObject("pbFrame2DemarrageLogoTurbo.Image"), System.Drawing.Image)
        Me.pbFrame2DemarrageLogoTurbo.Location = New System.Drawing.Point(0, 554)
        Me.pbFrame2DemarrageLogoTurbo.Name = "pbFrame2DemarrageLogoTurbo"
        Me.pbFrame2DemarrageLogoTurbo.Size = New System.Drawing.Size(149, 35)
        Me.pbFrame2DemarrageLogoTurbo.TabIndex = 9
        Me.pbFrame2DemarrageLogoTurbo.TabStop = False
        '
        'pbFrame2DemarrageLogoBanques
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pbFrame2DemarrageLogoBanques, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pbFrame2DemarrageLogoBanques.BackColor = System.Drawing.Color.Transparent
        Me.pbFrame2DemarrageLogoBanques.Location = New System.Drawing.Point(17, 13)
        Me.pbFrame2DemarrageLogoBanques.Name = "pbFrame2DemarrageLogoBanques"
        Me.pbFrame2DemarrageLogoBanques.Size = New System.Drawing.Size(104, 112)
        Me.pbFrame2DemarrageLogoBanques.TabIndex = 10
        Me.pbFrame2DemarrageLogoBanques.TabStop = False
        '
        'lcgFrame2Demarrage
        '
        Me.lcgFrame2Demarrage.CustomizationFormText = "lcgFrame2Demarrage"
        Me.lcgFrame2Demarrage.GroupBordersVisible = False
        Me.lcgFrame2Demarrage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcFrame2DemarrageCoteDroit, Me.lcFrame2DemarrageCoteGaucheLogos, Me.ssFrame2Demarrage})
        Me.lcgFrame2Demarrage.Location = New System.Drawing.Point(0, 0)
        Me.lcgFrame2Demarrage.Name = "Root"
        Me.lcgFrame2Demarrage.Size = New System.Drawing.Size(1043, 593)
        Me.lcgFrame2Demarrage.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFrame2Demarrage.Text = "Root"
        Me.lcgFrame2Demarrage.TextVisible = False
        '
        'lcFrame2DemarrageCoteDroit
        '
        Me.lcFrame2DemarrageCoteDroit.Control = Me.nbcFrame2Demarrage
        Me.lcFrame2DemarrageCoteDroit.CustomizationFormText = "lcFrame2DemarrageCoteDroit"
        Me.lcFrame2DemarrageCoteDroit.Location = New System.Drawing.Point(155, 0)
        Me.lcFrame2DemarrageCoteDroit.Name = "lcFrame2DemarrageCoteDroit"
        Me.lcFrame2DemarrageCoteDroit.Size = New System.Drawing.Size(888, 593)
        Me.lcFrame2DemarrageCoteDroit.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 20, 0, 20)
        Me.lcFrame2DemarrageCoteDroit.Text = "lcFrame2DemarrageCoteDroit"
        Me.lcFrame2DemarrageCoteDroit.TextSize = New System.Drawing.Size(0, 0)
        Me.lcFrame2DemarrageCoteDroit.TextToControlDistance = 0
        Me.lcFrame2DemarrageCoteDroit.TextVisible = False
        '
        'lcFrame2DemarrageCoteGaucheLogos
        '
        Me.lcFrame2DemarrageCoteGaucheLogos.Control = Me.pcFrame2DemarrageCoteGaucheLogos
        Me.lcFrame2DemarrageCoteGaucheLogos.CustomizationFormText = "lcFrame2DemarrageCoteGaucheLogos"
        Me.lcFrame2DemarrageCoteGaucheLogos.Location = New System.Drawing.Point(0, 0)
        Me.lcFrame2DemarrageCoteGaucheLogos.MaxSize = New System.Drawing.Size(153, 0)
        Me.lcFrame2DemarrageCoteGaucheLogos.MinSize = New System.Drawing.Size(153, 31)
        Me.lcFrame2DemarrageCoteGaucheLogos.Name = "lcFrame2DemarrageCoteGaucheLogos"
        Me.lcFrame2DemarrageCoteGaucheLogos.Size = New System.Drawing.Size(153, 593)
        Me.lcFrame2DemarrageCoteGaucheLogos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcFrame2DemarrageCoteGaucheLogos.Text = "lcFrame2DemarrageCoteGaucheLogos"
        Me.lcFrame2DemarrageCoteGaucheLogos.TextSize = New System.Drawing.Size(0, 0)
        Me.lcFrame2DemarrageCoteGaucheLogos.TextToControlDistance = 0
        Me.lcFrame2DemarrageCoteGaucheLogos.TextVisible = False
        '
        'ssFrame2Demarrage
        '
        Me.ssFrame2Demarrage.CustomizationFormText = "ssFrame2Demarrage"
        Me.ssFrame2Demarrage.Location = New System.Drawing.Point(153, 0)
        Me.ssFrame2Demarrage.Name = "ssFrame2Demarrage"
        Me.ssFrame2Demarrage.Size = New System.Drawing.Size(2, 593)
        Me.ssFrame2Demarrage.Text = "ssFrame2Demarrage"
        '
        'kpFrame2_11
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_11, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_11.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_11.Flags = 65534
        Me.kpFrame2_11.LastVisibleSet = True
        Me.kpFrame2_11.Margin = New System.Windows.Forms.Padding(0)
        Me.kpFrame2_11.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_11.Name = "kpFrame2_11"
        Me.kpFrame2_11.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_11.Text = "Portefeuille - En attente"
        Me.kpFrame2_11.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_11.UniqueName = "D702A699F8474823D702A699F8474823"
        '
        'kpFrame2_12
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_12, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_12.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_12.Flags = 65534
        Me.kpFrame2_12.LastVisibleSet = True
        Me.kpFrame2_12.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_12.Name = "kpFrame2_12"
        Me.kpFrame2_12.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_12.Text = "Portefeuille - Clients"
        Me.kpFrame2_12.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_12.UniqueName = "A056E97CD9774C48A056E97CD9774C48"
        '
        'kpFrame2_15
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame2_15, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame2_15.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame2_15.Flags = 65534
        Me.kpFrame2_15.LastVisibleSet = True
        Me.kpFrame2_15.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame2_15.Name = "kpFrame2_15"
        Me.kpFrame2_15.Size = New System.Drawing.Size(1043, 593)
        Me.kpFrame2_15.Text = "Portefeuille - Gestion risque client"
        Me.kpFrame2_15.ToolTipTitle = "Page ToolTip"
        Me.kpFrame2_15.UniqueName = "48CF418C8B544BE548CF418C8B544BE5"

    End Sub

End Class
