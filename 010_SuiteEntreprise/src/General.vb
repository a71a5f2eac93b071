' Holds the application-wide state shared across the program's forms, and the helpers that lay out
' the main form to match it. The public fields carry settings, feature switches, logos and the
' current selection; gstrNoeudSelectionne, the selected tree node, is read here to decide which
' panels the main form shows. MiseEnFormeFormPrincipale maps that node to the visibility of the
' main split container. SelectionFrame2Et3EtRecherche derives a suffix from a panel name and
' brings the matching tab forward in four navigators. AfficherPanelSelection and
' AffichagePanelRecherche show or hide the selection and search panels and refresh them through
' Recherche, and GeneralAfficherForm shrinks a form to fit its screen. Every helper except
' GeneralAfficherForm dereferences gfrmMainForm without a null check, so that field must be
' assigned before any of them is called.
Imports ADODB
Imports SuiteEntreprise.Formulaires
Imports SP = SuiteEntreprise.Formulaires.frmSaisiePrelevements
Imports SU = SuiteEntreprise.Formulaires.frmSaisieVirements
Imports SW = SuiteEntreprise.Formulaires.frmSaisieVirVIREUR
Imports SV = SuiteEntreprise.Formulaires.frmSaisieVirINTER
Imports SE = SuiteEntreprise

Partial Module General
#Region "Constantes de fonctionnement"
    ''' <summary>
    ''' The separator is read from the current thread's culture once, when the module is first
    ''' touched, so a culture change made later is not reflected in this value.
    ''' </summary>
    Public gstrSeparateurDeDecimales As String = Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
#End Region

