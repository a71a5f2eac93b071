' Builds the search and selection panels for every licensed module of the suite, and keeps
' module-level state that its search procedures share. CreationRechercheEtSelection checks each
' module's flag on TurboDLL.AccesModules.AccesModule.NumeroSerie and creates that module's panels
' only when the flag is set. During language administration every group is created whatever the
' licence. Event handling for searches is switched off for the whole creation pass and switched
' back on only after the last group.
Option Strict Off
Option Explicit On

Imports ADODB
Imports TurboDLL.Formatage
Imports TurboDLL.Fichier

Partial Module Recherche


    'Permet de savoir si l'on peut actualiser ou non le rapport SWIFT
    Public gblnThreadRecupRapportXMLEnCours As Boolean = False

    ''' <summary>
    ''' The panel is created once, when the module is first initialised. Because it is declared
    ''' WithEvents, handlers with a Handles clause stay attached to this single instance.
    ''' </summary>
    Private WithEvents PanelRechercheGroupBoxFrame2 As New System.Windows.Forms.Panel
    Private strRequeteSQL As String = ""
    ''' <summary>
    ''' CreationRechercheEtSelection sets this to False before building any panel and back to True
    ''' only as its last step. While panels are being filled it reads False, so code that tests it
    ''' can tell a user action from setup.
    ''' </summary>
    Private blnActiverEvenementsRecherche As Boolean = True

    ''' <summary>
    ''' Starts at -1, a value outside any non-negative index or identifier.
    ''' </summary>
    Private intGroupeDecompte As Integer = -1

    ''' <summary>
    ''' The index, label, date and period here start as -1, empty, the default Date value and empty.
    ''' They form one statement selection and should be set together.
    ''' </summary>
    Private intCompteSelectionReleve As Integer = -1
    Private strCompteSelectionReleve As String = ""
    ''' <summary>
    ''' Assigning Nothing to a Date does not make it null. It holds Date.MinValue, so a test against
    ''' Nothing is a comparison with that minimum value.
    ''' </summary>
    Private dateSelectionReleve As Date = Nothing
    Private strPeriodeReleve As String = ""  ' periode de release heritée de la recherche

    Private blnConsolidationAutorisee As Boolean = False
    ''' <summary>
    ''' Public, so code outside this module can read and set it directly.
    ''' </summary>
    Public gblnPreventSauvegardeMontantsGroupes As Boolean = False
    Public gblnSelectionMultiDevise As Boolean = False

    Private mblnDetailTabTresoDemande As Boolean = False

    'selection tabtreso tableau 1 gère le detail/regroupement
    'selection tabtreso tableau 2 gère les evenements
    'selection tabtreso tableau 3 gère les projections
    Private strSelectionTabTreso As String() = {CStr(-1), CStr(-1), CStr(-1)}

    ''' <summary>
    ''' The Thread object is built when the module initialises but is not started here. A .NET
    ''' Thread instance can be started only once, so a second Start on this same object raises
    ''' ThreadStateException.
    ''' </summary>
    Private ThreadRecupRapportXML As New System.Threading.Thread(AddressOf RecupRapportXML)

    Private strSIREN As String = ""
    ''' <summary>
    ''' The report state starts at 0 and the requesting company identifier at -1.
    ''' </summary>
    Private intEtatRecupRapport As Integer = 0
    Private intIDSocieteDemandeRapport As Integer = -1

    Private blnLoading As Boolean = False

    ''' <summary>
    ''' Creates the panels group by group, in a fixed order. Each group's condition is its licence
    ''' flag OrElse the language-administration flag. Example: with only Virement licensed and no
    ''' language administration, only the five VIR_ panels are created, while events stay off for
    ''' the whole pass.
    ''' </summary>
    Public Sub CreationRechercheEtSelection()

        ' Disabled first, so that anything the panel-building calls trigger runs while the flag
        ' reads False.
        blnActiverEvenementsRecherche = False

        'PORTEFEUILLE

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Portefeuille OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            ' The portfolio group is the first licence check. Every later block repeats the same
            ' OrElse test against gblnAdministrationDesLanguesEnCours, so that translators see
            ' every panel.
            RechercheCreerPanelRecherchePORT_PORTEFEUILLE()
            RechercheCreerPanelRecherchePORT_CLIENTS()
            RechercheCreerPanelRecherchePORT_RISQUE_CLIENT()
            RechercheCreerPanelRecherchePORT_EN_COURS()
        End If

        'VIREMENT

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Virement OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRechercheVIR_VIREMENT_EN_ATTENTE()
            RechercheCreerPanelRechercheVIR_BENEFICIAIRES()
            RechercheCreerPanelRechercheVIR_GROUPE_BENEF()
            RechercheCreerPanelRechercheVIR_VIREMENTS_GROUPES()
            RechercheCreerPanelRechercheVIR_EN_COURS()
        End If

        'PRELEVEMENT

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Prelevement OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRecherchePREL_PRELEVEMENT_EN_ATTENTE()
            RechercheCreerPanelRecherchePREL_DESTINATAIRES()
            RechercheCreerPanelRecherchePREL_GROUPE_DEST()
            RechercheCreerPanelRecherchePREL_GENERATION_AUTOMATIQUE()
            RechercheCreerPanelRecherchePREL_PRELEVEMENTS_GROUPES()
            RechercheCreerPanelRecherchePREL_EN_COURS()
        End If
        'Virement Europeen

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.VirementEuropeen OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRechercheVIREUR_VIREMENT_EN_ATTENTE()
            RechercheCreerPanelRechercheVIREUR_BENEFICIAIRES()
            RechercheCreerPanelRechercheVIREUR_GROUPE_BENEF()
            RechercheCreerPanelRechercheVIREUR_VIREMENTS_GROUPES()
            RechercheCreerPanelRechercheVIREUR_EN_COURS()
        End If


        'SEPA Virement

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRechercheSCT_EN_ATTENTE()
            RechercheCreerPanelRechercheSCT_BENEFICIAIRES()
            RechercheCreerPanelRechercheSCT_GROUPE_BENEF()
            RechercheCreerPanelRechercheSCT_GROUPES()
            RechercheCreerPanelRechercheSCT_EN_COURS()
        End If

        'SEPA Prelevement


        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            ' The SEPA direct-debit group is the first one whose calls include a
            ' RechercheCreerPanelSelection procedure instead of a RechercheCreerPanelRecherche
            ' one. The B2B group at 128 follows the same pattern.
            RechercheCreerPanelSelectionSDD_EN_ATTENTE()
            RechercheCreerPanelRechercheSDD_DESTINATAIRES()
            RechercheCreerPanelRechercheSDD_GROUPE_DEST()
            RechercheCreerPanelRechercheSDD_GENERATION_AUTOMATIQUE()
            RechercheCreerPanelRechercheSDD_GROUPES()
            RechercheCreerPanelRechercheSDD_EN_COURS()
            RechercheCreerPanelRechercheSDD_GESTION_DES_MANDATS()
        End If

        'SEPAmail Rubis
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then

            RechercheCreerPanelRechercheSMR_INFORMATIONS_COMPLEMENTAIRES()
            RechercheCreerPanelRechercheSMR_SUIVI_FLUX()
            RechercheCreerPanelRechercheSMR_EN_COURS()
            RechercheCreerPanelRechercheSMR_GENERATION_AUTOMATIQUE()
            RechercheCreerPanelRechercheSMR_GROUPE_DEST()
            RechercheCreerPanelRechercheSMR_GROUPES()
            RechercheCreerPanelRechercheSMR_EN_ATTENTE()
            ' RechercheInitRecherche runs only inside the SEPAmail RUBIS block. It comes after
            ' that block's seven panels and before the groups that follow it.
            RechercheInitRecherche()
        End If

        'PRELEVEMENT SEPA B2B

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            ' The B2B group mirrors the SDD group one for one, with seven calls in the same order.
            RechercheCreerPanelSelectionSDD_B2B_EN_ATTENTE()
            RechercheCreerPanelRechercheSDD_B2B_DESTINATAIRES()
            RechercheCreerPanelRechercheSDD_B2B_GROUPE_DEST()
            RechercheCreerPanelRechercheSDD_B2B_GENERATION_AUTOMATIQUE()
            RechercheCreerPanelRechercheSDD_B2B_GROUPES()
            RechercheCreerPanelRechercheSDD_B2B_EN_COURS()
            RechercheCreerPanelRechercheSDD_B2B_GESTION_DES_MANDATS()
        End If

        'Virement International
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.VirementInternational OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRechercheVIRINT_VIREMENT_EN_ATTENTE()
            RechercheCreerPanelRechercheVIRINT_BENEFICIAIRES()
            RechercheCreerPanelRechercheVIRINT_GROUPE_BENEF()
            RechercheCreerPanelRechercheVIRINT_VIREMENTS_GROUPES()
            RechercheCreerPanelRechercheVIRINT_EN_COURS()
        End If

        'MT101
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.RFT OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRechercheMT101_VIREMENT_EN_ATTENTE()
            RechercheCreerPanelRechercheMT101_BENEFICIAIRES()
            RechercheCreerPanelRechercheMT101_GROUPE_BENEF()
            RechercheCreerPanelRechercheMT101_VIREMENTS_GROUPES()
            RechercheCreerPanelRechercheMT101_EN_COURS()
        End If

        'TRANSMISSION

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Transmission OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRechercheTRANS_BOITE_ENVOI()
            RechercheCreerPanelRechercheTRANS_OPERATION()
            RechercheCreerPanelRechercheTRANS_JOURNAL_ACTION()
            RechercheCreerPanelRechercheTRANS_JOURNAL_TELETRANSMISSION()
        End If

        'PARAPHEUR

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            RechercheCreerPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()
            RechercheCreerPanelRecherchePARAPH_HISTORIQUE()
        End If

        'RELEVE/TRESORERIE    
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Releve OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours Then

            ' pour ouvrir le releve 
            If IsNothing(My.Settings.Preference) Then My.Settings.Preference = New Preference.ConfigurationPreferences

            ' By this point My.Settings.Preference has been given a new ConfigurationPreferences
            ' if it was Nothing. The Configurer calls for the statement and cash-flow panels
            ' therefore run with a non-null preference object.
            RechercheConfigurerPanelRechercheREL_RELEVE()
            RechercheCreerPanelRechercheREL_ECRITURES()
            RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE()
            RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()
            RechercheCreerPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES()
            RechercheCreerPanelRechercheREL_REPONSE_AUX_LCR()
            RechercheCreerPanelRechercheTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
            RechercheCreerPanelRechercheTRESO_PLACEMENT_EXCEDENT()
            RechercheCreerPanelRechercheTRESO_RAPPROCHEMENT()
            RechercheCreerPanelRechercheTRESO_VIREMENTS_EQUILIBRAGE()

        End If

        ' Turned back on only after all groups have been processed. If any creation call throws,
        ' the method exits before this line and the flag stays False.
        blnActiverEvenementsRecherche = True


    End Sub
End Module
