' Holds shared state for the application's grids and builds those grids at start-up.
' CreationGrillesFrame2 calls a grid-creation routine for each functional area whose licence flag
' in AccesModules.AccesModule.NumeroSerie is set. While language administration is active it calls
' every one of them, and throughout it holds blnGrilleEnCoursDInitialisation True. The
' module-level fields carry state shared by those routines: backup data tables, the last group
' title for each SEPA kind, drag-and-drop and selection flags, and sort settings for the
' transmission grid. CreationTimerRemplissageAsync must run before TimerRemplissageAsync is used,
' because that field stays Nothing until then.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports TurboDLL
Imports ControlUtil
Imports System.Reflection
Imports System.Data.SqlClient.SqlException
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns.GridColumn
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Partial Module DataGrid1

#Region "Constantes"

    ''' <summary>
    ''' Holds one DataTable per string key. Being Public and created at load, it starts empty rather
    ''' than Nothing and every caller shares the same instance.
    ''' </summary>
    Public DataGridDictionaryDatatablesMontantBackup As New Dictionary(Of String, DataTable)
    ''' <summary>
    ''' Last group title for each SEPA kind (SCT, SDD, B2B, SMR). Each starts as an empty string
    ''' rather than Nothing, so comparisons need no Nothing check.
    ''' </summary>
    Public gstrDataGridLastIntituleGroupe_SCT As String = String.Empty
    Public gstrDataGridLastIntituleGroupe_SDD As String = String.Empty
    Public gstrDataGridLastIntituleGroupe_B2B As String = String.Empty
    Public gstrDataGridLastIntituleGroupe_SMR As String = String.Empty
    ' 23/01/2015 Optimisation des grilles
    Private DataTableGrid As New DataTable
    Private DataViewGrid As New DataView
    ' ---

