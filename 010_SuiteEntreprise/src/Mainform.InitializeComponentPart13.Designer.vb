Imports System.ComponentModel

Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        '
        'bbiMainMenuFichiersConfigurationDImpression
        '
        Me.bbiMainMenuFichiersConfigurationDImpression.Glyph = CType(resources.GetObject("bbiMainMenuFichiersConfigurationDImpression.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersConfigurationDImpression.Id = 65
        Me.bbiMainMenuFichiersConfigurationDImpression.LargeGlyph = CType(resources.GetObject("bbiMainMenuFichiersConfigurationDImpression.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersConfigurationDImpression.Name = "bbiMainMenuFichiersConfigurationDImpression"
        ToolTipTitleItem7.Appearance.Image = My.Resources.Resources.printer
        ToolTipTitleItem7.Appearance.Options.UseImage = True
        ToolTipTitleItem7.Image = My.Resources.Resources.printer
        ToolTipTitleItem7.Text = "Configuration d'impression"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Accéder à la configuration de vos impressions effectuées avec la Suite Entrepris" & _
            "e."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.bbiMainMenuFichiersConfigurationDImpression.SuperTip = SuperToolTip7
        '
        'bbiMainMenuFichiersQuitter
        '
        Me.bbiMainMenuFichiersQuitter.Caption = "Quitter"
        Me.bbiMainMenuFichiersQuitter.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersQuitter.Id = 66
        Me.bbiMainMenuFichiersQuitter.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4))
        Me.bbiMainMenuFichiersQuitter.Name = "bbiMainMenuFichiersQuitter"
        '
        'bsiMainMenuParametrages
        '
        Me.bsiMainMenuParametrages.Caption = "Paramétrage"
        Me.bsiMainMenuParametrages.CategoryGuid = New System.Guid("826c6393-3d3c-4383-a8ff-e11b123e02ca")
        Me.bsiMainMenuParametrages.Id = 6
        Me.bsiMainMenuParametrages.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametragesSociete), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametragesParametrageGeneral), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametragesParametrageCommunication), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametragesGestionCertificatsEBICS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametragesConfigurationInternet), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametragesCoursDeDevises), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiParametrageTresorerie), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiParametrageSmartphones), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiParametrageParapheur)})
        Me.bsiMainMenuParametrages.Name = "bsiMainMenuParametrages"
        '
        'bbiMainMenuParametragesSociete
        '
        Me.bbiMainMenuParametragesSociete.Caption = "Société et Comptes Bancaires"
        Me.bbiMainMenuParametragesSociete.CategoryGuid = New System.Guid("826c6393-3d3c-4383-a8ff-e11b123e02ca")
        Me.bbiMainMenuParametragesSociete.Glyph = My.Resources.Resources.factory
        Me.bbiMainMenuParametragesSociete.Id = 63
        Me.bbiMainMenuParametragesSociete.LargeGlyph = My.Resources.Resources.factory_24_24
        Me.bbiMainMenuParametragesSociete.Name = "bbiMainMenuParametragesSociete"
        ToolTipTitleItem8.Appearance.Image = My.Resources.Resources.factory
        ToolTipTitleItem8.Appearance.Options.UseImage = True
        ToolTipTitleItem8.Image = My.Resources.Resources.factory
        ToolTipTitleItem8.Text = "Module société"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Accèder au module société et paramètrer vos sociétés émettrices et comptes bancai" & _
            "res associés."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.bbiMainMenuParametragesSociete.SuperTip = SuperToolTip8
        '
        'bbiMainMenuParametragesParametrageGeneral
        '
        Me.bbiMainMenuParametragesParametrageGeneral.Caption = "Paramétrage général"
        Me.bbiMainMenuParametragesParametrageGeneral.CategoryGuid = New System.Guid("826c6393-3d3c-4383-a8ff-e11b123e02ca")
        Me.bbiMainMenuParametragesParametrageGeneral.Glyph = CType(resources.GetObject("bbiMainMenuParametragesParametrageGeneral.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesParametrageGeneral.Id = 71
        Me.bbiMainMenuParametragesParametrageGeneral.LargeGlyph = CType(resources.GetObject("bbiMainMenuParametragesParametrageGeneral.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesParametrageGeneral.LargeGlyphDisabled = CType(resources.GetObject("bbiMainMenuParametragesParametrageGeneral.LargeGlyphDisabled"), System.Drawing.Image)
        Me.bbiMainMenuParametragesParametrageGeneral.Name = "bbiMainMenuParametragesParametrageGeneral"
        ToolTipTitleItem9.Appearance.Image = My.Resources.Resources.preferences
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = My.Resources.Resources.preferences
        ToolTipTitleItem9.Text = "Paramétrage général"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Le paramètrage général vous permet de régler nombre de fonctionnées présentes dan" & _
            "s votre plateforme de gestion flux Suite Entreprise."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.bbiMainMenuParametragesParametrageGeneral.SuperTip = SuperToolTip9
        '
        'bbiMainMenuParametragesParametrageCommunication
        '
        Me.bbiMainMenuParametragesParametrageCommunication.Caption = "Paramétrage Communication"
        Me.bbiMainMenuParametragesParametrageCommunication.CategoryGuid = New System.Guid("826c6393-3d3c-4383-a8ff-e11b123e02ca")
        Me.bbiMainMenuParametragesParametrageCommunication.Glyph = CType(resources.GetObject("bbiMainMenuParametragesParametrageCommunication.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesParametrageCommunication.Id = 72
        Me.bbiMainMenuParametragesParametrageCommunication.LargeGlyph = CType(resources.GetObject("bbiMainMenuParametragesParametrageCommunication.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesParametrageCommunication.LargeGlyphDisabled = CType(resources.GetObject("bbiMainMenuParametragesParametrageCommunication.LargeGlyphDisabled"), System.Drawing.Image)
        Me.bbiMainMenuParametragesParametrageCommunication.Name = "bbiMainMenuParametragesParametrageCommunication"
        ToolTipTitleItem10.Appearance.Image = My.Resources.Resources.earth_connection
        ToolTipTitleItem10.Appearance.Options.UseImage = True
        ToolTipTitleItem10.Image = My.Resources.Resources.earth_connection
        ToolTipTitleItem10.Text = "Paramètrage de la communication"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Paramètrer le moyen de communication utilisé pour échanger avec vos banques."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.bbiMainMenuParametragesParametrageCommunication.SuperTip = SuperToolTip10
        '
        'bbiMainMenuParametragesGestionCertificatsEBICS
        '
        Me.bbiMainMenuParametragesGestionCertificatsEBICS.Caption = "Gestion des certificats EBICS old"
        Me.bbiMainMenuParametragesGestionCertificatsEBICS.Glyph = My.Resources.Resources.certificate
        Me.bbiMainMenuParametragesGestionCertificatsEBICS.Id = 610
        Me.bbiMainMenuParametragesGestionCertificatsEBICS.LargeGlyph = My.Resources.Resources.certificate
        Me.bbiMainMenuParametragesGestionCertificatsEBICS.Name = "bbiMainMenuParametragesGestionCertificatsEBICS"
        Me.bbiMainMenuParametragesGestionCertificatsEBICS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Gestion des certificats EBICS"
        Me.BarSubItem1.Glyph = My.Resources.Resources.certificate
        Me.BarSubItem1.Id = 636
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.bbiMainMenuRenewCertLog, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuRenewCertMat), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametrageEBICSavance)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'bbiMainMenuRenewCertLog
        '
        Me.bbiMainMenuRenewCertLog.Caption = "Renouvellement des certificats logiciels"
        Me.bbiMainMenuRenewCertLog.Glyph = CType(resources.GetObject("bbiMainMenuRenewCertLog.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuRenewCertLog.Id = 637
        Me.bbiMainMenuRenewCertLog.Name = "bbiMainMenuRenewCertLog"
        '
        'bbiMainMenuRenewCertMat
        '
        Me.bbiMainMenuRenewCertMat.Caption = "Renouvellement des certificats materiels"
        Me.bbiMainMenuRenewCertMat.Glyph = CType(resources.GetObject("bbiMainMenuRenewCertMat.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuRenewCertMat.Id = 638
        Me.bbiMainMenuRenewCertMat.Name = "bbiMainMenuRenewCertMat"
        '
        'bbiMainMenuParametrageEBICSavance
        '
        Me.bbiMainMenuParametrageEBICSavance.Caption = "Paramétrage EBICS avancé"
        Me.bbiMainMenuParametrageEBICSavance.Glyph = CType(resources.GetObject("bbiMainMenuParametrageEBICSavance.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuParametrageEBICSavance.Id = 639
        Me.bbiMainMenuParametrageEBICSavance.Name = "bbiMainMenuParametrageEBICSavance"
        '
        'bbiMainMenuParametragesConfigurationInternet
        '
        Me.bbiMainMenuParametragesConfigurationInternet.Caption = "Configuration Internet"
        Me.bbiMainMenuParametragesConfigurationInternet.CategoryGuid = New System.Guid("826c6393-3d3c-4383-a8ff-e11b123e02ca")
        Me.bbiMainMenuParametragesConfigurationInternet.Glyph = CType(resources.GetObject("bbiMainMenuParametragesConfigurationInternet.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesConfigurationInternet.Id = 73
        Me.bbiMainMenuParametragesConfigurationInternet.LargeGlyph = CType(resources.GetObject("bbiMainMenuParametragesConfigurationInternet.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesConfigurationInternet.LargeGlyphDisabled = CType(resources.GetObject("bbiMainMenuParametragesConfigurationInternet.LargeGlyphDisabled"), System.Drawing.Image)
        Me.bbiMainMenuParametragesConfigurationInternet.Name = "bbiMainMenuParametragesConfigurationInternet"
        ToolTipTitleItem11.Appearance.Image = My.Resources.Resources.modem_earth
        ToolTipTitleItem11.Appearance.Options.UseImage = True
        ToolTipTitleItem11.Image = My.Resources.Resources.modem_earth
        ToolTipTitleItem11.Text = "Configuration Internet"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Configurer la Suite Entreprise pour qu'elle puisse accèder à internet depuis votr" & _
            "e réseau entreprise."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.bbiMainMenuParametragesConfigurationInternet.SuperTip = SuperToolTip11
        '
        'bbiMainMenuParametragesCoursDeDevises
        '
        Me.bbiMainMenuParametragesCoursDeDevises.Caption = "Cours de devises"
        Me.bbiMainMenuParametragesCoursDeDevises.CategoryGuid = New System.Guid("826c6393-3d3c-4383-a8ff-e11b123e02ca")
        Me.bbiMainMenuParametragesCoursDeDevises.Glyph = CType(resources.GetObject("bbiMainMenuParametragesCoursDeDevises.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesCoursDeDevises.Id = 74
        Me.bbiMainMenuParametragesCoursDeDevises.LargeGlyph = CType(resources.GetObject("bbiMainMenuParametragesCoursDeDevises.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuParametragesCoursDeDevises.LargeGlyphDisabled = CType(resources.GetObject("bbiMainMenuParametragesCoursDeDevises.LargeGlyphDisabled"), System.Drawing.Image)
        Me.bbiMainMenuParametragesCoursDeDevises.Name = "bbiMainMenuParametragesCoursDeDevises"
        ToolTipTitleItem12.Appearance.Image = My.Resources.Resources.currency_dollar
        ToolTipTitleItem12.Appearance.Options.UseImage = True
        ToolTipTitleItem12.Image = My.Resources.Resources.currency_dollar
        ToolTipTitleItem12.Text = "Cours de devises"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Personnaliser vos cours de devises."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.bbiMainMenuParametragesCoursDeDevises.SuperTip = SuperToolTip12
        '
        'bbiParametrageTresorerie
        '
        Me.bbiParametrageTresorerie.Caption = "Trésorerie"
        Me.bbiParametrageTresorerie.Glyph = My.Resources.Resources.money2
        Me.bbiParametrageTresorerie.Id = 614
        Me.bbiParametrageTresorerie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuParametragesIntegrationPrevisionelle), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.bbiParametrageIntegrationEcrituresComptables, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiParametrageTresorerieParamRappro), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiParametrageTresorerieParamOPCVM)})
        Me.bbiParametrageTresorerie.Name = "bbiParametrageTresorerie"
        '
        'bbiMainMenuParametragesIntegrationPrevisionelle
        '
        Me.bbiMainMenuParametragesIntegrationPrevisionelle.Caption = "Conditions bancaires et quota"
        Me.bbiMainMenuParametragesIntegrationPrevisionelle.Id = 620
        Me.bbiMainMenuParametragesIntegrationPrevisionelle.Name = "bbiMainMenuParametragesIntegrationPrevisionelle"
        '
        'bbiParametrageIntegrationEcrituresComptables
        '
        Me.bbiParametrageIntegrationEcrituresComptables.Caption = "Intégration des écritures comptables"
        Me.bbiParametrageIntegrationEcrituresComptables.Id = 624
        Me.bbiParametrageIntegrationEcrituresComptables.Name = "bbiParametrageIntegrationEcrituresComptables"
        '
        'bbiParametrageTresorerieParamRappro
        '
        Me.bbiParametrageTresorerieParamRappro.Caption = "Rapprochement"
        Me.bbiParametrageTresorerieParamRappro.Id = 615
        Me.bbiParametrageTresorerieParamRappro.ImageIndex = 30
        Me.bbiParametrageTresorerieParamRappro.Name = "bbiParametrageTresorerieParamRappro"
        '
        'bbiParametrageTresorerieParamOPCVM
        '
        Me.bbiParametrageTresorerieParamOPCVM.Caption = "Placements d'excédents de trésorerie"
        Me.bbiParametrageTresorerieParamOPCVM.Id = 617
        Me.bbiParametrageTresorerieParamOPCVM.Name = "bbiParametrageTresorerieParamOPCVM"
        '
        'bbiParametrageSmartphones
        '
        Me.bbiParametrageSmartphones.Caption = "Suite Mobile"
        Me.bbiParametrageSmartphones.Glyph = My.Resources.Resources.pda2
        Me.bbiParametrageSmartphones.Id = 618
        Me.bbiParametrageSmartphones.Name = "bbiParametrageSmartphones"
        '
        'bbiParametrageParapheur
        '
        Me.bbiParametrageParapheur.Caption = "Parapheur"
        Me.bbiParametrageParapheur.Glyph = My.Resources.Resources.rubberstamp16x16
        Me.bbiParametrageParapheur.Id = 631
        Me.bbiParametrageParapheur.Name = "bbiParametrageParapheur"
        '
        'bsiMainMenuUtilitaires
        '
        Me.bsiMainMenuUtilitaires.Caption = "Utilitaires"
        Me.bsiMainMenuUtilitaires.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bsiMainMenuUtilitaires.Id = 7
        Me.bsiMainMenuUtilitaires.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesSauvegardeEtRestauration), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesReinitialisationDeLInterface), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesDeverrouillage), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesImportationsEtExportations, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesConversionDesOperationsBancaires), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesCreationBatch), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesRemiseDispo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemCorrectionControle), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesTurboUpdate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesTurboMaintenance), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesGestionDeProfils, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesChangementDeProfilUtilisateur)})
        Me.bsiMainMenuUtilitaires.Name = "bsiMainMenuUtilitaires"
        '
        'bbiMainMenuUtilitairesSauvegardeEtRestauration
        '
        Me.bbiMainMenuUtilitairesSauvegardeEtRestauration.Caption = "Sauvegarde et Restauration"
        Me.bbiMainMenuUtilitairesSauvegardeEtRestauration.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesSauvegardeEtRestauration.Glyph = My.Resources.Resources.data_disk
        Me.bbiMainMenuUtilitairesSauvegardeEtRestauration.Id = 75
        Me.bbiMainMenuUtilitairesSauvegardeEtRestauration.LargeGlyph = My.Resources.Resources.data_disk_24_24
        Me.bbiMainMenuUtilitairesSauvegardeEtRestauration.Name = "bbiMainMenuUtilitairesSauvegardeEtRestauration"
        ToolTipTitleItem13.Text = "Sauvegarde et Restauration"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Sauvegarder ou restaurer vos données Suite Entreprise (bénéficiaires, relevés...)" & _
            "."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.bbiMainMenuUtilitairesSauvegardeEtRestauration.SuperTip = SuperToolTip13
        '
        'bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees
        '
        Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.Caption = "Maintenance des bases de données"
        Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.Glyph = My.Resources.Resources.data_refresh
        Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.Id = 76
        Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.LargeGlyph = My.Resources.Resources.data_refresh_24_24
        Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.Name = "bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees"
        '
        'bbiMainMenuUtilitairesReinitialisationDeLInterface
        '
        Me.bbiMainMenuUtilitairesReinitialisationDeLInterface.Caption = "Réinitialisation de l'interface"
        Me.bbiMainMenuUtilitairesReinitialisationDeLInterface.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesReinitialisationDeLInterface.Id = 77
        Me.bbiMainMenuUtilitairesReinitialisationDeLInterface.Name = "bbiMainMenuUtilitairesReinitialisationDeLInterface"
        ToolTipTitleItem14.Text = "Réinitialisation de l'interface"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Applique l'interface utilisateur par défaut."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.bbiMainMenuUtilitairesReinitialisationDeLInterface.SuperTip = SuperToolTip14
        '
        'bbiMainMenuUtilitairesDeverrouillage
        '
        Me.bbiMainMenuUtilitairesDeverrouillage.Caption = "Déverrouillage des connexions réseau"
        Me.bbiMainMenuUtilitairesDeverrouillage.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesDeverrouillage.Id = 87
        Me.bbiMainMenuUtilitairesDeverrouillage.Name = "bbiMainMenuUtilitairesDeverrouillage"
        ToolTipTitleItem15.Text = "Déverrouillage des connexions réseau"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "A utiliser avec prudence !" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Permet de purger la liste des connexions utilisateu" & _
            "r aux bases de données Suite Entreprise."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.bbiMainMenuUtilitairesDeverrouillage.SuperTip = SuperToolTip15
        '
        'bbiMainMenuUtilitairesImportationsEtExportations
        '
        Me.bbiMainMenuUtilitairesImportationsEtExportations.Caption = "Importation et Exportation"
        Me.bbiMainMenuUtilitairesImportationsEtExportations.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesImportationsEtExportations.Glyph = My.Resources.Resources.data_into
        Me.bbiMainMenuUtilitairesImportationsEtExportations.Id = 78
        Me.bbiMainMenuUtilitairesImportationsEtExportations.LargeGlyph = My.Resources.Resources.data_into_24_24
        Me.bbiMainMenuUtilitairesImportationsEtExportations.Name = "bbiMainMenuUtilitairesImportationsEtExportations"
        ToolTipTitleItem16.Appearance.Image = My.Resources.Resources.data_into
        ToolTipTitleItem16.Appearance.Options.UseImage = True
        ToolTipTitleItem16.Image = My.Resources.Resources.data_into
        ToolTipTitleItem16.Text = "Importation / exportation"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Cet utilitaire vous permet d'importer des données provenant d'autres logiciels (ex" & _
            " : comptabilité) et de pouvoir exporter les données Suite Entreprise dans divers" & _
            " formats."
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.bbiMainMenuUtilitairesImportationsEtExportations.SuperTip = SuperToolTip16
        '
        'bbiMainMenuUtilitairesConversionDesOperationsBancaires
        '
        Me.bbiMainMenuUtilitairesConversionDesOperationsBancaires.Caption = "Conversion des opérations bancaires"
        Me.bbiMainMenuUtilitairesConversionDesOperationsBancaires.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesConversionDesOperationsBancaires.Id = 79
        Me.bbiMainMenuUtilitairesConversionDesOperationsBancaires.Name = "bbiMainMenuUtilitairesConversionDesOperationsBancaires"
        ToolTipTitleItem17.Text = "Conversion des opérations bancaires"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "A utiliser avec prudence !" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Permet de modifier le chemin des toutes vo" & _
            "s opérations bancaires très simplement."
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.bbiMainMenuUtilitairesConversionDesOperationsBancaires.SuperTip = SuperToolTip17
        '
        'bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS
        '
        Me.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS.Caption = "Conversion des chemins de certificats EBICS"
        Me.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS.Id = 622
        Me.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS.Name = "bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS"
        ToolTipTitleItem18.Text = "Conversion des chemins de certificats EBICS"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Permet de convertir les chemins de certificats EBICS en de nouveaux chemins param" & _
            "étrés (à utiliser avec prudence!)"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS.SuperTip = SuperToolTip18
        '
        'bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa
        '
        Me.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Caption = "Conversion des bénéficiaires vers Virement SEPA"
        Me.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Id = 80
        Me.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Name = "bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa"
        ToolTipTitleItem19.Text = "Conversion des bénéficiaires vers Virement SEPA"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Permet la conversion de vos bénéficiaires domestiques, européens... en bénéficiair" & _
            "es de virement SEPA"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.SuperTip = SuperToolTip19
        '
        'bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa
        '
        Me.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Caption = "Conversion des destinataires vers Prélèvement SEPA"
        Me.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Id = 613
        Me.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Name = "bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa"
        '
        'bbiMainMenuUtilitairesCreationBatch
        '
        Me.bbiMainMenuUtilitairesCreationBatch.Caption = "Gestion des tâches planifiées"
        Me.bbiMainMenuUtilitairesCreationBatch.Id = 616
        Me.bbiMainMenuUtilitairesCreationBatch.Name = "bbiMainMenuUtilitairesCreationBatch"
        '
        'bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires
        '
        Me.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.Caption = "Conversion des sociétés en bénéficiaires"
        Me.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.Id = 81
        Me.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.Name = "bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires"
        ToolTipTitleItem20.Text = "Conversion des sociétés en bénéficiaires"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Permet la conversion de vos sociétés émettrices en bénéfiaicaires."
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.SuperTip = SuperToolTip20
        '
        'bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS
        '
        Me.bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS.Caption = "Conversion des opérations ETEBAC3 en EBICS"
        Me.bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS.Id = 611
        Me.bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS.Name = "bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS"
        '
        'bbiMainMenuUtilitairesRemiseDispo
        '
        Me.bbiMainMenuUtilitairesRemiseDispo.Caption = "Utilitaire de remise à disposition"
        Me.bbiMainMenuUtilitairesRemiseDispo.Id = 623
        Me.bbiMainMenuUtilitairesRemiseDispo.Name = "bbiMainMenuUtilitairesRemiseDispo"
        '
        'BarSubItemCorrectionControle
        '
        Me.BarSubItemCorrectionControle.Caption = "Contrôle et correction"
        Me.BarSubItemCorrectionControle.Glyph = My.Resources.Resources.config_16px
        Me.BarSubItemCorrectionControle.Id = 628
        Me.BarSubItemCorrectionControle.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesControlCoherence), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesControleCoherenceBicIban), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesDiagnosticParapheur), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesInitialisationDesComptesBancaires), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuUtilitairesDerniersRapportsConversion)})
        Me.BarSubItemCorrectionControle.Name = "BarSubItemCorrectionControle"
        '
        'bbiMainMenuUtilitairesControlCoherence
        '
        Me.bbiMainMenuUtilitairesControlCoherence.Caption = "Contrôle de la cohérence des comptes"
        Me.bbiMainMenuUtilitairesControlCoherence.Id = 619
        Me.bbiMainMenuUtilitairesControlCoherence.Name = "bbiMainMenuUtilitairesControlCoherence"
        '
        'bbiMainMenuUtilitairesControleCoherenceBicIban
        '
        Me.bbiMainMenuUtilitairesControleCoherenceBicIban.Caption = "Contrôle de la cohérence BIC-IBAN"
        Me.bbiMainMenuUtilitairesControleCoherenceBicIban.Id = 627
        Me.bbiMainMenuUtilitairesControleCoherenceBicIban.Name = "bbiMainMenuUtilitairesControleCoherenceBicIban"
        '
        'bbiMainMenuUtilitairesDiagnosticParapheur
        '
        Me.bbiMainMenuUtilitairesDiagnosticParapheur.Caption = "Diagnostic du parapheur "
        Me.bbiMainMenuUtilitairesDiagnosticParapheur.Id = 626
        Me.bbiMainMenuUtilitairesDiagnosticParapheur.Name = "bbiMainMenuUtilitairesDiagnosticParapheur"
        '
        'bbiMainMenuUtilitairesInitialisationDesComptesBancaires
        '
        Me.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.Caption = "Initialisation de comptes bancaires"
        Me.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.Id = 82
        Me.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.Name = "bbiMainMenuUtilitairesInitialisationDesComptesBancaires"
        ToolTipTitleItem21.Text = "Initialisation de comptes bancaires"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Initialise les soldes de vos comptes bancaires (remise à 0)."
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.SuperTip = SuperToolTip21
        '
        'bbiMainMenuUtilitairesDerniersRapportsConversion
        '
        Me.bbiMainMenuUtilitairesDerniersRapportsConversion.Caption = "Dernier(s) rapport(s) de conversion"
        Me.bbiMainMenuUtilitairesDerniersRapportsConversion.Id = 634
        Me.bbiMainMenuUtilitairesDerniersRapportsConversion.Name = "bbiMainMenuUtilitairesDerniersRapportsConversion"
        '
        'bbiMainMenuUtilitairesTurboUpdate
        '
        Me.bbiMainMenuUtilitairesTurboUpdate.Caption = "Mise à jour"
        Me.bbiMainMenuUtilitairesTurboUpdate.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesTurboUpdate.Glyph = My.Resources.Resources.modem_earth
        Me.bbiMainMenuUtilitairesTurboUpdate.Id = 83
        Me.bbiMainMenuUtilitairesTurboUpdate.LargeGlyph = My.Resources.Resources.modem_earth_24_24
        Me.bbiMainMenuUtilitairesTurboUpdate.Name = "bbiMainMenuUtilitairesTurboUpdate"
        ToolTipTitleItem22.Text = "Mise à jour"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Vous permet de faire les mises à jours de votre produit."
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.bbiMainMenuUtilitairesTurboUpdate.SuperTip = SuperToolTip22
        '
        'bbiMainMenuUtilitairesTurboMaintenance
        '
        Me.bbiMainMenuUtilitairesTurboMaintenance.Caption = "Maintenance"
        Me.bbiMainMenuUtilitairesTurboMaintenance.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesTurboMaintenance.Glyph = My.Resources.Resources.data_warning
        Me.bbiMainMenuUtilitairesTurboMaintenance.Id = 84
        Me.bbiMainMenuUtilitairesTurboMaintenance.LargeGlyph = My.Resources.Resources.data_warning_24_24
        Me.bbiMainMenuUtilitairesTurboMaintenance.Name = "bbiMainMenuUtilitairesTurboMaintenance"
        ToolTipTitleItem23.Appearance.Image = My.Resources.Resources.data_warning
        ToolTipTitleItem23.Appearance.Options.UseImage = True
        ToolTipTitleItem23.Image = My.Resources.Resources.data_warning
        ToolTipTitleItem23.Text = "Maintenance"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Cet utilitaire permet à votre banque de vous dépanner et/ou pour aider à paramètre" & _
            "r votre produit."
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.bbiMainMenuUtilitairesTurboMaintenance.SuperTip = SuperToolTip23
        '
        'bbiMainMenuUtilitairesGestionDeProfils
        '
        Me.bbiMainMenuUtilitairesGestionDeProfils.Caption = "Gestion des profils"
        Me.bbiMainMenuUtilitairesGestionDeProfils.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesGestionDeProfils.Id = 85
        Me.bbiMainMenuUtilitairesGestionDeProfils.Name = "bbiMainMenuUtilitairesGestionDeProfils"
        '
        'bbiMainMenuUtilitairesChangementDeProfilUtilisateur
        '
        Me.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Caption = "Changement de profil utilisateur..."
        Me.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.CategoryGuid = New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")
        Me.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Id = 86
        Me.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Name = "bbiMainMenuUtilitairesChangementDeProfilUtilisateur"
        '
        'bsiMainMenuTurboRating
        '
        Me.bsiMainMenuTurboRating.Caption = "Ellisphere"
        Me.bsiMainMenuTurboRating.CategoryGuid = New System.Guid("2024a3b9-1671-4be1-b161-c2715f308bfc")
        Me.bsiMainMenuTurboRating.Id = 8
        Me.bsiMainMenuTurboRating.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuTurboRatingConfigurationTurboRating), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuTurboRatingSirenisationDesTires), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuTurboRatingListeDesOperationsFiltrees)})
        Me.bsiMainMenuTurboRating.Name = "bsiMainMenuTurboRating"
        '
        'bbiMainMenuTurboRatingConfigurationTurboRating
        '
        Me.bbiMainMenuTurboRatingConfigurationTurboRating.Caption = "Configuration Ellisphere"
        Me.bbiMainMenuTurboRatingConfigurationTurboRating.CategoryGuid = New System.Guid("2024a3b9-1671-4be1-b161-c2715f308bfc")
        Me.bbiMainMenuTurboRatingConfigurationTurboRating.Id = 88
        Me.bbiMainMenuTurboRatingConfigurationTurboRating.Name = "bbiMainMenuTurboRatingConfigurationTurboRating"
        '
        'bbiMainMenuTurboRatingSirenisationDesTires
        '
        Me.bbiMainMenuTurboRatingSirenisationDesTires.Caption = "Sirenisation des tirés"
        Me.bbiMainMenuTurboRatingSirenisationDesTires.CategoryGuid = New System.Guid("2024a3b9-1671-4be1-b161-c2715f308bfc")
        Me.bbiMainMenuTurboRatingSirenisationDesTires.Id = 89
        Me.bbiMainMenuTurboRatingSirenisationDesTires.Name = "bbiMainMenuTurboRatingSirenisationDesTires"
        '
        'bbiMainMenuTurboRatingListeDesOperationsFiltrees
        '
        Me.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Caption = "Liste des opérations filtrées"
        Me.bbiMainMenuTurboRatingListeDesOperationsFiltrees.CategoryGuid = New System.Guid("2024a3b9-1671-4be1-b161-c2715f308bfc")
        Me.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Id = 90
        Me.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Name = "bbiMainMenuTurboRatingListeDesOperationsFiltrees"
        '
        'bsiMainMenuAide
        '
        Me.bsiMainMenuAide.Caption = "?"
        Me.bsiMainMenuAide.CategoryGuid = New System.Guid("1d11f2ac-f7c4-48da-8887-5b96183dad72")
        Me.bsiMainMenuAide.Id = 9
        Me.bsiMainMenuAide.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuAideAppelDeLAide), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuAideChangementNumSerie, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuAideListeDesMisesAJours, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuAideAProposDe)})
        Me.bsiMainMenuAide.Name = "bsiMainMenuAide"
        '
        'bbiMainMenuAideAppelDeLAide
        '
        Me.bbiMainMenuAideAppelDeLAide.Caption = "Appel de l'aide"
        Me.bbiMainMenuAideAppelDeLAide.CategoryGuid = New System.Guid("1d11f2ac-f7c4-48da-8887-5b96183dad72")
        Me.bbiMainMenuAideAppelDeLAide.Glyph = CType(resources.GetObject("bbiMainMenuAideAppelDeLAide.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuAideAppelDeLAide.Id = 91
        Me.bbiMainMenuAideAppelDeLAide.LargeGlyph = CType(resources.GetObject("bbiMainMenuAideAppelDeLAide.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuAideAppelDeLAide.Name = "bbiMainMenuAideAppelDeLAide"
        '
        'bbiMainMenuAideChangementNumSerie
        '
        Me.bbiMainMenuAideChangementNumSerie.Caption = "Changement n° de série"
        Me.bbiMainMenuAideChangementNumSerie.CategoryGuid = New System.Guid("1d11f2ac-f7c4-48da-8887-5b96183dad72")
        Me.bbiMainMenuAideChangementNumSerie.Id = 92
        Me.bbiMainMenuAideChangementNumSerie.Name = "bbiMainMenuAideChangementNumSerie"
        '
        'bbiMainMenuAideListeDesMisesAJours
        '
        Me.bbiMainMenuAideListeDesMisesAJours.Caption = "Liste des mises à jour..."
        Me.bbiMainMenuAideListeDesMisesAJours.CategoryGuid = New System.Guid("1d11f2ac-f7c4-48da-8887-5b96183dad72")
        Me.bbiMainMenuAideListeDesMisesAJours.Id = 93
        Me.bbiMainMenuAideListeDesMisesAJours.Name = "bbiMainMenuAideListeDesMisesAJours"
        '
        'bbiMainMenuAideAProposDe
        '
        Me.bbiMainMenuAideAProposDe.Caption = "À propos de..."
        Me.bbiMainMenuAideAProposDe.CategoryGuid = New System.Guid("1d11f2ac-f7c4-48da-8887-5b96183dad72")
        Me.bbiMainMenuAideAProposDe.Id = 94
        Me.bbiMainMenuAideAProposDe.Name = "bbiMainMenuAideAProposDe"
        '
        'barStatusBar
        '
        Me.barStatusBar.BarName = "barStatusBar"
        Me.barStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.barStatusBar.DockCol = 0
        Me.barStatusBar.DockRow = 0
        Me.barStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
    End Sub

End Class
