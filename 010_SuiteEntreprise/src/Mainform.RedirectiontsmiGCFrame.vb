' Connects the main form's help menu and the context menus of the second and third panes to the
' routines that do the work. Most handlers only pass the click on to a module or a toolbar
' routine. The choices depend on shared selection state: gintIdElementSelectionne holds the
' selected element's id (-1 when nothing is selected), gstrNoeudSelectionne holds the selected
' tree node, and TurboDLL.General.gstrModuleSelectionne holds the active module. Outbox handlers
' read the focused row's CHEMIN_COMPLET as a file path, act on that file and then refill the grid
' with DatagridRemplirRafraichirDatagrid. A few handlers do the work in place: the statement
' export, the mandate viewer and the mandate state reset.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.ContenuFichier
Imports TurboDLL.GestionLogs
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Menu Aide"
    ''' <summary>
    ''' Each help menu handler passes its sender and arguments unchanged to the routine of the same
    ''' name in SuiteEntreprise.Menu, so the menu behaviour lives there.
    ''' </summary>
    Private Sub RedirectbbiMainMenuAideAppelDeLAide_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuAideAppelDeLAide.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuAideAppelDeLAide_ItemClick(sender, e)
    End Sub


    Private Sub RedirectbbiMainMenuAideAProposDe_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuAideAProposDe.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuAideAProposDe_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuAideChangementNumSerie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuAideChangementNumSerie.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuAideChangementNumSerie_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuAideListeDesMisesAJours_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuAideListeDesMisesAJours.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuAideListeDesMisesAJours_ItemClick(sender, e)
    End Sub

#End Region


