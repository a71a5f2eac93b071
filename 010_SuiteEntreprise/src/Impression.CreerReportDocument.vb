' Chooses and builds the report document for the current print request by dispatching to one
' specialised CreerReportDocument builder in the Impression module. Control is driven entirely by
' shared module-level state: blnPreChargementEdition and strEtatSpecial are tested first, then
' gstrModuleSelectionne picks the application module and gstrNoeudSelectionne picks the tree node
' inside it. Each builder is called for its side effects, as nothing is returned here. A
' combination of module and node that no Case matches falls through every Select and builds
' nothing. Callers must set the selection globals before calling, since the dispatch reads them
' and never sets them.
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports Microsoft.Office.Interop
Imports TurboDLL.General

Partial Module Impression

    ''' <summary>
    ''' The three optional arguments are forwarded to only a few branches: the waiting form to the
    ''' two mandate nodes, the file names to the VirEqui report, and the automatic-edition flag to
    ''' the statement files to integrate node. Because Nothing converts to False for a Boolean,
    ''' omitting isEditionAutomatique passes False.
    ''' </summary>
    Private Sub CreerReportDocument(Optional ByVal frmFormAttenteEdition As FormAttenteUtilisateur2 = Nothing, _
                                    Optional ByVal strNomFichiers() As String = Nothing, _
                                    Optional ByVal isEditionAutomatique As Boolean = Nothing)

        ' This test comes before every other, so when preloading is off the ACC report is built
        ' and the procedure exits, whatever strEtatSpecial or the selected module hold.
        If blnPreChargementEdition = False Then
            CreerReportDocumentACC()
            Exit Sub
        End If

        ' The "EffetsForces" special state also short-circuits to the ACC builder, so it takes
        ' priority over the module and node selection.
        If strEtatSpecial = "EffetsForces" Then
            CreerReportDocumentACC()
            Exit Sub
        End If

        ' "VirEqui" is handled before the module switch and ignores gstrModuleSelectionne
        ' entirely; it is the only path that uses strNomFichiers.
        If strEtatSpecial = "VirEqui" Then
            ' blnVirEqui is raised just around the builder call, so it reads True only while
            ' CreerReportDocumentTRANS_VIR_EQUI runs and False again once it returns.
            blnVirEqui = True
            CreerReportDocumentTRANS_VIR_EQUI(strNomFichiers)
            blnVirEqui = False
            ' Set after the build and never cleared here, so this flag stays True for whatever
            ' reads it after this call returns.
            blnProvientDePlusieursFichiers = True
        Else
            ' Module dispatch: each Case compares the selected module code with a module's
            ' ValeurModule, and the nested Select then compares the selected node with that
            ' module's node constants. Only the first matching Case runs, as usual for Select
            ' Case.
            Select Case gstrModuleSelectionne
                Case AccesModules.ListeModule.ModulePageDemarrage.ValeurModule
                    CreerReportDocumentACC()
                Case AccesModules.ListeModule.ModuleSociete.ValeurModule
                    CreerReportDocumentSOC()
                Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                    ' For example, with the portfolio module selected and the node equal to
                    ' PORT_HISTORIQUE, only CreerReportDocumentPORT_HISTORIQUE runs; any other
                    ' node value in this module builds nothing.
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
                            CreerReportDocumentPORT_CLIENTS()
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                            CreerReportDocumentPORT_PORTEFEUILLE()
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                            CreerReportDocumentPORT_RISQUE_CLIENT()
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC
                            CreerReportDocumentPORT_EN_COURS_CC()
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                            CreerReportDocumentPORT_EN_COURS_CB()
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                            CreerReportDocumentPORT_HISTORIQUE()
                    End Select
                Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                            CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE
                            CreerReportDocumentPREL_HISTORIQUE()
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                            CreerReportDocumentPREL_DESTINATAIRES()
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                            CreerReportDocumentPREL_GROUPE_DEST()
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                            CreerReportDocumentPREL_GENERATION_AUTOMATIQUE()
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                            CreerReportDocumentPREL_PRELEVEMENTS_GROUPES()
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS
                            CreerReportDocumentPREL_EN_COURS()
                    End Select
                Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                            CreerReportDocumentVIR_VIREMENT_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                            CreerReportDocumentVIR_BENEFICIAIRES()
                        Case AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                            CreerReportDocumentVIR_HISTORIQUE()
                        Case AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                            CreerReportDocumentVIR_GROUPE_BENEF()
                        Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                            CreerReportDocumentVIR_VIREMENTS_GROUPES()
                        Case AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
                            CreerReportDocumentVIR_EN_COURS()
                    End Select
                Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                            ' The only branch that receives isEditionAutomatique, letting the
                            ' statement files report know whether it is produced by an automatic
                            ' edition.
                            CreerReportDocumentREL_FICHIERS_A_INTEGRER(isEditionAutomatique)
                        Case AccesModules.ListeModule.ModuleReleve.REL_RELEVE
                            CreerReportDocumentREL_RELEVE()
                        Case AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                            CreerReportDocumentREL_ECRITURES()
                        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                            CreerReportDocumentREL_TABLEAU_DE_TRESORERIE()
                        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                            CreerReportDocumentREL_TABLEAU_DE_TRESORERIE_DETAILLE()
                        Case AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                            ' The statement module asks for the complementary-information report
                            ' with False; the SEPAmail branch further down calls the same builder
                            ' with True.
                            CreerReportDocumentREL_INFORMATIONS_COMPLEMENTAIRES(False)
                        Case AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                            CreerReportDocumentREL_REPONSE_AUX_LCR()
                    End Select
                Case AccesModules.ListeModule.ModuleTransmission.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                            ' The outbox report is called with an empty string and False for its
                            ' two parameters.
                            CreerReportDocumentTRANS_BOITE_DENVOI("", False)
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                            CreerReportDocumentTRANS_JOURNAL_ACTION()
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                            CreerReportDocumentTRANS_JOURNAL_TELETRANSMISSION()
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR
                            CreerReportDocumentTRANS_SERVEUR()
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
                            CreerReportDocumentTRANS_OPERATION()
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO
                            CreerReportDocumentTRANS_SCENARIO()
                    End Select
                Case AccesModules.ListeModule.ModuleParapheur.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                            CreerReportDocumentPARAPH_FICHIERS_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                            CreerReportDocumentPARAPH_HISTORIQUE()
                    End Select
                Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                            CreerReportDocumentVIREUR_VIREMENT_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                            CreerReportDocumentVIREUR_BENEFICIAIRES()
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                            CreerReportDocumentVIREUR_HISTORIQUE()
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                            CreerReportDocumentVIREUR_GROUPE_BENEF()
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                            CreerReportDocumentVIREUR_VIREMENTS_GROUPES()
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                            CreerReportDocumentVIREUR_EN_COURS()
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BANQUE
                            CreerReportDocumentVIREUR_BANQUE()
                    End Select
                Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                            CreerReportDocumentVIRINT_VIREMENT_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                            CreerReportDocumentVIRINT_BENEFICIAIRES()
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                            CreerReportDocumentVIRINT_HISTORIQUE()
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
                            CreerReportDocumentVIRINT_PAYS_DEVISES()
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                            CreerReportDocumentVIRINT_GROUPE_BENEF()
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                            CreerReportDocumentVIRINT_VIREMENTS_GROUPES()
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                            CreerReportDocumentVIRINT_EN_COURS()
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE
                            CreerReportDocumentVIRINT_BANQUE()
                    End Select

                ' SEPA credit transfer nodes map one to one onto SCT builders, except the node
                ' matching the direct-debit automatic-generation constant, which goes to the SDD
                ' generation builder.
                Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                            CreerReportDocumentSCT_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                            CreerReportDocumentSCT_BENEFICIAIRES()
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                            CreerReportDocumentSCT_HISTORIQUE()
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                            CreerReportDocumentSDD_GENERATION_AUTOMATIQUE()
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                            CreerReportDocumentSCT_GROUPE_BENEF()
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                            CreerReportDocumentSCT_GROUPES()
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                            CreerReportDocumentSCT_EN_COURS()
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                            CreerReportDocumentSCT_BANQUE()
                    End Select

                Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                    ' "SDDAExecution" is checked only inside the two SEPA direct debit modules;
                    ' when it is set, the node selection is ignored and the arriving-at-execution
                    ' report is built instead.
                    If strEtatSpecial = "SDDAExecution" Then
                        CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                    Else
                        Select Case gstrNoeudSelectionne
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                                CreerReportDocumentSDD_EN_ATTENTE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                                CreerReportDocumentSDD_DESTINATAIRES()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                                CreerReportDocumentSDD_HISTORIQUE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                                CreerReportDocumentSDD_GROUPE_DEST()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                                CreerReportDocumentSDD_GROUPES()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                                CreerReportDocumentSDD_GENERATION_AUTOMATIQUE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                                CreerReportDocumentSDD_EN_COURS()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
                                CreerReportDocumentSDD_BANQUE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                                ' The waiting form is closed before the mandates report is built;
                                ' the null test lets callers omit it. Every other branch leaves
                                ' the form open for the caller to manage.
                                If Not IsNothing(frmFormAttenteEdition) Then
                                    frmFormAttenteEdition.Close()
                                End If

                                ' Both filters start empty and stay empty unless a concrete value
                                ' is chosen in the search panel, so "all" and "nothing selected"
                                ' are passed to the builder the same way.
                                Dim strNomBaseRUM As String = String.Empty
                                Dim strSchema As String = String.Empty

                                ' Group filter: a lookup holding "GRP1" gives strNomBaseRUM =
                                ' "GRP1", while "TOUS" or an empty lookup leaves String.Empty.
                                If IsEmpty(Recherche.lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue, True) = False Then
                                    If Recherche.lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue.ToString <> "TOUS" Then
                                        strNomBaseRUM = Recherche.lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue.ToString
                                    End If
                                End If

                                ' The ICS lookup is read the same way, feeding strSchema; the two
                                ' filters are independent, so either, both or neither can be set.
                                If IsEmpty(Recherche.lueselectionEuroPrelGestionDesMandatsPourLICS.EditValue, True) = False Then
                                    If Recherche.lueselectionEuroPrelGestionDesMandatsPourLICS.EditValue.ToString <> "TOUS" Then
                                        strSchema = Recherche.lueselectionEuroPrelGestionDesMandatsPourLICS.EditValue.ToString
                                    End If
                                End If

                                ' The first argument is passed as Nothing, and the two filter
                                ' strings follow in the order group then ICS.
                                CreerReportDocumentSDD_GESTION_DES_MANDATS(Nothing, strNomBaseRUM, strSchema)
                        End Select
                    End If

                ' The B2B direct debit module mirrors the SDD branch node for node, with the same
                ' SDDAExecution override.
                Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                    If strEtatSpecial = "SDDAExecution" Then
                        CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
                    Else
                        Select Case gstrNoeudSelectionne
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                                CreerReportDocumentSDD_B2B_EN_ATTENTE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                                CreerReportDocumentSDD_B2B_DESTINATAIRES()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                                CreerReportDocumentSDD_B2B_HISTORIQUE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                                CreerReportDocumentSDD_B2B_GROUPE_DEST()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                                CreerReportDocumentSDD_B2B_GROUPES()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                                CreerReportDocumentSDD_B2B_GENERATION_AUTOMATIQUE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                                CreerReportDocumentSDD_B2B_EN_COURS()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                                CreerReportDocumentSDD_B2B_BANQUE()
                            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                                ' As for the SDD mandates, the waiting form is closed first, but
                                ' no search filters are read here and the builder gets only
                                ' Nothing.
                                If Not IsNothing(frmFormAttenteEdition) Then
                                    frmFormAttenteEdition.Close()
                                End If
                                CreerReportDocumentSDD_B2B_GESTION_DES_MANDATS(Nothing)
                        End Select
                    End If

                ' MT101 has no builders of its own: each of its eight nodes calls the VIRINT
                ' builder with the matching role, for example MT101_HISTORIQUE runs
                ' CreerReportDocumentVIRINT_HISTORIQUE.
                Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                            CreerReportDocumentVIRINT_VIREMENT_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                            CreerReportDocumentVIRINT_BENEFICIAIRES()
                        Case AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE
                            CreerReportDocumentVIRINT_HISTORIQUE()
                        Case AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES
                            CreerReportDocumentVIRINT_PAYS_DEVISES()
                        Case AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                            CreerReportDocumentVIRINT_GROUPE_BENEF()
                        Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                            CreerReportDocumentVIRINT_VIREMENTS_GROUPES()
                        Case AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS
                            CreerReportDocumentVIRINT_EN_COURS()
                        Case AccesModules.ListeModule.ModuleMT101.MT101_BANQUE
                            CreerReportDocumentVIRINT_BANQUE()
                    End Select

                ' SEPAmail nodes dispatch to SMR builders, except the complementary-information
                ' node, which first inspects the selected file to choose between two reports.
                Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                    Select Case gstrNoeudSelectionne
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                            CreerReportDocumentSMR_EN_ATTENTE()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                            CreerReportDocumentSMR_DESTINATAIRES()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                            CreerReportDocumentSMR_HISTORIQUE()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                            CreerReportDocumentSMR_GENERATION_AUTOMATIQUE()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                            CreerReportDocumentSMR_GROUPE_DEST()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                            CreerReportDocumentSMR_GROUPES()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
                            CreerReportDocumentSMR_EN_COURS()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                            CreerReportDocumentSMR_SUIVI_FLUX()
                        Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                            ' The full path is built from the folder in gstrCheminAFB and the
                            ' NOM_FICHIER column of the row focused in the
                            ' complementary-information grid, so a row must be focused when this
                            ' node is printed.
                            Dim strNomFichier As String = Path.Combine(gstrCheminAFB, _
                                                                       TransformeCStr(DataGrid1.gvFrame2SMRInfoCompl.GetFocusedDataRow()("NOM_FICHIER"), False, True))

                            If IsEmpty(strNomFichier, True) = False Then

                                ' These two locals only satisfy the checker's signature; they are
                                ' not read afterwards, and only its Boolean result chooses the
                                ' report.
                                Dim _currentDocument As TurboDLL.pain_002_001_03.Document = Nothing
                                Dim _tblPSR As DataTable = Nothing

                                ' If the file is recognised as a SEPAmail protocol status report,
                                ' the dedicated PSR report is built; the empty string is the last
                                ' argument passed to the check.
                                If TurboDLL.General.IsPSRProtocolaireSEPAmail(strNomFichier, _currentDocument, _tblPSR, "") Then
                                    CreerReportDocumentSMR_PSR()
                                Else
                                    ' A file that is not a protocol status report is printed as
                                    ' complementary information, with True marking the SEPAmail
                                    ' origin.
                                    CreerReportDocumentREL_INFORMATIONS_COMPLEMENTAIRES(True)
                                End If
                            Else
                                ' With no usable file name the same complementary-information
                                ' report with True is built, so this node always produces a report
                                ' when it is reached.
                                CreerReportDocumentREL_INFORMATIONS_COMPLEMENTAIRES(True)
                            End If
                    End Select
            End Select
        End If

    End Sub

End Module
