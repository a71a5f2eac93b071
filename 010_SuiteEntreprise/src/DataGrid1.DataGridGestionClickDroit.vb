' Sets which context-menu items of the second grid on gfrmMainForm are shown and which can be
' clicked. The menu depends on the selected module (gstrModuleSelectionne) and tree node
' (gstrNoeudSelectionne), which a single procedure dispatches on in two nested Select Case
' statements. Each node branch first calls DataGridFrame2ContextMenuCacherTousItems and then sets
' only its own items. Enabled states come from the blnRowSelected argument, values of the focused
' or selected grid rows, NumeroSerie flags on AccesModules.AccesModule, decrypted profile settings
' in ConfigXMLSe and, for the outgoing box, the file on disk and an ini file. Nothing is returned,
' so the menu reflects whatever the last call computed.
Imports System.IO
Imports TurboDLL
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1

    ''' <summary>
    ''' blnRowSelected defaults to True. In most branches it only decides whether row-dependent
    ''' actions such as modify, delete and correct are enabled; creation items are left alone or set
    ''' from profile rules. Some branches never read it and test the grid directly: the mandate
    ''' lists look up the selected row, the treasury lists test FocusedRowHandle, the
    ''' statement-entry list tests SelectedRowsCount, and the reconciliation view asks Trésorerie. A
    ''' node that matches no case under its module gets only the reset call.
    ''' </summary>
    Public Sub DataGridGestionClickDroit(Optional ByVal blnRowSelected As Boolean = True)
        ' Module identifiers are compared with the ValeurModule values of
        ' AccesModules.ListeModule. The final Case Else at the bottom handles every module not
        ' listed here with just the reset call.
        Select Case gstrModuleSelectionne
            ' Portfolio module. The node values compared below are constants of
            ' ModulePortefeuille.
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Bills list. The three effect items are shown. The creation item's Enabled is
                    ' never written here, so it keeps whatever state it already had, while modify
                    ' and delete follow the row flag.
                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                        ' Every branch makes this call before touching any item. The assignments
                        ' after it set only the items that branch needs, so any item a branch does
                        ' not mention keeps the state this call left. When you add an item to a
                        ' branch, set its Visible explicitly, and also its Enabled if it depends
                        ' on the row.
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelEffet.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierEffet.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerEffet.Visible = True
                        ' Pattern used throughout: when blnRowSelected is False, actions that need
                        ' a current record are greyed out rather than hidden. The menu layout is
                        ' therefore the same with or without a selection.
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierEffet.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerEffet.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierEffet.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerEffet.Enabled = True
                        End If

                    ' Client list. The order matters: the row-based Enabled values are set first,
                    ' the IMAGE test then rewrites SupprimerUnCompte, and the profile rule may
                    ' finally switch several items off. Moving the profile block earlier would let
                    ' the later assignments turn restricted items back on.
                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
                        DataGridFrame2ContextMenuCacherTousItems()
                        'Cacher les menus si pas de Client en cours 
                        gfrmMainForm.tsmiGCFrame2NouveauClient.Visible = True
                        ' Without a current client, every action that acts on one is greyed. The
                        ' rating-report item is touched only when the rating flag equals 1; with
                        ' any other value that item keeps the state the reset left.
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierClient.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerClient.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerUnEffet.Enabled = False
                            If gintActiverCofaceRating = 1 Then
                                gfrmMainForm.tsmiGCFrame2DemanderUnRapport.Enabled = False
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierClient.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerClient.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerUnEffet.Enabled = True
                            If gintActiverCofaceRating = 1 Then
                                gfrmMainForm.tsmiGCFrame2DemanderUnRapport.Enabled = True
                            End If
                        End If
                        ' Visible is set after Enabled. The two properties are independent, so the
                        ' order of these two blocks does not change the result.
                        gfrmMainForm.tsmiGCFrame2ModifierClient.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerClient.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImagePortefeuille As String
                        ' The IMAGE cell of the focused client row is assigned to a String by an
                        ' implicit narrowing conversion, which requires Option Strict to be off. A
                        ' Nothing value compares as unequal to "1".
                        strImagePortefeuille = gvFrame2PortClients.GetFocusedRowCellValue(gvFrame2PortClients.Columns("IMAGE"))
                        ' This test runs after the row block and alone decides SupprimerUnCompte
                        ' before the profile rule. With a row whose IMAGE is "0" the item ends
                        ' disabled; with IMAGE "1" it ends enabled even when blnRowSelected was
                        ' False.
                        If strImagePortefeuille = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerUnEffet.Visible = True
                        ' The rating-report item is made visible only when the rating flag equals
                        ' 1; otherwise it stays as the reset left it.
                        If gintActiverCofaceRating = 1 Then
                            gfrmMainForm.tsmiGCFrame2DemanderUnRapport.Visible = True
                        End If
                        ' Profile rule. The current user's profile is consulted only when the
                        ' decrypted GESTION_DES_PROFILS value equals "oui". Any other decrypted
                        ' value counts as profile management being off, and the creation item is
                        ' simply enabled.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            ' The profile is found by passing gstrNomUtilisateurProfilEnCours to
                            ' RecupIndexProfils and using the result to index PROFILSCollection.
                            ' Its decrypted INTERDIRE_GESTION_CLIENT value decides whether client
                            ' management is forbidden for that profile.
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                ' A forbidden non-administrator profile loses create, modify,
                                ' delete and account deletion, whatever the row flag or IMAGE
                                ' value set above. CreerUnEffet and the rating item are not in
                                ' this list and keep their row-based state.
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauClient.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierClient.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerClient.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    ' An administrator is exempt. Only the creation item is
                                    ' re-enabled explicitly; the other items keep the values
                                    ' computed from the row flag and IMAGE.
                                    gfrmMainForm.tsmiGCFrame2NouveauClient.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauClient.Enabled = True
                            End If
                        Else
                            ' With profile management off, creation is always available and the
                            ' other items keep their row-based state.
                            gfrmMainForm.tsmiGCFrame2NouveauClient.Enabled = True
                        End If

                    ' The risk view offers no context actions; only the reset runs.
                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                        DataGridFrame2ContextMenuCacherTousItems()

                    ' Both in-progress views share one case that offers no actions.
                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                        DataGridFrame2ContextMenuCacherTousItems()

                    ' The history view offers a single correction action on the selected
                    ' remittance, greyed when there is no row.
                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    ' Any other portfolio node falls back to the reset alone.
                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' Transfer module. Its branches follow the portfolio layout: pending items,
            ' beneficiaries, beneficiary groups, grouped transfers, in-progress and history views.
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending transfers list. Create, modify and delete are shown; only modify and
                    ' delete depend on the row.
                    Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauVirement.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierVirement.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerVirement.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierVirement.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerVirement.Enabled = False

                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierVirement.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerVirement.Enabled = True
                        End If

                    ' The beneficiary list uses the same three stages as the client list (row
                    ' flag, then IMAGE, then profile rule), reading IMAGE from
                    ' gvFrame2VirBeneficiaires. CreerVirementBeneficiaire depends on the row and
                    ' is not switched off by the profile rule.
                    Case AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerVirementBeneficiaire.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerVirementBeneficiaire.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImageVirement As String
                        strImageVirement = gvFrame2VirBeneficiaires.GetFocusedRowCellValue(gvFrame2VirBeneficiaires.Columns("IMAGE"))
                        ' Same IMAGE test as for clients, on the transfer-beneficiary grid: only
                        ' the exact value "1" enables account deletion, overriding the row flag.
                        If strImageVirement = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerVirementBeneficiaire.Visible = True
                        ' Same profile rule as for clients. The four items it disables are
                        ' beneficiary create, modify, delete and account deletion.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                        End If

                    ' Beneficiary group view. Adding to the group is always offered; editing or
                    ' removing a member needs a row.
                    Case AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = True
                        End If

                    ' Grouped transfers use the generic Modifier item together with a
                    ' delete-from-remittance item specific to this module. Both need a row.
                    Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerVirementRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementRemise.Enabled = True
                        End If

                    ' In-progress transfers: the reset only, no actions.
                    Case AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
                        DataGridFrame2ContextMenuCacherTousItems()

                    ' Transfer history: the correction item only, enabled when a row exists.
                    Case AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If
                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' The VIREUR module repeats the transfer layout with its own European-transfer items
            ' and adds a bank list. Its beneficiary items are the same items the transfer module
            ' uses, and they are set again here after the reset.
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending European transfers follow the pending-list pattern with the
                    ' VirementEuropeen items.
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauVirementEuropeen.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierVirementEuropeen.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerVirementEuropeen.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierVirementEuropeen.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementEuropeen.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierVirementEuropeen.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementEuropeen.Enabled = True
                        End If

                    ' European-transfer beneficiaries reuse the beneficiary items and
                    ' CreerVirementBeneficiaire. IMAGE is read from gvFrame2VirEuroBeneficiaires.
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES

                        DataGridFrame2ContextMenuCacherTousItems()

                        gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerVirementBeneficiaire.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerVirementBeneficiaire.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImageVirEuro As String
                        strImageVirEuro = gvFrame2VirEuroBeneficiaires.GetFocusedRowCellValue(gvFrame2VirEuroBeneficiaires.Columns("IMAGE"))
                        ' Account deletion is enabled only for IMAGE "1" on this grid, overriding
                        ' the row flag set just above.
                        If strImageVirEuro = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerVirementBeneficiaire.Visible = True
                        ' The profile restriction is identical to the one for transfer
                        ' beneficiaries. The create-transfer item keeps its row-based state.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                        End If

                    ' European beneficiary groups use the same three group items as the transfer
                    ' module.
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF

                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = True
                        End If

                    ' Bank list. Creation and deletion are shown while the modify item is
                    ' explicitly hidden. Its Enabled flag is still driven by the row, which
                    ' changes nothing the user sees while the item stays hidden.
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BANQUE

                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelleBanque.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBanque.Visible = False
                        gfrmMainForm.tsmiGCFrame2SupprimerBanque.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = True
                        End If

                    ' Grouped European transfers: the generic Modifier plus the European
                    ' delete-from-remittance item, both row-dependent.
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES

                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerVirementEuropeenRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementEuropeenRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementEuropeenRemise.Enabled = True
                        End If

                    ' In-progress view: no actions.
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS

                        DataGridFrame2ContextMenuCacherTousItems()

                    ' History view: the correction item only.
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE

                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' International transfer module. Same layout again, plus a country and currency list
            ' that uses the generic Nouveau, Modifier and Supprimer items.
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending international transfers, with their dedicated items.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauVirementInternational.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierVirementInternational.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerVirementInternational.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierVirementInternational.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementInternational.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierVirementInternational.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementInternational.Enabled = True
                        End If

                    ' International beneficiaries. The row-dependent create-transfer item here is
                    ' CreerVirementInternationalBeneficiaire, and IMAGE is read from
                    ' gvFrame2VirIntBeneficiaires.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerVirementInternationalBeneficiaire.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerVirementInternationalBeneficiaire.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImageVirInt As String
                        strImageVirInt = gvFrame2VirIntBeneficiaires.GetFocusedRowCellValue(gvFrame2VirIntBeneficiaires.Columns("IMAGE"))
                        ' IMAGE "1" enables account deletion; any other value disables it.
                        If strImageVirInt = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerVirementInternationalBeneficiaire.Visible = True
                        ' Same profile restriction. The international create-transfer item is left
                        ' as the row set it.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                                End If

                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                        End If

                    ' International beneficiary groups use the shared group items.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = True
                        End If

                    ' Bank list with the modify item hidden, as in the European module.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelleBanque.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBanque.Visible = False
                        gfrmMainForm.tsmiGCFrame2SupprimerBanque.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = True
                        End If

                    ' Country and currency list. The generic trio is shown; creation's Enabled is
                    ' not written here, while modify and delete follow the row.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Nouveau.Visible = True
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2Supprimer.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2Supprimer.Enabled = True
                        End If

                    ' Grouped international transfers: the generic Modifier plus the international
                    ' delete-from-remittance item.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES

                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerVirementInternationalRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementInternationalRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerVirementInternationalRemise.Enabled = True
                        End If

                    ' In-progress view: no actions.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS

                        DataGridFrame2ContextMenuCacherTousItems()

                    ' International history: the correction item only.
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' MT101 module. Same structure, with MT101-specific items for the pending list and for
            ' deletion from a grouped remittance.
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending MT101 orders: create always shown, modify and delete row-dependent.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauMT101.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierMT101.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerMT101.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierMT101.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerMT101.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierMT101.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerMT101.Enabled = True
                        End If

                    ' MT101 beneficiaries. The row-dependent create item is
                    ' CreerMT101Beneficiaire, and IMAGE comes from gvFrame2MT101Beneficiaires.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerMT101Beneficiaire.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerMT101Beneficiaire.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImageMT As String
                        strImageMT = gvFrame2MT101Beneficiaires.GetFocusedRowCellValue(gvFrame2MT101Beneficiaires.Columns("IMAGE"))
                        ' Account deletion is kept only for IMAGE "1".
                        If strImageMT = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerMT101Beneficiaire.Visible = True
                        ' The profile restriction leaves CreerMT101Beneficiaire untouched.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                        End If

                    ' MT101 beneficiary groups use the shared group items.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = True
                        End If

                    ' Bank list with the modify item hidden.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_BANQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelleBanque.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBanque.Visible = False
                        gfrmMainForm.tsmiGCFrame2SupprimerBanque.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = True
                        End If

                    ' Country and currency list with the generic items.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Nouveau.Visible = True
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2Supprimer.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2Supprimer.Enabled = True
                        End If

                    ' Grouped MT101 orders: Modifier plus SupprimerMT101Remise.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES

                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerMT101Remise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerMT101Remise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerMT101Remise.Enabled = True
                        End If

                    ' In-progress view: no actions.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS

                        DataGridFrame2ContextMenuCacherTousItems()

                    ' History: correction only.
                    Case AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE

                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' Direct-debit module: pending debits, recipients, recipient groups, automatic
            ' generation, grouped debits, in-progress and history views.
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending direct debits: create, modify and delete are shown, and modify and
                    ' delete need a row.
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauPrélèvement.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierPrelevement.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerPrevelement.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierPrelevement.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerPrevelement.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierPrelevement.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerPrevelement.Enabled = True
                        End If

                    ' Recipient list. It uses the same order as the beneficiary lists (row flag,
                    ' IMAGE, profile rule) with the recipient items and gvFrame2PrelDestinataires.
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Visible = True

                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerPrevelementDestinataire.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerPrevelementDestinataire.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImagePrelDest As String
                        strImagePrelDest = gvFrame2PrelDestinataires.GetFocusedRowCellValue(gvFrame2PrelDestinataires.Columns("IMAGE"))
                        ' IMAGE "1" on the focused recipient enables account deletion; any other
                        ' value disables it.
                        If strImagePrelDest = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerPrevelementDestinataire.Visible = True
                        ' Here the profile rule also disables the create-debit-from-recipient item
                        ' for restricted non-administrators. In the beneficiary lists of the
                        ' transfer modules, the matching create item survives the rule.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2CreerPrevelementDestinataire.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                        End If

                    ' Recipient groups combine the recipient add item with the beneficiary-group
                    ' modify and delete items.
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjouterDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = True
                        End If

                    ' Automatic generation view: only deletion from the remittance is offered, and
                    ' it needs a row.
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = True
                        End If

                    ' Grouped debits: the generic Modifier and deletion from the remittance, both
                    ' row-dependent.
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = True
                        End If

                    ' In-progress view: no actions.
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS

                        DataGridFrame2ContextMenuCacherTousItems()

                    ' History: correction only.
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' SEPA credit-transfer module, with the same set of views as the other transfer
            ' modules.
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending SEPA transfers with their dedicated create, modify and delete items.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelEurovirementSEPA.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierEurovirementSEPA.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerEurovirementSEPA.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierEurovirementSEPA.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerEurovirementSEPA.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierEurovirementSEPA.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerEurovirementSEPA.Enabled = True
                        End If


                    ' SEPA beneficiaries. The row-dependent create item is
                    ' CreerUnEuroVirementSEPA, and IMAGE is read from gvFrame2SCTBeneficiaires.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerUnEuroVirementSEPA.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerUnEuroVirementSEPA.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImageSctBeneficiaire As String
                        strImageSctBeneficiaire = gvFrame2SCTBeneficiaires.GetFocusedRowCellValue(gvFrame2SCTBeneficiaires.Columns("IMAGE"))
                        ' Account deletion is enabled only when IMAGE is "1".
                        If strImageSctBeneficiaire = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerUnEuroVirementSEPA.Visible = True
                        ' Profile restriction on the four beneficiary items; the create-transfer
                        ' item is not affected.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauBeneficiaire.Enabled = True
                        End If

                    ' SEPA beneficiary groups use the shared group items.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Enabled = True
                        End If

                    ' Bank list with the modify item hidden.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelleBanque.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBanque.Visible = False
                        gfrmMainForm.tsmiGCFrame2SupprimerBanque.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = True
                        End If

                    ' SEPA groups: Modifier plus the SEPA delete-from-remittance item.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerEurovirementSEPARemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerEurovirementSEPARemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerEurovirementSEPARemise.Enabled = True
                        End If

                    ' In-progress view: no actions.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS

                        DataGridFrame2ContextMenuCacherTousItems()

                    ' History: correction only.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' SEPAmail module. DRE items are used for pending entries, recipients, groups,
            ' automatic generation, flow tracking and history.
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending entries: DRENouveau, DREModifier and DRESupprimer; modify and delete
                    ' need a row.
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2DRENouveau.Visible = True
                        gfrmMainForm.tsmiGCFrame2DREModifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2DRESupprimer.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2DREModifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2DRESupprimer.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2DREModifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2DRESupprimer.Enabled = True
                        End If

                    ' Recipient list. DRENouveau doubles here as the row-dependent
                    ' create-from-recipient item; it is made visible later, after the IMAGE test.
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Visible = True

                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2DRENouveau.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2DRENouveau.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImagesmrDestinataire As String
                        strImagesmrDestinataire = gvFrame2SMRDestinataires.GetFocusedRowCellValue(gvFrame2SMRDestinataires.Columns("IMAGE"))
                        ' IMAGE "1" from gvFrame2SMRDestinataires enables account deletion; any
                        ' other value disables it.
                        If strImagesmrDestinataire = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2DRENouveau.Visible = True
                        ' The profile rule disables the four recipient items. DRENouveau is not
                        ' among them and keeps its row-based state.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                        End If

                    ' Recipient groups, using the dedicated DestinataireGroupe items.
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjouterDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Enabled = True
                        End If

                    ' Groups: the generic Modifier plus DRESupprimerDeLaRemise.
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2DRESupprimerDeLaRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2DRESupprimerDeLaRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2DRESupprimerDeLaRemise.Enabled = True
                        End If

                    ' Automatic generation: only deletion from the remittance.
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2DRESupprimerDeLaRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2DRESupprimerDeLaRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2DRESupprimerDeLaRemise.Enabled = True
                        End If

                    ' Flow tracking. The represent item is offered only when at least one selected
                    ' row is in one of the states listed below.
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2SMRRepresenterDRE.Visible = True
                        Dim intSelectedRow As Integer
                        Dim blnRepresentRecevable As Boolean
                        Dim strEtatsRecevables As String
                        ' The loop walks the handles returned by GetSelectedRows on the current
                        ' view, so every selected row is checked, not just the focused one. It
                        ' stops at the first match.
                        blnRepresentRecevable = False
                        '2 : Accepté par la banque
                        '4 : Signé par la CRCM
                        '5 : Signé par le débiteur
                        For Each intSelectedRow In DatagridRecupererView.GetSelectedRows
                            strEtatsRecevables = "2;4;5"
                            ' Each ETAT_DRE, converted to a string, is searched for inside "2;4;5"
                            ' with a substring test. Example: with rows in states 1 and 4, the
                            ' second row matches and the flag becomes True; a row in state 3 never
                            ' matches.
                            If strEtatsRecevables.Contains(TransformeCStr(DatagridRecupererView.GetDataRow(intSelectedRow).Item("ETAT_DRE"), False)) Then
                                blnRepresentRecevable = True
                                Exit For
                            End If
                        Next intSelectedRow
                        ' Without a row the item is greyed. Otherwise it follows the loop result,
                        ' so a selection made only of other states also greys it.
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2SMRRepresenterDRE.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2SMRRepresenterDRE.Enabled = blnRepresentRecevable
                        End If

                    ' History: correction only.
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    ' These two cases compare gstrNoeudSelectionne with constants of the SEPA
                    ' credit-transfer module inside this module's node selection. They give the
                    ' in-progress reset and the history correction item when the node equals those
                    ' values.
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                        DataGridFrame2ContextMenuCacherTousItems()

                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    ' Any other SEPAmail node: reset only.
                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' SEPA direct-debit module, which adds a schedule item and a mandate list to the usual
            ' views.
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending SEPA debits: create, modify and delete; modify and delete need a
                    ' row.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauPrelSepa.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierPrelSepa.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerPrelSepa.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierPrelSepa.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelSepa.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierPrelSepa.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelSepa.Enabled = True
                        End If


                    ' Recipient list of the SEPA direct-debit module. CreerPrelSepaDestinataire is
                    ' row-dependent, and IMAGE comes from gvFrame2SDDDestinataires.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Visible = True

                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerPrelSepaDestinataire.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerPrelSepaDestinataire.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImagesddDestinataire As String
                        strImagesddDestinataire = gvFrame2SDDDestinataires.GetFocusedRowCellValue(gvFrame2SDDDestinataires.Columns("IMAGE"))
                        ' Account deletion is enabled only for IMAGE "1".
                        If strImagesddDestinataire = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerPrelSepaDestinataire.Visible = True
                        ' The profile restriction covers the four recipient items; the
                        ' create-debit item keeps its row-based state.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                        End If

                    ' Recipient groups also offer the schedule item (Echeancier), which needs a
                    ' row like modify and delete.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjouterDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2Echeancier.Visible = True
                        ' Adding a recipient is allowed unless the group combo on Recherche shows
                        ' the literal text "Aucun groupe". The text goes through TransformeCStr
                        ' and is compared exactly, so any other text leaves the item enabled.
                        gfrmMainForm.tsmiGCFrame2AjouterDestinataireGroupe.Enabled = (Not TurboDLL.General.TransformeCStr(Recherche.cboselectionEuroPrelGroupesDeDestGroupe.Text, False) = "Aucun groupe")
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2Echeancier.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2Echeancier.Enabled = True
                        End If

                    ' Bank list with the modify item hidden.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelleBanque.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBanque.Visible = False
                        gfrmMainForm.tsmiGCFrame2SupprimerBanque.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = True
                        End If

                    ' Automatic generation: deletion from the remittance only.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = True
                        End If

                    ' Grouped debits: Modifier plus deletion from the remittance.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = True
                        End If

                    ' History adds the notification-letter item next to correction; both need a
                    ' row.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        gfrmMainForm.tsmiGCFrame2LettreNotification.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Enabled = True
                        End If

                    ' Mandate management ignores blnRowSelected and finds the selected row itself
                    ' with DataGridRecupererLigneSelectionnee on the current view. A Nothing row
                    ' disables modify and delete and hides the RemettreMandatsAFirst item.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        DataGridFrame2ContextMenuCacherTousItems()
                        ' The item for viewing a dematerialised mandate is visible only when the
                        ' NumeroSerie flag ArchivageMandatsDemat is set.
                        gfrmMainForm.tsmiGCFrame2VisualiserMandatDemat.Visible = AccesModules.AccesModule.NumeroSerie.ArchivageMandatsDemat
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                        Dim dtgGrid As GridView = DatagridRecupererView()
                        Dim dtrPrel As DataRow
                        dtrPrel = DataGridRecupererLigneSelectionnee(dtgGrid)
                        ' Enabled only for a row whose DEMAT converts to 1 through TransformeCInt.
                        ' AndAlso stops before the column is read when there is no row.
                        gfrmMainForm.tsmiGCFrame2VisualiserMandatDemat.Enabled = (dtrPrel IsNot Nothing AndAlso TransformeCInt(dtrPrel("DEMAT")) = 1)
                        gfrmMainForm.tsmiGCFrame2Modifier.Enabled = Not (dtrPrel Is Nothing)
                        gfrmMainForm.tsmiGCFrame2RemettreMandatsAFirst.Visible = Not (dtrPrel Is Nothing)
                        gfrmMainForm.tsmiGCFrame2Supprimer.Enabled = Not (dtrPrel Is Nothing)

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' SEPA B2B direct-debit module. It has the same branches as the core direct-debit
            ' module with the B2B node constants and shares all menu items with it.
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending B2B debits use the shared SEPA debit items.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauPrelSepa.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierPrelSepa.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerPrelSepa.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierPrelSepa.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelSepa.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierPrelSepa.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelSepa.Enabled = True
                        End If

                    ' B2B recipients. IMAGE is read from gvFrame2SDD_B2BDestinataires, and
                    ' CreerPrelSepaDestinataire depends on the row.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2CreerPrelSepaDestinataire.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2CreerPrelSepaDestinataire.Enabled = True
                        End If
                        gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Visible = True
                        Dim strImagesddB2BDestinataire As String
                        strImagesddB2BDestinataire = gvFrame2SDD_B2BDestinataires.GetFocusedRowCellValue(gvFrame2SDD_B2BDestinataires.Columns("IMAGE"))
                        ' IMAGE "1" keeps account deletion enabled; any other value disables it.
                        If strImagesddB2BDestinataire = "1" Then
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                        End If

                        gfrmMainForm.tsmiGCFrame2CreerPrelSepaDestinataire.Visible = True
                        ' Profile restriction on the four recipient items.
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerDestinataire.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerUnCompte.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauDestinataire.Enabled = True
                        End If

                    ' B2B recipient groups show the same four items as the core module, but the
                    ' add item's Enabled is not computed from the group combo here.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjouterDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Visible = True
                        gfrmMainForm.tsmiGCFrame2Echeancier.Visible = True

                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Enabled = False
                            gfrmMainForm.tsmiGCFrame2Echeancier.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierDestinataireGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Enabled = True
                            gfrmMainForm.tsmiGCFrame2Echeancier.Enabled = True
                        End If

                    ' Bank list with the modify item hidden.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelleBanque.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierBanque.Visible = False
                        gfrmMainForm.tsmiGCFrame2SupprimerBanque.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierBanque.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerBanque.Enabled = True
                        End If

                    ' Automatic generation: deletion from the remittance only.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                        DataGridFrame2ContextMenuCacherTousItems()

                        gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = True
                        End If

                    ' Grouped B2B debits: Modifier plus deletion from the remittance.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        DataGridFrame2ContextMenuCacherTousItems()

                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2Modifier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Enabled = True
                        End If

                    ' B2B history offers correction only, without the notification letter that the
                    ' core module adds.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                        DataGridFrame2ContextMenuCacherTousItems()

                        gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2CorrigerRemise.Enabled = True
                        End If

                    ' Same mandate logic as the core module. Each assignment is independent, so
                    ' the different order of the RemettreMandatsAFirst and Modifier lines has no
                    ' effect.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2VisualiserMandatDemat.Visible = AccesModules.AccesModule.NumeroSerie.ArchivageMandatsDemat
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                        Dim dtgGrid As GridView = DatagridRecupererView()
                        Dim dtrPrel As DataRow
                        dtrPrel = DataGridRecupererLigneSelectionnee(dtgGrid)
                        gfrmMainForm.tsmiGCFrame2VisualiserMandatDemat.Enabled = (dtrPrel IsNot Nothing AndAlso TransformeCInt(dtrPrel("DEMAT")) = 1)
                        gfrmMainForm.tsmiGCFrame2RemettreMandatsAFirst.Visible = Not (dtrPrel Is Nothing)
                        gfrmMainForm.tsmiGCFrame2Modifier.Enabled = Not (dtrPrel Is Nothing)
                        gfrmMainForm.tsmiGCFrame2Supprimer.Enabled = Not (dtrPrel Is Nothing)

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' Statement module. Some treasury node constants are also matched in this selection.
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Files awaiting integration. The menu is built only when the underlying table
                    ' has rows; the count comes from DataView.Table, so it includes rows hidden by
                    ' a filter.
                    Case AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                        If TryCast(gvFrame2ReleveFichiersAIntegrer.DataSource, DataView).Table.Rows.Count > 0 Then
                            DataGridFrame2ContextMenuCacherTousItems()
                            gfrmMainForm.tsmiGCFrame2IntegrerReleve.Visible = True
                            gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Visible = True
                            If Not blnRowSelected Then
                                gfrmMainForm.tsmiGCFrame2IntegrerReleve.Enabled = False
                                gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Enabled = False
                            Else
                                gfrmMainForm.tsmiGCFrame2IntegrerReleve.Enabled = True
                                gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Enabled = True
                                ' A TYPE_FICHIER of "2" switches the menu to the
                                ' accounting-entries integration item. The statement integration
                                ' item is hidden and the delete item is relabelled for a generic
                                ' file.
                                If gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("TYPE_FICHIER").ToString = "2" Then
                                    gfrmMainForm.tsmiGCFrame2IntegrerReleve.Visible = False
                                    gfrmMainForm.tsmiGCFrame2IntegrerFichierEcrituresComptables.Visible = True
                                    gfrmMainForm.tsmiGCFrame2IntegrerFichierEcrituresComptables.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Visible = True
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Enabled = True
                                    ' The delete item's Text is written in both branches because
                                    ' the item is shared and its label persists from one call to
                                    ' the next. Without a row, neither branch runs and the last
                                    ' label stays.
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Text = "Supprimer ce fichier"
                                Else
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Text = "Supprimer ce relevé"
                                    Dim strCheminComplet As String
                                    ' The full path is gstrCheminAFB, a backslash and NOM_FICHIER.
                                    ' For example, folder C:\AFB and file R1.EXS give
                                    ' C:\AFB\R1.EXS.
                                    strCheminComplet = gstrCheminAFB & "\" & gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("NOM_FICHIER").ToString
                                    If File.Exists(strCheminComplet) Then
                                        Dim fiReleve As New FileInfo(strCheminComplet)
                                        ' UCase makes the extension test case-insensitive, so both
                                        ' .exs and .EXS disable integration.
                                        If UCase(fiReleve.Extension) = ".EXS" Then
                                            gfrmMainForm.tsmiGCFrame2IntegrerReleve.Enabled = False
                                        Else
                                            gfrmMainForm.tsmiGCFrame2IntegrerReleve.Enabled = True
                                        End If
                                    End If
                                    ' This test decides the final state and overrides the
                                    ' extension block above. A non-empty COMMENTAIRE always
                                    ' disables integration; otherwise integration is disabled only
                                    ' when the file exists with an .EXS extension. Example: empty
                                    ' comment and missing file gives enabled; empty comment with
                                    ' C:\AFB\R1.exs present gives disabled.
                                    If gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("COMMENTAIRE").ToString <> "" Then
                                        gfrmMainForm.tsmiGCFrame2IntegrerReleve.Enabled = False
                                    Else
                                        gfrmMainForm.tsmiGCFrame2IntegrerReleve.Enabled = Not (File.Exists(strCheminComplet) AndAlso UCase(New FileInfo(strCheminComplet).Extension) = ".EXS")
                                    End If
                                End If
                            End If
                        Else
                            DataGridFrame2ContextMenuCacherTousItems()
                        End If

                    ' Statement extracts: delete only, and only when the table has rows.
                    Case AccesModules.ListeModule.ModuleReleve.REL_RELEVE
                        If TryCast(gvFrame2ReleveExtraits.DataSource, DataView).Table.Rows.Count > 0 Then
                            DataGridFrame2ContextMenuCacherTousItems()
                            gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Visible = True
                            If Not blnRowSelected Then
                                gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Enabled = False
                            Else
                                gfrmMainForm.tsmiGCFrame2SupprimerCeReleve.Enabled = True
                            End If
                        Else
                            DataGridFrame2ContextMenuCacherTousItems()
                        End If

                    ' Statement entries. Modify and delete are shown whenever the table has rows;
                    ' delete's Enabled is not written in this branch.
                    Case AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                        If TryCast(gvFrame2ReleveEcritures.DataSource, DataView).Table.Rows.Count > 0 Then
                            DataGridFrame2ContextMenuCacherTousItems()
                            gfrmMainForm.tsmiGCFrame2ModifierEcriture.Visible = True
                            gfrmMainForm.tsmiGCFrame2SupprimerEcriture.Visible = True
                            ' Modification and both forecast-entry items need exactly one selected
                            ' row. With several rows selected, only modify is explicitly greyed.
                            If gvFrame2ReleveEcritures.SelectedRowsCount = 1 Then

                                gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Visible = True
                                gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Enabled = True
                                gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Visible = True
                                gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Enabled = True
                                ' An entry whose REL_TYPE_RELEVE is DBNull takes the first path.
                                ' Otherwise the statement type chooses which editing rule applies.
                                If gvFrame2ReleveEcritures.GetFocusedRowCellValue("REL_TYPE_RELEVE") Is DBNull.Value Then
                                    ' AndAlso orders the checks so that CDec runs only after the
                                    ' amount has been tested against Nothing and DBNull. Example:
                                    ' ECR_MONTANT_TRANSMIS of -250 with an ECR_CODEOPE containing
                                    ' "Virement" shows the create-transfer item. An amount of 250,
                                    ' or a code without that word, leaves the item as the reset
                                    ' left it.
                                    If gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_CODEOPE") IsNot DBNull.Value AndAlso gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_MONTANT_TRANSMIS") IsNot Nothing AndAlso gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_MONTANT_TRANSMIS") IsNot DBNull.Value AndAlso CDec(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_MONTANT_TRANSMIS")) < 0 AndAlso InStr(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_CODEOPE"), "Virement") > 0 Then
                                        gfrmMainForm.tsmiGCFrame2AjouterVirementDepuisEcriture.Visible = True
                                        gfrmMainForm.tsmiGCFrame2AjouterVirementDepuisEcriture.Enabled = True
                                    End If
                                    ' ECR_COMMENTAIRE must hold a Boolean for DirectCast to
                                    ' succeed; when it is True, modification is greyed.
                                    If DirectCast(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_COMMENTAIRE"), Boolean) Then gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = False Else gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = True
                                Else
                                    ' REL_TYPE_RELEVE must hold a boxed Integer for DirectCast to
                                    ' succeed. Types 0 to 3 use a stricter rule than the others.
                                    Select Case DirectCast(gvFrame2ReleveEcritures.GetFocusedRowCellValue("REL_TYPE_RELEVE"), Integer)
                                        Case 0, 1, 2, 3
                                            ' For types 0 to 3, an entry can be edited only when
                                            ' both ECR_05 and ECR_COMMENTAIRE convert to False
                                            ' through CBool.
                                            If Not CBool(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_05")) AndAlso Not CBool(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_COMMENTAIRE")) Then
                                                gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = True
                                            Else
                                                gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = False
                                            End If
                                        Case Else
                                            ' For other statement types, only the comment flag
                                            ' blocks modification.
                                            If Not DirectCast(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_COMMENTAIRE"), Boolean) Then gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = True Else gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = False
                                    End Select
                                End If
                            Else
                                ' With zero or several selected rows, modification is greyed.
                                gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = False
                            End If
                        Else
                            DataGridFrame2ContextMenuCacherTousItems()
                        End If

                    ' Detailed treasury table: only adding a forecast entry, always enabled.
                    Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Visible = True
                        gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Enabled = True

                    ' Additional-information files. Export, delete and the notification letter are
                    ' set first. The content test below may then hide the letter or the export,
                    ' and it decides whether the convert item is visible.
                    Case AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        If TryCast(gvFrame2ReleveInfoCompl.DataSource, DataView).Table.Rows.Count > 0 Then
                            DataGridFrame2ContextMenuCacherTousItems()
                            gfrmMainForm.tsmiGCFrame2ExportXLS.Visible = True
                            gfrmMainForm.tsmiGCFrame2SupprimerCeFichier.Visible = True
                            gfrmMainForm.tsmiGCFrame2ConvertirCeFichier.Enabled = True
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Visible = True
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Enabled = True
                            ' The file content is inspected only when the NumeroSerie flag
                            ' Restitution_SEPA is set and the view has rows; otherwise the convert
                            ' item is hidden.
                            If AccesModules.AccesModule.NumeroSerie.Restitution_SEPA AndAlso gvFrame2ReleveInfoCompl.RowCount > 0 Then
                                Dim strContenuExtrait As String = ""
                                Dim i As Integer
                                ' The focused file is opened from gstrCheminAFB and read through a
                                ' StreamReader that Using disposes.
                                Using my_reader As New StreamReader(gstrCheminAFB & "\" & TransformeCStr(gvFrame2ReleveInfoCompl.GetFocusedRowCellValue("NOM_FICHIER"), False))
                                    ' Buffer(1000) declares 1001 chars. ReadBlock fills at most
                                    ' the first 1000, and every slot is appended, including
                                    ' unfilled ones that stay at Chr(0). Those null chars do not
                                    ' affect the Contains tests that follow.
                                    Dim Buffer(1000) As Char
                                    my_reader.ReadBlock(Buffer, 0, 1000)
                                    For i = 0 To Buffer.Length - 1
                                        strContenuExtrait = strContenuExtrait & Buffer(i)
                                    Next
                                End Using

                                ' Lowercasing makes the marker searches case-insensitive. Only the
                                ' first 1000 characters are searched, so a marker placed later in
                                ' the file is not seen.
                                strContenuExtrait = strContenuExtrait.ToLower
                                With gfrmMainForm.tsmiGCFrame2ConvertirCeFichier
                                    ' The camt.054.001.02 marker, an ISO 20022 message identifier,
                                    ' only makes conversion a candidate. Releves.IsCamt054 then
                                    ' receives the full path and decides visibility;
                                    ' objCamtNotification starts as Nothing and is passed to that
                                    ' call.
                                    If strContenuExtrait.Contains("camt.054.001.02") Then
                                        Dim strNomFichier As String = gstrCheminAFB & "\" & TransformeCStr(gvFrame2ReleveInfoCompl.GetFocusedRowCellValue("NOM_FICHIER"), False)
                                        Dim objCamtNotification As camt_054_001_02.Document = Nothing
                                        .Visible = (Releves.IsCamt054(strNomFichier, objCamtNotification))
                                    Else
                                        .Visible = False
                                    End If
                                    ' The acmt.02z marker swaps the offers: the notification
                                    ' letter is shown and the export hidden. Without the marker,
                                    ' the export is shown and the letter hidden.
                                    gfrmMainForm.tsmiGCFrame2LettreNotification.Visible = strContenuExtrait.Contains("acmt.02z")
                                    gfrmMainForm.tsmiGCFrame2ExportXLS.Visible = Not strContenuExtrait.Contains("acmt.02z")
                                End With
                            Else
                                ' Without the flag or without rows, only conversion is hidden.
                                ' Export, delete and letter stay as set above.
                                gfrmMainForm.tsmiGCFrame2ConvertirCeFichier.Visible = False
                            End If

                        Else
                            DataGridFrame2ContextMenuCacherTousItems()
                        End If

                    ' LCR responses. The row count comes from DataViewGrid.Table.
                    Case AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                        If DataViewGrid.Table.Rows.Count > 0 Then
                            'Faire une sélection pour que l'on puisse récupérer
                            'Si remise non validé on peut la supprimer ou la modifier
                            Dim ElementRechercheLCR() As Object
                            ' The search criteria array comes from Recherche, and element 4 is
                            ' cast with DirectCast, so it must hold a Boolean. When it is False,
                            ' modify and delete are shown; when it is True, only the correction
                            ' item is shown. In both cases no Enabled value is written.
                            ElementRechercheLCR = Recherche.RechercheRecupererElementRecherche()
                            '4 : Réponse LCR
                            If Not DirectCast(ElementRechercheLCR(4), Boolean) Then
                                DataGridFrame2ContextMenuCacherTousItems()
                                gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                                gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                            Else
                                DataGridFrame2ContextMenuCacherTousItems()
                                gfrmMainForm.tsmiGCFrame2CorrigerRemise.Visible = True
                            End If
                        Else
                            DataGridFrame2ContextMenuCacherTousItems()
                        End If

                    ' Treasury reconciliation. Nothing is shown unless both the forecast grid and
                    ' the statement grid exist and have a data source.
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                        DataGridFrame2ContextMenuCacherTousItems()
                        If gvFrame2TresoRapprochementEcrPrev IsNot Nothing AndAlso gvFrame2TresoRapprochementEcrPrev.DataSource IsNot Nothing _
                                        AndAlso gvFrame2TresoRapprochementEcrRel IsNot Nothing AndAlso gvFrame2TresoRapprochementEcrRel.DataSource IsNot Nothing Then
                            gfrmMainForm.tsmiGCFrame2CreerRegle.Visible = True
                            ' Trésorerie decides rule creation, entry modification and entry
                            ' deletion from the current selection. This procedure only copies
                            ' those Boolean results into Enabled.
                            gfrmMainForm.tsmiGCFrame2CreerRegle.Enabled = Trésorerie.SelectionValidePourCreationRegle
                            gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Visible = True
                            gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Enabled = True
                            gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Visible = True
                            gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Enabled = True
                            ' Create-transfer is visible only when the forecast grid control has
                            ' focus, its focused ECR_MONTANT_TRANSMIS is not empty and is
                            ' negative, and GROUPE_OPE contains "Virement". AndAlso short-circuits
                            ' before CDec when the grid is not focused or the amount is empty.
                            ' Example: forecast grid focused, amount -80 and group "Virements"
                            ' shows the item.
                            gfrmMainForm.tsmiGCFrame2AjouterVirementDepuisEcriture.Visible = (gcFrame2TresoRapprochementEcrPrev.Focused AndAlso Not TurboDLL.General.IsEmpty(gvFrame2TresoRapprochementEcrPrev.GetFocusedRowCellValue("ECR_MONTANT_TRANSMIS"))) AndAlso (CDec(gvFrame2TresoRapprochementEcrPrev.GetFocusedRowCellValue("ECR_MONTANT_TRANSMIS")) < 0) AndAlso (InStr(gvFrame2TresoRapprochementEcrPrev.GetFocusedRowCellValue("GROUPE_OPE"), "Virement") > 0)
                            ' Enabled depends only on the forecast grid having focus.
                            gfrmMainForm.tsmiGCFrame2AjouterVirementDepuisEcriture.Enabled = gcFrame2TresoRapprochementEcrPrev.Focused
                            gfrmMainForm.tsmiGCFrame2ModifierEcriture.Visible = True
                            gfrmMainForm.tsmiGCFrame2ModifierEcriture.Enabled = Trésorerie.SelectionValidePourModificationEcriture()
                            gfrmMainForm.tsmiGCFrame2SupprimerEcriture.Visible = True
                            gfrmMainForm.tsmiGCFrame2SupprimerEcriture.Enabled = Trésorerie.SelectionValidePourSuppressionEcriture()
                            gfrmMainForm.tsmiGCFrame2Delettrage.Visible = True
                            ' Unmatching is allowed on whichever grid has focus when its focused
                            ' row carries a non-empty RAPPRO value. Focus on neither grid gives
                            ' False.
                            gfrmMainForm.tsmiGCFrame2Delettrage.Enabled = (gcFrame2TresoRapprochementEcrPrev.Focused AndAlso Not TurboDLL.General.IsEmpty(gvFrame2TresoRapprochementEcrPrev.GetFocusedRowCellValue("RAPPRO"))) OrElse (gcFrame2TresoRapprochementEcrRel.Focused AndAlso Not TurboDLL.General.IsEmpty(gvFrame2TresoRapprochementEcrRel.GetFocusedRowCellValue("RAPPRO")))
                            gfrmMainForm.tsmiGCFrame2DeplacerVers.Visible = True
                            ' Moving an entry is possible only from the forecast grid.
                            gfrmMainForm.tsmiGCFrame2DeplacerVers.Enabled = gcFrame2TresoRapprochementEcrPrev.Focused
                        End If

                    ' Balancing transfers. FocusedRowHandle >= 0 means a data row is focused,
                    ' because DevExpress uses negative handles for group rows, the new-item row
                    ' and the no-row state. Both create and modify depend on it here.
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                        gfrmMainForm.tsmiGCFrame2Nouveau.Visible = True
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2Nouveau.Enabled = gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle >= 0
                        gfrmMainForm.tsmiGCFrame2Modifier.Enabled = gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle >= 0

                    ' Excess placement. Delete and modify are shown; the create item's Enabled is
                    ' written although its Visible is not, and delete's Enabled is not written.
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2Nouveau.Enabled = gvFrame2TresoreriePlacementExcedent.FocusedRowHandle >= 0
                        gfrmMainForm.tsmiGCFrame2Modifier.Enabled = gvFrame2TresoreriePlacementExcedent.FocusedRowHandle >= 0

                    ' Account groups: creation always enabled; modify and delete need a focused
                    ' data row.
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2Supprimer.Visible = True
                        gfrmMainForm.tsmiGCFrame2Nouveau.Visible = True
                        gfrmMainForm.tsmiGCFrame2Modifier.Visible = True
                        gfrmMainForm.tsmiGCFrame2Nouveau.Enabled = True
                        gfrmMainForm.tsmiGCFrame2Modifier.Enabled = gvFrame2TresorerieGroupeCompte.FocusedRowHandle >= 0
                        gfrmMainForm.tsmiGCFrame2Supprimer.Enabled = gvFrame2TresorerieGroupeCompte.FocusedRowHandle >= 0

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' Transmission module: outgoing box, servers, operations, scenarios and action log.
            Case AccesModules.ListeModule.ModuleTransmission.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Outgoing box. The steps run in a fixed order: items based on NumeroSerie
                    ' flags, an early exit when the focused file is missing, signature-workflow
                    ' items, then row-dependent conversion, sending and splitting items, and
                    ' finally items that depend on the file type.
                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2SupprimerCeFichier.Visible = True

                        Dim m_ConfigFile As String

                        ' Settings for this node come from bpeuro.ini in the application folder.
                        ' GestIni is read only further down, for SeparerVirementsBloquants.
                        m_ConfigFile = My.Application.Info.DirectoryPath & "\bpeuro.ini"
                        Dim GestIni As New GestionDesFichiersIni.GestionFichierIni(m_ConfigFile)

                        ' IBAN/BIC correction is shown when either SEPA flag is set. Its Enabled
                        ' is computed later, on the row-selected path.
                        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert Then
                            gfrmMainForm.tsmiGCFrame2CorrectionBicIban.Visible = True
                        End If
                        ' Both conversion items appear when either converter flag is set. Their
                        ' Enabled is decided on the row-selected path.
                        If AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD OrElse AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT Then
                            gfrmMainForm.tsmiGCFrame2ConvertirCeFichier.Visible = True
                            gfrmMainForm.tsmiGCFrame2ConvertirEnVirementInst.Visible = True
                        End If
                        ' If the path in CHEMIN_COMPLET does not exist, the procedure returns here
                        ' with only the items set above. No later step reads the file before this
                        ' check passes.
                        If Not System.IO.File.Exists(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET")) Then
                            Exit Sub
                        End If
                        Dim blnParapheurActif As Boolean
                        ' The signature-workflow state is read once and reused for the diagnostic,
                        ' signature-removal and rule-creation items.
                        blnParapheurActif = TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active
                        If blnParapheurActif Then gfrmMainForm.tsmiGCFrame2DiagnosticParapheur.Visible = True
                        Dim objParapheurValideur As ParapheurValideur.ClassParapheurValideur
                        ' The object returned for the focused file supplies the validation state,
                        ' the signature state, the file content (Contenu_Fichier) and the profile
                        ' checks used by every later test in this branch.
                        objParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"))
                        gfrmMainForm.tsmiGCFrame2AjoutPieceJointe.Visible = True

                        ' The availability item and the validate/refuse item appear only with the
                        ' NumeroSerie flag TSS and TurboDLL.TSS.IsSuiteActive; the attachment item
                        ' is then enabled.
                        If AccesModules.AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive Then
                            Dim blnProfilAccesRemiseADispo As Boolean
                            blnProfilAccesRemiseADispo = objParapheurValideur.IsProfilAutoriseRemiseADispo(gstrNomUtilisateurProfilEnCours)

                            gfrmMainForm.tsmiGCFrame2RemiseADispo.Visible = True
                            ' Both availability and validate/refuse require the profile permission
                            ' and convert FLUX_VALIDE with TransformeCInt. Example: an authorised
                            ' profile with FLUX_VALIDE 4 enables availability, while FLUX_VALIDE 2
                            ' enables validate/refuse instead.
                            gfrmMainForm.tsmiGCFrame2RemiseADispo.Enabled = (blnProfilAccesRemiseADispo AndAlso (TransformeCInt(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE")) = 1 OrElse TransformeCInt(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE")) = 4))
                            gfrmMainForm.tsmiGCFrame2ValiderRefuserFlux.Visible = True
                            gfrmMainForm.tsmiGCFrame2AjoutPieceJointe.Enabled = True
                            ' For the four listed EtatValidationFlux values the attachment item
                            ' offers to modify or delete the attachment; any other state offers
                            ' association. Traduire supplies the displayed text.
                            If objParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ModificationOuSuppressionPieceJointeEnAttenteValidation OrElse
                                objParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ModificationEnvoyeeSAP OrElse
                                objParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.SuppressionPieceJointeEnvoyeeSAP OrElse
                                objParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.NouvellePieceJointeEnvoyeeSAP Then
                                gfrmMainForm.tsmiGCFrame2AjoutPieceJointe.Text = Traduire("Modifier/Supprimer la pièce jointe")
                            Else
                                gfrmMainForm.tsmiGCFrame2AjoutPieceJointe.Text = Traduire("Associer une pièce jointe")
                            End If
                            ' Validate/refuse is enabled only for FLUX_VALIDE 2 or 5 with the
                            ' profile permission.
                            gfrmMainForm.tsmiGCFrame2ValiderRefuserFlux.Enabled = (TransformeCInt(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE")) = 2 OrElse TransformeCInt(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE")) = 5) AndAlso blnProfilAccesRemiseADispo

                        End If

                        ' Removing a signature needs both the NumeroSerie flag Parapheur and the
                        ' active workflow. It is enabled for a signed flow when the profile may
                        ' sign or is administrator.
                        If AccesModules.AccesModule.NumeroSerie.Parapheur Then
                            If blnParapheurActif Then
                                gfrmMainForm.tsmiGCFrame2SupprimerSignature.Visible = True
                                gfrmMainForm.tsmiGCFrame2SupprimerSignature.Enabled = objParapheurValideur.FluxSigne AndAlso (objParapheurValideur.IsProfilAutoriseSignature OrElse gblnProfilEnCoursAdministrateur)
                            End If
                        End If

                        ' Without a row, deletion and both conversion items are greyed. The
                        ' preliminary check and splitting items are not set on this path.
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2SupprimerCeFichier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2ConvertirCeFichier.Enabled = False
                            gfrmMainForm.tsmiGCFrame2ConvertirEnVirementInst.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerCeFichier.Enabled = True

                            ' The focused DataRowView supplies COMMENTAIRE. It may be Nothing, and
                            ' each block below treats that case as not allowed.
                            Dim drwTransmission As DataRowView = gvFrame2TransmissionBoiteEnvoi.GetFocusedRow

                            'Conversion
                            If AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT OrElse AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD Then
                                Dim blnConvertirCurrentActive As Boolean
                                Dim blnBForceActive As Boolean

                                blnConvertirCurrentActive = True
                                blnBForceActive = True

                                ' A missing row or any non-blank COMMENTAIRE disables both
                                ' conversions.
                                If drwTransmission Is Nothing OrElse TransformeCStr(drwTransmission("COMMENTAIRE"), False).Trim.Length > 0 Then
                                    blnConvertirCurrentActive = False
                                    blnBForceActive = False
                                Else
                                    ' Standard conversion needs a path not ending in .ERR
                                    ' (compared in upper case) and a file type that matches a set
                                    ' converter flag: the three listed SCT source types with
                                    ' ConvertisseurSCT, or FMD with ConvertisseurSDD. Example: SCT
                                    ' flag set and a Segmentalys file named REMISE.txt gives True;
                                    ' the same file named REMISE.err gives False.
                                    blnConvertirCurrentActive =
                                        ((TransformeCStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False).ToUpper.EndsWith(".ERR") = False) AndAlso (
                                        (AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso
                                            (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SEPACreditTransfertFullSpectra OrElse
                                             objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.Segmentalys OrElse
                                             objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SegmentalysCAMT53)) OrElse
                                        (AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD AndAlso
                                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.FMD))
                                                    )

                                    ' Conversion to instant transfer covers only the five listed
                                    ' SCT transfer types under ConvertisseurSCT. The SDD flag
                                    ' alone never enables it.
                                    blnBForceActive =
                                        ((TransformeCStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False).ToUpper.EndsWith(".ERR") = False) AndAlso
                                        (AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT AndAlso
                                            (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SCTVirementSEPA OrElse
                                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SCTVirementEuro OrElse
                                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SCTVirementDOM1 OrElse
                                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SCTVirementOldEuro OrElse
                                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.SCTVirementSEPAOutreMer)))
                                End If

                                gfrmMainForm.tsmiGCFrame2ConvertirCeFichier.Enabled = blnConvertirCurrentActive
                                gfrmMainForm.tsmiGCFrame2ConvertirEnVirementInst.Enabled = blnBForceActive
                            End If

                            ' Impossibilité de transmettre si correction en attente
                            ' et qu'il s'agit d'un virement bloquant
                            ' ou si le fichier en anomalie n'a pas donné lieu à la génération d'un virement après traitement de la banque
                            Dim blnEnvoiBanqueCurrentActive As Boolean
                            ' The sending-related correction starts disabled and stays so when
                            ' there is no row.
                            blnEnvoiBanqueCurrentActive = False

                            If drwTransmission Is Nothing Then
                                blnEnvoiBanqueCurrentActive = False
                            Else
                                ' A non-blank comment blocks the correction unless it starts with
                                ' one of the three listed messages or contains "plus valide".
                                ' Those comments leave the decision to the file type. Example: a
                                ' comment starting "Nombre d'opération incohérent" on a
                                ' VirementSepa file with the SEPACreditTransfert flag gives True.
                                If (TransformeCStr(drwTransmission("COMMENTAIRE"), False).Trim.Length > 0 AndAlso
                                Not TransformeCStr(drwTransmission("COMMENTAIRE"), False).StartsWith("Somme de contrôle incohérente") AndAlso
                                Not TransformeCStr(drwTransmission("COMMENTAIRE"), False).StartsWith("Nombre d'opération incohérent") AndAlso
                                Not TransformeCStr(drwTransmission("COMMENTAIRE"), False).StartsWith("La référence de remise") AndAlso
                                Not TransformeCStr(drwTransmission("COMMENTAIRE"), False).Contains("plus valide")
                               ) Then
                                    blnEnvoiBanqueCurrentActive = False
                                Else
                                    ' The eight transfer types need the SEPACreditTransfert flag,
                                    ' Prelevement needs SEPADebitDirect, and PrelSEPAB2B needs
                                    ' SEPADebitDirectB2b. Any other type gives False.
                                    blnEnvoiBanqueCurrentActive =
                                    ((objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementClassique OrElse
                                    objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementSepa OrElse
                                    objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.DomClient OrElse
                                    objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternationalSalaire OrElse
                                    objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementParLot OrElse
                                    objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementMemo OrElse
                                    objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementViaPAYMENTNET OrElse
                                    objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternational) AndAlso
                                    AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert) OrElse
                                (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.Prelevement AndAlso
                                    AccesModules.AccesModule.NumeroSerie.SEPADebitDirect) OrElse
                                (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.PrelSEPAB2B AndAlso
                                    AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b)
                                End If
                            End If

                            ' When the GENERAL key SeparerVirementsBloquants reads TRUE in any
                            ' letter case, the computed value is overridden and the item is
                            ' enabled. This happens even when the focused row is missing or its
                            ' comment blocks sending. The default for a missing key is "-1", which
                            ' never matches.
                            If GestIni.LireINI("GENERAL", "SeparerVirementsBloquants", "-1").ToUpper = "TRUE" Then
                                blnEnvoiBanqueCurrentActive = True
                            End If

                            ' The correction item's Enabled is the final result of the three steps
                            ' above.
                            gfrmMainForm.tsmiGCFrame2CorrectionBicIban.Enabled = blnEnvoiBanqueCurrentActive

                            'Controle préliminaire
                            Dim blnControlePreliminaire As Boolean
                            blnControlePreliminaire = False

                            If drwTransmission Is Nothing Then
                                blnControlePreliminaire = False
                            Else
                                ' The preliminary check covers the same eight transfer types plus
                                ' both direct-debit types, with no flag condition.
                                blnControlePreliminaire =
                                 ((objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementClassique OrElse
                                objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementSepa OrElse
                                objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.DomClient OrElse
                                objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternationalSalaire OrElse
                                objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementParLot OrElse
                                objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementMemo OrElse
                                objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementViaPAYMENTNET OrElse
                                objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternational) OrElse
                                (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.Prelevement) OrElse
                                (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.PrelSEPAB2B))
                            End If


                            ' The preliminary-check item is shown only on this row-selected path.
                            gfrmMainForm.tsmiGCFrame2ControlePreliminaire.Visible = True
                            gfrmMainForm.tsmiGCFrame2ControlePreliminaire.Enabled = blnControlePreliminaire

                            Dim blnVirementSerie, blnVirementSalaire As Boolean
                            ' blnVirementSerie covers the same eight transfer types as above.
                            ' blnVirementSalaire picks the two of them that the split rule below
                            ' refuses as salary files.
                            blnVirementSerie = objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementClassique OrElse _
                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementSepa OrElse _
                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.DomClient OrElse _
                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternationalSalaire OrElse _
                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementParLot OrElse _
                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementMemo OrElse _
                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementViaPAYMENTNET OrElse _
                            objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternational

                            blnVirementSalaire = objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementInternationalSalaire OrElse _
                                                                 objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.VirementViaPAYMENTNET

                            If (blnVirementSerie) Then
                                Dim intNbOpe As Integer = 0
                                Dim objRemise As TurboDLL.Remise
                                ' The operation count is summed over every remittance in the file.
                                ' Example: remittances of 3 and 4 operations give 7, so the split
                                ' would produce 7 files.
                                For Each objRemise In objParapheurValideur.Contenu_Fichier.RemiseCollection
                                    intNbOpe = intNbOpe + objRemise.Nombre_Operations
                                Next
                                gfrmMainForm.tsmiGCFrame2DecouperCeFichier.Visible = True
                                ' The tooltip shows the planned file count. The checks below
                                ' overwrite it in order, so the last matching reason is the one
                                ' shown.
                                gfrmMainForm.tsmiGCFrame2DecouperCeFichier.ToolTipText = Traduire("Génère autant de fichiers qu'il y a d'opération (") & intNbOpe & Traduire(" fichiers seront générés)")
                                Dim blnDecoupageActive As Boolean
                                blnDecoupageActive = True

                                ' A file with a single operation cannot be split.
                                If (intNbOpe = 1) Then
                                    blnDecoupageActive = False
                                    gfrmMainForm.tsmiGCFrame2DecouperCeFichier.ToolTipText = Traduire("Ce fichier ne contient qu'une seule opération, il ne peut donc pas être découpé")
                                End If
                                ' Salary transfers are never split, whatever their count.
                                If (blnVirementSalaire) Then
                                    blnDecoupageActive = False
                                    gfrmMainForm.tsmiGCFrame2DecouperCeFichier.ToolTipText = Traduire("Ce fichier est un virement de salaire, il ne peut donc pas être découpé")
                                End If
                                ' Files with 100 or more operations are not split. A salary file
                                ' of 150 operations therefore shows this tooltip rather than the
                                ' salary one. A count of 0 passes all three checks and leaves
                                ' splitting enabled.
                                If (intNbOpe >= 100) Then
                                    blnDecoupageActive = False
                                    gfrmMainForm.tsmiGCFrame2DecouperCeFichier.ToolTipText = Traduire("Ce fichier contient plus de 100 opérations, il ne peut donc pas être découpé")
                                End If

                                ' Splitting is shown and set only for the eight transfer types;
                                ' other files keep the reset state.
                                gfrmMainForm.tsmiGCFrame2DecouperCeFichier.Enabled = blnDecoupageActive
                            End If

                        End If


                        ' These items and the notification letter are set for every file that
                        ' reached this point, with or without a row. Rule creation is visible only
                        ' to an administrator with the workflow active.
                        gfrmMainForm.tsmiGCFrame2CreerRegleSignature.Visible = General.gblnProfilEnCoursAdministrateur AndAlso blnParapheurActif
                        ' Rule creation is enabled when no signature service is attached, that is
                        ' when IDServiceSignature is below 0.
                        gfrmMainForm.tsmiGCFrame2CreerRegleSignature.Enabled = (blnParapheurActif AndAlso objParapheurValideur.IDServiceSignature < 0)

                        ' The notification letter applies only to Prelevement files. The Nothing
                        ' checks keep this test from failing when no validator object or content
                        ' is available.
                        If ((objParapheurValideur IsNot Nothing) AndAlso (objParapheurValideur.Contenu_Fichier IsNot Nothing) AndAlso (objParapheurValideur.Contenu_Fichier.CodeOperation = TypeFichier.Prelevement)) Then
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Visible = True
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Visible = False
                            gfrmMainForm.tsmiGCFrame2LettreNotification.Enabled = False
                        End If

                    ' Server list, where three settings combine. If profile management and
                    ' admin-only transmission settings are both "oui", a non-administrator gets
                    ' all three items greyed regardless of the row. In every other case creation
                    ' is enabled and modify and delete follow blnRowSelected.
                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauServeur.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Visible = True
                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouveauServeur.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouveauServeur.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = True
                                    ' The items are first all enabled, then modify and delete are
                                    ' corrected from the row flag; the net result is that creation
                                    ' is always enabled.
                                    If Not blnRowSelected Then
                                        gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = False
                                        gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = False
                                    Else
                                        gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = True
                                        gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = True
                                    End If
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauServeur.Enabled = True
                                gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = True
                                gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = True
                                If Not blnRowSelected Then
                                    gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = True
                                End If
                            End If

                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauServeur.Enabled = True
                            gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = True
                            If Not blnRowSelected Then
                                gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = False
                                gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = False
                            Else
                                gfrmMainForm.tsmiGCFrame2ModifierCeServeur.Enabled = True
                                gfrmMainForm.tsmiGCFrame2SupprimerCeServeur.Enabled = True
                            End If
                        End If


                    ' Operations list. It uses the same profile logic as servers, plus a
                    ' delete-file item.
                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouvelleOperation.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierOperation.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerOperation.Visible = True

                        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            If DeCrypter(ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" Then
                                If Not gblnProfilEnCoursAdministrateur Then
                                    gfrmMainForm.tsmiGCFrame2NouvelleOperation.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2NouvelleOperation.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = True
                                    If Not blnRowSelected Then
                                        gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = False
                                        gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = False
                                        gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = False
                                    Else
                                        gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = True
                                        gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = True
                                        ' Deleting the file needs read permission on its folder
                                        ' and on the file (isLectureRepertoireAuthorisee and
                                        ' isLectureFichierAuthorisee), an existing folder, and at
                                        ' least one match when the file name is used as the search
                                        ' pattern in that folder. AndAlso evaluates these in
                                        ' order, so the folder is listed only after the earlier
                                        ' checks pass.
                                        If (isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))) AndAlso _
                                            isLectureFichierAuthorisee((gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))) AndAlso _
                                            (System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")))) AndAlso _
                                            IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")), System.IO.Path.GetFileName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))).Length > 0) Then
                                            gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = True
                                        Else
                                            gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = False
                                        End If
                                    End If
                                End If
                            Else
                                gfrmMainForm.tsmiGCFrame2NouvelleOperation.Enabled = True
                                gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = True
                                gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = True
                                If Not blnRowSelected Then
                                    gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = True
                                    ' Same file checks as on the administrator path, used when
                                    ' transmission settings are not restricted to administrators.
                                    If (isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))) AndAlso _
                                        isLectureFichierAuthorisee((gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))) AndAlso _
                                        (System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")))) AndAlso _
                                        IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")), System.IO.Path.GetFileName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))).Length > 0) Then
                                        gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = True
                                    Else
                                        gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = False
                                    End If
                                End If
                            End If

                        Else
                            gfrmMainForm.tsmiGCFrame2NouvelleOperation.Enabled = True
                            gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = True
                            If Not blnRowSelected Then
                                gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = False
                                gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = False
                                gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = False
                            Else
                                gfrmMainForm.tsmiGCFrame2ModifierOperation.Enabled = True
                                gfrmMainForm.tsmiGCFrame2SupprimerOperation.Enabled = True
                                ' Same file checks again, for the case where profile management is
                                ' off.
                                If (isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))) AndAlso _
                                    isLectureFichierAuthorisee((gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))) AndAlso _
                                    (System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")))) AndAlso _
                                IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")), System.IO.Path.GetFileName(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))).Length > 0) Then
                                    gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = True
                                Else
                                    gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Enabled = False
                                End If
                            End If
                        End If
                        ' Delete-file is made visible last, on every path of this branch. This
                        ' includes the restricted non-administrator path, where its Enabled is not
                        ' written.
                        gfrmMainForm.tsmiGCFrame2SupprimerLeFichier.Visible = True

                    ' Scenario list. Unlike servers and operations, only the admin-only
                    ' transmission setting is tested, not GESTION_DES_PROFILS.
                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauScenario.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierScenario.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerScenario.Visible = True
                        If DeCrypter(ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" Then
                            If Not gblnProfilEnCoursAdministrateur Then
                                gfrmMainForm.tsmiGCFrame2NouveauScenario.Enabled = False
                                gfrmMainForm.tsmiGCFrame2ModifierScenario.Enabled = False
                                gfrmMainForm.tsmiGCFrame2SupprimerScenario.Enabled = False
                            Else
                                gfrmMainForm.tsmiGCFrame2NouveauScenario.Enabled = True
                                gfrmMainForm.tsmiGCFrame2ModifierScenario.Enabled = True
                                gfrmMainForm.tsmiGCFrame2SupprimerScenario.Enabled = True
                                If Not blnRowSelected Then
                                    gfrmMainForm.tsmiGCFrame2ModifierScenario.Enabled = False
                                    gfrmMainForm.tsmiGCFrame2SupprimerScenario.Enabled = False
                                Else
                                    gfrmMainForm.tsmiGCFrame2ModifierScenario.Enabled = True
                                    gfrmMainForm.tsmiGCFrame2SupprimerScenario.Enabled = True
                                End If
                            End If
                        Else
                            gfrmMainForm.tsmiGCFrame2NouveauScenario.Enabled = True
                            gfrmMainForm.tsmiGCFrame2ModifierScenario.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerScenario.Enabled = True
                            If Not blnRowSelected Then
                                gfrmMainForm.tsmiGCFrame2ModifierScenario.Enabled = False
                                gfrmMainForm.tsmiGCFrame2SupprimerScenario.Enabled = False
                            Else
                                gfrmMainForm.tsmiGCFrame2ModifierScenario.Enabled = True
                                gfrmMainForm.tsmiGCFrame2SupprimerScenario.Enabled = True
                            End If
                        End If

                    ' Action log: delete needs a row.
                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2SupprimerJournal.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2SupprimerJournal.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2SupprimerJournal.Enabled = True
                        End If

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' Company module.
            Case AccesModules.ListeModule.ModuleSociete.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' The domiciliation node has an empty case: there is no reset and no item
                    ' change, so the menu keeps the state from the previous call.
                    Case AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION
                    ' Bank accounts in either currency list share the account items; modify and
                    ' delete need a row.
                    Case AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE, AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
                        DataGridFrame2ContextMenuCacherTousItems()
                        gfrmMainForm.tsmiGCFrame2NouveauCompte.Visible = True
                        gfrmMainForm.tsmiGCFrame2ModifierCompte.Visible = True
                        gfrmMainForm.tsmiGCFrame2SupprimerCeCompte.Visible = True
                        If Not blnRowSelected Then
                            gfrmMainForm.tsmiGCFrame2ModifierCompte.Enabled = False
                            gfrmMainForm.tsmiGCFrame2SupprimerCeCompte.Enabled = False
                        Else
                            gfrmMainForm.tsmiGCFrame2ModifierCompte.Enabled = True
                            gfrmMainForm.tsmiGCFrame2SupprimerCeCompte.Enabled = True
                        End If

                    Case Else
                        DataGridFrame2ContextMenuCacherTousItems()
                End Select

            ' Any module not listed above gets only the reset.
            Case Else
                DataGridFrame2ContextMenuCacherTousItems()
        End Select
    End Sub


End Module