#Region "Variables Globales"
    Public _strIBANBackup As String = String.Empty
    Public gblnPremierMaintenanceReleve As Boolean = True
    Public blnPreventClick As Boolean = False
    Friend gfrmFormChargement As FormChargement
    Public gfrmMainForm As Mainform
    Friend gfrmFormDonnees As FormDonneesFrame2et3
    Public gintIDProcessus As Integer = -1
    Public gblnProfilEnCoursAdministrateur As Boolean = False
    Public gblnAccesParametrageAdmin As Boolean = False
    Public gblnDroitsManagerRisque As Boolean = False
    Public gblnChangementLangue As Boolean = False
    Public gintNbMaxAnneeEcriture As Integer = 0
    Public gintSocieteParDefautBPEuro As Integer = -1
    Public gintSocieteParDefaut As Integer = -1
    Public gstrListeSocietes As String = ""
    Public gstrListeComptes As String = ""
    Public gblnRestreindreSociete As Boolean = False
    Public gblnModuleRFTEnCours As Boolean = False
    Public gblnPoserQuestionFermetureApplication As Boolean = True
    Public gintSocieteSelectionne As Integer = -1
    Public gstrAncienModuleSelectionne As String = "-1"
    ''' <summary>
    ''' Holds the key of the selected tree node as a string; MiseEnFormeFormPrincipale compares it
    ''' with the module constants and AffichagePanelRecherche passes it to StatusRecherche.
    ''' </summary>
    Public gstrNoeudSelectionne As String = "-1"
    Public gstrAncienNoeudSelectionne As String = "-1"
    Public gintIdElementSelectionne As Integer = -1
    Public gdblPositionFrame2 As Double = 19
    Public gblnFaireGenerationAutoAuDemarrage As Boolean = False
    ''' <summary>
    ''' This is a Win32 ANSI call: lpBuffer must be a preallocated string, and nSize must hold its
    ''' capacity on entry; on return nSize holds the number of characters written, and a nonzero
    ''' result means success.
    ''' </summary>
    Public Declare Function GetComputerName Lib "KERNEL32.DLL" Alias "GetComputerNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Long
    Public gstrCleRegistreSuiteEntreprise2005 As String = "SOFTWARE\CLASSES\JALMERA\SUITE ENTREPRISE 2005"
    Public gblnAfficherListeClientModifCofaceRating As Boolean = True
    Public gstrNomFichierRapport As String = "rapport.xml"
    Public gstrNomFichierXMLToutEnvoyer As String = "Scenario_Fichier.XML"
    Public gstrNomFichierXMLToutSigner As String = "Files_To_Sign.XML"
    Public gstrServeurTurboUpdate As String = ""
    Public gstrSymboleSepMilliers As String = " "
    Public gstrSymboleSepDecimales As String = ","
    ''' <summary>
    ''' Both singletons are fetched through getInstance during module initialization, so every
    ''' caller of these fields shares the same instance; AffichagePanelRecherche queries this one
    ''' for the current node.
    ''' </summary>
    Public AfficherRecherche As clsAfficherRecherche = clsAfficherRecherche.getInstance()
    Public clsDonneesUtilisateurAttenteUtilisateur As clsDonneesAAfficherAttenteUtilisateur = clsDonneesAAfficherAttenteUtilisateur.getInstance()
    Public gstrListePaysEuropeens As String
    Public IconeSuiteEntreprise As Icon = Nothing
    Public LogoSuiteEntreprise As Image = Nothing
    Public LogoTurbo As Image = Nothing
    Public LogoBandeau As Image = Nothing
    Public LogoLancement As Image = Nothing
    Public gintDelaiSauvegarde As Integer = 30
    Public gintDelaiRappel As Integer = 10
    Public gintDelaiRappelPrelAuto As Integer = 90
    Public gblnConversionAutomatique160 As Boolean = False
    Public gblnConversionAutomatique320 As Boolean = False
    Public gblnConversionAutomatiqueAVP As Boolean = False
    Public gblnCorrectionBicIbanAutomatique As Boolean = False
    Public gblnConversionAutomatiqueCamt54 As Boolean = False
    Public gblnAfficherEquivalent As Boolean = False
    Public gstrMAJAutoBPeuro As String = "1"
    Public gintDelaiAffichageCoface As Integer = 10
    Public Const VERSION_MAJ As Integer = 32 ' permet de formater les états de migration
    Public gblnEditerBordereauSimplifie As Boolean = True
    Public gblnComptsLibresActives As Boolean = True
    Public gblnIntegrationAuto As Boolean = False
    Public gblnForcageIntegration As Boolean = False
    Public gintIntegrationRemise As Integer = 1
    Public gblnIntegrationRemiseInconnues As Boolean = True
    Public gblnSuppressionEcritureAuto As Boolean = True
    Public gblnEditionRapportIntegration As Boolean = True
    Public gblnEditionAutomatiqueReleve As Boolean = True
    Public gblnEditionExtraitsVides As Boolean = True
    Public gblnAfficherLibellesComp As Boolean = True
    Public gblnSaisieAdresseObligatoire As Boolean = True
    Public gblnGenerationAutoPrelevement As Boolean = False
    Public gintMediaUtilise As Integer = 1
    Public gstrScenarioDefaut As String = ""
    Public gblnCreationEcritureDetaille As Boolean = True
    Public gblnEditionDetailleeTrans As Boolean = True
    Public gblnSaisieIBANObligatoire As Boolean = True
    Public gstrTriBordereaux As String = "0110"
    Public gstrLangueUtilisee As String = "FRA"
    Public gintAfficherSoldesPrevisionnels As Integer = 1
    Public gblnAfficherComptePlacement As Boolean = False
    Public gintAfficherEcrituresPrevisionnelles As Integer = 1
    Public gintAfficherEcrPrevNoeudEcritures As Integer = 1
    Public gintAfficherEcrituresComplementaires As Integer = 1
    Public gintActiverCompressionBase As Integer = 1
    Public gintActiverCouleursEcritures As Integer = 1
    Public gintGenererRemisePourAcceptation As Integer = 0
    Public gintActiverCofaceRating As Integer = 0
    Public gblnEllisphereFonctionnel As Boolean = False
    Public gstrURLCofaceRating As String = "http://ws.elliscore.fr"
    Public gstrProduitCofaceRating As String = "citurbo"
    Public gintModePhotoVideo As Integer = 1
    Public gblnMailDefaut As Boolean = True
    Public gblnEditerLettresNotification As Boolean = True
    Public gintIndicePondereCoface As Integer = 0
    Public gstrCodeEco As String = ""
    Public gstrCodeFrais As String = ""
    Public gstrModeReg As String = ""
    Public gstrIndiceDebitRemise As String = "2"
    Public gstrImprimanteDefaut As String = ""
    Public gblnPrechargerObjet As Boolean = False
    Public gblnActiverSCTv4 As Boolean = False
    Public gblnConversionEffectuee As Boolean = False
    Public gblnDecoupeEffectuee As Boolean = False
    Public gblnDecoupeSMREffectuee As Boolean = False
    Public gblnIntegrationSMREffectuee As Boolean = False
    Public ValeurEuro As Double = 6.55957
    Public SEUIL_BALANCE_PAIEMENTS As Double = 12500
    Public gintTailleFichierMaxTransmission As Long = 2000000
    Public gFormatIntegrationEcrituresComptables As CLSFormatIntegrationEcritureComptable
    Public gAssociationsEcrituresComptables As Formats_Integration
    Public FICHIER_CONFIGURATION_ECRITURES_COMPTABLES As String = "Definitions.xml"
    ''' <summary>
    ''' The path is built once at module initialization from the application's install directory
    ''' plus the Design subfolder, not from the working directory.
    ''' </summary>
    Public gstrCheminFichiersXML As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Design")
    Dim sConnection As String
    Dim strNomFichier As String
    Public blnPreChargementEdition As Boolean = True
    Public gintCoursDevise As Integer = 0
    Public gintQualifiantMontantOrdre As Integer = 0
    Public gintUltimate As Integer = 0
    Public gintUltimateDate As Integer = 0
    Public gRow As DataRow = Nothing
    Public gDataTable As DataTable = Nothing
    Public gCouleurFondPanel As Drawing.Color
    Public gfrmFormSkinSuiteEntreprise As FormSkinSuiteEntreprise
    Public gblnUtiliseCodeOperationEtLibelle As Boolean = False
    Public gblnUtiliseCodeOperationDansEdition As Boolean = False
    Public gblnUtiliserEcritureNonAffectees As Boolean = False
    Public gblnDeclencherAutomatisationIntegrationEcrituresComptables As Boolean = False
    Public gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables As Boolean = False
    Public gblnNeedRefresh As Boolean = False
    Public gblnChangementNumeroSerie As Boolean = False
    Public gstrNomFichierRemise As String = Nothing
    Public gblnAnalyseRapideFichier As Boolean = False
    Public threadClsMaintenanceBases As ThreadMaintenanceBases = Nothing
    Public gblnPoserQuestionEditonBordereauLorsCreation As Boolean = False
    Public gblnControleBicIbanCreationRemise As Boolean = False
    Public gblnControleMandatObsolete As Boolean = False
    Public gblnGenerationApresIntegration As Boolean = False
    Public gstrNomDebutTachePlanifiee As String = "TurboSEv2"
    ''' <summary>
    ''' The ini file is opened relative to the application directory by plain concatenation, so it
    ''' is looked up next to the executable whatever the current directory is.
    ''' </summary>
    Public GBPEuroIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
    ''' <summary>
    ''' Nothing on a DateTime gives its default, DateTime.MinValue, so by default the pair
    ''' gdtDebut/gdtFin spans the whole representable date range.
    ''' </summary>
    Public gdtDebut As DateTime = Nothing
    Public gdtFin As DateTime = DateTime.MaxValue
    Public gstrCheminExport As String = Nothing
    Public gblnRapprochementAuto As Boolean = False
    Public gblnLancementRapprochementApresIntegration As Boolean = False