#End Region

    ''' <summary>
    ''' Unlike the tables above, this one starts as Nothing, so code reading it must test for
    ''' Nothing first.
    ''' </summary>
    Friend DataTableDecouvert As DataTable = Nothing
    ''' <summary>
    ''' An untyped Hashtable, so its keys and values come back as Object and need casting when read.
    ''' </summary>
    Public ghshTableColor As New Hashtable

    ''' <summary>
    ''' Currency code applied to statements, starting as EUR until some code assigns another.
    ''' </summary>
    Private strDevisePourReleve As String = "EUR"
    Private intCouleurLigneEcriture As Integer = 0
    ''' <summary>
    ''' Both arrays start as Nothing rather than empty, so any code taking their length or looping
    ''' over them must check for Nothing first.
    ''' </summary>
    Private intListeCompteSelectionne() As Integer = Nothing
    Private intLignesSelectionnees() As Integer = Nothing

    ''' <summary>
    ''' Builds the grids area by area. Each If block runs when that area's licence flag is set or
    ''' when gblnAdministrationDesLanguesEnCours is True, so in language administration every grid
    ''' is built whatever the licences. Grids are created in the order the blocks appear.
    ''' </summary>
    Public Sub CreationGrillesFrame2()

        ' Stays raised for the whole build so that code testing it can tell grids are being
        ' created. There is no Try/Finally, so if a creation call throws, the flag is left True.
        blnGrilleEnCoursDInitialisation = True

        'SOCIETE
        'SOCIETE - Comptes bancaires
        CreerGrilleSOC_COMPTE_BANCAIRE()
        'SOCIETE - Comptes bancaires (device)
        CreerGrilleSOC_COMPTE_BANCAIRE_DEVISE()
        'SOCIETE - Comptes libres
        CreerGrilleSOC_COMPTE_LIBRE()

        'TRANSMISSION
        If AccesModules.AccesModule.NumeroSerie.Transmission OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleTRANS_BOITE_DENVOI()
            CreerGrilleTRANS_SERVEUR()
            CreerGrilleTRANS_OPERATION()
            CreerGrilleTRANS_SCENARIO()
            CreerGrilleTRANS_JOURNAL_ACTION()
            CreerGrilleTRANS_JOURNAL_TELETRANSMISSION()
            'PARAPH
            CreerGrillePARAPH_FICHIERS_EN_ATTENTE()
            CreerGrillePARAPH_HISTORIQUE()
        End If


        'PORTEFEUILLE
        If AccesModules.AccesModule.NumeroSerie.Portefeuille OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrillePORT_PORTEFEUILLE()
            CreerGrillePORT_CLIENTS()
            CreerGrillePORT_RISQUE_CLIENT()
            CreerGrillePORT_ENCOURS()
            CreerGrillePORT_HISTORIQUE()
        End If

        'VIREMENTS
        If AccesModules.AccesModule.NumeroSerie.Virement OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleVIR_VIREMENT_EN_ATTENTE()
            CreerGrilleVIR_BENEFICIAIRES()
            CreerGrilleVIR_GROUPE_BENEF()
            CreerGrilleVIR_VIREMENTS_GROUPES()
            CreerGrilleVIR_EN_COURS()
            CreerGrilleVIR_HISTORIQUE()
        End If

        'PRELEVEMENTS
        If AccesModules.AccesModule.NumeroSerie.Prelevement OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrillePREL_PRELEVEMENT_EN_ATTENTE()
            CreerGrillePREL_DESTINATAIRES()
            CreerGrillePREL_GROUPE_DEST()
            CreerGrillePREL_GENERATION_AUTOMATIQUE()
            CreerGrillePREL_PRELEVEMENTS_GROUPES()
            CreerGrillePREL_EN_COURS()
            CreerGrillePREL_HISTORIQUE()
        End If

        'VIREMENTS EUROPEEN
        If AccesModules.AccesModule.NumeroSerie.VirementEuropeen OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleVIREUR_VIREMENT_EN_ATTENTE() 'obsolete ?
            CreerGrilleVIREUR_BENEFICIAIRES()
            CreerGrilleVIREUR_BANQUE()
            CreerGrilleVIREUR_GROUPE_BENEF()
            CreerGrilleVIREUR_VIREMENTS_GROUPES()
            CreerGrilleVIREUR_EN_COURS()
            CreerGrilleVIREUR_HISTORIQUE()
        End If

        'SEPA - SCT
        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleSCT_EN_ATTENTE()
            CreerGrilleSCT_BENEFICIAIRES()
            CreerGrilleSCT_GROUPE_BENEF()
            CreerGrilleSCT_GROUPES()
            CreerGrilleSCT_EN_COURS()
            CreerGrilleSCT_HISTORIQUE()
        End If

        'SEPA - SDD
        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleSDD_EN_ATTENTE()
            CreerGrilleSDD_DESTINATAIRES()
            CreerGrilleSDD_BANQUE()
            CreerGrilleSDD_GROUPE_DEST()
            CreerGrilleSDD_GENERATION_AUTOMATIQUE()
            CreerGrilleSDD_GROUPES()
            CreerGrilleSDD_EN_COURS()
            CreerGrilleSDD_HISTORIQUE()
            CreerGrilleSDD_GESTION_DES_MANDATS()
        End If

        'SEPA - SMR
        If AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleSMR_EN_ATTENTE()
            CreerGrilleSMR_DESTINATAIRES()
            CreerGrilleSMR_GROUPE_DEST()
            CreerGrilleSMR_GENERATION_AUTOMATIQUE()
            CreerGrilleSMR_GROUPES()
            CreerGrilleSMR_EN_COURS()
            CreerGrilleSMR_HISTORIQUE()
            CreerGrilleSMR_SUIVI_FLUX()
            CreerGrilleSMR_INFORMATIONS_COMPLEMENTAIRES()
        End If

        'SEPA - SDD B2B
        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleSDD_B2B_EN_ATTENTE()
            CreerGrilleSDD_B2B_DESTINATAIRES()
            CreerGrilleSDD_B2B_BANQUE()
            CreerGrilleSDD_B2B_GROUPE_DEST()
            CreerGrilleSDD_B2B_GENERATION_AUTOMATIQUE()
            CreerGrilleSDD_B2B_GROUPES()
            CreerGrilleSDD_B2B_EN_COURS()
            CreerGrilleSDD_B2B_HISTORIQUE()
            CreerGrilleSDD_B2B_GESTION_DES_MANDATS()
        End If

        'Vir international NG
        If AccesModules.AccesModule.NumeroSerie.VirementInternational OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleVIRINT_VIREMENT_EN_ATTENTE()
            CreerGrilleVIRINT_BENEFICIAIRES()
            CreerGrilleVIRINT_BANQUE()
            CreerGrilleVIRINT_PAYS_DEVISES()
            CreerGrilleVIRINT_GROUPE_BENEF()
            CreerGrilleVIRINT_VIREMENTS_GROUPES()
            CreerGrilleVIRINT_EN_COURS()
            CreerGrilleVIRINT_HISTORIQUE()
        End If

        'Virement RFT
        If AccesModules.AccesModule.NumeroSerie.RFT OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleMT101_VIREMENT_EN_ATTENTE()
            CreerGrilleMT101_BENEFICIAIRES()
            CreerGrilleMT101_BANQUE()
            CreerGrilleMT101_PAYS_DEVISES()
            CreerGrilleMT101_GROUPE_BENEF()
            CreerGrilleMT101_VIREMENTS_GROUPES()
            CreerGrilleMT101_EN_COURS()
            CreerGrilleMT101_HISTORIQUE()
        End If

        'RELEVES
        If AccesModules.AccesModule.NumeroSerie.Releve OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleREL_FICHIERS_A_INTEGRER()
            CreerGrilleREL_RELEVE()
            CreerGrilleREL_ECRITURES()
            CreerGrilleREL_TABLEAU_DE_TRESORERIE()
            CreerGrilleREL_TABLEAU_DE_TRESORERIE_DETAILLE()
            CreerGrilleREL_INFORMATIONS_COMPLEMENTAIRES()
            CreerGrilleREL_REPONSE_AUX_LCR()
        End If

        'TRESO
        If AccesModules.AccesModule.NumeroSerie.Rapprochement OrElse AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage OrElse AccesModules.AccesModule.NumeroSerie.Placement_OPCVM OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            ' The outer test lets the treasury section run when any of its three flags is set, and
            ' the inner tests then choose which grids each flag unlocks. For example, with only
            ' Placement_OPCVM set, the reconciliation grid is skipped but the account-group grid
            ' is still built.
            If AccesModules.AccesModule.NumeroSerie.Rapprochement OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                'TRESO - RAPPROCHEMENT
                CreerGrilleTRESO_RAPPROCHEMENT()
            End If
            ' Either balancing transfers or surplus placement needs this account-group grid, so it
            ' is built here once rather than in both of the later blocks.
            If AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage OrElse AccesModules.AccesModule.NumeroSerie.Placement_OPCVM OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                CreerGrilleTRESO_GROUPE_DE_COMPTE()
            End If
        End If

        'VIREMENT EQUILIBRAGE
        If AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            ' This block is independent of the treasury section above. With Virements_Equilibrage
            ' set, both this block and the account-group grid run.
            CreerGrilleTRESO_VIREMENTS_EQUILIBRAGE()
            CreerGrilleTRESO_HISTORIQUE_VIRE_EQUI()
        End If


        'PLACEMENT EXCEDENTS
        If AccesModules.AccesModule.NumeroSerie.Placement_OPCVM OrElse TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
            CreerGrilleTRESO_PLACEMENT_EXCEDENT()
            CreerGrilleTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
        End If

        ' Cleared only after the last block has run, so the flag covers every creation call.
        blnGrilleEnCoursDInitialisation = False

    End Sub

#Region "Vue Détaillée" 'Gère la grille dans l'état "Vue détaillée"

    ''' <summary>
    ''' Starts False, so the detailed-view grid layout is not saved until some code sets it.
    ''' </summary>
    Private blnSauveDesignGrille As Boolean = False

