' Handles double-click, Enter, Delete, typing, mouse-down and layout events for the frame2 grid
' views, always acting on the grid of the node held in gstrNoeudSelectionne. Double-click and
' Enter both go through DataGridModifierElementToucheEntrerEtDoubleClic, which chooses per node
' whether to open the editor through ToolbarModifier, block it, or run a node-specific action.
' Mouse-down sets the shared flag mblnActiverPrepaRemise from the visibility of each module's
' cancel-preparation toolbar button. While that flag is on, clicks toggle row selection and the
' dispatcher does not open the editor on pending lists. Mouse-down also toggles whole DOS_CODE
' groups in the treasury table. Layout, sort, filter and grouping events save the current view's
' layout to an XML file named after the node, and a timer ends incremental search some seconds
' after typing.
Imports System.IO
Imports TurboDLL.AccesModules
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1
    'Partie : Variables
    'Variable permettant de savoir si le bouton gauche de la souris est enfoncé,
    'dans ce cas, on autorise les modifications sur frame2...

    Public Sub DataGridModifierElementToucheEntrerEtDoubleClic(ByVal GrilleViewEnCours As DevExpress.XtraGrid.Views.Grid.GridView)
        'INPUT : Aucune
        'OUTPUT : Aucune
        If gintIdElementSelectionne <> -1 AndAlso Not IsNothing(GrilleViewEnCours) AndAlso GrilleViewEnCours.RowCount > 0 OrElse gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            ' The guard above is read as (element selected AndAlso grid present AndAlso grid has
            ' rows) OrElse node is TRESO_RAPPROCHEMENT, because AndAlso binds tighter than OrElse.
            ' So the reconciliation node reaches this Select even with no selected element, a
            ' Nothing grid or an empty grid. Every other node needs all three conditions. Every
            ' branch below either calls ToolbarModifier(Nothing, False), does nothing, or runs its
            ' own node-specific routine.
            Select Case gstrNoeudSelectionne
                ' Pending lists of each payment module open the editor only when preparation mode
                ' is off. SDD_B2B_EN_ATTENTE is not in this list, so it reaches Case Else and
                ' opens the editor whatever the value of mblnActiverPrepaRemise.
                Case ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE _
                    , ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE _
                    , ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE _
                    , ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE _
                    , ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE _
                    , ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE _
                    , ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE _
                    , ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE _
                    , ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                    ' mblnActiverPrepaRemise is set in EvenementgvFrame2_MouseDown from the
                    ' visibility of the module's cancel-preparation button. While it is True, a
                    ' double-click or Enter on these lists leaves the editor closed, and clicks
                    ' toggle the selection instead.
                    If Not mblnActiverPrepaRemise Then
                        ToolbarModifier(Nothing, False)
                    End If
                ' Client, beneficiary and recipient lists share one profile rule, shown on the
                ' next line. Editing is blocked only when all three conditions hold: profile
                ' management is on, the current profile forbids client management, and the current
                ' profile is not an administrator. In every other combination the editor opens.
                Case ListeModule.ModulePortefeuille.PORT_CLIENTS _
                    , ListeModule.ModulePrelevement.PREL_DESTINATAIRES _
                    , ListeModule.ModuleVirement.VIR_BENEFICIAIRES _
                    , ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES _
                    , ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES _
                    , ListeModule.ModuleMT101.MT101_BENEFICIAIRES _
                    , ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES _
                    , ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES _
                    , ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                    ' Both settings are decrypted with DeCrypter before being compared to the
                    ' literal "oui". The current user's profile is found by passing
                    ' gstrNomUtilisateurProfilEnCours to RecupIndexProfils and indexing
                    ' PROFILSCollection with the result. The empty Then branch is the blocked
                    ' case.
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso Not General.gblnProfilEnCoursAdministrateur Then
                    Else
                        ToolbarModifier(Nothing, False)
                    End If
                ' The summary treasury table never opens the editor; a double-click or Enter runs
                ' its detail search instead.
                Case ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                    RechercheDetailREL_TABLEAU_DE_TRESORERIE()
                ' This empty case stops the detailed treasury table from reaching Case Else, so
                ' nothing happens on double-click or Enter.
                Case ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                ' Statement entries are checked only when at least one row is selected, and the
                ' tests read the focused row rather than each selected row. Depending on the
                ' statement type, a true ECR_05 or ECR_COMMENTAIRE flag keeps the editor closed.
                Case ListeModule.ModuleReleve.REL_ECRITURES
                    If GrilleViewEnCours.SelectedRowsCount > 0 Then
                        ' When REL_TYPE_RELEVE is DBNull, the type-based choice is skipped and
                        ' only ECR_COMMENTAIRE is tested, in the Else branch below.
                        If GrilleViewEnCours.GetFocusedRowCellValue("REL_TYPE_RELEVE") IsNot DBNull.Value Then
                            ' For types 0 and 1, ECR_05 and ECR_COMMENTAIRE both block editing;
                            ' for any other type only ECR_COMMENTAIRE does. For example, type 1
                            ' with ECR_05 True keeps the editor closed. Type 2 with ECR_05 True
                            ' and ECR_COMMENTAIRE False opens it.
                            Select Case CInt(GrilleViewEnCours.GetFocusedRowCellValue("REL_TYPE_RELEVE"))
                                Case 0, 1
                                    If CBool(GrilleViewEnCours.GetFocusedRowCellValue("ECR_05")) OrElse CBool(GrilleViewEnCours.GetFocusedRowCellValue("ECR_COMMENTAIRE")) Then
                                    Else
                                        ToolbarModifier(Nothing, False)
                                    End If
                                Case Else
                                    If CBool(GrilleViewEnCours.GetFocusedRowCellValue("ECR_COMMENTAIRE")) Then
                                    Else
                                        ToolbarModifier(Nothing, False)
                                    End If
                            End Select
                        Else
                            If CBool(GrilleViewEnCours.GetFocusedRowCellValue("ECR_COMMENTAIRE")) Then
                            Else
                                ToolbarModifier(Nothing, False)
                            End If
                        End If
                    End If
                ' For LCR replies, element 4 of the array returned by
                ' RechercheRecupererElementRecherche decides the outcome. The editor opens only
                ' when CBool of that element is False.
                Case ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                    Dim objParamsRechercheModif() As Object
                    objParamsRechercheModif = RechercheRecupererElementRecherche()
                    If CBool(objParamsRechercheModif(4)) = False Then
                        ToolbarModifier(Nothing, False)
                    End If
                ' Servers, operations and scenarios share one rule. Editing is blocked when
                ' profile management is on, transmission settings are reserved to the
                ' administrator, and the current profile is not an administrator. Each setting is
                ' decrypted with DeCrypter before being compared to "oui".
                Case ListeModule.ModuleTransmission.TRANS_SERVEUR
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" AndAlso Not General.gblnProfilEnCoursAdministrateur Then
                    Else
                        ToolbarModifier(Nothing, False)
                    End If
                Case ListeModule.ModuleTransmission.TRANS_OPERATION
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" AndAlso Not General.gblnProfilEnCoursAdministrateur Then
                    Else
                        ToolbarModifier(Nothing, False)
                    End If
                Case ListeModule.ModuleTransmission.TRANS_SCENARIO
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" AndAlso Not General.gblnProfilEnCoursAdministrateur Then
                    Else
                        ToolbarModifier(Nothing, False)
                    End If
                ' Reconciliation does not use ToolbarModifier. If
                ' SelectionValidePourModificationEcriture accepts the selection, the current
                ' search is saved first so it can be put back after the screen reloads. The entry
                ' is then modified, the reconciliation screen reloads, a wait form is shown, and
                ' the saved search is restored.
                Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                    If SelectionValidePourModificationEcriture() Then
                        'Recuperation de la recherche actuelle
                        RechercheSauvegarderRechercheActuelle()
                        ' The reload, the wait form and the search restore run only when
                        ' ModificationEcritureRapprocheeSelectionnee returns True. If it returns
                        ' False, the search saved just above is left unused and the screen is not
                        ' reloaded.
                        If ModificationEcritureRapprocheeSelectionnee() Then
                            LoadRapprochementBancaire(0)
                            ' ShowDialog blocks until the wait form closes, so
                            ' RechercheChargerRechercheActuelle runs only afterwards. The Using
                            ' block disposes the form once the dialog has returned.
                            Using frmAttenteUtilisateur As New FormAttenteUtilisateur3(Nothing, False)
                                frmAttenteUtilisateur.ShowDialog()
                            End Using
                            RechercheChargerRechercheActuelle()
                        End If
                    End If
                ' Every node not listed above opens the editor, including the transmission outbox
                ' and SDD_B2B_EN_ATTENTE.
                Case Else
                    ToolbarModifier(Nothing, False)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The double-click handler shared by the frame2 grid views listed below. It delegates to the
    ''' same dispatcher as the Enter key, then adds two node-specific steps that Enter does not
    ''' trigger.
    ''' </summary>
    Friend Sub EvenementgvFrame2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
  Handles gvFrame2SocieteComptesBancaires.DoubleClick, gvFrame2SocieteComptesEnDevises.DoubleClick, gvFrame2SocieteComptesPipot.DoubleClick _
        , gvFrame2PortEnAttente.DoubleClick, gvFrame2PortClients.DoubleClick, gvFrame2PortGestionRisqueClient.DoubleClick, gvFrame2PortEncoursCC.DoubleClick, gvFrame2PortEncoursCB.DoubleClick, gvFrame2PortHistorique.DoubleClick _
        , gvFrame2VirEnAttente.DoubleClick, gvFrame2VirBeneficiaires.DoubleClick, gvFrame2VirGroupesDeBenef.DoubleClick, gvFrame2VirVirGroupes.DoubleClick, gvFrame2VirEncours.DoubleClick, gvFrame2VirHistorique.DoubleClick _
        , gvFrame2PrelEnAttente.DoubleClick, gvFrame2PrelDestinataires.DoubleClick, gvFrame2PreGroupesDeDest.DoubleClick, gvFrame2PrelGenerationAuto.DoubleClick, gvFrame2PrelPrelGroupes.DoubleClick, gvFrame2PrelEncours.DoubleClick, gvFrame2PrelHistorique.DoubleClick _
        , gvFrame2VirEuroEnAttente.DoubleClick, gvFrame2VirEuroBeneficiaires.DoubleClick, gvFrame2VirEuroBanques.DoubleClick, gvFrame2VirEuroGroupeDeBenef.DoubleClick, gvFrame2VirEuroVirGroupes.DoubleClick, gvFrame2VirEuroEncours.DoubleClick, gvFrame2VirEuroHistorique.DoubleClick _
        , gvFrame2SCTEnAttente.DoubleClick, gvFrame2SCTBeneficiaires.DoubleClick, gvFrame2SCTGroupeDeBenef.DoubleClick, gvFrame2SCTGroupes.DoubleClick, gvFrame2SCTEncours.DoubleClick, gvFrame2SCTHistorique.DoubleClick _
        , gvFrame2SMREnAttente.DoubleClick, gvFrame2SMRDestinataires.DoubleClick, gvFrame2SMRGroupeDeDest.DoubleClick, gvFrame2SMRGeneAuto.DoubleClick, gvFrame2SMRGroupes.DoubleClick, gvFrame2SMREncours.DoubleClick, gvFrame2SMRHistorique.DoubleClick, gvFrame2SMR_SuiviFlux.DoubleClick _
        , gvFrame2SDDEnAttente.DoubleClick, gvFrame2SDDDestinataires.DoubleClick, gvFrame2SDDGroupeDeDest.DoubleClick, gvFrame2SDDGeneAuto.DoubleClick, gvFrame2SDDGroupes.DoubleClick, gvFrame2SDDEncours.DoubleClick, gvFrame2SDDHistorique.DoubleClick, gvFrame2SDDGestionDesMandats.DoubleClick _
        , gvFrame2SDD_B2BEnAttente.DoubleClick, gvFrame2SDD_B2BDestinataires.DoubleClick, gvFrame2SDD_B2BGroupeDeDest.DoubleClick, gvFrame2SDD_B2BGeneAuto.DoubleClick, gvFrame2SDD_B2BGroupes.DoubleClick, gvFrame2SDD_B2BEncours.DoubleClick, gvFrame2SDD_B2BHistorique.DoubleClick, gvFrame2SDD_B2BGestionDesMandats.DoubleClick _
        , gvFrame2VirIntEnAttente.DoubleClick, gvFrame2VirIntBeneficiaires.DoubleClick, gvFrame2VirIntBanques.DoubleClick, gvFrame2VirIntPaysDevises.DoubleClick, gvFrame2VirIntGroupeDeBenef.DoubleClick, gvFrame2VirIntVirGroupes.DoubleClick, gvFrame2VirIntEncours.DoubleClick, gvFrame2VirIntHistorique.DoubleClick _
        , gvFrame2MT101EnAttente.DoubleClick, gvFrame2MT101Beneficiaires.DoubleClick, gvFrame2MT101Banques.DoubleClick, gvFrame2MT101PaysDevises.DoubleClick, gvFrame2MT101GroupeDeBenef.DoubleClick, gvFrame2MT101MT101Groupes.DoubleClick, gvFrame2MT101Encours.DoubleClick, gvFrame2MT101Historique.DoubleClick _
        , gvFrame2TransmissionBoiteEnvoi.DoubleClick, gvFrame2TransmissionServeurs.DoubleClick, gvFrame2TransmissionOperations.DoubleClick, gvFrame2TransmissionScenarios.DoubleClick, gvFrame2TransmissionJournalAction.DoubleClick _
        , gvFrame2ParapheurFichiersEnAttente.DoubleClick, gvFrame2ParapheurHistorique.DoubleClick _
        , gvFrame2ReleveFichiersAIntegrer.DoubleClick, gvFrame2ReleveExtraits.DoubleClick, gvFrame2ReleveEcritures.DoubleClick, gvFrame2ReleveTableauTreso.DoubleClick, gvFrame2ReleveTableauTresoDetaille.DoubleClick, gvFrame2ReleveInfoCompl.DoubleClick, gvFrame2ReleveReponsesAuxLcrEnAttente.DoubleClick _
        , gvFrame2TresoRapprochementEcrPrev.DoubleClick, gvFrame2TresorerieGroupeCompte.DoubleClick, gvFrame2TresorerieVirementsEquilibrage.DoubleClick, gvFrame2TresoreriePlacementExcedent.DoubleClick
        'INPUT : Aucune
        'OUTPUT : Aucune
        Dim GrilleViewEnCours As GridView = TryCast(sender, GridView)
        ' TryCast yields Nothing if the sender is not a GridView; the dispatcher's guard tests for
        ' Nothing, but the TRESO_RAPPROCHEMENT case passes that guard even then.
        DataGridModifierElementToucheEntrerEtDoubleClic(GrilleViewEnCours)
        ' Runs only when the guard in DataGridModifierElementToucheEntrerEtDoubleClic was not met,
        ' since that routine already runs the detail search otherwise. A double-click on this node
        ' reaches the detail search even on an empty grid or with no element selected.
        If gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE AndAlso Not (gintIdElementSelectionne <> -1 AndAlso Not IsNothing(GrilleViewEnCours) AndAlso GrilleViewEnCours.RowCount > 0) Then
            RechercheDetailREL_TABLEAU_DE_TRESORERIE()
        End If
        ' On the transmission outbox, a double-click also runs the add-attachment click handler
        ' with Nothing arguments. This runs after the dispatcher, which already reached its Case
        ' Else for this node when its guard held. One double-click can therefore trigger both the
        ' editor and the attachment action.
        If gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
            sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The key handler for frame2 grid views. Enter reuses the double-click dispatcher, Delete
    ''' calls ToolbarSupprimer, and any other key starts the timer that ends incremental search. Its
    ''' Handles list differs slightly from the double-click one, for example adding the bank grids
    ''' and gvFrame2SMRInfoCompl.
    ''' </summary>
    Public Sub EvenementgvFrame2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
  Handles gvFrame2SocieteComptesBancaires.KeyDown, gvFrame2SocieteComptesEnDevises.KeyDown, gvFrame2SocieteComptesPipot.KeyDown _
        , gvFrame2PortEnAttente.KeyDown, gvFrame2PortClients.KeyDown, gvFrame2PortGestionRisqueClient.KeyDown, gvFrame2PortEncoursCC.KeyDown, gvFrame2PortEncoursCB.KeyDown, gvFrame2PortHistorique.KeyDown _
        , gvFrame2VirEnAttente.KeyDown, gvFrame2VirBeneficiaires.KeyDown, gvFrame2VirGroupesDeBenef.KeyDown, gvFrame2VirVirGroupes.KeyDown, gvFrame2VirEncours.KeyDown, gvFrame2VirHistorique.KeyDown _
        , gvFrame2PrelEnAttente.KeyDown, gvFrame2PrelDestinataires.KeyDown, gvFrame2PreGroupesDeDest.KeyDown, gvFrame2PrelGenerationAuto.KeyDown, gvFrame2PrelPrelGroupes.KeyDown, gvFrame2PrelEncours.KeyDown, gvFrame2PrelHistorique.KeyDown _
        , gvFrame2VirEuroEnAttente.KeyDown, gvFrame2VirEuroBeneficiaires.KeyDown, gvFrame2VirEuroBanques.KeyDown, gvFrame2VirEuroGroupeDeBenef.KeyDown, gvFrame2VirEuroVirGroupes.KeyDown, gvFrame2VirEuroEncours.KeyDown, gvFrame2VirEuroHistorique.KeyDown _
        , gvFrame2SCTEnAttente.KeyDown, gvFrame2SCTBeneficiaires.KeyDown, gvFrame2SCTBanques.KeyDown, gvFrame2SCTGroupeDeBenef.KeyDown, gvFrame2SCTGroupes.KeyDown, gvFrame2SCTEncours.KeyDown, gvFrame2SCTHistorique.KeyDown _
        , gvFrame2SMREnAttente.KeyDown, gvFrame2SMRDestinataires.KeyDown, gvFrame2SMRGroupeDeDest.KeyDown, gvFrame2SMRGeneAuto.KeyDown, gvFrame2SMRGroupes.KeyDown, gvFrame2SMREncours.KeyDown, gvFrame2SMRHistorique.KeyDown, gvFrame2SMR_SuiviFlux.KeyDown, gvFrame2SMRInfoCompl.KeyDown _
        , gvFrame2SDDEnAttente.KeyDown, gvFrame2SDDDestinataires.KeyDown, gvFrame2SDDBanques.KeyDown, gvFrame2SDDGroupeDeDest.KeyDown, gvFrame2SDDGeneAuto.KeyDown, gvFrame2SDDGroupes.KeyDown, gvFrame2SDDEncours.KeyDown, gvFrame2SDDHistorique.KeyDown, gvFrame2SDDGestionDesMandats.KeyDown _
        , gvFrame2SDD_B2BEnAttente.KeyDown, gvFrame2SDD_B2BDestinataires.KeyDown, gvFrame2SDD_B2BBanques.KeyDown, gvFrame2SDD_B2BGroupeDeDest.KeyDown, gvFrame2SDD_B2BGeneAuto.KeyDown, gvFrame2SDD_B2BGroupes.KeyDown, gvFrame2SDD_B2BEncours.KeyDown, gvFrame2SDD_B2BHistorique.KeyDown, gvFrame2SDD_B2BGestionDesMandats.KeyDown _
        , gvFrame2VirIntEnAttente.KeyDown, gvFrame2VirIntBeneficiaires.KeyDown, gvFrame2VirIntBanques.KeyDown, gvFrame2VirIntPaysDevises.KeyDown, gvFrame2VirIntGroupeDeBenef.KeyDown, gvFrame2VirIntVirGroupes.KeyDown, gvFrame2VirIntEncours.KeyDown, gvFrame2VirIntHistorique.KeyDown _
        , gvFrame2MT101EnAttente.KeyDown, gvFrame2MT101Beneficiaires.KeyDown, gvFrame2MT101Banques.KeyDown, gvFrame2MT101PaysDevises.KeyDown, gvFrame2MT101GroupeDeBenef.KeyDown, gvFrame2MT101MT101Groupes.KeyDown, gvFrame2MT101Encours.KeyDown, gvFrame2MT101Historique.KeyDown _
        , gvFrame2TransmissionBoiteEnvoi.KeyDown, gvFrame2TransmissionServeurs.KeyDown, gvFrame2TransmissionOperations.KeyDown, gvFrame2TransmissionScenarios.KeyDown, gvFrame2TransmissionJournalAction.KeyDown _
        , gvFrame2ParapheurFichiersEnAttente.KeyDown, gvFrame2ParapheurHistorique.KeyDown _
        , gvFrame2ReleveFichiersAIntegrer.KeyDown, gvFrame2ReleveExtraits.KeyDown, gvFrame2ReleveEcritures.KeyDown, gvFrame2ReleveTableauTreso.KeyDown, gvFrame2ReleveTableauTresoDetaille.KeyDown _
        , gvFrame2ReleveInfoCompl.KeyDown, gvFrame2ReleveReponsesAuxLcrEnAttente.KeyDown, gvFrame2TresoRapprochementEcrPrev.KeyDown
        'INPUT : Aucune
        'OUTPUT : Aucune
        Dim GrilleViewEnCours As GridView = TryCast(sender, GridView)
        ' Only Enter and Delete have their own branches; every other key, modifiers and arrows
        ' included, goes to Case Else.
        Select Case e.KeyCode
            ' Enter on the SCT, SDD and SDD B2B bank nodes does nothing; every other node goes to
            ' the dispatcher. Unlike a double-click, Enter never runs the extra treasury-table
            ' detail search or the outbox attachment step.
            Case Keys.Enter
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE _
                        , ListeModule.ModuleSEPADebitDirect.SDD_BANQUE _
                        , ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                        ' ne rien faire
                    Case Else
                        'Modifier un element de la grille avec la touche entrer
                        DataGridModifierElementToucheEntrerEtDoubleClic(GrilleViewEnCours)
                End Select

            ' Delete passes True as the second argument of ToolbarSupprimer only for the grid
            ' named "gvFrame2SCTGroupes", matched by its Name string. All other grids, or a sender
            ' that is not a GridView, pass False.
            Case Keys.Delete
                If Not (GrilleViewEnCours Is Nothing) AndAlso GrilleViewEnCours.Name = "gvFrame2SCTGroupes" Then
                    'Optimisation des rubriques a transmettre : cas de la supression d'une rubrique
                    ToolbarSupprimer(Nothing, True, "")
                Else
                    ToolbarSupprimer(Nothing, False, "")
                End If
            ' While a cell editor is open, typed keys belong to the editor, so the timer is not
            ' touched. Otherwise the interval is set to 1000 ms and the timer is started on every
            ' keypress.
            Case Else
                'Declenchement de la recherche incremental
                If Not GrilleViewEnCours.IsEditing Then
                    '------------
                    'RECHERCHE INCREMENTALE

                    timerResetIncrementalSearch.Interval = 1000

                    ' The Tick handler below only stops the incremental search after the counter
                    ' has climbed to 3. At 1000 ms per tick, a counter at 0 reaches 3 after three
                    ' ticks, and the fourth tick, about four seconds after Start, stops the
                    ' search.
                    timerResetIncrementalSearch.Start()
                End If


        End Select
    End Sub
    ''' <summary>
    ''' Each tick raises intCompteurResetIncrementalSearch by one until it reaches 3. The next tick
    ''' stops the timer and ends incremental search on the current view. This handler only increases
    ''' the counter.
    ''' </summary>
    Private Sub timerResetIncrementalSearch_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerResetIncrementalSearch.Tick
        If intCompteurResetIncrementalSearch < 3 Then
            intCompteurResetIncrementalSearch += 1
        Else
            timerResetIncrementalSearch.Stop()
            ' DatagridRecupererView is called twice, once for the Nothing test and once for the
            ' call. Both calls must return the current node's view for StopIncrementalSearch to
            ' reach the right grid.
            If Not (IsNothing(DatagridRecupererView())) Then
                DatagridRecupererView.StopIncrementalSearch()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The mouse-down handler is attached to the grid controls, not the views, of nine pending
    ''' lists and of the treasury table. It has three steps in order: it sets blnMouseDown, applies
    ''' group consolidation in the treasury table, then refreshes the preparation flag. If
    ''' preparation mode is on, it also toggles the clicked row and updates the status bar.
    ''' </summary>
    Private Sub EvenementgvFrame2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcFrame2PortEnAttente.MouseDown, gcFrame2VirEnAttente.MouseDown, gcFrame2PrelEnAttente.MouseDown, gcFrame2VirEuroEnAttente.MouseDown, gcFrame2SCTEnAttente.MouseDown, gcFrame2SMREnAttente.MouseDown, gcFrame2SDDEnAttente.MouseDown, gcFrame2VirIntEnAttente.MouseDown, gcFrame2MT101EnAttente.MouseDown, gcFrame2ReleveTableauTreso.MouseDown
        ' Set for any mouse button, since e.Button is not examined anywhere in this handler.
        blnMouseDown = True
        ' Group consolidation applies only on the treasury table and only while the
        ' consolidate-cancel button's first link is visible. Inside that mode every click is
        ' marked handled, including clicks outside a row, on TYPE_LIGNE "5" rows, and on rows
        ' without DOS_CODE.
        If gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
            If Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieConsoliderAnnuler.Links(0).Visible Then
                Dim blnConsolidationPossible As Boolean
                If gvFrame2ReleveTableauTreso.CalcHitInfo(e.Location).InRow Then
                    ' The clicked row's TYPE_LIGNE is compared as text. Rows whose value is "5"
                    ' are left alone, and every other value, whatever it is, proceeds to the
                    ' DOS_CODE test.
                    Select Case gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.CalcHitInfo(e.Location).RowHandle, "TYPE_LIGNE").ToString()
                        Case "5"
                        Case Else
                            ' Rows with a DBNull DOS_CODE are skipped. Otherwise the code becomes
                            ' the group key, and all rows sharing it are selected or unselected
                            ' together.
                            If Not IsDBNull(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.CalcHitInfo(e.Location).RowHandle, "DOS_CODE")) Then
                                Dim intCodeDossier As Integer = CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.CalcHitInfo(e.Location).RowHandle, "DOS_CODE"))

                                'Verification de la possibilité de consolidation 
                                blnConsolidationPossible = True
                                ' The group is unselected only when the clicked row is already
                                ' selected and every row with the same DOS_CODE is selected too;
                                ' otherwise the whole group is selected. For example, with rows A,
                                ' B and C under code 12 and only A selected, clicking A selects B
                                ' and C. Clicking A again then unselects all three. Clicking any
                                ' unselected row selects the group.
                                If gvFrame2ReleveTableauTreso.IsRowSelected(gvFrame2ReleveTableauTreso.CalcHitInfo(e.Location).RowHandle) Then
                                    'Déselection du groupe (si tous les comptes sont déselectionnés)
                                    For intLoopLigneDeSelection As Integer = 0 To TryCast(gvFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Count - 1
                                        ' The loops run from 0 to the underlying table's row count
                                        ' minus one and turn each index into a handle with
                                        ' GetRowHandle. Rows whose DOS_CODE display text is not
                                        ' numeric are ignored.
                                        If IsNumeric(gvFrame2ReleveTableauTreso.GetRowCellDisplayText(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection), "DOS_CODE")) Then
                                            If intCodeDossier = CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection), "DOS_CODE")) Then
                                                If gvFrame2ReleveTableauTreso.IsRowSelected(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection)) Then
                                                Else
                                                    blnConsolidationPossible = False
                                                End If
                                            End If
                                        End If
                                    Next
                                Else
                                    ' Clicking an unselected row always leads to selecting its
                                    ' whole group.
                                    blnConsolidationPossible = False
                                End If

                                'Consolidation du solde
                                If blnConsolidationPossible = False Then
                                    'Consolidation des comptes
                                    For intLoopLigneDeSelection As Integer = 0 To TryCast(gvFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Count - 1
                                        If IsNumeric(gvFrame2ReleveTableauTreso.GetRowCellDisplayText(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection), "DOS_CODE")) Then
                                            If Not gvFrame2ReleveTableauTreso.IsRowSelected(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection)) Then
                                                If intCodeDossier = CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection), "DOS_CODE")) Then
                                                    gvFrame2ReleveTableauTreso.SelectRow(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection))
                                                End If
                                            End If
                                        End If
                                    Next
                                Else
                                    'Déconsolidation des comptes
                                    For intLoopLigneDeSelection As Integer = 0 To TryCast(gvFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Count - 1
                                        ' This pass tests IsNumeric on the cell value, while the
                                        ' two passes above test the cell's display text.
                                        If IsNumeric(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection), "DOS_CODE")) Then
                                            If gvFrame2ReleveTableauTreso.IsRowSelected(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection)) Then
                                                If intCodeDossier = CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection), "DOS_CODE")) Then
                                                    gvFrame2ReleveTableauTreso.UnselectRow(gvFrame2ReleveTableauTreso.GetRowHandle(intLoopLigneDeSelection))
                                                End If
                                            End If
                                        End If
                                    Next
                                End If

                                ' Called after each group toggle, so it sees the selection as it
                                ' stands after the change.
                                DatagridConsolidationDesSoldes()

                            End If
                    End Select

                    ' Marking the DevExpress mouse event as handled stops the grid's own click
                    ' processing. That processing would otherwise replace the group selection
                    ' built above with the clicked row alone.
                    TryCast(e, DevExpress.Utils.DXMouseEventArgs).Handled = True
                End If
            End If
        End If

        'Permet de selectionner plusieurs ligne dans une grille et de preparer une remise
        Dim GrilleViewEnCours As GridView = DatagridRecupererView()
        ' For each listed pending node, the flag mirrors whether that module's cancel-preparation
        ' button has a visible first link. Any other node, the treasury table included, leaves the
        ' flag at its previous value. The dispatcher reads this flag before opening the editor.
        Select Case gstrNoeudSelectionne
            Case ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                If Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilMT101MT101EnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            ' SDD B2B is handled here the same way. However, no SDD B2B grid control is in this
            ' handler's Handles list, and the dispatcher's pending-list case does not include
            ' SDD_B2B_EN_ATTENTE.
            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
            Case ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                If Toolbar1.bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseAnnuler.Links(0).Visible Then
                    mblnActiverPrepaRemise = True
                Else
                    mblnActiverPrepaRemise = False
                End If
        End Select
        ' In preparation mode, each click on a row toggles only that row, so several rows can be
        ' gathered into a remittance without modifier keys. Clicks outside a row, or with the flag
        ' off, fall through to the grid's normal behaviour.
        If GrilleViewEnCours.CalcHitInfo(e.Location).InRow AndAlso mblnActiverPrepaRemise Then
            If GrilleViewEnCours.IsRowSelected(GrilleViewEnCours.CalcHitInfo(e.Location).RowHandle) Then
                GrilleViewEnCours.UnselectRow(GrilleViewEnCours.CalcHitInfo(e.Location).RowHandle)
            Else
                ' Focus is moved to a newly selected row before selecting it, so the focused row
                ' follows the last row added. Unselecting leaves the focus where it was.
                GrilleViewEnCours.FocusedRowHandle = GrilleViewEnCours.CalcHitInfo(e.Location).RowHandle
                GrilleViewEnCours.SelectRow(GrilleViewEnCours.CalcHitInfo(e.Location).RowHandle)
            End If
            ' Handled keeps the grid from clearing the other selected rows on this click, which
            ' its default single-click behaviour would do.
            TryCast(e, DevExpress.Utils.DXMouseEventArgs).Handled = True
            ' The status bar is refreshed after every toggle, so it always matches the current
            ' selection.
            DataGridPreparerRemiseMAJStatusBar()
        End If

    End Sub

    ''' <summary>
    ''' Saving on width changes runs on the view returned by DatagridRecupererView, not on the
    ''' sender. The layout is written to gstrCheminFichiersXML combined with the node name plus
    ''' ".xml", one file per node, overwritten each time. Nothing is written while a grid is being
    ''' initialised or while the main form is loading.
    ''' </summary>
    Private Sub EvenementgvFrame2_SaveLayoutToXml_ColumnWidthChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ColumnEventArgs) Handles gvFrame2SocieteComptesBancaires.ColumnWidthChanged, gvFrame2SocieteComptesEnDevises.ColumnWidthChanged, gvFrame2SocieteComptesPipot.ColumnWidthChanged _
        , gvFrame2PortEnAttente.ColumnWidthChanged, gvFrame2PortClients.ColumnWidthChanged, gvFrame2PortGestionRisqueClient.ColumnWidthChanged, gvFrame2PortEncoursCC.ColumnWidthChanged, gvFrame2PortEncoursCB.ColumnWidthChanged, gvFrame2PortHistorique.ColumnWidthChanged _
        , gvFrame2VirEnAttente.ColumnWidthChanged, gvFrame2VirBeneficiaires.ColumnWidthChanged, gvFrame2VirGroupesDeBenef.ColumnWidthChanged, gvFrame2VirVirGroupes.ColumnWidthChanged, gvFrame2VirEncours.ColumnWidthChanged, gvFrame2VirHistorique.ColumnWidthChanged _
        , gvFrame2PrelEnAttente.ColumnWidthChanged, gvFrame2PrelDestinataires.ColumnWidthChanged, gvFrame2PreGroupesDeDest.ColumnWidthChanged, gvFrame2PrelGenerationAuto.ColumnWidthChanged, gvFrame2PrelPrelGroupes.ColumnWidthChanged, gvFrame2PrelEncours.ColumnWidthChanged, gvFrame2PrelHistorique.ColumnWidthChanged _
        , gvFrame2VirEuroEnAttente.ColumnWidthChanged, gvFrame2VirEuroBeneficiaires.ColumnWidthChanged, gvFrame2VirEuroBanques.ColumnWidthChanged, gvFrame2VirEuroGroupeDeBenef.ColumnWidthChanged, gvFrame2VirEuroVirGroupes.ColumnWidthChanged, gvFrame2VirEuroEncours.ColumnWidthChanged, gvFrame2VirEuroHistorique.ColumnWidthChanged _
        , gvFrame2SCTEnAttente.ColumnWidthChanged, gvFrame2SCTBeneficiaires.ColumnWidthChanged, gvFrame2SCTBanques.ColumnWidthChanged, gvFrame2SCTGroupeDeBenef.ColumnWidthChanged, gvFrame2SCTGroupes.ColumnWidthChanged, gvFrame2SCTEncours.ColumnWidthChanged, gvFrame2SCTHistorique.ColumnWidthChanged _
        , gvFrame2SMREnAttente.ColumnWidthChanged, gvFrame2SMRDestinataires.ColumnWidthChanged, gvFrame2SMRGroupeDeDest.ColumnWidthChanged, gvFrame2SMRGeneAuto.ColumnWidthChanged, gvFrame2SMRGroupes.ColumnWidthChanged, gvFrame2SMREncours.ColumnWidthChanged, gvFrame2SMRHistorique.ColumnWidthChanged, gvFrame2SMR_SuiviFlux.ColumnWidthChanged _
        , gvFrame2SDDEnAttente.ColumnWidthChanged, gvFrame2SDDDestinataires.ColumnWidthChanged, gvFrame2SDDBanques.ColumnWidthChanged, gvFrame2SDDGroupeDeDest.ColumnWidthChanged, gvFrame2SDDGeneAuto.ColumnWidthChanged, gvFrame2SDDGroupes.ColumnWidthChanged, gvFrame2SDDEncours.ColumnWidthChanged, gvFrame2SDDHistorique.ColumnWidthChanged, gvFrame2SDDGestionDesMandats.ColumnWidthChanged _
        , gvFrame2SDD_B2BEnAttente.ColumnWidthChanged, gvFrame2SDD_B2BDestinataires.ColumnWidthChanged, gvFrame2SDD_B2BBanques.ColumnWidthChanged, gvFrame2SDD_B2BGroupeDeDest.ColumnWidthChanged, gvFrame2SDD_B2BGeneAuto.ColumnWidthChanged, gvFrame2SDD_B2BGroupes.ColumnWidthChanged, gvFrame2SDD_B2BEncours.ColumnWidthChanged, gvFrame2SDD_B2BHistorique.ColumnWidthChanged, gvFrame2SDD_B2BGestionDesMandats.ColumnWidthChanged _
        , gvFrame2VirIntEnAttente.ColumnWidthChanged, gvFrame2VirIntBeneficiaires.ColumnWidthChanged, gvFrame2VirIntBanques.ColumnWidthChanged, gvFrame2VirIntPaysDevises.ColumnWidthChanged, gvFrame2VirIntGroupeDeBenef.ColumnWidthChanged, gvFrame2VirIntEncours.ColumnWidthChanged, gvFrame2VirIntHistorique.ColumnWidthChanged _
        , gvFrame2MT101EnAttente.ColumnWidthChanged, gvFrame2MT101Beneficiaires.ColumnWidthChanged, gvFrame2MT101Banques.ColumnWidthChanged, gvFrame2MT101PaysDevises.ColumnWidthChanged, gvFrame2MT101GroupeDeBenef.ColumnWidthChanged, gvFrame2MT101MT101Groupes.ColumnWidthChanged, gvFrame2MT101Encours.ColumnWidthChanged, gvFrame2MT101Historique.ColumnWidthChanged _
        , gvFrame2TransmissionBoiteEnvoi.ColumnWidthChanged, gvFrame2TransmissionServeurs.ColumnWidthChanged, gvFrame2TransmissionOperations.ColumnWidthChanged, gvFrame2TransmissionScenarios.ColumnWidthChanged, gvFrame2TransmissionJournalAction.ColumnWidthChanged _
        , gvFrame2ParapheurFichiersEnAttente.ColumnWidthChanged, gvFrame2ParapheurHistorique.ColumnWidthChanged _
        , gvFrame2ReleveFichiersAIntegrer.ColumnWidthChanged, gvFrame2ReleveExtraits.ColumnWidthChanged, gvFrame2ReleveEcritures.ColumnWidthChanged, gvFrame2ReleveTableauTreso.ColumnWidthChanged, gvFrame2ReleveTableauTresoDetaille.ColumnWidthChanged, gvFrame2ReleveInfoCompl.ColumnWidthChanged, gvFrame2ReleveReponsesAuxLcrEnAttente.ColumnWidthChanged
        'INPUT : L'Objet Qui a déclenché l'évènement
        'OUTPUT : Aucune
        If blnGrilleEnCoursDInitialisation = False AndAlso gfrmMainForm.blnMainEnchargement = False Then
            ' Unlike the handler below, this one does not check DatagridRecupererView for Nothing
            ' before saving.
            DatagridRecupererView.SaveLayoutToXml(Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & ".xml"))
        End If
    End Sub
    ''' <summary>
    ''' The same layout save is triggered by filter, column position, grouping and sorting changes.
    ''' For gvFrame2SocieteComptesPipot only EndSorting is wired.
    ''' </summary>
    Private Sub EvenementgvFrame2_SaveLayoutToXml_EndSorting(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles gvFrame2SocieteComptesBancaires.ColumnFilterChanged, gvFrame2SocieteComptesBancaires.ColumnPositionChanged, gvFrame2SocieteComptesBancaires.EndGrouping, gvFrame2SocieteComptesBancaires.EndSorting _
        , gvFrame2SocieteComptesEnDevises.ColumnFilterChanged, gvFrame2SocieteComptesEnDevises.ColumnPositionChanged, gvFrame2SocieteComptesEnDevises.EndGrouping, gvFrame2SocieteComptesEnDevises.EndSorting _
        , gvFrame2SocieteComptesPipot.EndSorting _
        , gvFrame2PortEnAttente.ColumnFilterChanged, gvFrame2PortEnAttente.ColumnPositionChanged, gvFrame2PortEnAttente.EndGrouping, gvFrame2PortEnAttente.EndSorting _
        , gvFrame2PortClients.ColumnFilterChanged, gvFrame2PortClients.ColumnPositionChanged, gvFrame2PortClients.EndGrouping, gvFrame2PortClients.EndSorting _
        , gvFrame2PortGestionRisqueClient.ColumnFilterChanged, gvFrame2PortGestionRisqueClient.ColumnPositionChanged, gvFrame2PortGestionRisqueClient.EndGrouping, gvFrame2PortGestionRisqueClient.EndSorting _
        , gvFrame2PortEncoursCC.ColumnFilterChanged, gvFrame2PortEncoursCC.ColumnPositionChanged, gvFrame2PortEncoursCC.EndGrouping, gvFrame2PortEncoursCC.EndSorting _
        , gvFrame2PortEncoursCB.ColumnFilterChanged, gvFrame2PortEncoursCB.ColumnPositionChanged, gvFrame2PortEncoursCB.EndGrouping, gvFrame2PortEncoursCB.EndSorting _
        , gvFrame2PortHistorique.ColumnFilterChanged, gvFrame2PortHistorique.ColumnPositionChanged, gvFrame2PortHistorique.EndGrouping, gvFrame2PortHistorique.EndSorting _
        , gvFrame2VirEnAttente.ColumnFilterChanged, gvFrame2VirEnAttente.ColumnPositionChanged, gvFrame2VirEnAttente.EndGrouping, gvFrame2VirEnAttente.EndSorting _
        , gvFrame2VirBeneficiaires.ColumnFilterChanged, gvFrame2VirBeneficiaires.ColumnPositionChanged, gvFrame2VirBeneficiaires.EndGrouping, gvFrame2VirBeneficiaires.EndSorting _
        , gvFrame2VirGroupesDeBenef.ColumnFilterChanged, gvFrame2VirGroupesDeBenef.ColumnPositionChanged, gvFrame2VirGroupesDeBenef.EndGrouping, gvFrame2VirGroupesDeBenef.EndSorting _
        , gvFrame2VirVirGroupes.ColumnFilterChanged, gvFrame2VirVirGroupes.ColumnPositionChanged, gvFrame2VirVirGroupes.EndGrouping, gvFrame2VirVirGroupes.EndSorting _
        , gvFrame2VirEncours.ColumnFilterChanged, gvFrame2VirEncours.ColumnPositionChanged, gvFrame2VirEncours.EndGrouping, gvFrame2VirEncours.EndSorting _
        , gvFrame2VirHistorique.ColumnFilterChanged, gvFrame2VirHistorique.ColumnPositionChanged, gvFrame2VirHistorique.EndGrouping, gvFrame2VirHistorique.EndSorting _
        , gvFrame2PrelEnAttente.ColumnFilterChanged, gvFrame2PrelEnAttente.ColumnPositionChanged, gvFrame2PrelEnAttente.EndGrouping, gvFrame2PrelEnAttente.EndSorting _
        , gvFrame2PrelDestinataires.ColumnFilterChanged, gvFrame2PrelDestinataires.ColumnPositionChanged, gvFrame2PrelDestinataires.EndGrouping, gvFrame2PrelDestinataires.EndSorting _
        , gvFrame2PreGroupesDeDest.ColumnFilterChanged, gvFrame2PreGroupesDeDest.ColumnPositionChanged, gvFrame2PreGroupesDeDest.EndGrouping, gvFrame2PreGroupesDeDest.EndSorting _
        , gvFrame2PrelGenerationAuto.ColumnFilterChanged, gvFrame2PrelGenerationAuto.ColumnPositionChanged, gvFrame2PrelGenerationAuto.EndGrouping, gvFrame2PrelGenerationAuto.EndSorting _
        , gvFrame2PrelPrelGroupes.ColumnFilterChanged, gvFrame2PrelPrelGroupes.ColumnPositionChanged, gvFrame2PrelPrelGroupes.EndGrouping, gvFrame2PrelPrelGroupes.EndSorting _
        , gvFrame2PrelEncours.ColumnFilterChanged, gvFrame2PrelEncours.ColumnPositionChanged, gvFrame2PrelEncours.EndGrouping, gvFrame2PrelEncours.EndSorting _
        , gvFrame2PrelHistorique.ColumnFilterChanged, gvFrame2PrelHistorique.ColumnPositionChanged, gvFrame2PrelHistorique.EndGrouping, gvFrame2PrelHistorique.EndSorting _
        , gvFrame2VirEuroEnAttente.ColumnFilterChanged, gvFrame2VirEuroEnAttente.ColumnPositionChanged, gvFrame2VirEuroEnAttente.EndGrouping, gvFrame2VirEuroEnAttente.EndSorting _
        , gvFrame2VirEuroBeneficiaires.ColumnFilterChanged, gvFrame2VirEuroBeneficiaires.ColumnPositionChanged, gvFrame2VirEuroBeneficiaires.EndGrouping, gvFrame2VirEuroBeneficiaires.EndSorting _
        , gvFrame2VirEuroBanques.ColumnFilterChanged, gvFrame2VirEuroBanques.ColumnPositionChanged, gvFrame2VirEuroBanques.EndGrouping, gvFrame2VirEuroBanques.EndSorting _
        , gvFrame2VirEuroGroupeDeBenef.ColumnFilterChanged, gvFrame2VirEuroGroupeDeBenef.ColumnPositionChanged, gvFrame2VirEuroGroupeDeBenef.EndGrouping, gvFrame2VirEuroGroupeDeBenef.EndSorting _
        , gvFrame2VirEuroVirGroupes.ColumnFilterChanged, gvFrame2VirEuroVirGroupes.ColumnPositionChanged, gvFrame2VirEuroVirGroupes.EndGrouping, gvFrame2VirEuroVirGroupes.EndSorting _
        , gvFrame2VirEuroEncours.ColumnFilterChanged, gvFrame2VirEuroEncours.ColumnPositionChanged, gvFrame2VirEuroEncours.EndGrouping, gvFrame2VirEuroEncours.EndSorting _
        , gvFrame2VirEuroHistorique.ColumnFilterChanged, gvFrame2VirEuroHistorique.ColumnPositionChanged, gvFrame2VirEuroHistorique.EndGrouping, gvFrame2VirEuroHistorique.EndSorting _
        , gvFrame2SCTEnAttente.ColumnFilterChanged, gvFrame2SCTEnAttente.ColumnPositionChanged, gvFrame2SCTEnAttente.EndGrouping, gvFrame2SCTEnAttente.EndSorting _
        , gvFrame2SCTBeneficiaires.ColumnFilterChanged, gvFrame2SCTBeneficiaires.ColumnPositionChanged, gvFrame2SCTBeneficiaires.EndGrouping, gvFrame2SCTBeneficiaires.EndSorting _
        , gvFrame2SCTBanques.ColumnFilterChanged, gvFrame2SCTBanques.ColumnPositionChanged, gvFrame2SCTBanques.EndGrouping, gvFrame2SCTBanques.EndSorting _
        , gvFrame2SCTGroupeDeBenef.ColumnFilterChanged, gvFrame2SCTGroupeDeBenef.ColumnPositionChanged, gvFrame2SCTGroupeDeBenef.EndGrouping, gvFrame2SCTGroupeDeBenef.EndSorting _
        , gvFrame2SCTGroupes.ColumnFilterChanged, gvFrame2SCTGroupes.ColumnPositionChanged, gvFrame2SCTGroupes.EndGrouping, gvFrame2SCTGroupes.EndSorting _
        , gvFrame2SCTEncours.ColumnFilterChanged, gvFrame2SCTEncours.ColumnPositionChanged, gvFrame2SCTEncours.EndGrouping, gvFrame2SCTEncours.EndSorting _
        , gvFrame2SCTHistorique.ColumnFilterChanged, gvFrame2SCTHistorique.ColumnPositionChanged, gvFrame2SCTHistorique.EndGrouping, gvFrame2SCTHistorique.EndSorting _
        , gvFrame2SMREnAttente.ColumnFilterChanged, gvFrame2SMREnAttente.ColumnPositionChanged, gvFrame2SMREnAttente.EndGrouping, gvFrame2SMREnAttente.EndSorting _
        , gvFrame2SMRDestinataires.ColumnFilterChanged, gvFrame2SMRDestinataires.ColumnPositionChanged, gvFrame2SMRDestinataires.EndGrouping, gvFrame2SMRDestinataires.EndSorting _
        , gvFrame2SMRGroupeDeDest.ColumnFilterChanged, gvFrame2SMRGroupeDeDest.ColumnPositionChanged, gvFrame2SMRGroupeDeDest.EndGrouping, gvFrame2SMRGroupeDeDest.EndSorting _
        , gvFrame2SMRGeneAuto.ColumnFilterChanged, gvFrame2SMRGeneAuto.ColumnPositionChanged, gvFrame2SMRGeneAuto.EndGrouping, gvFrame2SMRGeneAuto.EndSorting _
        , gvFrame2SMRGroupes.ColumnFilterChanged, gvFrame2SMRGroupes.ColumnPositionChanged, gvFrame2SMRGroupes.EndGrouping, gvFrame2SMRGroupes.EndSorting _
        , gvFrame2SMREncours.ColumnFilterChanged, gvFrame2SMREncours.ColumnPositionChanged, gvFrame2SMREncours.EndGrouping, gvFrame2SMREncours.EndSorting _
        , gvFrame2SMRHistorique.ColumnFilterChanged, gvFrame2SMRHistorique.ColumnPositionChanged, gvFrame2SMRHistorique.EndGrouping, gvFrame2SMRHistorique.EndSorting _
        , gvFrame2SMR_SuiviFlux.ColumnFilterChanged, gvFrame2SMR_SuiviFlux.ColumnPositionChanged, gvFrame2SMR_SuiviFlux.EndGrouping, gvFrame2SMR_SuiviFlux.EndSorting _
        , gvFrame2SDDEnAttente.ColumnFilterChanged, gvFrame2SDDEnAttente.ColumnPositionChanged, gvFrame2SDDEnAttente.EndGrouping, gvFrame2SDDEnAttente.EndSorting _
        , gvFrame2SDDDestinataires.ColumnFilterChanged, gvFrame2SDDDestinataires.ColumnPositionChanged, gvFrame2SDDDestinataires.EndGrouping, gvFrame2SDDDestinataires.EndSorting _
        , gvFrame2SDDBanques.ColumnFilterChanged, gvFrame2SDDBanques.ColumnPositionChanged, gvFrame2SDDBanques.EndGrouping, gvFrame2SDDBanques.EndSorting _
        , gvFrame2SDDGroupeDeDest.ColumnFilterChanged, gvFrame2SDDGroupeDeDest.ColumnPositionChanged, gvFrame2SDDGroupeDeDest.EndGrouping, gvFrame2SDDGroupeDeDest.EndSorting _
        , gvFrame2SDDGeneAuto.ColumnFilterChanged, gvFrame2SDDGeneAuto.ColumnPositionChanged, gvFrame2SDDGeneAuto.EndGrouping, gvFrame2SDDGeneAuto.EndSorting _
        , gvFrame2SDDGroupes.ColumnFilterChanged, gvFrame2SDDGroupes.ColumnPositionChanged, gvFrame2SDDGroupes.EndGrouping, gvFrame2SDDGroupes.EndSorting _
        , gvFrame2SDDEncours.ColumnFilterChanged, gvFrame2SDDEncours.ColumnPositionChanged, gvFrame2SDDEncours.EndGrouping, gvFrame2SDDEncours.EndSorting _
        , gvFrame2SDDHistorique.ColumnFilterChanged, gvFrame2SDDHistorique.ColumnPositionChanged, gvFrame2SDDHistorique.EndGrouping, gvFrame2SDDHistorique.EndSorting _
        , gvFrame2SDDGestionDesMandats.ColumnFilterChanged, gvFrame2SDDGestionDesMandats.ColumnPositionChanged, gvFrame2SDDGestionDesMandats.EndGrouping, gvFrame2SDDGestionDesMandats.EndSorting _
        , gvFrame2SDD_B2BEnAttente.ColumnFilterChanged, gvFrame2SDD_B2BEnAttente.ColumnPositionChanged, gvFrame2SDD_B2BEnAttente.EndGrouping, gvFrame2SDD_B2BEnAttente.EndSorting _
        , gvFrame2SDD_B2BDestinataires.ColumnFilterChanged, gvFrame2SDD_B2BDestinataires.ColumnPositionChanged, gvFrame2SDD_B2BDestinataires.EndGrouping, gvFrame2SDD_B2BDestinataires.EndSorting _
        , gvFrame2SDD_B2BBanques.ColumnFilterChanged, gvFrame2SDD_B2BBanques.ColumnPositionChanged, gvFrame2SDD_B2BBanques.EndGrouping, gvFrame2SDD_B2BBanques.EndSorting _
        , gvFrame2SDD_B2BGroupeDeDest.ColumnFilterChanged, gvFrame2SDD_B2BGroupeDeDest.ColumnPositionChanged, gvFrame2SDD_B2BGroupeDeDest.EndGrouping, gvFrame2SDD_B2BGroupeDeDest.EndSorting _
        , gvFrame2SDD_B2BGeneAuto.ColumnFilterChanged, gvFrame2SDD_B2BGeneAuto.ColumnPositionChanged, gvFrame2SDD_B2BGeneAuto.EndGrouping, gvFrame2SDD_B2BGeneAuto.EndSorting _
        , gvFrame2SDD_B2BGroupes.ColumnFilterChanged, gvFrame2SDD_B2BGroupes.ColumnPositionChanged, gvFrame2SDD_B2BGroupes.EndGrouping, gvFrame2SDD_B2BGroupes.EndSorting _
        , gvFrame2SDD_B2BEncours.ColumnFilterChanged, gvFrame2SDD_B2BEncours.ColumnPositionChanged, gvFrame2SDD_B2BEncours.EndGrouping, gvFrame2SDD_B2BEncours.EndSorting _
        , gvFrame2SDD_B2BHistorique.ColumnFilterChanged, gvFrame2SDD_B2BHistorique.ColumnPositionChanged, gvFrame2SDD_B2BHistorique.EndGrouping, gvFrame2SDD_B2BHistorique.EndSorting _
        , gvFrame2SDD_B2BGestionDesMandats.ColumnFilterChanged, gvFrame2SDD_B2BGestionDesMandats.ColumnPositionChanged, gvFrame2SDD_B2BGestionDesMandats.EndGrouping, gvFrame2SDD_B2BGestionDesMandats.EndSorting _
        , gvFrame2VirIntEnAttente.ColumnFilterChanged, gvFrame2VirIntEnAttente.ColumnPositionChanged, gvFrame2VirIntEnAttente.EndGrouping, gvFrame2VirIntEnAttente.EndSorting _
        , gvFrame2VirIntBeneficiaires.ColumnFilterChanged, gvFrame2VirIntBeneficiaires.ColumnPositionChanged, gvFrame2VirIntBeneficiaires.EndGrouping, gvFrame2VirIntBeneficiaires.EndSorting _
        , gvFrame2VirIntBanques.ColumnFilterChanged, gvFrame2VirIntBanques.ColumnPositionChanged, gvFrame2VirIntBanques.EndGrouping, gvFrame2VirIntBanques.EndSorting _
        , gvFrame2VirIntPaysDevises.ColumnFilterChanged, gvFrame2VirIntPaysDevises.ColumnPositionChanged, gvFrame2VirIntPaysDevises.EndGrouping, gvFrame2VirIntPaysDevises.EndSorting _
        , gvFrame2VirIntGroupeDeBenef.ColumnFilterChanged, gvFrame2VirIntGroupeDeBenef.ColumnPositionChanged, gvFrame2VirIntGroupeDeBenef.EndGrouping, gvFrame2VirIntGroupeDeBenef.EndSorting _
        , gvFrame2VirIntEncours.ColumnFilterChanged, gvFrame2VirIntEncours.ColumnPositionChanged, gvFrame2VirIntEncours.EndGrouping, gvFrame2VirIntEncours.EndSorting _
        , gvFrame2VirIntHistorique.ColumnFilterChanged, gvFrame2VirIntHistorique.ColumnPositionChanged, gvFrame2VirIntHistorique.EndGrouping, gvFrame2VirIntHistorique.EndSorting _
        , gvFrame2MT101EnAttente.ColumnFilterChanged, gvFrame2MT101EnAttente.ColumnPositionChanged, gvFrame2MT101EnAttente.EndGrouping, gvFrame2MT101EnAttente.EndSorting _
        , gvFrame2MT101Beneficiaires.ColumnFilterChanged, gvFrame2MT101Beneficiaires.ColumnPositionChanged, gvFrame2MT101Beneficiaires.EndGrouping, gvFrame2MT101Beneficiaires.EndSorting _
        , gvFrame2MT101Banques.ColumnFilterChanged, gvFrame2MT101Banques.ColumnPositionChanged, gvFrame2MT101Banques.EndGrouping, gvFrame2MT101Banques.EndSorting _
        , gvFrame2MT101PaysDevises.ColumnFilterChanged, gvFrame2MT101PaysDevises.ColumnPositionChanged, gvFrame2MT101PaysDevises.EndGrouping, gvFrame2MT101PaysDevises.EndSorting _
        , gvFrame2MT101GroupeDeBenef.ColumnFilterChanged, gvFrame2MT101GroupeDeBenef.ColumnPositionChanged, gvFrame2MT101GroupeDeBenef.EndGrouping, gvFrame2MT101GroupeDeBenef.EndSorting _
        , gvFrame2MT101MT101Groupes.ColumnFilterChanged, gvFrame2MT101MT101Groupes.ColumnPositionChanged, gvFrame2MT101MT101Groupes.EndGrouping, gvFrame2MT101MT101Groupes.EndSorting _
        , gvFrame2MT101Encours.ColumnFilterChanged, gvFrame2MT101Encours.ColumnPositionChanged, gvFrame2MT101Encours.EndGrouping, gvFrame2MT101Encours.EndSorting _
        , gvFrame2MT101Historique.ColumnFilterChanged, gvFrame2MT101Historique.ColumnPositionChanged, gvFrame2MT101Historique.EndGrouping, gvFrame2MT101Historique.EndSorting _
        , gvFrame2TransmissionBoiteEnvoi.ColumnFilterChanged, gvFrame2TransmissionBoiteEnvoi.ColumnPositionChanged, gvFrame2TransmissionBoiteEnvoi.EndGrouping, gvFrame2TransmissionBoiteEnvoi.EndSorting _
        , gvFrame2TransmissionServeurs.ColumnFilterChanged, gvFrame2TransmissionServeurs.ColumnPositionChanged, gvFrame2TransmissionServeurs.EndGrouping, gvFrame2TransmissionServeurs.EndSorting _
        , gvFrame2TransmissionOperations.ColumnFilterChanged, gvFrame2TransmissionOperations.ColumnPositionChanged, gvFrame2TransmissionOperations.EndGrouping, gvFrame2TransmissionOperations.EndSorting _
        , gvFrame2TransmissionScenarios.ColumnFilterChanged, gvFrame2TransmissionScenarios.ColumnPositionChanged, gvFrame2TransmissionScenarios.EndGrouping, gvFrame2TransmissionScenarios.EndSorting _
        , gvFrame2TransmissionJournalAction.ColumnFilterChanged, gvFrame2TransmissionJournalAction.ColumnPositionChanged, gvFrame2TransmissionJournalAction.EndGrouping, gvFrame2TransmissionJournalAction.EndSorting _
        , gvFrame2ParapheurFichiersEnAttente.ColumnFilterChanged, gvFrame2ParapheurFichiersEnAttente.ColumnPositionChanged, gvFrame2ParapheurFichiersEnAttente.EndGrouping, gvFrame2ParapheurFichiersEnAttente.EndSorting _
        , gvFrame2ParapheurHistorique.ColumnFilterChanged, gvFrame2ParapheurHistorique.ColumnPositionChanged, gvFrame2ParapheurHistorique.EndGrouping, gvFrame2ParapheurHistorique.EndSorting _
        , gvFrame2ReleveFichiersAIntegrer.ColumnFilterChanged, gvFrame2ReleveFichiersAIntegrer.ColumnPositionChanged, gvFrame2ReleveFichiersAIntegrer.EndGrouping, gvFrame2ReleveFichiersAIntegrer.EndSorting _
        , gvFrame2ReleveExtraits.ColumnFilterChanged, gvFrame2ReleveExtraits.ColumnPositionChanged, gvFrame2ReleveExtraits.EndGrouping, gvFrame2ReleveExtraits.EndSorting _
        , gvFrame2ReleveEcritures.ColumnFilterChanged, gvFrame2ReleveEcritures.ColumnPositionChanged, gvFrame2ReleveEcritures.EndGrouping, gvFrame2ReleveEcritures.EndSorting _
        , gvFrame2ReleveTableauTreso.ColumnFilterChanged, gvFrame2ReleveTableauTreso.ColumnPositionChanged, gvFrame2ReleveTableauTreso.EndGrouping, gvFrame2ReleveTableauTreso.EndSorting _
        , gvFrame2ReleveTableauTresoDetaille.ColumnFilterChanged, gvFrame2ReleveTableauTresoDetaille.ColumnPositionChanged, gvFrame2ReleveTableauTresoDetaille.EndGrouping, gvFrame2ReleveTableauTresoDetaille.EndSorting _
        , gvFrame2ReleveInfoCompl.ColumnFilterChanged, gvFrame2ReleveInfoCompl.ColumnPositionChanged, gvFrame2ReleveInfoCompl.EndGrouping, gvFrame2ReleveInfoCompl.EndSorting _
        , gvFrame2ReleveReponsesAuxLcrEnAttente.ColumnFilterChanged, gvFrame2ReleveReponsesAuxLcrEnAttente.ColumnPositionChanged, gvFrame2ReleveReponsesAuxLcrEnAttente.EndGrouping, gvFrame2ReleveReponsesAuxLcrEnAttente.EndSorting
        'INPUT : Aucune
        'OUTPUT : Aucune
        If blnGrilleEnCoursDInitialisation = False AndAlso gfrmMainForm.blnMainEnchargement = False AndAlso DatagridRecupererView() IsNot Nothing Then
            ' The file name is built from the selected node, so each change overwrites the single
            ' layout file of that node.
            DatagridRecupererView.SaveLayoutToXml(Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & ".xml"))
            ' After any saved layout change on the entries grid, ghshTableColor is replaced by an
            ' empty Hashtable, discarding every entry it held before.
            If sender Is gvFrame2ReleveEcritures Then
                ghshTableColor = New Hashtable()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When a cell editor opens in either reconciliation grid, the matching lettering proposal
    ''' runs. Forecast entries call the forecast routine and realised entries call the realised
    ''' routine. The sender's Name is compared with each view's Name to pick the routine.
    ''' </summary>
    Private Sub gvFrame2_ShownEditor(sender As Object, e As EventArgs) Handles gvFrame2TresoRapprochementEcrRel.ShownEditor, gvFrame2TresoRapprochementEcrPrev.ShownEditor
        Select Case CType(sender, GridView).Name
            Case gvFrame2TresoRapprochementEcrPrev.Name
                'Proposition des écriture à lettrer
                PropositionDeLettrageEcriturePrevisionelle()
            Case gvFrame2TresoRapprochementEcrRel.Name
                'Proposition des écriture à lettrer
                PropositionDeLettrageEcritureRealisee()
        End Select
    End Sub

End Module