#End Region

    Private WithEvents TimerGestionClique As New Timer
    Private dblGestionClique As Double = 2 'en seconde
    Private mDictionnaire As New Hashtable
    Private objTableCOMPTEB_FORMAT As New DataTable
    Private objControl As Object = Nothing

    ''' <summary>
    ''' Chooses a layout code from the selected node, then applies it to SplitContainerControl2: 0
    ''' shows both panels, 1 shows only Panel1 and 2 shows only Panel2. For example, the
    ''' domiciliation node gives code 2, so only Panel2 remains visible. blnActiverMultiligne
    ''' matters only for the pending-item nodes in the first case.
    ''' </summary>
    Public Sub MiseEnFormeFormPrincipale(Optional ByVal blnCouleurFrame3ParDefaut As Boolean = False, _
                                         Optional ByVal blnActiverMultiligne As Boolean = False)
        Dim intAffichagePanelPrinc As Integer

        ' The node key is a string, so each Case compares it with the module constants. A node
        ' missing from every list falls to Case Else and keeps both panels.
        Select Case gstrNoeudSelectionne
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE, _
                 TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE, _
                 TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                ' On the pending lists, multiline mode hides Panel2 (code 1), while the normal
                ' mode keeps both panels (code 0).
                If blnActiverMultiligne = True Then
                    intAffichagePanelPrinc = 1
                Else
                    intAffichagePanelPrinc = 0
                End If

            ' Grouped, automatic-generation and country/currency nodes always use code 1, so only
            ' Panel1 is shown and the flag is ignored.
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE, _
                TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES, _
                TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES, _
                TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE, _
                TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE, _
                TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES, _
                TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                intAffichagePanelPrinc = 1

            Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION
                intAffichagePanelPrinc = 2

            ' The treasury table, balancing history and free account nodes also hide Panel2,
            ' whatever the multiline flag says.
            Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE, _
                TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE, _
                TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_LIBRE
                intAffichagePanelPrinc = 1

            Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                'l'affichage de frame3 devient optionnel pour le TTD
                intAffichagePanelPrinc = 0
            Case Else
                intAffichagePanelPrinc = 0
        End Select
        ' Every branch above assigns 0, 1 or 2, so exactly one of these cases applies on each
        ' call.
        Select Case intAffichagePanelPrinc
            Case 0
                gfrmMainForm.SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            Case 1
                gfrmMainForm.SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            Case 2
                gfrmMainForm.SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
        End Select
    End Sub
    ''' <summary>
    ''' Splits strNamePanelPP on underscores and keeps the second piece as the suffix shared by the
    ''' tabs of the four navigators. For example, "kpPP_Virements" gives "Virements", which selects
    ''' "kpFrame2_Virements", "kpFrame3_Virements", "kpSelection_Virements" and "kpSearch_Virements"
    ''' where those pages exist. Pieces after the second are ignored, so "a_b_c" gives "b". Each
    ''' flag lets the caller skip one navigator.
    ''' </summary>
    Public Sub SelectionFrame2Et3EtRecherche(ByVal strNamePanelPP As String, _
                                             Optional ByVal blnSelectionneFrame2 As Boolean = True, _
                                             Optional ByVal blnSelectionneFrame3 As Boolean = True, _
                                             Optional ByVal blnSelectionneSearch As Boolean = True, _
                                             Optional ByVal blnSelectionneSelection As Boolean = True)

        Dim strPartieCommune() As String
        Dim NewPanel As String

        ' Returns early on a null name, and below on a name without an underscore, so no navigator
        ' changes in either case.
        If IsNothing(strNamePanelPP) Then
            Exit Sub
        End If

        strPartieCommune = Split(strNamePanelPP, "_")
        If strPartieCommune.Length <= 1 Then
            Exit Sub
        End If

        NewPanel = strPartieCommune(1)

        If blnSelectionneFrame2 = True Then
            ' Pages are matched by name before being indexed with Pages(name), so a navigator
            ' without the matching page is left on its current tab instead of being indexed with a
            ' missing name.
            For Each kpPage As ComponentFactory.Krypton.Navigator.KryptonPage In gfrmMainForm.knFrame2.Pages
                If kpPage.Name = "kpFrame2_" & NewPanel Then
                    ' Assigning the page that is already selected would not change the selection,
                    ' so the change handler is called directly with Nothing arguments to rerun its
                    ' refresh. The handler must therefore tolerate a null sender and null event
                    ' arguments.
                    If Not gfrmMainForm.knFrame2.SelectedPage Is gfrmMainForm.knFrame2.Pages("kpFrame2_" & NewPanel) Then
                        gfrmMainForm.knFrame2.SelectedPage = gfrmMainForm.knFrame2.Pages("kpFrame2_" & NewPanel)
                    Else ' même onglet déjà sélectionné
                        gfrmMainForm.knFrame2_SelectedPageChanged(Nothing, Nothing)
                    End If
                    Exit For
                End If
            Next
        End If

        If blnSelectionneFrame3 = True Then
            For Each kpPage As ComponentFactory.Krypton.Navigator.KryptonPage In gfrmMainForm.knFrame3.Pages
                If kpPage.Name = "kpFrame3_" & NewPanel Then
                    ' Same pattern as Frame2: when the tab is already selected, the handler is
                    ' invoked directly so that it selects the first label again.
                    If Not gfrmMainForm.knFrame3.SelectedPage Is gfrmMainForm.knFrame3.Pages("kpFrame3_" & NewPanel) Then
                        gfrmMainForm.knFrame3.SelectedPage = gfrmMainForm.knFrame3.Pages("kpFrame3_" & NewPanel)
                    Else ' même onglet déjà sélectionné ==> pour forcer la sélection sur le premier libellé
                        gfrmMainForm.knFrame3_SelectedPageChanged(Nothing, Nothing)
                    End If
                    Exit For
                End If
            Next
        End If

        ' The Selection and Search navigators are only switched to the matching page; nothing is
        ' re-triggered when that page is already selected.
        If blnSelectionneSelection = True Then
            For Each kpPage As ComponentFactory.Krypton.Navigator.KryptonPage In gfrmMainForm.knSelection.Pages
                If kpPage.Name = "kpSelection_" & NewPanel Then
                    gfrmMainForm.knSelection.SelectedPage = gfrmMainForm.knSelection.Pages("kpSelection_" & NewPanel)
                    Exit For
                End If
            Next
        End If

        If blnSelectionneSearch = True Then
            For Each kpPage As ComponentFactory.Krypton.Navigator.KryptonPage In gfrmMainForm.knSearch.Pages
                If kpPage.Name = "kpSearch_" & NewPanel Then
                    gfrmMainForm.knSearch.SelectedPage = gfrmMainForm.knSearch.Pages("kpSearch_" & NewPanel)
                    Exit For
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the search panel through RechercheCreerPanelRecherche, optionally refreshes its
    ''' content, and leaves PanelSelection visible exactly when blnAfficherSelection is True.
    ''' Showing the panel must come before the refresh, and hiding it must come after, as the
    ''' comment below explains.
    ''' </summary>
    Public Sub AfficherPanelSelection(ByVal blnAfficherSelection As Boolean, _
                                      Optional ByVal blnRafraichirContenu As Boolean = True)
        Recherche.RechercheCreerPanelRecherche(False)
        ' A panel to show is shown first, so that the refresh runs its search (and keeps its
        ' criteria, which the grid of the node reads) rather than refilling the grid without them.
        If blnAfficherSelection Then gfrmMainForm.PanelSelection.Visible = True

        ' Uses the same refresh arguments as AffichagePanelRecherche, so both entry points refresh
        ' the search content in the same way.
        If blnRafraichirContenu = True Then
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If
        ' The final assignment applies the requested state after the refresh. When False is
        ' requested, a panel that was visible stays up during the refresh and is hidden only now.
        gfrmMainForm.PanelSelection.Visible = blnAfficherSelection
    End Sub

    ''' <summary>
    ''' Shows PanelRecherche only when StatusRecherche reports True for the current node, then
    ''' optionally refreshes the search content. This depends on gstrNoeudSelectionne being set
    ''' before the call.
    ''' </summary>
    Public Sub AffichagePanelRecherche(Optional ByVal blnRafraichirContenu As Boolean = True)
        If AfficherRecherche.StatusRecherche(gstrNoeudSelectionne) = True Then
            gfrmMainForm.PanelRecherche.Visible = True
        Else
            gfrmMainForm.PanelRecherche.Visible = False
        End If

        If blnRafraichirContenu = True Then
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If
    End Sub
    ''' <summary>
    ''' Shrinks the form so that neither dimension exceeds the working area of the screen holding
    ''' most of it. It never grows or moves the form. For example, with a 1280x1000 working area, a
    ''' 1400x900 form becomes 1280x900, and a 1000x1200 form becomes 1000x1000. Only the form's
    ''' properties change, even though it is passed ByRef.
    ''' </summary>
    Public Sub GeneralAfficherForm(ByRef Form1 As System.Windows.Forms.Form)
        ' The working area leaves out taskbars and docked toolbars, so the clamped form stays
        ' clear of them.
        Dim intHauteur As Integer = Screen.GetWorkingArea(Form1).Height
        Dim intLargeur As Integer = Screen.GetWorkingArea(Form1).Width
        ' Each dimension is clamped on its own test, so a form too large in both directions is
        ' reduced in both, whichever branch runs.
        If intLargeur < Form1.Width Then
            Form1.Width = intLargeur
            If intHauteur < Form1.Height Then
                Form1.Height = intHauteur
            End If
        Else
            If intHauteur < Form1.Height Then
                Form1.Height = intHauteur
                If intLargeur < Form1.Width Then
                    Form1.Width = intLargeur
                End If
            End If
        End If
    End Sub

End Module
