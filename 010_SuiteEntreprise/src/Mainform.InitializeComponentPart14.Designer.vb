Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Dim SuperToolTip117 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem119 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip121 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip122 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem143 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim AlertButton4 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton
        Me.barStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiStatusBarDate), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.beiStatusBarTurboRating, "", True, True, True, 112), New DevExpress.XtraBars.LinkPersistInfo(Me.beiStatusBarTss_LinkerRefresh, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.beiStatusBarTSS_LINKER, "", False, True, True, 26), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiStatusBarInformations), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiStatusBarProfil), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiStatusBarNBConnectes)})
        '
        'barStatusBar
        '
        Me.barStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.barStatusBar.OptionsBar.DisableCustomization = True
        Me.barStatusBar.OptionsBar.DrawDragBorder = False
        Me.barStatusBar.OptionsBar.UseWholeRow = True
        Me.barStatusBar.Text = "Status bar"
        '
        'bsiStatusBarDate
        '
        Me.bsiStatusBarDate.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.bsiStatusBarDate.CategoryGuid = New System.Guid("eb79e73f-3773-4fbc-b91e-fa0911ba7c76")
        Me.bsiStatusBarDate.Id = 15
        Me.bsiStatusBarDate.Name = "bsiStatusBarDate"
        Me.bsiStatusBarDate.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'beiStatusBarTurboRating
        '
        Me.beiStatusBarTurboRating.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.beiStatusBarTurboRating.CanOpenEdit = False
        Me.beiStatusBarTurboRating.Caption = "Ellisphere"
        Me.beiStatusBarTurboRating.CategoryGuid = New System.Guid("eb79e73f-3773-4fbc-b91e-fa0911ba7c76")
        Me.beiStatusBarTurboRating.Edit = Me.ripgStatusBarTurboRatingProgress
        Me.beiStatusBarTurboRating.EditValue = 0
        Me.beiStatusBarTurboRating.Id = 605
        Me.beiStatusBarTurboRating.Name = "beiStatusBarTurboRating"
        Me.beiStatusBarTurboRating.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        ToolTipTitleItem119.Appearance.Options.UseImage = True
        ToolTipTitleItem119.Text = "Synchro Ellisphere"
        SuperToolTip117.Items.Add(ToolTipTitleItem119)
        Me.beiStatusBarTurboRating.SuperTip = SuperToolTip117
        Me.beiStatusBarTurboRating.Width = 80
        '
        'ripgStatusBarTurboRatingProgress
        '
        Me.ripgStatusBarTurboRatingProgress.EndColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ripgStatusBarTurboRatingProgress.Name = "ripgStatusBarTurboRatingProgress"
        Me.ripgStatusBarTurboRatingProgress.ReadOnly = True
        Me.ripgStatusBarTurboRatingProgress.ShowTitle = True
        Me.ripgStatusBarTurboRatingProgress.Step = 1
        '
        'beiStatusBarTss_LinkerRefresh
        '
        Me.beiStatusBarTss_LinkerRefresh.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.beiStatusBarTss_LinkerRefresh.Glyph = My.Resources.Resources.refresh___16px
        Me.beiStatusBarTss_LinkerRefresh.Id = 633
        Me.beiStatusBarTss_LinkerRefresh.Name = "beiStatusBarTss_LinkerRefresh"
        ToolTipItem19.Text = "Dernière synchronisaton"
        SuperToolTip18.Items.Add(ToolTipItem19)
        Me.beiStatusBarTss_LinkerRefresh.SuperTip = SuperToolTip18
        Me.beiStatusBarTss_LinkerRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'beiStatusBarTSS_LINKER
        '
        Me.beiStatusBarTSS_LINKER.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.beiStatusBarTSS_LINKER.Appearance.Font = New System.Drawing.Font("Tahoma", 5.0!)
        Me.beiStatusBarTSS_LINKER.Appearance.Options.UseFont = True
        Me.beiStatusBarTSS_LINKER.CanOpenEdit = False
        Me.beiStatusBarTSS_LINKER.Edit = Me.RepositoryItemMarqueeProgressBar2
        Me.beiStatusBarTSS_LINKER.Id = 630
        Me.beiStatusBarTSS_LINKER.Name = "beiStatusBarTSS_LINKER"
        Me.beiStatusBarTSS_LINKER.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        ToolTipItem21.Text = "Suite Mobile est en cours"
        SuperToolTip20.Items.Add(ToolTipItem21)
        Me.beiStatusBarTSS_LINKER.SuperTip = SuperToolTip20
        '
        'bsiStatusBarInformations
        '
        Me.bsiStatusBarInformations.Appearance.Options.UseFont = True
        Me.bsiStatusBarInformations.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.bsiStatusBarInformations.CategoryGuid = New System.Guid("eb79e73f-3773-4fbc-b91e-fa0911ba7c76")
        Me.bsiStatusBarInformations.Id = 606
        Me.bsiStatusBarInformations.Name = "bsiStatusBarInformations"
        Me.bsiStatusBarInformations.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.bsiStatusBarInformations.TextAlignment = System.Drawing.StringAlignment.Center
        Me.bsiStatusBarInformations.Width = 32
        '
        'bsiStatusBarProfil
        '
        Me.bsiStatusBarProfil.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiStatusBarProfil.Caption = " : N.C"
        Me.bsiStatusBarProfil.CategoryGuid = New System.Guid("eb79e73f-3773-4fbc-b91e-fa0911ba7c76")
        Me.bsiStatusBarProfil.Glyph = CType(resources.GetObject("bsiStatusBarProfil.Glyph"), System.Drawing.Image)
        Me.bsiStatusBarProfil.Id = 16
        Me.bsiStatusBarProfil.Name = "bsiStatusBarProfil"
        Me.bsiStatusBarProfil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem32.Appearance.Image = My.Resources.Resources.user1_information
        ToolTipTitleItem32.Appearance.Options.UseImage = True
        ToolTipTitleItem32.Image = My.Resources.Resources.user1_information
        ToolTipTitleItem32.Text = "Nom du profil Suite Entreprise actuellement connecté"
        SuperToolTip121.Items.Add(ToolTipTitleItem32)
        Me.bsiStatusBarProfil.SuperTip = SuperToolTip121
        Me.bsiStatusBarProfil.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiStatusBarNBConnectes
        '
        Me.bsiStatusBarNBConnectes.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiStatusBarNBConnectes.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.bsiStatusBarNBConnectes.Caption = "NB connecté"
        Me.bsiStatusBarNBConnectes.CategoryGuid = New System.Guid("eb79e73f-3773-4fbc-b91e-fa0911ba7c76")
        Me.bsiStatusBarNBConnectes.Glyph = CType(resources.GetObject("bsiStatusBarNBConnectes.Glyph"), System.Drawing.Image)
        Me.bsiStatusBarNBConnectes.Id = 39
        Me.bsiStatusBarNBConnectes.Name = "bsiStatusBarNBConnectes"
        Me.bsiStatusBarNBConnectes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem143.Appearance.Image = My.Resources.Resources.users2
        ToolTipTitleItem143.Appearance.Options.UseImage = True
        ToolTipTitleItem143.Image = My.Resources.Resources.users2
        ToolTipTitleItem143.Text = "Nombre de connectés aux bases de données Suite Entreprise inconnu"
        SuperToolTip122.Items.Add(ToolTipTitleItem143)
        Me.bsiStatusBarNBConnectes.SuperTip = SuperToolTip122
        Me.bsiStatusBarNBConnectes.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PaintStyleName = "Skin"
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        '
        'barDockControlTop
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.barDockControlTop, DevExpress.Utils.DefaultBoolean.[Default])
        '
        'barDockControlBottom
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.barDockControlBottom, DevExpress.Utils.DefaultBoolean.[Default])
        '
        'barDockControlLeft
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.barDockControlLeft, DevExpress.Utils.DefaultBoolean.[Default])
        '
        'barDockControlRight
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.barDockControlRight, DevExpress.Utils.DefaultBoolean.[Default])
        '
        'bbiBarreOutilPrincipaleEuroprelevement
        '
        Me.bbiBarreOutilPrincipaleEuroprelevement.Caption = "Prélèvement SEPA"
        Me.bbiBarreOutilPrincipaleEuroprelevement.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiBarreOutilPrincipaleEuroprelevement.Glyph = CType(resources.GetObject("bbiBarreOutilPrincipaleEuroprelevement.Glyph"), System.Drawing.Image)
        Me.bbiBarreOutilPrincipaleEuroprelevement.GlyphDisabled = CType(resources.GetObject("bbiBarreOutilPrincipaleEuroprelevement.GlyphDisabled"), System.Drawing.Image)
        Me.bbiBarreOutilPrincipaleEuroprelevement.Id = 136
        Me.bbiBarreOutilPrincipaleEuroprelevement.LargeGlyph = CType(resources.GetObject("bbiBarreOutilPrincipaleEuroprelevement.LargeGlyph"), System.Drawing.Image)
        Me.bbiBarreOutilPrincipaleEuroprelevement.LargeGlyphDisabled = CType(resources.GetObject("bbiBarreOutilPrincipaleEuroprelevement.LargeGlyphDisabled"), System.Drawing.Image)
        Me.bbiBarreOutilPrincipaleEuroprelevement.Name = "bbiBarreOutilPrincipaleEuroprelevement"
        Me.bbiBarreOutilPrincipaleEuroprelevement.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbiMainMenuUtilitairesIntegrerLesEcrituresComptables
        '
        Me.bbiMainMenuUtilitairesIntegrerLesEcrituresComptables.Caption = "Intégrer les écritures comptables"
        Me.bbiMainMenuUtilitairesIntegrerLesEcrituresComptables.Id = 625
        Me.bbiMainMenuUtilitairesIntegrerLesEcrituresComptables.Name = "bbiMainMenuUtilitairesIntegrerLesEcrituresComptables"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"Société test", "Turbo", "guideo", "blizard"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'bbiBarreOutilPrincipaleApercuListeTous
        '
        Me.bbiBarreOutilPrincipaleApercuListeTous.Caption = "Tous"
        Me.bbiBarreOutilPrincipaleApercuListeTous.Id = 50
        Me.bbiBarreOutilPrincipaleApercuListeTous.Name = "bbiBarreOutilPrincipaleApercuListeTous"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Aide"
        Me.BarButtonItem15.Id = 52
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'bbiBarreOutilPrincipaleApercuListeElementSelectionne
        '
        Me.bbiBarreOutilPrincipaleApercuListeElementSelectionne.Caption = "Élément sélectionné"
        Me.bbiBarreOutilPrincipaleApercuListeElementSelectionne.Id = 67
        Me.bbiBarreOutilPrincipaleApercuListeElementSelectionne.Name = "bbiBarreOutilPrincipaleApercuListeElementSelectionne"
        '
        'bbiBarreOutilPrincipaleImprimerListeTous
        '
        Me.bbiBarreOutilPrincipaleImprimerListeTous.Caption = "Tous"
        Me.bbiBarreOutilPrincipaleImprimerListeTous.Id = 68
        Me.bbiBarreOutilPrincipaleImprimerListeTous.Name = "bbiBarreOutilPrincipaleImprimerListeTous"
        '
        'bbiBarreOutilPrincipaleImprimerListeElementSelectionne
        '
        Me.bbiBarreOutilPrincipaleImprimerListeElementSelectionne.Caption = "Élément sélectionné"
        Me.bbiBarreOutilPrincipaleImprimerListeElementSelectionne.Id = 69
        Me.bbiBarreOutilPrincipaleImprimerListeElementSelectionne.Name = "bbiBarreOutilPrincipaleImprimerListeElementSelectionne"
        '
        'bciBarreOutilPrincipaleApercuListeTous
        '
        Me.bciBarreOutilPrincipaleApercuListeTous.Caption = "Tous"
        Me.bciBarreOutilPrincipaleApercuListeTous.Id = 95
        Me.bciBarreOutilPrincipaleApercuListeTous.Name = "bciBarreOutilPrincipaleApercuListeTous"
        '
        'bciBarreOutilPrincipaleApercuListeElementSelectionne
        '
        Me.bciBarreOutilPrincipaleApercuListeElementSelectionne.Caption = "Élément sélectionné"
        Me.bciBarreOutilPrincipaleApercuListeElementSelectionne.Id = 96
        Me.bciBarreOutilPrincipaleApercuListeElementSelectionne.Name = "bciBarreOutilPrincipaleApercuListeElementSelectionne"
        '
        'bciBarreOutilPrincipaleImprimerListeTous
        '
        Me.bciBarreOutilPrincipaleImprimerListeTous.Caption = "Tous"
        Me.bciBarreOutilPrincipaleImprimerListeTous.Id = 97
        Me.bciBarreOutilPrincipaleImprimerListeTous.Name = "bciBarreOutilPrincipaleImprimerListeTous"
        '
        'bciBarreOutilPrincipaleImprimerListeElementSelectionne
        '
        Me.bciBarreOutilPrincipaleImprimerListeElementSelectionne.Caption = "Élément sélectionné"
        Me.bciBarreOutilPrincipaleImprimerListeElementSelectionne.Id = 98
        Me.bciBarreOutilPrincipaleImprimerListeElementSelectionne.Name = "bciBarreOutilPrincipaleImprimerListeElementSelectionne"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Supprimer"
        Me.BarButtonItem1.Id = 110
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'bbiBarreOutilPrincipaleSupprimerClientListeClient
        '
        Me.bbiBarreOutilPrincipaleSupprimerClientListeClient.Caption = "Client"
        Me.bbiBarreOutilPrincipaleSupprimerClientListeClient.Id = 112
        Me.bbiBarreOutilPrincipaleSupprimerClientListeClient.Name = "bbiBarreOutilPrincipaleSupprimerClientListeClient"
        '
        'bbiBarreOutilPrincipaleSupprimerClientListeCompteClient
        '
        Me.bbiBarreOutilPrincipaleSupprimerClientListeCompteClient.Caption = "Compte client"
        Me.bbiBarreOutilPrincipaleSupprimerClientListeCompteClient.Id = 113
        Me.bbiBarreOutilPrincipaleSupprimerClientListeCompteClient.Name = "bbiBarreOutilPrincipaleSupprimerClientListeCompteClient"
        '
        'bbiBarreOutilPrincipaleSupprimerBenefListeBenef
        '
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeBenef.Caption = "Bénéficiaire"
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeBenef.Id = 116
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeBenef.Name = "bbiBarreOutilPrincipaleSupprimerBenefListeBenef"
        '
        'bbiBarreOutilPrincipaleSupprimerBenefListeCompteBenef
        '
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeCompteBenef.Caption = "Compte bénéficiaire"
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeCompteBenef.Id = 117
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeCompteBenef.Name = "bbiBarreOutilPrincipaleSupprimerBenefListeCompteBenef"
        '
        'bbiBarreOutilPrincipaleSupprDestListeDest
        '
        Me.bbiBarreOutilPrincipaleSupprDestListeDest.Caption = "Destinataire"
        Me.bbiBarreOutilPrincipaleSupprDestListeDest.Id = 129
        Me.bbiBarreOutilPrincipaleSupprDestListeDest.Name = "bbiBarreOutilPrincipaleSupprDestListeDest"
        '
        'bbiBarreOutilPrincipaleSupprDestListeCompteDest
        '
        Me.bbiBarreOutilPrincipaleSupprDestListeCompteDest.Caption = "Compte destinataire"
        Me.bbiBarreOutilPrincipaleSupprDestListeCompteDest.Id = 130
        Me.bbiBarreOutilPrincipaleSupprDestListeCompteDest.Name = "bbiBarreOutilPrincipaleSupprDestListeCompteDest"
        '
        'DefaultToolTipController1
        '
        Me.DefaultToolTipController1.DefaultController.AutoPopDelay = 10000
        Me.DefaultToolTipController1.DefaultController.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'NavBarGroupControlContainer2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(1265, 119)
        Me.NavBarGroupControlContainer2.TabIndex = 0
        '
        'cmsGCFrame3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.cmsGCFrame3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.cmsGCFrame3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmsGCFrame3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGCFrame3SupprimerCetteRemise, Me.tsmiGCFrame3AjouterEcriturePrev, Me.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture, Me.tsmiGCFrame3ModifierCetteEcriture, Me.tsmiGCFrame3SupprimerCetteEcriture})
        Me.cmsGCFrame3.Name = "cmsGCFrame3"
        Me.cmsGCFrame3.Size = New System.Drawing.Size(380, 114)
        '
        'tsmiGCFrame3SupprimerCetteRemise
        '
        Me.tsmiGCFrame3SupprimerCetteRemise.Image = My.Resources.Resources.delete2
        Me.tsmiGCFrame3SupprimerCetteRemise.Name = "tsmiGCFrame3SupprimerCetteRemise"
        Me.tsmiGCFrame3SupprimerCetteRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame3SupprimerCetteRemise.Text = "Supprimer cette remise"
        Me.tsmiGCFrame3SupprimerCetteRemise.ToolTipText = "Cliquer ici pour supprimer la remise sélectionnée"
        '
        'tsmiGCFrame3AjouterEcriturePrev
        '
        Me.tsmiGCFrame3AjouterEcriturePrev.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame3AjouterEcriturePrev.Name = "tsmiGCFrame3AjouterEcriturePrev"
        Me.tsmiGCFrame3AjouterEcriturePrev.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame3AjouterEcriturePrev.Text = "Ajouter une écriture prévisionnelle"
        '
        'tsmiGCFrame3AjouterEcriturePrevDepuisEcriture
        '
        Me.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Name = "tsmiGCFrame3AjouterEcriturePrevDepuisEcriture"
        Me.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Text = "Ajouter une écriture prévisionnelle basée sur cette écriture"
        '
        'tsmiGCFrame3ModifierCetteEcriture
        '
        Me.tsmiGCFrame3ModifierCetteEcriture.Image = My.Resources.Resources.window_edit
        Me.tsmiGCFrame3ModifierCetteEcriture.Name = "tsmiGCFrame3ModifierCetteEcriture"
        Me.tsmiGCFrame3ModifierCetteEcriture.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame3ModifierCetteEcriture.Text = "Modifier cette écriture"
        '
        'tsmiGCFrame3SupprimerCetteEcriture
        '
        Me.tsmiGCFrame3SupprimerCetteEcriture.Image = My.Resources.Resources.delete2
        Me.tsmiGCFrame3SupprimerCetteEcriture.Name = "tsmiGCFrame3SupprimerCetteEcriture"
        Me.tsmiGCFrame3SupprimerCetteEcriture.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame3SupprimerCetteEcriture.Text = "Supprimer cette écriture"
        '
        'KryptonPage1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.KryptonPage1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.KryptonPage1.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.KryptonPage1.Flags = 65534
        Me.KryptonPage1.LastVisibleSet = True
        Me.KryptonPage1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage1.Name = "KryptonPage1"
        Me.KryptonPage1.Size = New System.Drawing.Size(100, 100)
        Me.KryptonPage1.Text = "KryptonPage1"
        Me.KryptonPage1.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage1.UniqueName = "04C4399C25AA42B3859BED949E8AB1C7"
        '
        'SELSOC
        '
        Me.SELSOC.Caption = "Société"
        Me.SELSOC.ControlContainer = Me.NavBarGroupControlContainer2
        Me.SELSOC.Expanded = True
        Me.SELSOC.GroupClientHeight = 80
        Me.SELSOC.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.SELSOC.Name = "SELSOC"
        Me.SELSOC.NavigationPaneVisible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\Suite_Entreprise.c" & _
            "hm"
        '
        'bgwCofaceRatingSychroGlobale
        '
        Me.bgwCofaceRatingSychroGlobale.WorkerReportsProgress = True
        Me.bgwCofaceRatingSychroGlobale.WorkerSupportsCancellation = True
        '
        'bgwCofaceRatingSynchroUnitaire
        '
        Me.bgwCofaceRatingSynchroUnitaire.WorkerReportsProgress = True
        Me.bgwCofaceRatingSynchroUnitaire.WorkerSupportsCancellation = True
        '
        'bgwUpdateDevise
        '
        Me.bgwUpdateDevise.WorkerSupportsCancellation = True
        '
        'AlertButton4
        '
        AlertButton4.Image = My.Resources.Resources.disk_blue
        AlertButton4.ImageDown = My.Resources.Resources.disk_blue
        AlertButton4.Name = "alertButton1"
        Me.acDemarrageSauvegarde.Buttons.Add(AlertButton4)
        '
        'acNouvelleValidation
        '
        Me.acNouvelleValidation.AutoFormDelay = 30000
        '
        'acSynchronisationProfilsXML
        '
        Me.acSynchronisationProfilsXML.AutoFormDelay = 15000
        '
        'acProblemeValnotra
        '
        Me.acProblemeValnotra.AutoFormDelay = 15000
        '
        'acNouvelleTransmission
        '
        Me.acNouvelleTransmission.AutoFormDelay = 2147483647
        '
        'acMiseAJourDroit
        '
        Me.acMiseAJourDroit.AutoFormDelay = 15000
        '
        'acActionAutoEnCours
        '
        Me.acActionAutoEnCours.AutoFormDelay = 2147483647
        '
        'acTransmissionEchouee
        '
        Me.acTransmissionEchouee.AutoFormDelay = 2147483647
        '
        'bgwEllisphereSynchroGlobale
        '
        Me.bgwEllisphereSynchroGlobale.WorkerReportsProgress = True
        Me.bgwEllisphereSynchroGlobale.WorkerSupportsCancellation = True
        '
        'Mainform
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me, DevExpress.Utils.DefaultBoolean.[Default])
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1249, 825)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "Mainform"
        Me.Text = "TURBO Suite Entreprise v2"
        CType(Me.RepositoryItemMarqueeProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icGrilles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.nbcModulesFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nbcModulesFrame1.ResumeLayout(False)
        Me.nbgccPageDeDemarrage.ResumeLayout(False)
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nbcSocieteFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nbcSocieteFrame1.ResumeLayout(False)
        Me.nbgccSociete.ResumeLayout(False)
        CType(Me.lcFrame1ComboSoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcFrame1ComboSoc.ResumeLayout(False)
        Me.PanelFrame1ComboSoc.ResumeLayout(False)
        CType(Me.kcbFrame1ToutesSocietes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kcbFrame1Societes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFrame1ComboSoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espFrame1ComboSoc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espFrame1ComboSoc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcikcbFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.knFrame2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.knFrame2.ResumeLayout(False)
        CType(Me.kpFrame2_9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kpFrame2_9.ResumeLayout(False)
        CType(Me.PanelFrame2Demarrage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFrame2Demarrage.ResumeLayout(False)
        CType(Me.lcFrame2Demarrage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcFrame2Demarrage.ResumeLayout(False)
        CType(Me.nbcFrame2Demarrage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nbcFrame2Demarrage.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.lcFrame2DemarrageSuiteEntreprise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcFrame2DemarrageSuiteEntreprise.ResumeLayout(False)
        CType(Me.hleFrame2DemarrageLienDetailMAJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meFrame2DemarrageSuiteEntreprise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFrame2DemarrageSuiteEntreprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.lcFrame2DemarrageSauvegarde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcFrame2DemarrageSauvegarde.ResumeLayout(False)
        CType(Me.meFrame2DemarrageSauvegarde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFrame2DemarrageSauvegarde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiFrame2DemarrageSauvegarde1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageSauvegardeMemoEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        CType(Me.lcFrame2DemarrageMessagesBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcFrame2DemarrageMessagesBanque.ResumeLayout(False)
        CType(Me.lcgFrame2DemarrageMessagesBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageMessagesBanqueRTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        CType(Me.lcFrame2DemarrageIntervention, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcFrame2DemarrageIntervention.ResumeLayout(False)
        CType(Me.meFrame2DemarrageIntervention.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFrame2DemarrageIntervention, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiFrame2DemarrageIntervention1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageInterventionMemoEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer6.ResumeLayout(False)
        CType(Me.lcFrame2DemarrageServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFrame2DemarrageServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliFrame2DemarrageServicesTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiFrame2DemarrageServices1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer7.ResumeLayout(False)
        CType(Me.lcFrame2DemarrageContacterBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcFrame2DemarrageContacterBanque.ResumeLayout(False)
        CType(Me.hleFrame2DemarrageContacterBanqueEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFrame2DemarrageContacterBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageContacterBanqueTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageContacterBanqueNomBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageContacterBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrame2DemarrageContacterBanqueEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcFrame2DemarrageCoteGaucheLogos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcFrame2DemarrageCoteGaucheLogos.ResumeLayout(False)
        CType(Me.pbFrame2DemarrageLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFrame2DemarrageLogoBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFrame2Demarrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcFrame2DemarrageCoteDroit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcFrame2DemarrageCoteGaucheLogos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssFrame2Demarrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_RFT8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SCT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SCT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SCT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SCT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SCT5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SCT6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SCT7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SDD9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_PARAPH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_PARAPH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_TRESORAPPRO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_TRESOGROUPECOMPTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_TRESOVIREQUI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_TRESOHISTOVIREQUI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_TRESOPLACEMENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_TRESOHISTOPLACEMENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_B2B9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpFrame2_SMR9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelRecherche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRecherche.ResumeLayout(False)
        CType(Me.knSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.knSearch.ResumeLayout(False)
        CType(Me.kpSearch_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_RFT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_RFT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpSearch_41, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
