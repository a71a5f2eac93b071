' Builds the detail panels of the third frame by calling one creation routine per panel, in groups
' for portfolio, the different kinds of transfers and direct debits, SWIFT transfers, file
' transmission and signing, and account statements with treasury. A group is built only when its
' flag on AccesModules.AccesModule.NumeroSerie is set, or when
' TurboDLL.General.gblnAdministrationDesLanguesEnCours is True, so that language administration
' reaches nearly every panel. The module is Partial, and its private fields are module-level state
' shared with the other Details routines.
Imports TurboDLL.Affaire
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports TurboDLL
Imports TurboDLL.SpecialColors

Partial Module Details

    ''' <summary>
    ''' The table and view live as long as the module. The view is created without a table here, so
    ''' it shows no rows until something links it to data.
    ''' </summary>
    Private DataTableGrid As New DataTable
    Private DataViewGrid As New DataView
    ''' <summary>
    ''' Private and not constant, so other Details routines can replace its starting value of "EUR".
    ''' </summary>
    Private strDevisePourReleve As String = "EUR"
    'Variable pour sauvegarder la disposition de la grille
    Private blnSauveDesignGrille As Boolean = False

    '-------------------------------------------------------------------------------------------------------------------------------


    Private lblPBRemiseTRANS_BOITE_DENVOI As New Label()

    ''' <summary>
    ''' Each label is created once, the first time the module is used. The same instance is then
    ''' reused on every later call and is never rebuilt per panel creation.
    ''' </summary>
    Private lblScenarioVideTRANS_SCENARIO As New Label()

    Private LabelPBFichierREL_FICHIERS_A_INTEGRER As New Label()
    Private LabelPBFichierREL_INFORMATIONS_COMPLEMENTAIRES As New Label()
    Private LabelPBFichierSMR_INFORMATIONS_COMPLEMENTAIRES As New Label() 'DEVELOPPEMENT V8 GCP phase 2
    ''' <summary>
    ''' The three labels named after the statement panels are kept apart from the panels themselves.
    ''' They are module fields, so whichever routine shows them reuses one object each time.
    ''' </summary>
    Private lblAucunElementsREL_RELEVE As New Label()
    Private lblAucunElementsREL_REPONSE_AUX_LCR As New Label()
    Private lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE As New Label()
    'RQ-00793
    ' Contrôle si la figure est dans une recherche ou le grid n'a pas encore été initialisé
    Private blnGrilleEnCoursDInitialisation As Boolean = True

#Region "Construction"

    ''' <summary>
    ''' Panels are built in the order of the calls below. A group whose flag is False, while
    ''' language administration is also False, has none of its panels built by this call.
    ''' </summary>
    Public Sub CreationDetailsFrame3()

        CreerDetailSOC_DOMICILIATION()
        CreerDetailSOC_COMPTE_BANCAIRE()
        CreerDetailSOC_COMPTE_BANCAIRE_DEVISE()

        'Portefeuille
        If AccesModules.AccesModule.NumeroSerie.Portefeuille OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            ' Every group below follows this same guard: its licence flag OrElse language
            ' administration.
            CreerDetailPORT_PORTEFEUILLE()
            CreerDetailPORT_CLIENTS()
            CreerDetailPORT_RISQUE_CLIENT()
            CreerDetailPORT_EN_COURS_CC()
            CreerDetailPORT_EN_COURS_CB()
            CreerDetailPORT_HISTORIQUE()
        End If

        'Virements
        If AccesModules.AccesModule.NumeroSerie.Virement OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            ' In this transfer group the beneficiary group panel follows the beneficiaries panel.
            ' The European, SCT and SWIFT groups insert a bank panel before or after it.
            CreerDetailVIR_VIREMENT_EN_ATTENTE()
            CreerDetailVIR_BENEFICIAIRES()
            CreerDetailVIR_GROUPE_BENEF()
            CreerDetailVIR_EN_COURS()
            CreerDetailVIR_HISTORIQUE()
        End If

        'Prélèvements
        If AccesModules.AccesModule.NumeroSerie.Prelevement OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerDetailPREL_PRELEVEMENT_EN_ATTENTE()
            CreerDetailPREL_DESTINATAIRES()
            CreerDetailPREL_GROUPE_DEST()
            CreerDetailPREL_EN_COURS()
            CreerDetailPREL_HISTORIQUE()
        End If

        'Virements Européens
        If AccesModules.AccesModule.NumeroSerie.VirementEuropeen OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerDetailVIREUR_VIREMENT_EN_ATTENTE()
            CreerDetailVIREUR_BENEFICIAIRES()
            CreerDetailVIREUR_GROUPE_BENEF()
            CreerDetailVIREUR_BANQUE()
            CreerDetailVIREUR_EN_COURS()
            CreerDetailVIREUR_HISTORIQUE()
        End If

        'SCT
        'New version Credit Transfert (copy du virement Eur)
        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            'SCT
            CreerDetailSCT_EN_ATTENTE()
            CreerDetailSCT_BENEFICIAIRES()
            CreerDetailSCT_GROUPE_BENEF()
            CreerDetailSCT_BANQUE()
            CreerDetailSCT_EN_COURS()
            CreerDetailSCT_HISTORIQUE()
        End If
        If AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerDetailSMR_EN_ATTENTE()
            CreerDetailSMR_DESTINATAIRES()
            CreerDetailSMR_GROUPE_DEST()
            CreerDetailSMR_EN_COURS()
            CreerDetailSMR_HISTORIQUE()
            CreerDetailSMR_SUIVI_FLUX()
            CreerDetailSMR_INFORMATIONS_COMPLEMENTAIRES()
        End If
        ' Both direct debit groups, plain and B2B, end with a mandate management panel after their
        ' history panel.
        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerDetailSDD_EN_ATTENTE()
            CreerDetailSDD_DESTINATAIRES()
            CreerDetailSDD_BANQUE()
            CreerDetailSDD_GROUPE_DEST()
            CreerDetailSDD_EN_COURS()
            CreerDetailSDD_HISTORIQUE()
            CreerDetailSDD_GESTION_DES_MANDATS()
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerDetailSDD_B2B_EN_ATTENTE()
            CreerDetailSDD_B2B_DESTINATAIRES()
            CreerDetailSDD_B2B_BANQUE()
            CreerDetailSDD_B2B_GROUPE_DEST()
            CreerDetailSDD_B2B_EN_COURS()
            CreerDetailSDD_B2B_HISTORIQUE()
            CreerDetailSDD_B2B_GESTION_DES_MANDATS()
        End If

        'Virements internationaux
        If AccesModules.AccesModule.NumeroSerie.VirementInternational OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerDetailVIRINT_VIREMENT_EN_ATTENTE()
            CreerDetailVIRINT_BENEFICIAIRES()
            CreerDetailVIRINT_BANQUE()
            CreerDetailVIRINT_GROUPE_BENEF()
            CreerDetailVIRINT_EN_COURS()
            CreerDetailVIRINT_HISTORIQUE()
        End If

        'Virements internationaux SWIFT
        If AccesModules.AccesModule.NumeroSerie.OperationSwift OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then

            CreerDetailMT101_VIREMENT_EN_ATTENTE()
            CreerDetailMT101_BENEFICIAIRES()
            CreerDetailMT101_BANQUE()
            CreerDetailMT101_GROUPE_BENEF()
            CreerDetailMT101_EN_COURS()
            CreerDetailMT101_HISTORIQUE()
        End If

        'Paraphe des fichiers
        If AccesModules.AccesModule.NumeroSerie.Transmission OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            ' With the Transmission flag, the signing panels for pending files and their history
            ' are built after the transmission panels.
            CreerDetailTRANS_BOITE_DENVOI()
            CreerDetailTRANS_SERVEUR()
            CreerDetailTRANS_OPERATION()
            CreerDetailTRANS_SCENARIO()
            CreerDetailTRANS_JOURNAL_ACTION()
            CreerDetailTRANS_JOURNAL_TELETRANSMISSION()
            CreerDetailPARAPH_FICHIERS_EN_ATTENTE()
            CreerDetailPARAPH_HISTORIQUE()
        End If

        'Releve de compte
        If AccesModules.AccesModule.NumeroSerie.Releve OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            ' The treasury panels are nested inside this group. None of them is built unless the
            ' statement flag or language administration is set first.
            CreerDetailREL_FICHIERS_A_INTEGRER()
            CreerDetailREL_RELEVE()
            CreerDetailREL_ECRITURES()
            CreerDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()
            CreerDetailREL_INFORMATIONS_COMPLEMENTAIRES()
            CreerDetailREL_REPONSE_AUX_LCR()
            If AccesModules.AccesModule.NumeroSerie.Rapprochement OrElse _
                AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage OrElse AccesModules.AccesModule.NumeroSerie.Placement_OPCVM _
                OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                ' The group-of-accounts panel is built when any one of the three treasury flags is
                ' True, or during language administration.
                CreerDetailTRESO_GROUPE_DE_COMPTE()
                ' These single-line checks ignore language administration. For example, with
                ' Rapprochement, Virements_Equilibrage and Placement_OPCVM all False and language
                ' administration True, only the group-of-accounts panel above is built among the
                ' treasury panels.
                If AccesModules.AccesModule.NumeroSerie.Rapprochement Then CreerDetailTRESO_Rapprochement()
                If AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage Then CreerDetailTRESO_VirementEquilibrage()
                If AccesModules.AccesModule.NumeroSerie.Placement_OPCVM Then
                    ' Placement_OPCVM builds two panels, the surplus placement and then its
                    ' history.
                    CreerDetailTRESO_Placement_Excedent()
                    CreerDetailTRESO_Historique_Placement_Excedent()
                End If
            End If
        End If

    End Sub


#End Region


End Module
