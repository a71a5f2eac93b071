' Rebuilds the main grid for the module and tree node currently selected, then puts back the
' user's scroll and focus position and updates the toolbar and right-click state. The routine
' first saves the top row and focused row handle of the current view. It then stops any running
' background worker thread and empties the shared DataViewGrid table. Next it dispatches on the
' global module and node strings: each branch creates its grid control only when that control is
' missing or detached, calls DatagridChargerSourceEtDesign, and hands the optional SQL text to a
' fill routine for that node. Finally the saved position is reapplied to the view captured on
' entry, and the buttons are enabled or disabled depending on whether rows were loaded.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports System.Reflection
Imports DevExpress.Data
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports TurboDLL
Imports TurboDLL.AccesDonnees
Imports TurboDLL.AccesModules
Imports System.Threading
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1

#Region "Datagrid Methodes Privées"

    ''' <summary>
    ''' Refreshes the grid of the current node. The choice of grid depends only on
    ''' gstrModuleSelectionne and gstrNoeudSelectionne, so callers must set both before calling.
    ''' strRequeteSQL is forwarded unchanged to most fill routines and is read or changed nowhere
    ''' else here. Nothing is the value used for the plain refresh described in the first comment
    ''' below.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagrid(Optional ByVal strRequeteSQL As String = Nothing)

        ' Holds the view's TopRowIndex, not a row handle. Integer = Nothing makes it 0 when
        ' nothing is captured, and the scroll step at the end turns 0 into -1 instead of
        ' reapplying it.
        Dim intRowIndex As Integer = Nothing
        ' Holds the focused row handle captured below. It stays 0 when the view was missing or
        ' empty, so the restore step then aims at handle 0, clamped to the new row count.
        Dim intColumnIndex As Integer = Nothing

        'Cas basique ou l'on est sur le premier onglet (avant l'appui sur F3) et donc sans RequeteSQL particuliere
        Dim gvFrame2 As GridView = DatagridRecupererView()
        ' Position is captured only from a non-empty view. The same gvFrame2 reference is used
        ' again after the reload, so restoring always targets the view that was current on entry,
        ' even if the selected node now shows another one.
        If Not IsNothing(gvFrame2) AndAlso gvFrame2.RowCount > 0 Then
            'on memorise la position de la ligne focusée dans le grid
            intRowIndex = gvFrame2.TopRowIndex
            ' Example: with row 40 at the top and row 47 focused, intRowIndex becomes 40 and
            ' intColumnIndex 47. Both values are reapplied after the fill.
            intColumnIndex = gvFrame2.FocusedRowHandle
        End If

        '28/05/2012 - Fiche 11899
        'Synchonisation de la mise à jour automatique, uniquement quand on clique sur un autre module
        'Je teste si le thread est en train de tourner, si c'est le cas, je l'arrete
        'afin que les deux thread ne tournent pas en même temps
        If Not IsNothing(threadManager) AndAlso threadManager.IsAlive = True Then
            ' Everything inside this Try is best effort: any exception is caught and ignored, so
            ' the refresh carries on. A throw at Abort skips the following lines, which leaves the
            ' timer running and the three shared references as they were.
            Try
                ' No Join follows, so nothing here waits for the worker to finish before the table
                ' is cleared further down.
                threadManager.Abort()

                ' The timer is touched only when a live worker was found; otherwise its state is
                ' left as it is. Stop and Enabled = False both leave it disabled.
                If Not IsNothing(TimerRemplissageAsync) Then
                    TimerRemplissageAsync.Stop()
                    TimerRemplissageAsync.Enabled = False
                End If

                '06/10/2010 - Transmission
                'RAZ Objet persistant
                threadClsTransmissionBoiteEnvoi = Nothing

                '18/02/2015 : Correction anomalie sur le rappro automatique
                threadClsRapprochementAutomatique = Nothing

                ' Setting the reference to Nothing last means the IsAlive test above finds Nothing
                ' on the next refresh and skips this whole block, until other code starts a new
                ' worker.
                threadManager = Nothing
            Catch ex As Exception
            End Try
        End If

        'On vide , on fait un clear de la source
        If Not IsNothing(DataViewGrid) AndAlso Not IsNothing(DataViewGrid.Table) Then
            ' BeginLoadData turns off notifications, index maintenance and constraint checks, so
            ' Clear does no per-row work; EndLoadData turns them back on. The DataTable object is
            ' kept and only its rows are removed.
            DataViewGrid.Table.BeginLoadData()
            ' Emptying first ensures that no rows from the previous node remain when no branch
            ' below matches or a fill loads nothing. In those cases the toolbar step at the end
            ' sees Rows.Count = 0.
            DataViewGrid.Table.Rows.Clear()
            DataViewGrid.Table.EndLoadData()
        End If

        ' Two-level dispatch: the outer Select compares the module value string and the inner
        ' Select compares the node string. A module or node without a matching Case loads nothing
        ' and goes straight on to the position and toolbar steps.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case ListeModule.ModulePortefeuille.ValeurModule()
                ' Pattern repeated in the branches: create the grid when its GridControl field is
                ' Nothing or has no parent, then call DatagridChargerSourceEtDesign, then call the
                ' fill routine for that node. The Parent test also catches a control that still
                ' exists as an object but has been removed from its container.
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                        ' Creation is skipped while the control is still parented, so refreshing
                        ' the same node reuses the existing grid with its columns and layout
                        ' instead of calling the creator again.
                        If IsNothing(gcFrame2PortEnAttente) OrElse gcFrame2PortEnAttente.Parent Is Nothing Then _
                            Call CreerGrillePORT_PORTEFEUILLE()

                        ' Called once the grid is known to exist. Every branch that does any work,
                        ' apart from the empty domiciliation case, follows the same order:
                        ' creation check, then this call, then the fill.
                        Call DatagridChargerSourceEtDesign()
                        ' strRequeteSQL passes through untouched; a Nothing value reaches the fill
                        ' routine as Nothing.
                        Call DatagridRemplirRafraichirDatagridPORT_PORTEFEUILLE(strRequeteSQL)

                    Case ListeModule.ModulePortefeuille.PORT_CLIENTS
                        If IsNothing(gcFrame2PortClients) OrElse gcFrame2PortClients.Parent Is Nothing Then _
                            Call CreerGrillePORT_CLIENTS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPORT_CLIENTS(strRequeteSQL)

                    Case ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                        If IsNothing(gcFrame2PortGestionRisqueClient) OrElse gcFrame2PortGestionRisqueClient.Parent Is Nothing Then _
                            Call CreerGrillePORT_RISQUE_CLIENT()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPORT_RISQUE_CLIENT(strRequeteSQL)

                    ' One Case covers both the CC and CB nodes because they share one grid creator
                    ' and one user-choice check; the two are told apart only when picking the
                    ' fill.
                    Case ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                        ' Runs before any grid creation or fill for these two nodes, so whatever
                        ' it checks or sets is already in place when the fill runs.
                        Call Recherche.RechercheVerifierChoixUtilisateurPORT_EN_COURS()

                        ' A single call to CreerGrillePORT_ENCOURS is made when either of the two
                        ' controls is missing or detached, even if the other one is still in
                        ' place.
                        If IsNothing(gcFrame2PortEncoursCC) OrElse
                        gcFrame2PortEncoursCC.Parent Is Nothing OrElse
                        IsNothing(gcFrame2PortEncoursCB) OrElse
                        gcFrame2PortEncoursCB.Parent Is Nothing Then _
                            Call CreerGrillePORT_ENCOURS()

                        ' Called once for the pair, before the test that picks the CC or CB fill.
                        Call DatagridChargerSourceEtDesign()

                        ' The node is compared again to choose the fill. The outer Case guarantees
                        ' it equals one of these two values, so exactly one of the calls runs.
                        If gstrNoeudSelectionne = ListeModule.ModulePortefeuille.PORT_EN_COURS_CC Then
                            Call DatagridRemplirRafraichirDatagridPORT_EN_COURS_CC(strRequeteSQL)
                        ElseIf gstrNoeudSelectionne = ListeModule.ModulePortefeuille.PORT_EN_COURS_CB Then
                            Call DatagridRemplirRafraichirDatagridPORT_EN_COURS_CB(strRequeteSQL)
                        End If

                    Case ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                        If IsNothing(gcFrame2PortHistorique) OrElse gcFrame2PortHistorique.Parent Is Nothing Then _
                            Call CreerGrillePORT_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPORT_HISTORIQUE(strRequeteSQL)

                End Select

            ' ModuleVirement branch: the same three steps for each node. The groupes node differs
            ' only in setting a focused column the first time its grid is built.
            Case ListeModule.ModuleVirement.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        If IsNothing(gcFrame2VirEnAttente) OrElse gcFrame2VirEnAttente.Parent Is Nothing Then _
                            Call CreerGrilleVIR_VIREMENT_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIR_VIREMENT_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                        If IsNothing(gcFrame2VirBeneficiaires) OrElse gcFrame2VirBeneficiaires.Parent Is Nothing Then _
                            Call CreerGrilleVIR_BENEFICIAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIR_BENEFICIAIRES(strRequeteSQL)

                    Case ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                        If IsNothing(gcFrame2VirGroupesDeBenef) OrElse gcFrame2VirGroupesDeBenef.Parent Is Nothing Then _
                        Call CreerGrilleVIR_GROUPE_BENEF()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIR_GROUPE_BENEF(strRequeteSQL)

                    Case ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                        ' A block If is used here instead of a one-line If because two statements
                        ' run when the grid is created.
                        If IsNothing(gcFrame2VirVirGroupes) OrElse gcFrame2VirVirGroupes.Parent Is Nothing Then
                            Call CreerGrilleVIR_VIREMENTS_GROUPES()
                            ' Set only when the grid has just been built, so later refreshes of an
                            ' existing grid keep the column the user focused. Every groupes node
                            ' in the other modules applies the same rule to its own montant
                            ' column.
                            gvFrame2VirVirGroupes.FocusedColumn = colVirVirGroupesFrame2GrilleVIR_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIR_VIREMENTS_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleVirement.VIR_EN_COURS
                        If IsNothing(gcFrame2VirEncours) OrElse gcFrame2VirEncours.Parent Is Nothing Then _
                            Call CreerGrilleVIR_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIR_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleVirement.VIR_HISTORIQUE
                        If IsNothing(gcFrame2VirHistorique) OrElse gcFrame2VirHistorique.Parent Is Nothing Then _
                            Call CreerGrilleVIR_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIR_HISTORIQUE(strRequeteSQL)

                End Select

            ' The ModuleVIREUR nodes match the ModuleVirement nodes plus a BANQUE node, and each
            ' has its own grid field, creator and fill.
            Case ListeModule.ModuleVIREUR.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        If IsNothing(gcFrame2VirEuroEnAttente) OrElse gcFrame2VirEuroEnAttente.Parent Is Nothing Then _
                            Call CreerGrilleVIREUR_VIREMENT_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIREUR_VIREMENT_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                        If IsNothing(gcFrame2VirEuroBeneficiaires) OrElse gcFrame2VirEuroBeneficiaires.Parent Is Nothing Then _
                            Call CreerGrilleVIREUR_BENEFICIAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIREUR_BENEFICIAIRES(strRequeteSQL)

                    Case ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                        If IsNothing(gcFrame2VirEuroGroupeDeBenef) OrElse gcFrame2VirEuroGroupeDeBenef.Parent Is Nothing Then _
                            Call CreerGrilleVIREUR_GROUPE_BENEF()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIREUR_GROUPE_BENEF(strRequeteSQL)

                    Case ListeModule.ModuleVIREUR.VIREUR_BANQUE
                        If IsNothing(gcFrame2VirEuroBanques) OrElse gcFrame2VirEuroBanques.Parent Is Nothing Then _
                            Call CreerGrilleVIREUR_BANQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIREUR_BANQUE(strRequeteSQL)

                    Case ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                        ' As in the other groupes nodes, the focused column is set only inside the
                        ' creation block.
                        If IsNothing(gcFrame2VirEuroVirGroupes) OrElse gcFrame2VirEuroVirGroupes.Parent Is Nothing Then
                            Call CreerGrilleVIREUR_VIREMENTS_GROUPES()
                            gvFrame2VirEuroVirGroupes.FocusedColumn = colVirEuroVirGroupesFrame2GrilleVIR_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIREUR_VIREMENTS_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                        If IsNothing(gcFrame2VirEuroEncours) OrElse gcFrame2VirEuroEncours.Parent Is Nothing Then _
                            Call CreerGrilleVIREUR_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIREUR_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                        If IsNothing(gcFrame2VirEuroHistorique) OrElse gcFrame2VirEuroHistorique.Parent Is Nothing Then _
                            Call CreerGrilleVIREUR_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIREUR_HISTORIQUE(strRequeteSQL)

                End Select

            ' ModuleVIRINT adds a PAYS_DEVISES node to the ModuleVIREUR set, and all its fills
            ' still receive strRequeteSQL.
            Case ListeModule.ModuleVIRINT.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        If IsNothing(gcFrame2VirIntEnAttente) OrElse gcFrame2VirIntEnAttente.Parent Is Nothing Then _
                            Call CreerGrilleVIRINT_VIREMENT_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_VIREMENT_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                        If IsNothing(gcFrame2VirIntBeneficiaires) OrElse gcFrame2VirIntBeneficiaires.Parent Is Nothing Then _
                            Call CreerGrilleVIRINT_BENEFICIAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_BENEFICIAIRES(strRequeteSQL)

                    Case ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                        If IsNothing(gcFrame2VirIntGroupeDeBenef) OrElse gcFrame2VirIntGroupeDeBenef.Parent Is Nothing Then _
                            Call CreerGrilleVIRINT_GROUPE_BENEF()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_GROUPE_BENEF(strRequeteSQL)

                    Case ListeModule.ModuleVIRINT.VIRINT_BANQUE
                        If IsNothing(gcFrame2VirIntBanques) OrElse gcFrame2VirIntBanques.Parent Is Nothing Then _
                            Call CreerGrilleVIRINT_BANQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_BANQUE(strRequeteSQL)

                    Case ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
                        If IsNothing(gcFrame2VirIntPaysDevises) OrElse gcFrame2VirIntPaysDevises.Parent Is Nothing Then _
                            Call CreerGrilleVIRINT_PAYS_DEVISES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_PAYS_DEVISES(strRequeteSQL)

                    Case ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                        ' The montant column is focused only on first creation of this grid.
                        If IsNothing(gcFrame2VirIntVirGroupes) OrElse gcFrame2VirIntVirGroupes.Parent Is Nothing Then
                            Call CreerGrilleVIRINT_VIREMENTS_GROUPES()
                            gvFrame2VirIntVirGroupes.FocusedColumn = colVirIntVirGroupesFrame2GrilleVIR_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_VIREMENTS_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                        If IsNothing(gcFrame2VirIntEncours) OrElse gcFrame2VirIntEncours.Parent Is Nothing Then _
                            Call CreerGrilleVIRINT_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                        If IsNothing(gcFrame2VirIntHistorique) OrElse gcFrame2VirIntHistorique.Parent Is Nothing Then _
                            Call CreerGrilleVIRINT_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridVIRINT_HISTORIQUE(strRequeteSQL)

                End Select

            ' ModuleMT101 has the same eight nodes as ModuleVIRINT, each with its own grid field,
            ' creator and fill routine.
            Case ListeModule.ModuleMT101.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                        If IsNothing(gcFrame2MT101EnAttente) OrElse gcFrame2MT101EnAttente.Parent Is Nothing Then _
                            Call CreerGrilleMT101_VIREMENT_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_VIREMENT_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                        If IsNothing(gcFrame2MT101Beneficiaires) OrElse gcFrame2MT101Beneficiaires.Parent Is Nothing Then _
                            Call CreerGrilleMT101_BENEFICIAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_BENEFICIAIRES(strRequeteSQL)

                    Case ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                        If IsNothing(gcFrame2MT101GroupeDeBenef) OrElse gcFrame2MT101GroupeDeBenef.Parent Is Nothing Then _
                            Call CreerGrilleMT101_GROUPE_BENEF()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_GROUPE_BENEF(strRequeteSQL)

                    Case ListeModule.ModuleMT101.MT101_BANQUE
                        If IsNothing(gcFrame2MT101Banques) OrElse gcFrame2MT101Banques.Parent Is Nothing Then _
                            Call CreerGrilleMT101_BANQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_BANQUE(strRequeteSQL)

                    Case ListeModule.ModuleMT101.MT101_PAYS_DEVISES
                        If IsNothing(gcFrame2MT101PaysDevises) OrElse gcFrame2MT101PaysDevises.Parent Is Nothing Then _
                            Call CreerGrilleMT101_PAYS_DEVISES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_PAYS_DEVISES(strRequeteSQL)

                    Case ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                        If IsNothing(gcFrame2MT101MT101Groupes) OrElse gcFrame2MT101MT101Groupes.Parent Is Nothing Then
                            Call CreerGrilleMT101_VIREMENTS_GROUPES()
                            gvFrame2MT101MT101Groupes.FocusedColumn = colMT101MT101GroupesFrame2GrilleVIR_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_VIREMENTS_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleMT101.MT101_EN_COURS
                        If IsNothing(gcFrame2MT101Encours) OrElse gcFrame2MT101Encours.Parent Is Nothing Then _
                            Call CreerGrilleMT101_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleMT101.MT101_HISTORIQUE
                        If IsNothing(gcFrame2MT101Historique) OrElse gcFrame2MT101Historique.Parent Is Nothing Then _
                            Call CreerGrilleMT101_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridMT101_HISTORIQUE(strRequeteSQL)

                End Select

            ' ModulePrelevement uses destinataire nodes instead of beneficiary nodes and adds a
            ' GENERATION_AUTOMATIQUE node; it has no BANQUE node.
            Case ListeModule.ModulePrelevement.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        If IsNothing(gcFrame2PrelEnAttente) OrElse gcFrame2PrelEnAttente.Parent Is Nothing Then _
                            Call CreerGrillePREL_PRELEVEMENT_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPREL_PRELEVEMENT_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                        If IsNothing(gcFrame2PrelDestinataires) OrElse gcFrame2PrelDestinataires.Parent Is Nothing Then _
                            Call CreerGrillePREL_DESTINATAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPREL_DESTINATAIRES(strRequeteSQL)

                    Case ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                        If IsNothing(gcFrame2PreGroupesDeDest) OrElse gcFrame2PreGroupesDeDest.Parent Is Nothing Then _
                            Call CreerGrillePREL_GROUPE_DEST()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPREL_GROUPE_DEST(strRequeteSQL)

                    Case ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                        If IsNothing(gcFrame2PrelGenerationAuto) OrElse gcFrame2PrelGenerationAuto.Parent Is Nothing Then _
                            Call CreerGrillePREL_GENERATION_AUTOMATIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPREL_GENERATION_AUTOMATIQUE(strRequeteSQL)

                    Case ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        ' The PRE_MONTANT column is focused only when this grid is created here.
                        If IsNothing(gcFrame2PrelPrelGroupes) OrElse gcFrame2PrelPrelGroupes.Parent Is Nothing Then
                            Call CreerGrillePREL_PRELEVEMENTS_GROUPES()
                            gvFrame2PrelPrelGroupes.FocusedColumn = colPrelPrelGroupesFrame2GrillePRE_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPREL_PRELEVEMENTS_GROUPES(strRequeteSQL)

                    Case ListeModule.ModulePrelevement.PREL_EN_COURS
                        If IsNothing(gcFrame2PrelEncours) OrElse gcFrame2PrelEncours.Parent Is Nothing Then _
                            Call CreerGrillePREL_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPREL_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModulePrelevement.PREL_HISTORIQUE
                        If IsNothing(gcFrame2PrelHistorique) OrElse gcFrame2PrelHistorique.Parent Is Nothing Then _
                            Call CreerGrillePREL_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPREL_HISTORIQUE(strRequeteSQL)

                End Select

            ' ModuleSEPACreditTransfert: its groupes node focuses CT_MONTANT on first creation, as
            ' the other groupes nodes do with their own montant column.
            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        If IsNothing(gcFrame2SCTEnAttente) OrElse gcFrame2SCTEnAttente.Parent Is Nothing Then _
                            Call CreerGrilleSCT_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSCT_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        If IsNothing(gcFrame2SCTBeneficiaires) OrElse gcFrame2SCTBeneficiaires.Parent Is Nothing Then _
                            Call CreerGrilleSCT_BENEFICIAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSCT_BENEFICIAIRES(strRequeteSQL)

                    Case ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                        If IsNothing(gcFrame2SCTGroupeDeBenef) OrElse gcFrame2SCTGroupeDeBenef.Parent Is Nothing Then _
                            Call CreerGrilleSCT_GROUPE_BENEF()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSCT_GROUPE_BENEF(strRequeteSQL)

                    Case ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                        If IsNothing(gcFrame2SCTBanques) OrElse gcFrame2SCTBanques.Parent Is Nothing Then _
                            Call CreerGrilleSCT_BANQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSCT_BANQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                        If IsNothing(gcFrame2SCTGroupes) OrElse gcFrame2SCTGroupes.Parent Is Nothing Then
                            Call CreerGrilleSCT_GROUPES()
                            gvFrame2SCTGroupes.FocusedColumn = colSCTGroupesFrame2GrilleCT_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSCT_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                        If IsNothing(gcFrame2SCTEncours) OrElse gcFrame2SCTEncours.Parent Is Nothing Then _
                            Call CreerGrilleSCT_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSCT_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        If IsNothing(gcFrame2SCTHistorique) OrElse gcFrame2SCTHistorique.Parent Is Nothing Then _
                            Call CreerGrilleSCT_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSCT_HISTORIQUE(strRequeteSQL)

                End Select

            ' ModuleSEPAmailRUBIS has no BANQUE node but adds SMR_SUIVI_FLUX and
            ' SMR_INFOS_COMPLEMENTAIRES, which the SEPA debit modules below do not have.
            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                        If IsNothing(gcFrame2SMREnAttente) OrElse gcFrame2SMREnAttente.Parent Is Nothing Then _
                            Call CreerGrilleSMR_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        If IsNothing(gcFrame2SMRDestinataires) OrElse gcFrame2SMRDestinataires.Parent Is Nothing Then _
                            Call CreerGrilleSMR_DESTINATAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_DESTINATAIRES(strRequeteSQL)


                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                        If IsNothing(gcFrame2SMRGroupeDeDest) OrElse gcFrame2SMRGroupeDeDest.Parent Is Nothing Then _
                            Call CreerGrilleSMR_GROUPE_DEST()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_GROUPE_DEST(strRequeteSQL)

                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                        ' The creator spells out GENERATION_AUTOMATIQUE while the node constant is
                        ' SMR_GENERATION_AUTO; matching depends only on the constant's value.
                        If IsNothing(gcFrame2SMRGeneAuto) OrElse gcFrame2SMRGeneAuto.Parent Is Nothing Then _
                           Call CreerGrilleSMR_GENERATION_AUTOMATIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_GENERATION_AUTOMATIQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                        If IsNothing(gcFrame2SMRGroupes) OrElse gcFrame2SMRGroupes.Parent Is Nothing Then
                            Call CreerGrilleSMR_GROUPES()
                            gvFrame2SMRGroupes.FocusedColumn = colSMRGroupesFrame2GrilleDRE_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
                        If IsNothing(gcFrame2SMREncours) OrElse gcFrame2SMREncours.Parent Is Nothing Then _
                            Call CreerGrilleSMR_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                        If IsNothing(gcFrame2SMRHistorique) OrElse gcFrame2SMRHistorique.Parent Is Nothing Then _
                            Call CreerGrilleSMR_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_HISTORIQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                        If IsNothing(gcFrame2SMR_SuiviFlux) OrElse gcFrame2SMR_SuiviFlux.Parent Is Nothing Then _
                            Call CreerGrilleSMR_SUIVI_FLUX()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_SUIVI_FLUX(strRequeteSQL)

                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                        If IsNothing(gcFrame2SMRInfoCompl) OrElse gcFrame2SMRInfoCompl.Parent Is Nothing Then _
                            Call CreerGrilleSMR_INFORMATIONS_COMPLEMENTAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSMR_INFORMATIONS_COMPLEMENTAIRES(strRequeteSQL)

                End Select

            ' ModuleSEPADebitDirect adds BANQUE and GESTION_DES_MANDATS nodes to the destinataire
            ' set, and each fill receives strRequeteSQL.
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                        If IsNothing(gcFrame2SDDEnAttente) OrElse gcFrame2SDDEnAttente.Parent Is Nothing Then _
                            Call CreerGrilleSDD_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        If IsNothing(gcFrame2SDDDestinataires) OrElse gcFrame2SDDDestinataires.Parent Is Nothing Then _
                            Call CreerGrilleSDD_DESTINATAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_DESTINATAIRES(strRequeteSQL)


                    Case ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                        If IsNothing(gcFrame2SDDGroupeDeDest) OrElse gcFrame2SDDGroupeDeDest.Parent Is Nothing Then _
                            Call CreerGrilleSDD_GROUPE_DEST()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_GROUPE_DEST(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
                        If IsNothing(gcFrame2SDDBanques) OrElse gcFrame2SDDBanques.Parent Is Nothing Then _
                            Call CreerGrilleSDD_BANQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_BANQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                        If IsNothing(gcFrame2SDDGeneAuto) OrElse gcFrame2SDDGeneAuto.Parent Is Nothing Then _
                           Call CreerGrilleSDD_GENERATION_AUTOMATIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_GENERATION_AUTOMATIQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                        If IsNothing(gcFrame2SDDGroupes) OrElse gcFrame2SDDGroupes.Parent Is Nothing Then
                            Call CreerGrilleSDD_GROUPES()
                            gvFrame2SDDGroupes.FocusedColumn = colSDDGroupesFrame2GrilleDD_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                        If IsNothing(gcFrame2SDDEncours) OrElse gcFrame2SDDEncours.Parent Is Nothing Then _
                            Call CreerGrilleSDD_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                        If IsNothing(gcFrame2SDDHistorique) OrElse gcFrame2SDDHistorique.Parent Is Nothing Then _
                            Call CreerGrilleSDD_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_HISTORIQUE(strRequeteSQL)

                    ' The mandate node follows the same three steps; its grid field is separate
                    ' from the one used by the B2B module.
                    Case ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        If IsNothing(gcFrame2SDDGestionDesMandats) OrElse gcFrame2SDDGestionDesMandats.Parent Is Nothing Then _
                            Call CreerGrilleSDD_GESTION_DES_MANDATS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_GESTION_DES_MANDATS(strRequeteSQL)

                End Select

            ' ModuleSEPADebitDirectB2B repeats the ModuleSEPADebitDirect node list with SDD_B2B
            ' constants and separate grid fields, creators and fills.
            Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        If IsNothing(gcFrame2SDD_B2BEnAttente) OrElse gcFrame2SDD_B2BEnAttente.Parent Is Nothing Then _
                            Call CreerGrilleSDD_B2B_EN_ATTENTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_EN_ATTENTE(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        If IsNothing(gcFrame2SDD_B2BDestinataires) OrElse gcFrame2SDD_B2BDestinataires.Parent Is Nothing Then _
                            Call CreerGrilleSDD_B2B_DESTINATAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_DESTINATAIRES(strRequeteSQL)


                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                        If IsNothing(gcFrame2SDD_B2BGroupeDeDest) OrElse gcFrame2SDD_B2BGroupeDeDest.Parent Is Nothing Then _
                            Call CreerGrilleSDD_B2B_GROUPE_DEST()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_GROUPE_DEST(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                        If IsNothing(gcFrame2SDD_B2BBanques) OrElse gcFrame2SDD_B2BBanques.Parent Is Nothing Then _
                            Call CreerGrilleSDD_B2B_BANQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_BANQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                        If IsNothing(gcFrame2SDD_B2BGeneAuto) OrElse gcFrame2SDD_B2BGeneAuto.Parent Is Nothing Then _
                           Call CreerGrilleSDD_B2B_GENERATION_AUTOMATIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_GENERATION_AUTOMATIQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        If IsNothing(gcFrame2SDD_B2BGroupes) OrElse gcFrame2SDD_B2BGroupes.Parent Is Nothing Then
                            Call CreerGrilleSDD_B2B_GROUPES()
                            gvFrame2SDD_B2BGroupes.FocusedColumn = colSDD_B2BGroupesFrame2GrilleDD_MONTANT
                        End If

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_GROUPES(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                        If IsNothing(gcFrame2SDD_B2BEncours) OrElse gcFrame2SDD_B2BEncours.Parent Is Nothing Then _
                            Call CreerGrilleSDD_B2B_EN_COURS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_EN_COURS(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                        If IsNothing(gcFrame2SDD_B2BHistorique) OrElse gcFrame2SDD_B2BHistorique.Parent Is Nothing Then _
                            Call CreerGrilleSDD_B2B_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_HISTORIQUE(strRequeteSQL)

                    Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                        If IsNothing(gcFrame2SDD_B2BGestionDesMandats) OrElse gcFrame2SDD_B2BGestionDesMandats.Parent Is Nothing Then _
                            Call CreerGrilleSDD_B2B_GESTION_DES_MANDATS()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSDD_B2B_GESTION_DES_MANDATS(strRequeteSQL)

                End Select

            ' ModuleReleve: besides its own nodes, this inner Select also lists ModuleTresorerie
            ' constants, so those treasury nodes are matched only while the selected module equals
            ' ModuleReleve's value.
            Case ListeModule.ModuleReleve.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                        If IsNothing(gcFrame2ReleveFichiersAIntegrer) OrElse gcFrame2ReleveFichiersAIntegrer.Parent Is Nothing Then _
                            Call CreerGrilleREL_FICHIERS_A_INTEGRER()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridREL_FICHIERS_A_INTEGRER(strRequeteSQL)

                    Case ListeModule.ModuleReleve.REL_RELEVE
                        If IsNothing(gcFrame2ReleveExtraits) OrElse gcFrame2ReleveExtraits.Parent Is Nothing Then _
                            Call CreerGrilleREL_RELEVE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridREL_RELEVE(strRequeteSQL)

                    Case ListeModule.ModuleReleve.REL_ECRITURES
                        If IsNothing(gcFrame2ReleveEcritures) OrElse gcFrame2ReleveEcritures.Parent Is Nothing Then _
                            Call CreerGrilleREL_ECRITURES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridREL_ECRITURES(strRequeteSQL)

                    Case ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                        If IsNothing(gcFrame2ReleveTableauTreso) OrElse gcFrame2ReleveTableauTreso.Parent Is Nothing Then _
                            Call CreerGrilleREL_TABLEAU_DE_TRESORERIE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridREL_TABLEAU_DE_TRESORERIE(strRequeteSQL)

                    Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        If IsNothing(gcFrame2ReleveInfoCompl) OrElse gcFrame2ReleveInfoCompl.Parent Is Nothing Then _
                            Call CreerGrilleREL_INFORMATIONS_COMPLEMENTAIRES()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridREL_INFORMATIONS_COMPLEMENTAIRES(strRequeteSQL)

                    Case ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        If IsNothing(gcFrame2ReleveTableauTresoDetaille) OrElse gcFrame2ReleveTableauTresoDetaille.Parent Is Nothing Then _
                            Call CreerGrilleREL_TABLEAU_DE_TRESORERIE_DETAILLE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridREL_TABLEAU_DE_TRESORERIE_DETAILLE(strRequeteSQL)

                        '07/02/2008 - 13071
                    Case ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                        If IsNothing(gcFrame2ReleveReponsesAuxLcrEnAttente) OrElse gcFrame2ReleveReponsesAuxLcrEnAttente.Parent Is Nothing Then _
                            Call CreerGrilleREL_REPONSE_AUX_LCR()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridREL_REPONSE_AUX_LCR(strRequeteSQL)

                    ' Existence is judged on SplitContainerControlRappro rather than on a
                    ' GridControl, so CreerGrilleTRESO_RAPPROCHEMENT is called when that container
                    ' is missing or detached.
                    Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                        '05/04/2011 - 16183
                        If IsNothing(SplitContainerControlRappro) OrElse SplitContainerControlRappro.Parent Is Nothing Then _
                            Call CreerGrilleTRESO_RAPPROCHEMENT()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRESO_RAPPROCHEMENT(strRequeteSQL)

                    Case ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                        ' TRESO_GROUPE_DE_COMPTE is one of the three nodes whose toolbar buttons
                        ' are not disabled at the end when the grid is empty.
                        If IsNothing(gcFrame2TresorerieGroupeCompte) OrElse gcFrame2TresorerieGroupeCompte.Parent Is Nothing Then _
                            Call CreerGrilleTRESO_GROUPE_DE_COMPTE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRESO_GROUPE_DE_COMPTE(strRequeteSQL)

                    Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        If IsNothing(gcFrame2TresorerieVirementsEquilibrage) OrElse gcFrame2TresorerieVirementsEquilibrage.Parent Is Nothing Then _
                        Call CreerGrilleTRESO_VIREMENTS_EQUILIBRAGE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRESO_VIREMENTS_EQUILIBRAGE(strRequeteSQL)

                        '05/06/2013 - 28060
                    Case ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE
                        ' The creator uses the shortened HISTORIQUE_VIRE_EQUI form of the node
                        ' name.
                        If IsNothing(gcFrame2TresorerieHistoriqueVirementEquilibrage) OrElse gcFrame2TresorerieHistoriqueVirementEquilibrage.Parent Is Nothing Then _
                           Call CreerGrilleTRESO_HISTORIQUE_VIRE_EQUI()

                        Call DatagridChargerSourceEtDesign()
                        ' This fill and the two placement fills below take no argument, so
                        ' strRequeteSQL has no effect on these nodes.
                        Call DatagridRemplirRafraichirDatagridTRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE()

                        'Placement Exedent
                    Case ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                        If IsNothing(gcFrame2TresoreriePlacementExcedent) OrElse gcFrame2TresoreriePlacementExcedent.Parent Is Nothing Then _
                            Call CreerGrilleTRESO_PLACEMENT_EXCEDENT()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRESO_PLACEMENT_EXCEDENT()

                    ' TRESO_HISTORIQUE_PLACEMENT is also exempt from the button disabling at the
                    ' end when no rows load.
                    Case ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                        If IsNothing(gcFrame2TresorerieHistoriquePlacement) OrElse gcFrame2TresorerieHistoriquePlacement.Parent Is Nothing Then _
                            Call CreerGrilleTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()

                End Select

            ' ModuleTransmission: the outbox node does extra preparation and chooses between an
            ' asynchronous and a synchronous fill, while the other nodes follow the usual three
            ' steps.
            Case ListeModule.ModuleTransmission.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                        If IsNothing(gcFrame2TransmissionBoiteEnvoi) OrElse gcFrame2TransmissionBoiteEnvoi.Parent Is Nothing Then _
                            Call CreerGrilleTRANS_BOITE_DENVOI()

                        Call DatagridChargerSourceEtDesign()
                        ' This call, the purge and the reset below all run before either fill
                        ' variant is chosen, so both variants start from the same prepared state
                        ' on every refresh of this node.
                        Call TSS.DesactiverNouvelleValidation()

                        ' Runs on each refresh of the outbox node, whether or not its grid was
                        ' just created.
                        TurboDLL.BaseDeDonnees.PurgeBddMemoire(ListeModule.ModuleTSS.BDD())

                        '12/04/2016 - Suite Correctif Iso
                        'Réinitialise le contrale de l'getAvailableParapheur remonte du serveur
                        'evite que le contenu du serveur ne soit pas mis à jour.
                        TurboDLL.ContenuFichier.ResetAvailableObjParapheurValideur()

                        ' The ini file next to the executable is opened again on each refresh, so
                        ' a changed BoiteEnvoiAsync value applies at the next refresh; "True" is
                        ' passed as the default value. The same key is read in the parapheur
                        ' branch and before the restore step.
                        If (New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))).LireINI("TRANSMISSION", "BoiteEnvoiAsync", "True") = True Then
                            ' In this mode the GoTo further down skips the focus and scroll
                            ' restore for this node, so the saved position is not reapplied.
                            Call DatagridRemplirRafraichirDatagridTRANS_BOITE_DENVOI_INTELLIGENTE_ASYNC()
                        Else
                            ' The synchronous fill receives Nothing instead of strRequeteSQL, so a
                            ' query supplied by the caller never reaches the outbox grid.
                            Call DatagridRemplirRafraichirDatagridTRANS_BOITE_DENVOI_INTELLIGENTE(Nothing)
                        End If
                    ' From TRANS_SERVEUR onward the usual three steps apply again, with
                    ' strRequeteSQL forwarded.
                    Case ListeModule.ModuleTransmission.TRANS_SERVEUR
                        If IsNothing(gcFrame2TransmissionServeurs) OrElse gcFrame2TransmissionServeurs.Parent Is Nothing Then _
                            Call CreerGrilleTRANS_SERVEUR()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRANS_SERVEUR(strRequeteSQL)

                    Case ListeModule.ModuleTransmission.TRANS_OPERATION
                        If IsNothing(gcFrame2TransmissionOperations) OrElse gcFrame2TransmissionOperations.Parent Is Nothing Then _
                            Call CreerGrilleTRANS_OPERATION()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRANS_OPERATION(strRequeteSQL)

                    Case ListeModule.ModuleTransmission.TRANS_SCENARIO
                        If IsNothing(gcFrame2TransmissionScenarios) OrElse gcFrame2TransmissionScenarios.Parent Is Nothing Then _
                            Call CreerGrilleTRANS_SCENARIO()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRANS_SCENARIO(strRequeteSQL)

                    Case ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                        If IsNothing(gcFrame2TransmissionJournalAction) OrElse gcFrame2TransmissionJournalAction.Parent Is Nothing Then _
                            Call CreerGrilleTRANS_JOURNAL_ACTION()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridTRANS_JOURNAL_ACTION(strRequeteSQL)

                    Case ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                        If IsNothing(gcFrame2TransmissionJournalTeletransmission) OrElse gcFrame2TransmissionJournalTeletransmission.Parent Is Nothing Then _
                            Call CreerGrilleTRANS_JOURNAL_TELETRANSMISSION()

                        Call DatagridChargerSourceEtDesign()

                        Call DatagridRemplirRafraichirDatagridTRANS_JOURNAL_TELETRANSMISSION(strRequeteSQL)

                End Select

            ' ModuleParapheur: the pending-files node reads the same TRANSMISSION/BoiteEnvoiAsync
            ' key as the outbox node to choose its fill.
            Case ListeModule.ModuleParapheur.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                        If IsNothing(gcFrame2ParapheurFichiersEnAttente) OrElse gcFrame2ParapheurFichiersEnAttente.Parent Is Nothing Then _
                            Call CreerGrillePARAPH_FICHIERS_EN_ATTENTE()

                        ' The parapheur reset happens here too before either fill runs, but unlike
                        ' the outbox branch there is no TSS call and no memory purge.
                        Call DatagridChargerSourceEtDesign()

                        '12/04/2016 - Suite Correctif Iso
                        'Réinitialise le contrale de l'getAvailableParapheur remonte du serveur
                        'evite que le contenu du serveur ne soit pas mis à jour.
                        TurboDLL.ContenuFichier.ResetAvailableObjParapheurValideur()

                        '02/04/2015 - FQ 30367
                        If (New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))).LireINI("TRANSMISSION", "BoiteEnvoiAsync", "True") = True Then
                            ' Neither parapheur fill variant takes strRequeteSQL. Unlike the
                            ' outbox node, the restore step still runs for this node in async
                            ' mode, because the GoTo test checks only TRANS_BOITE_DENVOI.
                            Call DatagridRemplirRafraichirDatagridPARAPH_FICHIERS_EN_ATTENTE_ASYNC()
                        Else
                            Call DatagridRemplirRafraichirDatagridPARAPH_FICHIERS_EN_ATTENTE()
                        End If

                    Case ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                        If IsNothing(gcFrame2ParapheurHistorique) OrElse gcFrame2ParapheurHistorique.Parent Is Nothing Then _
                            Call CreerGrillePARAPH_HISTORIQUE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridPARAPH_HISTORIQUE(strRequeteSQL)
                End Select

            ' ModuleSociete: the account fills are called with Nothing or with no argument, so
            ' strRequeteSQL is not used anywhere in this module.
            Case ListeModule.ModuleSociete.ValeurModule()
                Select Case gstrNoeudSelectionne
                    ' Empty Case: no grid is created or filled, the table stays cleared, and the
                    ' toolbar step later leaves the buttons as they were for this node.
                    Case ListeModule.ModuleSociete.SOC_DOMICILIATION

                    Case ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE
                        If IsNothing(gcFrame2SocieteComptesBancaires) OrElse gcFrame2SocieteComptesBancaires.Parent Is Nothing Then _
                            Call CreerGrilleSOC_COMPTE_BANCAIRE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSOC_COMPTE_BANCAIRE(Nothing)

                    Case ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
                        If IsNothing(gcFrame2SocieteComptesEnDevises) OrElse gcFrame2SocieteComptesEnDevises.Parent Is Nothing Then _
                            Call CreerGrilleSOC_COMPTE_BANCAIRE_DEVISE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSOC_COMPTE_BANCAIRE_DEVISE(Nothing)

                    Case ListeModule.ModuleSociete.SOC_COMPTE_LIBRE
                        If IsNothing(gcFrame2SocieteComptesPipot) OrElse gcFrame2SocieteComptesPipot.Parent Is Nothing Then _
                            Call CreerGrilleSOC_COMPTE_LIBRE()

                        Call DatagridChargerSourceEtDesign()
                        Call DatagridRemplirRafraichirDatagridSOC_COMPTE_LIBRE()

                End Select
        End Select

        'Pour remettre les anciens index seulement si l'on lance un process de rafraichissement normal
        If Not IsNothing(gvFrame2) Then
            ' The ini file is read a third time. The jump is taken only when async mode is on and
            ' the node is the outbox, whatever the module value.
            If New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")).
                LireINI("TRANSMISSION", "BoiteEnvoiAsync", "True") = True _
                AndAlso gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
                ' Jumping to the label skips both the focus and the scroll restore, but the
                ' toolbar and right-click steps still run.
                GoTo LabelGestionBoutons
            End If

            ' Clamps the saved handle to the new last row. Example: handle 47 was saved and the
            ' reload returns 30 rows, so RowCount - 1 = 29 and focus goes to 29. With 0 rows the
            ' value becomes -1.
            If intColumnIndex > gvFrame2.RowCount - 1 Then intColumnIndex = gvFrame2.RowCount - 1

            ' Focus is restored only when no row is selected yet; if the fill or an event handler
            ' already selected rows, that position is kept.
            If gvFrame2.SelectedRowsCount = 0 Then

                ' When the focus differs from the saved handle, assigning FocusedRowHandle moves
                ' it, and the row is then selected.
                If intColumnIndex <> gvFrame2.FocusedRowHandle Then
                    gvFrame2.FocusedRowHandle = intColumnIndex
                    gvFrame2.SelectRow(intColumnIndex)
                Else
                    ' When the focused handle already equals the saved one, assigning it would not
                    ' change focus. The FocusedRowChanged handler is therefore called directly,
                    ' with identical previous and new handles, so it still runs for the reloaded
                    ' data.
                    Dim FocusedRowChangedArgs As Base.FocusedRowChangedEventArgs = _
                                    New Base.FocusedRowChangedEventArgs(intColumnIndex, gvFrame2.FocusedRowHandle)
                    Call EvenementgvFrame2_FocusedRowChanged(gvFrame2, FocusedRowChangedArgs)

                    ' In both branches the restored row ends up both focused and selected.
                    gvFrame2.SelectRow(intColumnIndex)
                End If

            End If

        End If

        ' Scroll is restored after focus, so the saved top row is applied last and is not
        ' overridden by the focus change above.
        If Not IsNothing(gvFrame2) Then
            ' A saved value of 0, meaning the view was already at its first row or nothing was
            ' captured, is not reapplied; -1 is assigned instead.
            If intRowIndex > 0 Then
                gvFrame2.TopRowIndex = intRowIndex
            Else
                gvFrame2.TopRowIndex = -1
            End If
            ' If the restored top row leaves the focused row off screen, the view scrolls so that
            ' the focused row becomes the top row. Example in an ungrouped 100-row grid: top
            ' restored to 40, focus on 5, row 5 is hidden, so TopRowIndex becomes 5.
            If gvFrame2.IsRowVisible(gvFrame2.FocusedRowHandle) = RowVisibleState.Hidden Then
                gvFrame2.TopRowIndex = gvFrame2.FocusedRowHandle
            End If
        End If

' Reached either by falling through or by the GoTo above. From here on the view is fetched again
' with DatagridRecupererView instead of using gvFrame2.
LabelGestionBoutons:
        '300511 - On gère l'activation / disactivation des boutons
        If Not IsNothing(DataViewGrid.Table) Then
            '10/11/10 - FQ 7650
            If DataViewGrid.Table.Rows.Count > 0 AndAlso
                Not IsNothing(DatagridRecupererView) AndAlso DatagridRecupererView.RowCount > 0 Then
                ' Buttons are enabled only when both the DataTable and the current view have rows.
                ' The view count can be lower, for example when a filter hides every row, and then
                ' this branch is not taken.
                Call Toolbar1.ToolbarActiverBoutons(True)
                ' Called after the general enable, so the state it sets for individual buttons is
                ' not overwritten by that enable.
                Call DataGridGestionBoutonsToolbar()
            ElseIf Not gstrNoeudSelectionne = ListeModule.ModuleSociete.SOC_DOMICILIATION _
                AndAlso Not gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT _
                AndAlso Not gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE Then
                ' With no rows the buttons are disabled, except for SOC_DOMICILIATION,
                ' TRESO_HISTORIQUE_PLACEMENT and TRESO_GROUPE_DE_COMPTE, whose buttons keep the
                ' state they had before this refresh.
                Call Toolbar1.ToolbarActiverBoutons(False)
            End If
        End If

        ' Right-click handling is set up for every node except the one whose value is "-1",
        ' including nodes whose grid came back empty.
        If Not gstrNoeudSelectionne = "-1" Then Call DataGridGestionClickDroit(True)
    End Sub

#End Region

End Module