#End Region

    ''' <summary>
    ''' These flags and counters belong to a Module, which has a single copy, so they describe one
    ''' state shared by all grids rather than one per grid. Each starts False or 0, and code that
    ''' raises a flag is responsible for clearing it.
    ''' </summary>
    Private blnGrilleEnCoursDInitialisation As Boolean = False
    Private blnGrilleEnCoursDeChargement As Boolean = False
    Public blnOperationsGroupeesModifiees As Boolean = False
    Private mblnActiverPrepaRemise As Boolean = False
    Private mintPositionGrille As Integer = 0
    Private mintPositionTopLigneGrille As Integer = 0
    Private blnMouseDown As Boolean = False
    Private blnKeyboardShiftOrCtrlDown As Boolean = False
    Private blnDragAndDropContinue As Boolean = False
    Private blnCreationDejaLancee As Boolean = False
    Private blnFinDeDragAndDrop As Boolean = False
    Private mblnEcriturePrecedenteEnCouleur As Boolean = False
    Private intLastCountOnLastCheckTransmission As Integer = 0

    ''' <summary>
    ''' Creates the timer disabled with a 500 ms interval, so it never ticks until other code sets
    ''' Enabled. Calling this again replaces the timer, and because the field is declared
    ''' WithEvents, its Handles clauses attach to the new instance.
    ''' </summary>
    Public Sub CreationTimerRemplissageAsync()
        TimerRemplissageAsync = New System.Windows.Forms.Timer()
        TimerRemplissageAsync.Enabled = False
        TimerRemplissageAsync.Interval = 500
    End Sub
    'UPGRADE_WARNING: L'événement Timer.Tick a été mis à niveau pour renvoyer la classe Handles. En savoir plus : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="7E45BF67-6BB8-4B52-B710-349316F18EBB"'
    Friend WithEvents TimerRemplissageAsync As Timer
    ''' <summary>
    ''' -1 lies outside any zero-based column index, and True is the starting sort direction. Both
    ''' live at module level, so their values carry over from one call to the next.
    ''' </summary>
    Private intColonneIndexSortTransmission As Integer = -1
    Private blnColonneSensSortTransmission As Boolean = True
    ''' <summary>
    ''' Records which module target the asynchronous fill is working on, starting at BoiteEnvoi.
    ''' </summary>
    Private cibleRemplissageEnCours As ModuleCible = ModuleCible.BoiteEnvoi


    ''' <summary>
    ''' The counter and timer are used to reset incremental search. The timer is created at module
    ''' load with default settings and does not run until it is enabled.
    ''' </summary>
    Private intCompteurResetIncrementalSearch As Integer = 0
    Private WithEvents timerResetIncrementalSearch As New Timer()


End Module