#Region "menu contextuel de la forme 2 - Toolbar boutons DataGrid; Datagrid; Changement de page"

    ''' <summary>
    ''' Every "new" item of the pane-2 menu ends in the same ToolbarCreer call with no arguments,
    ''' whatever kind of element it names. The sender is not examined here, so ToolbarCreer must
    ''' decide what to create from the current state.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2Nouveau_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        tsmiGCFrame2NouveauScenario.Click, tsmiGCFrame2NouveauClient.Click, tsmiGCFrame2NouveauServeur.Click, _
        tsmiGCFrame2NouveauCompte.Click, tsmiGCFrame2NouvelleOperation.Click, tsmiGCFrame2NouveauBeneficiaire.Click, _
        tsmiGCFrame2AjoutBeneficiaireAuGroupe.Click, tsmiGCFrame2AjouterDestinataireGroupe.Click, _
        tsmiGCFrame2NouveauDestinataire.Click, tsmiGCFrame2NouveauPrélèvement.Click, tsmiGCFrame2NouvelleBanque.Click, _
        tsmiGCFrame2NouveauVirement.Click, tsmiGCFrame2NouveauVirementEuropeen.Click, _
        tsmiGCFrame2NouveauVirementInternational.Click, tsmiGCFrame2NouveauMT101.Click, tsmiGCFrame2Nouveau.Click, _
        tsmiGCFrame2NouvelEurovirementSEPA.Click, tsmiGCFrame2NouveauPrelSepa.Click, tsmiGCFrame2NouvelEffet.Click

        ToolbarCreer()
    End Sub

    Private Sub RedirectiontsmiGCFrame2Creer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
            tsmiGCFrame2CreerUnEffet.Click, tsmiGCFrame2CreerUnEuroVirementSEPA.Click, tsmiGCFrame2CreerVirementBeneficiaire.Click, _
            tsmiGCFrame2CreerVirementInternationalBeneficiaire.Click, _
            tsmiGCFrame2CreerMT101Beneficiaire.Click, tsmiGCFrame2CreerPrevelementDestinataire.Click, tsmiGCFrame2CreerPrelSepaDestinataire.Click, tsmiGCFrame2DRENouveau.Click

        ' Unlike the "new" items, these "create" items pass the selected tree node and True to
        ' ToolbarCreer, which ties the creation to the current node. They have no check on
        ' gintIdElementSelectionne.
        ToolbarCreer(gstrNoeudSelectionne, True)

    End Sub

    Private Sub RedirectiontsmiGCFrame2Modifier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
            tsmiGCFrame2DREModifier.Click, tsmiGCFrame2ModifierPrelSepa.Click, tsmiGCFrame2ModifierEurovirementSEPA.Click, tsmiGCFrame2Modifier.Click, tsmiGCFrame2ModifierScenario.Click, tsmiGCFrame2ModifierClient.Click, _
            tsmiGCFrame2ModifierDestinataire.Click, tsmiGCFrame2ModifierPrelevement.Click, _
            tsmiGCFrame2ModifierBanque.Click, tsmiGCFrame2ModifierCeServeur.Click, tsmiGCFrame2ModifierCompte.Click, tsmiGCFrame2ModifierMT101.Click, _
            tsmiGCFrame2ModifierVirementInternational.Click, tsmiGCFrame2ModifierVirementEuropeen.Click, tsmiGCFrame2ModifierOperation.Click, _
            tsmiGCFrame2ModifierBeneficiaire.Click, tsmiGCFrame2ModifierBeneficiaireDuGroupe.Click, tsmiGCFrame2ModifierDestinataireGroupe.Click, tsmiGCFrame2ModifierEcriture.Click, tsmiGCFrame2ModifierEffet.Click, _
            tsmiGCFrame2ModifierVirement.Click
        ' A value of -1 means no element of the master grid is selected. When an element is
        ' selected, every modify item goes straight to ToolbarModifier.
        If gintIdElementSelectionne <> -1 Then
            ToolbarModifier()
        Else
            ' Modifier un element detail
            Select Case TurboDLL.General.gstrModuleSelectionne
                ' With no master selection, editing is allowed only for detail lines, and only in
                ' the statements module on the two treasury nodes. Every other module or node
                ' falls through and nothing happens.
                Case ModuleReleve.BDD
                    Select Case gstrNoeudSelectionne
                        Case ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE, ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                            ' Modification d'une ligne dans le détail du grid Virements de l'équilibrage des soldes ou Placement excédent de trésorerie.
                            ToolbarModifier()
                    End Select
            End Select
        End If
    End Sub

    Private Sub RedirectiontsmiGCFrame2Supprimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
            tsmiGCFrame2DRESupprimer.Click, tsmiGCFrame2DRESupprimerDeLaRemise.Click, tsmiGCFrame2SupprimerDestinataireGroupe.Click, tsmiGCFrame2SupprimerDestinataire.Click, tsmiGCFrame2SupprimerClient.Click, _
            tsmiGCFrame2SupprimerCeServeur.Click, tsmiGCFrame2SupprimerOperation.Click, tsmiGCFrame2SupprimerCeFichier.Click, tsmiGCFrame2SupprimerScenario.Click, _
            tsmiGCFrame2SupprimerBanque.Click, tsmiGCFrame2SupprimerBeneficiaire.Click, tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Click, tsmiGCFrame2SupprimerJournal.Click, _
            tsmiGCFrame2SupprimerCeReleve.Click, tsmiGCFrame2SupprimerEcriture.Click, tsmiGCFrame2Supprimer.Click, tsmiGCFrame2SupprimerPrevelement.Click, tsmiGCFrame2SupprimerEurovirementSEPA.Click, _
            tsmiGCFrame2SupprimerEurovirementSEPARemise.Click, tsmiGCFrame2SupprimerPrelevementRemise.Click, tsmiGCFrame2SupprimerRemise.Click, _
            tsmiGCFrame2SupprimerMT101.Click, tsmiGCFrame2SupprimerMT101Remise.Click, tsmiGCFrame2SupprimerVirementInternationalRemise.Click, tsmiGCFrame2SupprimerVirementInternational.Click, tsmiGCFrame2SupprimerVirementEuropeenRemise.Click, tsmiGCFrame2SupprimerVirementEuropeen.Click, tsmiGCFrame2SupprimerPrelSepa.Click, tsmiGCFrame2SupprimerEffet.Click, _
            tsmiGCFrame2SupprimerVirementRemise.Click, tsmiGCFrame2SupprimerVirement.Click, tsmiGCFrame2SupprimerLeFichier.Click

        ' The branch depends on which item fired, found by comparing its Name with item names.
        ' DirectCast throws InvalidCastException if the sender is not a ToolStripMenuItem.
        Select Case DirectCast(sender, ToolStripMenuItem).Name
            ' These three file and remittance items are deleted whatever gintIdElementSelectionne
            ' holds. Only the item name is passed, so ToolbarSupprimer keeps its first two
            ' defaults.
            Case tsmiGCFrame2SupprimerLeFichier.Name, _
                tsmiGCFrame2SupprimerEurovirementSEPARemise.Name, _
                tsmiGCFrame2SupprimerPrelevementRemise.Name
                ToolbarSupprimer(, , DirectCast(sender, ToolStripMenuItem).Name)
            Case Else
                If gintIdElementSelectionne <> -1 Then
                    Select Case gstrNoeudSelectionne
                        ' For the beneficiary and recipient list nodes of the SEPA modules, False
                        ' is passed as ToolbarSupprimer's second argument. Every other node keeps
                        ' the default value.
                        Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, ModuleSEPADebitDirect.SDD_DESTINATAIRES, ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES, ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                            ToolbarSupprimer(, False, DirectCast(sender, ToolStripMenuItem).Name)
                        Case Else
                            ToolbarSupprimer(, , DirectCast(sender, ToolStripMenuItem).Name)
                    End Select
                Else
                    ' Supprimer un element detail
                    Select Case TurboDLL.General.gstrModuleSelectionne
                        ' This fallback for detail lines mirrors the modify handler: only the two
                        ' treasury nodes of the statements module are handled. They also pass
                        ' False as the second argument.
                        Case ModuleReleve.BDD
                            Select Case gstrNoeudSelectionne
                                Case ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE, ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                                    ' Suppression d'une ligne dans le détail du grid Virements de l'équilibrage des soldes ou Placement excédent de trésorerie.
                                    ToolbarSupprimer(, False, DirectCast(sender, ToolStripMenuItem).Name)
                            End Select
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Account deletion does nothing without a master selection. It has no detail-line fallback,
    ''' unlike the general delete handler.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2SupprimerCompte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        tsmiGCFrame2SupprimerCeCompte.Click, tsmiGCFrame2SupprimerUnCompte.Click

        If gintIdElementSelectionne <> -1 Then
            ToolbarSupprimer(, , DirectCast(sender, ToolStripMenuItem).Name)
        End If
    End Sub

    ''' <summary>
    ''' Representing the direct debit requests (DRE) requires a selected element. The routine takes
    ''' no arguments, so it reads the selection itself.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2SMRRepresenterDRE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2SMRRepresenterDRE.Click
        If gintIdElementSelectionne <> -1 Then
            SEPAmailModule.SMRRepresenterLesDRE()
        End If
    End Sub

    ''' <summary>
    ''' Correcting a remittance is sent to Toolbar1 only when an element is selected.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2Corriger_Click(sender As Object, e As EventArgs) Handles tsmiGCFrame2CorrigerRemise.Click
        If gintIdElementSelectionne <> -1 Then
            Toolbar1.ToolbarCorriger()
        End If
    End Sub


    ''' <summary>
    ''' The report request is made for the selected company, gintSocieteSelectionne. The element id
    ''' is only checked for presence and is not passed on.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2RapportXML_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2DemanderUnRapport.Click
        If gintIdElementSelectionne <> -1 Then
            Recherche.GestionDemandeRapportXML(gintSocieteSelectionne)
        End If
    End Sub

    Private Sub RedirectiontsmiGCFrame2IntegrerReleve_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2IntegrerReleve.Click
        If gintIdElementSelectionne <> -1 Then

            ' The focused row's TYPE_FICHIER chooses the path: the text "2" is integrated as an
            ' accounting-entries file, and any other value goes to ToolbarIntegrer.
            If DataGrid1.gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("TYPE_FICHIER").ToString() = "2" Then
                ToolbarIntegrerFichierEcritureComptable()
            Else
                ToolbarIntegrer()
            End If


        End If
    End Sub
    ''' <summary>
    ''' This item always takes the accounting-entries path, whatever TYPE_FICHIER holds, provided an
    ''' element is selected.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2IntegrerFichierEcrituresComptables_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2IntegrerFichierEcrituresComptables.Click
        If gintIdElementSelectionne <> -1 Then
            ToolbarIntegrerFichierEcritureComptable()
        End If
    End Sub


    ''' <summary>
    ''' This item and the next two pass their sender and arguments unchanged to DataGrid1 handlers
    ''' of the same name.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2AjouterEcriturePrevisionnelle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2AjouterEcriturePrevisionnelle.Click

        DataGrid1.tsmiGCFrame2AjouterEcriturePrevisionnelle_Click(sender, e)

    End Sub

    Private Sub RedirectiontsmiGCFrame2AjouterEcriturePrevDepuisEcriture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Click

        DataGrid1.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture_Click(sender, e)

    End Sub

    Private Sub RedirectiontsmiGCFrame2AjouterVirementDepuisEcriture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2AjouterVirementDepuisEcriture.Click

        DataGrid1.tsmiGCFrame2AjouterVirementDepuisEcriture_Click(sender, e)

    End Sub
#End Region


#Region "menu contextuel de la forme 3 - Toolbar boutons DataGrid; Datagrid; Changement de page"

    Private Sub RedirectiontsmiGCFrame3AjouterEcriturePrevDepuisEcriture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Click

        ' On the detailed treasury table node, the pane-3 grid receives focus first. The pane-3
        ' item then reuses the pane-2 handler, and the focus change must come before that call.
        If gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE Then
            ' Si le noeud selectionné est le noeud "Tableau de trésorerie détaillé"
            ' Sélectionner la ligne du grid de la forme2
            Details.gvFrame3ReleveTableauTresoDetaille.Focus()
        End If

        DataGrid1.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture_Click(sender, e)

    End Sub

    Private Sub RedirectiontsmiGCFrame3SupprimerCetteRemise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame3SupprimerCetteRemise.Click
        ' Deleting "this remittance" from pane 3 passes the current node and True to
        ' ToolbarSupprimer, the same pattern as the pane-2 create items. There is no check on the
        ' selection.
        ToolbarSupprimer(gstrNoeudSelectionne, True)
    End Sub

    Private Sub RedirectiontsmiGCFrame3SupprimerCetteEcriture_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame3SupprimerCetteEcriture.Click
        ' The pane-3 entry items are passed unchanged to the matching Details handlers.
        Details.tsmiGCFrame3SupprimerCetteEcriture_Click(sender, e)
    End Sub

    Private Sub RedirectiontsmiGCFrame3AjouterEcriturePrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame3AjouterEcriturePrev.Click
        Details.tsmiGCFrame3AjouterEcriturePrev_Click(sender, e)
    End Sub

    Private Sub RedirectiontsmiGCFrame3modifierCetteEcriturePrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame3ModifierCetteEcriture.Click
        Details.tsmiGCFrame3modifierCetteEcriturePrev_Click(sender, e)
    End Sub
#End Region

#Region "menu contextuel pour convertir fichier"

    ''' <summary>
    ''' Plain conversion of the selected file. The instant-transfer variant calls
    ''' ConvertirFichierSelectionneEnIP.
    ''' </summary>
    Private Sub RedirectiontsmiGCFrame2Convertir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2ConvertirCeFichier.Click
        ConvertirFichierSelectionne()
    End Sub

    Private Sub RedirectiontsmiGCFrame2ConvertirEnVirementInst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2ConvertirEnVirementInst.Click
        ConvertirFichierSelectionneEnIP()
    End Sub

    Private Sub RedirectiontsmiGCFrame2CorrectionBicIban_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2CorrectionBicIban.Click
        ' BIC/IBAN correction uses the same conversion routine as plain conversion, with True as
        ' its argument.
        ConvertirFichierSelectionne(True)
    End Sub

    Private Sub RedirectiontsmiGCFrame2ConvertirEnVirementSEPA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2ConvertirEnVirementSEPA.Click
        ' The selected operation's row is read back by id from the transmission database. Its
        ' ID_OPERATION and NOM_FICHIER build the conversion input, which is passed to
        ' ConvertirFichiers with True.
        Dim RowOpeSelectionne As DataRow = RecupererDonneesDataRow("SELECT * FROM OPERATION WHERE ID_OPERATION = " & gintIdElementSelectionne, ModuleTransmission.BDD)
        ConvertirFichiers(ConversionFichiersOperationSelectionnee(RowOpeSelectionne("ID_OPERATION").ToString, RowOpeSelectionne("NOM_FICHIER").ToString), True)

    End Sub


#End Region


#Region " Rapprochement dans menu Contextuel "


    Private Sub tsmiGCFrame2CreerRegle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2CreerRegle.Click
        ' The steps run in order: the selection must be valid for a rule, then the rule must be
        ' created, and only then is the reconciliation reloaded and a modal wait form shown. If
        ' either check fails, the view is left unchanged.
        If SelectionValidePourCreationRegle() Then
            If CreerUneRegleDeRapprochement() Then
                LoadRapprochementBancaire()
                Using objFormAttente As New FormAttenteUtilisateur3
                    objFormAttente.ShowDialog()
                End Using
            End If

        End If
    End Sub


#End Region

#Region " Menu Contextuel Iconographie "

    ''' <summary>
    ''' Afficher les détails d'un fichier XML (status; chemins) signé présent dans le boîte d'envoi
    ''' </summary>
    Private Sub tsmiGCFrame2DiagnosticParapheur_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2DiagnosticParapheur.Click

        ' The focused outbox row's full path is converted with TransformeCStr and given to the
        ' diagnostic form. The Using block disposes that form once its modal dialog closes.
        Dim strNomFic As String = TurboDLL.General.TransformeCStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False, True)

        Using objFormDiagParaphe As New FormDiagnosticParapheur(strNomFic)
            objFormDiagParaphe.ShowDialog()
        End Using

    End Sub


    Private Sub tsmiGCFrame2RemiseADispo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2RemiseADispo.Click
        ' Nothing happens unless the user answers Yes to the confirmation message.
        If Alerte1.AlerteAfficherMessage(6968) = MsgBoxResult.Yes Then
            Dim strNomFic As String = TurboDLL.General.TransformeCStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False, True)
            ' After the flow is made available again, GetAvailableObjParapheurValideur runs before
            ' the grid is refilled.
            RemiseADispostionFlux(strNomFic)
            'On actualise le parapheur
            GetAvailableObjParapheurValideur()
            DatagridRemplirRafraichirDatagrid()
        End If
    End Sub

    Private Sub tsmiGCFrame2SupprimerSignature_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2SupprimerSignature.Click
        If Alerte1.AlerteAfficherMessage(68119) = MsgBoxResult.Yes Then
            ' The signature is a separate file: the outbox path with ".SIG" appended, so flux.xml
            ' becomes flux.xml.SIG.
            Dim strNomFic As String = TurboDLL.General.TransformeCStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False, True) & ".SIG"
            ' If no signature file exists, the click does nothing and shows no message.
            If File.Exists(strNomFic) Then
                ' An exception from the delete, the log or the refresh ends the handler with no
                ' message, and any later steps are skipped.
                Try
                    File.Delete(strNomFic)
                    ' The log entry names the signed file, not the .SIG file. It reads
                    ' CHEMIN_COMPLET again and keeps only the file name.
                    GestionLog.InsertLog(ModuleParapheur.ValeurModule, CodeActionLog.Suppression, TypeElementLog.ASigner, , True, , True, , , TurboDLL.General.Traduire("Suppression de la signature du fichier") & " '" & Path.GetFileName(TurboDLL.General.TransformeCStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False, True)) & "'", True)
                    'On actualise le parapheur
                    DatagridRemplirRafraichirDatagrid()
                Catch

                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' This handler is Public, unlike its neighbours, so code outside the form can also call it.
    ''' </summary>
    Public Sub tsmiGCFrame2AjoutPieceJointe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiGCFrame2AjoutPieceJointe.Click
        ' Menu contextuel du datagrid de la forme 2 : ajouter une pièce jointe
        Dim objFormAjoutPJ As FormAjoutPieceJointe
        Dim strNomFic As String = TurboDLL.General.TransformeCStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False, True)
        objFormAjoutPJ = New FormAjoutPieceJointe(strNomFic)
        Using objFormAjoutPJ
            objFormAjoutPJ.ShowDialog()
            ' The grid is refilled only when the dialog reports that an attachment was added,
            ' removed or changed.
            If objFormAjoutPJ.AjoutSuppressionOuModification Then
                'On actualise le parapheur
                DatagridRemplirRafraichirDatagrid()
            End If
        End Using
    End Sub


#End Region


    Private Sub tsmiGCFrame2ExportXLS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2ExportXLS.Click
        Dim objLigneSelectionnee As DataRow
        Dim strFichierReleve As String
        Dim dtdetfich As DataTable
        Dim TypeExtraitCompte As String
        Dim objRv As GridView
        Dim typeExportXLS As EnumTypeExportXLS = EnumTypeExportXLS.None

        ' The selected row comes from whichever view DataGrid1 shows at the time. Its NOM_FICHIER
        ' names the statement file to export.
        objRv = DataGrid1.DatagridRecupererView
        objLigneSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(objRv)
        strFichierReleve = TurboDLL.General.TransformeCStr(objLigneSelectionnee("NOM_FICHIER"), False, True)
        ' An empty file name ends the handler before any lookup.
        If TurboDLL.General.IsEmpty(strFichierReleve, True) Then Exit Sub

        ' The detail table is filtered to this file's rows. Single quotes are doubled so a name
        ' like O'NEIL.txt is matched as literal text (O''NEIL.txt) inside the DataView filter
        ' expression.
        Dim dv As New DataView(Releves.ReleveRecupererTableDetailFichierInfoComplementaire, "NOM_FICHIER='" & Replace(strFichierReleve, "'", "''") & "'", "", DataViewRowState.CurrentRows)
        dtdetfich = dv.ToTable

        ' The first detail row's TYPE_EXTRAIT alone decides the export type for the whole file.
        TypeExtraitCompte = CStr(dtdetfich.Rows(0).Item("TYPE_EXTRAIT"))
        ' Exact labels are matched first. In Case Else, substrings are tested in order, so the
        ' first match wins: a label containing both "Prélèvements SEPA rejetés/impayés reçus" and
        ' "Autres" maps to Prelevement_rejete.
        Select Case TypeExtraitCompte
            Case "Relevé Débits Carte Bancaire"
                typeExportXLS = EnumTypeExportXLS.CB_Debit
            Case "Relevé CB commerçant"
                typeExportXLS = EnumTypeExportXLS.CB_Commercant
            Case "Restitution Lettre Chèques"
                typeExportXLS = EnumTypeExportXLS.Lettre_Cheques
            Case "Virement reçu"
                typeExportXLS = EnumTypeExportXLS.Virement_Recu
            Case "Virement"
                typeExportXLS = EnumTypeExportXLS.Virement_Recu_CFONB
            Case Else
                If TypeExtraitCompte.Contains("Prélèvements SEPA rejetés/impayés reçus") Then
                    typeExportXLS = EnumTypeExportXLS.Prelevement_rejete
                ElseIf TypeExtraitCompte.Contains("Autres") Then
                    typeExportXLS = EnumTypeExportXLS.Note_de_Frais
                ElseIf TypeExtraitCompte.Contains("Effet de commerce rejeté") Then
                    typeExportXLS = EnumTypeExportXLS.Impaye_LCR
                Else
                    ' A label that matches nothing shows a message and returns, so typeExportXLS
                    ' never leaves None on any path that reaches the export.
                    DevExpress.XtraEditors.XtraMessageBox.Show("Format de fichier '" & TypeExtraitCompte & "' non supporté par ce type d'exportation", _
                                                               "Format non supporté", _
                                                               MessageBoxButtons.OK, _
                                                               MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
        End Select

        Dim blnChampTrié As Boolean = True
        ' blnChampTrié starts as True and is passed to ReformaterColonnes with the table. The
        ' export form opens only if the flag is still True after that call and the table exists
        ' and has rows.
        ReformaterColonnes(dtdetfich, typeExportXLS, blnChampTrié, TypeExtraitCompte)
        If blnChampTrié AndAlso dtdetfich IsNot Nothing AndAlso dtdetfich.Rows.Count > 0 Then

            Using objFormat As New FormExportXLS(dtdetfich, typeExportXLS)
                objFormat.ShowDialog()
            End Using
        End If

    End Sub


    Private Sub tsmiGCFrame2ValiderFlux_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2ValiderFlux.Click
        Dim strNomFic As String = TurboDLL.General.TransformeCStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False, True)
        TSS.ValiderCeFlux(strNomFic)
    End Sub

    Private Sub tsmiGCFrame2RefuserFlux_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2RefuserFlux.Click
        Dim strNomFic As String = TurboDLL.General.TransformeCStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"), False, True)
        TSS.RefuserCeFlux(strNomFic)
    End Sub

    Private Sub tsmiGCFrame2VisualiserMandatDemat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2VisualiserMandatDemat.Click
        Dim objLigneSelectionnee As DataRow
        Dim objRV As GridView

        objRV = DataGrid1.DatagridRecupererView
        objLigneSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(objRV)
        ' Only rows whose DEMAT converts to 1 have a stored document to show. With no selected
        ' row, or any other value, the handler does nothing.
        If objLigneSelectionnee IsNot Nothing AndAlso TurboDLL.General.TransformeCInt(objLigneSelectionnee("DEMAT")) = 1 Then
            Dim strNomFichierTemp As String
            ' The mandate's ID_MANDAT_DEMAT is read from the MANDAT table. The B2B database is
            ' used when the B2B module is active, otherwise the core debit database, and the id
            ' goes to DebitDirect.RecupererMandatDemat.
            Dim rowMandat As DataRow = DebitDirect.RecupererMandatDemat(BaseDeDonnees.RecupererDonneeChamp(If(TurboDLL.General.gstrModuleSelectionne = ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), "MANDAT", "ID_MANDAT_DEMAT", "ID_MANDAT = " & TurboDLL.General.TransformeCStr(objLigneSelectionnee("ID_MANDAT"), False, True)))
            If rowMandat Is Nothing Then Exit Sub
            ' The temporary file is placed in a temp folder beside the executable and takes its
            ' name from the stored NOM_FICHIER.
            strNomFichierTemp = Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) & "\temp\" & TurboDLL.General.TransformeCStr(rowMandat("NOM_FICHIER"), False, True)
            Try
                ' The temp folder is created on first use so the FileStream below can open its
                ' file.
                If Not Directory.Exists(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) & "\temp") Then
                    Directory.CreateDirectory(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) & "\temp")
                End If
                ' MANDAT_DEMATERIALISE holds the document as Base64 text. Text that is not valid
                ' Base64 raises FormatException, which lands in the general Catch below.
                Dim byteArray As Byte() = Convert.FromBase64String(TurboDLL.General.TransformeCStr(rowMandat("MANDAT_DEMATERIALISE"), False, True))
                ' The stored file name is used as is under the application's temp folder.
                ' Create overwrites a file of the same name if one is already there.
                Using objFileStream As New FileStream(strNomFichierTemp, FileMode.Create)
                    ' FileMode.Create truncates any file of that name already there, so the whole
                    ' byte array replaces its contents.
                    objFileStream.Write(byteArray, 0, byteArray.Length)
                End Using
                ' Process.Start opens the file with the program tied to its extension. It returns
                ' Nothing when no new process is started, and the file is then left in the temp
                ' folder.
                Dim ficOuv As Process = Process.Start(strNomFichierTemp)
                If ficOuv IsNot Nothing Then
                    ' WaitForExit blocks this handler until the viewer closes. This is why the
                    ' delete below runs only after the document has been viewed.
                    ficOuv.WaitForExit()
                    'Supprimer le fichier temporaire après ouverture
                    Try
                        File.Delete(strNomFichierTemp)
                    Catch ex As Exception
                        ' fichier pas encore libéré par prog lecture
                    End Try
                End If
            Catch ex As System.ComponentModel.Win32Exception
                ' Process.Start raises Win32Exception when the file cannot be opened. The user
                ' sees a message naming the file, and the temp file is then removed.
                Alerte1.AlerteAfficherMessage(89696, Path.GetFileName(strNomFichierTemp))
                Try
                    File.Delete(strNomFichierTemp)
                Catch
                End Try
            Catch ex As Exception
                ' Any other failure goes to the shared exception handler, created with False and
                ' given a null sender. The temp file is removed here as well.
                Dim objGestionExceptions As New Alerte1.GestionDesExceptionsNonInterceptees(False)
                objGestionExceptions.OnException(Nothing, ex)
                Try
                    File.Delete(strNomFichierTemp)
                Catch
                End Try
            End Try

        End If
    End Sub

    Private Sub tsmiGCFrame2CreerRegleSignature_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2CreerRegleSignature.Click
        ' The rule form receives the company and transmission connections.
        Using objFormRegleSignature As New FormRegleParapheur(objConnSOC, objConnTRANS)
            objFormRegleSignature.ShowDialog()
            ' The grid is refreshed only when the rule dialog closes with OK.
            If objFormRegleSignature.DialogResult = DialogResult.OK Then
                ' Une règle a été créée ou modifiée : actualisation
                DatagridRemplirRafraichirDatagrid()
            End If
        End Using
    End Sub

    Private Sub tsmiGCFrame2RemettreMandatsAFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2RemettreMandatsAFirst.Click
        If Alerte1.AlerteAfficherMessage(696707) = MsgBoxResult.Yes Then
            Dim dt As DataTable
            Dim i As Integer
            Dim listIdFrst As New List(Of Integer)
            ' The ids of mandates currently in RCUR state form the set allowed to go back.
            ' Selected rows outside this set are skipped, and a null result leaves the set empty
            ' so nothing is updated.
            dt = RecupererDonneesBase("SELECT ID_MANDAT FROM MANDAT WHERE ETAT_MANDAT = 'RCUR'", TurboDLL.General.gstrModuleSelectionne)
            If Not IsNothing(dt) Then
                For Each dr As DataRow In dt.Rows
                    listIdFrst.Add(Integer.Parse(dr.Item("ID_MANDAT")))
                Next
            End If

            Dim listSql As New List(Of String)
            ' Selected rows come from the core debit mandate grid when that module is active,
            ' otherwise from the B2B grid. Both are read as DataRowView for ID_MANDAT.
            For Each iRow As Integer In If(TurboDLL.General.gstrModuleSelectionne = ModuleSEPADebitDirect.BDD, DataGrid1.gvFrame2SDDGestionDesMandats.GetSelectedRows(), DataGrid1.gvFrame2SDD_B2BGestionDesMandats.GetSelectedRows())
                Dim dr As DataRowView = If(TurboDLL.General.gstrModuleSelectionne = ModuleSEPADebitDirect.BDD, DirectCast(DataGrid1.gvFrame2SDDGestionDesMandats.GetRow(iRow), DataRowView), DirectCast(DataGrid1.gvFrame2SDD_B2BGestionDesMandats.GetRow(iRow), DataRowView))
                If listIdFrst.Contains(Integer.Parse(dr("ID_MANDAT").ToString)) Then
                    ' Each eligible mandate queues two statements: the update to FRST with
                    ' MANDAT_FIRST set to True, and a history row naming the current profile, with
                    ' its quotes doubled.
                    listSql.Add("UPDATE MANDAT SET MANDAT_FIRST = True, ETAT_MANDAT = 'FRST' WHERE ID_MANDAT = " & dr("ID_MANDAT"))
                    listSql.Add(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", dr("ID_MANDAT"), Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Passage à l''état -Première utilisation du mandat (FRST)-"))
                End If
            Next
            ' All queued statements run as one transaction in the active module's database.
            i = ExecuterTransaction(listSql, gstrModuleSelectionne)
            ' Halving i matches the two statements queued per mandate: three mandates queue six
            ' statements, so an i of 6 is shown as 3.
            Alerte1.AlerteAfficherMessage(1151, i / 2)
            ' For the B2B module, the grid is refilled from the B2B mandate search result; for any
            ' other module, Nothing is passed. The detail pane is then updated.
            DatagridRemplirRafraichirDatagrid(If(gstrModuleSelectionne = ModuleSEPADebitDirectB2B.BDD(), Recherche.RechercheTraitementRechercheSDD_B2B_GESTION_DES_MANDATS(Nothing), Nothing))
            Details.DetailMAJDetail()
        End If
    End Sub

#Region "Depuis bouton Fonction"

    'Objet : déplacer des écritures
    Private Sub tsmiGCFrame2DeplacerVers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2DeplacerVers.Click
        ' Once the move dialog closes, whatever its result, the search is run again with False,
        ' False, True while the form is still undisposed.
        Using objFormDeplacerEcriture As New FormReleveDeplacerEcriture
            objFormDeplacerEcriture.ShowDialog()
            Recherche.RechercheTraitementRecherche(False, False, True)
        End Using
    End Sub

#End Region


End Class
