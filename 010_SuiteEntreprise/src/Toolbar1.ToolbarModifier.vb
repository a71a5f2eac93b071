' Handles the toolbar "modify" action for the selected tree node by opening that node's edit
' dialog, after first reserving the records the dialog will touch. ToolbarModifier works out the
' node key, then a single Select Case sends control to one branch per module node. Most branches
' call ConnexionVerouiller on the selected element, and often on a related client, recipient,
' beneficiary or bank read from the database. When a reservation fails, the branch shows an alert
' instead of the form. The ids come from shared globals such as gintIdUtilisateur,
' gintSocieteSelectionne and gintIdElementSelectionne. ConnexionLiberrerElements runs after the
' Select for every path that does not leave early through Exit Sub or Return.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports SuiteEntreprise.DataGrid1
Imports SuiteEntreprise.Alerte1
Imports SuiteEntreprise.StatusBar


Partial Module Toolbar1

    ''' <summary>
    ''' strNoeudSelectionne replaces the globally selected node key when it is given.
    ''' blnCasParticulier has two meanings. On the *_GROUPE_* nodes, True opens FormModifierGroupe
    ''' without any reservation. On the *_GROUPES nodes, False only edits the amount cell, while
    ''' True reserves the focused row's recipient or beneficiary and opens the group form.
    ''' </summary>
    Public Sub ToolbarModifier(Optional ByVal strNoeudSelectionne As String = Nothing, Optional ByVal blnCasParticulier As Boolean = False)

        ' The flag is raised before any branch runs, so every path leaves it True, including the
        ' early Exit Sub branches and failed reservations. The mandate branches set it again after
        ' an OK dialog result.
        gblnNeedRefresh = True
        ' The same variable receives the result of each reservation call in turn. Only its latest
        ' value decides whether the next step or the form runs, so a branch that makes three calls
        ' overwrites it twice.
        Dim blnConnexionSociete As Boolean = False
        Dim strNoeudMaj As String
        ' Visual Basic compares a String with Nothing as if it were an empty string. Both Nothing
        ' and "" therefore fall back to gstrNoeudSelectionne. For example, ToolbarModifier("")
        ' acts on the node in gstrNoeudSelectionne, not on an empty key.
        If strNoeudSelectionne <> Nothing Then
            strNoeudMaj = strNoeudSelectionne
        Else
            strNoeudMaj = gstrNoeudSelectionne
        End If

        ' Each Case matches a node constant from a module list. A key that matches none of them
        ' does nothing inside the Select, but it still reaches the release call after End Select.
        Select Case strNoeudMaj
            Case ModuleSociete.SOC_DOMICILIATION
                ' This company-level reservation passes element id 0 together with the selected
                ' company. The domiciliation node and both account nodes below make exactly the
                ' same call, with the same failure handling.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 1, 0, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmSociete As New FormSociete(True, False, False)
                    frmSociete.ShowDialog()
                Else
                    ' The status bar text goes through Traduire before it is shown, and alert 8708
                    ' follows it. The two account branches below repeat this same pair when their
                    ' company reservation fails.
                    StatusBarChangerTexte(Traduire("Modification impossible. La société est en cours d'utilisation par une autre personne."), Nothing, Nothing, False, False)
                    AlerteAfficherMessage(8708, "", "", "")
                End If

            Case ModuleSociete.SOC_COMPTE_BANCAIRE
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 1, 0, 0, -1)
                If blnConnexionSociete = True Then
                    ' After the dialog closes, the code reads the account form's Tag to decide
                    ' whether to offer server preselection.
                    Dim frmCpt As New FormCompte(True, Nothing, False, Nothing, Nothing, Nothing, False, Nothing, Nothing, Nothing, False)
                    frmCpt.ShowDialog()
                    ' When gintMediaUtilise is 2, the Tag is never read and no preselection prompt
                    ' appears; only the main form is refreshed.
                    If gintMediaUtilise = 2 Then
                        gfrmMainForm.Refresh()
                    Else
                        Dim tabBooleens() As Boolean
                        ' The form is expected to leave a Boolean array in its Tag. CType gives
                        ' Nothing when the Tag is empty, and raises an exception if the Tag holds
                        ' a value of another type.
                        tabBooleens = CType(frmCpt.Tag, Boolean())
                        ' ReDim Preserve pads a missing or short array to eleven entries, indexes
                        ' 0 to 10, and the new entries are False. This keeps the eleven-way test
                        ' and the reads below within range. For example, a four-entry array keeps
                        ' its four values and gains seven False entries, and Nothing becomes
                        ' eleven False values, so no prompt appears.
                        If tabBooleens Is Nothing OrElse tabBooleens.Length < 11 Then
                            ReDim Preserve tabBooleens(10)
                        End If
                        'Proposer de preselectionner le serveur pour les operations ou scenarios.
                        If tabBooleens(0) = True Or tabBooleens(1) = True Or tabBooleens(2) = True Or tabBooleens(3) = True Or tabBooleens(4) = True Or tabBooleens(5) = True Or tabBooleens(6) = True Or tabBooleens(7) = True Or tabBooleens(8) = True Or tabBooleens(9) = True Or tabBooleens(10) = True Then
                            ' Prompt 6206 appears only when at least one flag is set, and servers
                            ' are preselected only if the user answers vbYes. Any other answer
                            ' skips straight to the refresh after the block.
                            If AlerteAfficherMessage(6206, "", "", "") = vbYes Then
                                gfrmMainForm.Refresh()
                                ' i and blnPremier are declared once, and these same two variables
                                ' are passed to every PreselectionnerLeServeur call below. The
                                ' calls always run in the written order, from TPFW first to PSR
                                ' last, whichever flags are set.
                                Dim i As Integer = -1
                                Dim blnPremier As Boolean = False
                                If tabBooleens(0) = True Then PreselectionnerLeServeur(blnPremier, "TPFW", i)
                                ' Flag 1 maps to three codes, called in the order GTVW, GTVT,
                                ' GTVF. For example, with flags 1 and 8 set, the calls receive
                                ' GTVW, GTVT, GTVF, SDD and then CAMT054_SDD.
                                If tabBooleens(1) = True Then
                                    'cas resident ajouter gtv france
                                    PreselectionnerLeServeur(blnPremier, "GTVW", i)
                                    PreselectionnerLeServeur(blnPremier, "GTVT", i)
                                    PreselectionnerLeServeur(blnPremier, "GTVF", i)
                                End If
                                If tabBooleens(2) = True Then PreselectionnerLeServeur(blnPremier, "GTAW", i)
                                If tabBooleens(3) = True Then PreselectionnerLeServeur(blnPremier, "TRVW", i)
                                ' Flags 4 and 5 share one call, because the test uses Or. With
                                ' both flags set, VIRETR is still passed only once.
                                If tabBooleens(4) = True Or tabBooleens(5) = True Then PreselectionnerLeServeur(blnPremier, "VIRETR", i)
                                If tabBooleens(6) = True Then PreselectionnerLeServeur(blnPremier, "RFT", i)

                                If tabBooleens(7) = True Then PreselectionnerLeServeur(blnPremier, "SCT", i)

                                If tabBooleens(8) = True Then
                                    PreselectionnerLeServeur(blnPremier, "SDD", i)
                                    PreselectionnerLeServeur(blnPremier, "CAMT054_SDD", i)
                                End If

                                ' Flags 8 and 9 both add CAMT054_SDD. With both set, that code is
                                ' passed twice: once after SDD and once after SDD_B2B.
                                If tabBooleens(9) = True Then
                                    PreselectionnerLeServeur(blnPremier, "SDD_B2B", i)
                                    PreselectionnerLeServeur(blnPremier, "CAMT054_SDD", i)
                                End If

                                ' Flag 10 is the only flag that adds four codes, ending the
                                ' sequence with PSR.
                                If tabBooleens(10) = True Then
                                    PreselectionnerLeServeur(blnPremier, "SMRACK", i)
                                    PreselectionnerLeServeur(blnPremier, "SMRP14", i)
                                    PreselectionnerLeServeur(blnPremier, "SMRENR", i)
                                    PreselectionnerLeServeur(blnPremier, "PSR", i)
                                End If
                            End If
                        End If
                        ' The main form is refreshed after this block whether or not the prompt
                        ' was shown, and whatever the answer.
                        gfrmMainForm.Refresh()
                    End If
                Else
                    StatusBarChangerTexte(Traduire("Modification impossible. La société est en cours d'utilisation par une autre personne."), Nothing, Nothing, False, False)
                    AlerteAfficherMessage(8708, "", "", "")
                End If

            ' The foreign-currency account node uses the same company reservation and the same
            ' failure messages as the bank account node.
            Case ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 1, 0, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmCptDevise As New FormCompteDevise(True)
                    frmCptDevise.ShowDialog()
                    If gintMediaUtilise = 2 Then
                        gfrmMainForm.Refresh()
                    Else
                        Dim tabBooleens() As Boolean
                        ' Unlike the account branch, this array is not padded, and indexes 0 to 4
                        ' are read directly. The currency form must therefore leave at least five
                        ' booleans in its Tag.
                        tabBooleens = CType(frmCptDevise.Tag, Boolean())
                        ' The same prompt 6206 decides whether any follow-up dialog opens.
                        If tabBooleens(0) = True Or tabBooleens(1) = True Or tabBooleens(2) = True Or tabBooleens(3) = True Or tabBooleens(4) = True Then
                            If AlerteAfficherMessage(6206, "", "", "") = vbYes Then
                                gfrmMainForm.Refresh()
                                ' This node does not preselect servers. Each set flag instead
                                ' opens a modal FormOperation for its code with -1, disposed
                                ' before the next one opens, in the order VIRETR, TRVW, RFT, SCT,
                                ' SDD. For example, flags 0 and 3 show two dialogs in turn:
                                ' VIRETR, then SCT.
                                If tabBooleens(0) = True Then
                                    Dim frmOpe As New FormOperation("VIRETR", -1)
                                    frmOpe.ShowDialog()
                                    frmOpe.Dispose()
                                End If
                                If tabBooleens(1) = True Then
                                    Dim frmOpe As New FormOperation("TRVW", -1)
                                    frmOpe.ShowDialog()
                                    frmOpe.Dispose()
                                End If
                                If tabBooleens(2) = True Then
                                    Dim frmOpe As New FormOperation("RFT", -1)
                                    frmOpe.ShowDialog()
                                    frmOpe.Dispose()
                                End If
                                If tabBooleens(3) = True Then
                                    Dim frmOpe As New FormOperation("SCT", -1)
                                    frmOpe.ShowDialog()
                                    frmOpe.Dispose()
                                End If
                                If tabBooleens(4) = True Then
                                    Dim frmOpe As New FormOperation("SDD", -1)
                                    frmOpe.ShowDialog()
                                    frmOpe.Dispose()
                                End If
                            End If
                        End If
                        gfrmMainForm.Refresh()
                    End If
                Else
                    StatusBarChangerTexte(Traduire("Modification impossible. La société est en cours d'utilisation par une autre personne."), Nothing, Nothing, False, False)
                    AlerteAfficherMessage(8708, "", "", "")
                End If

            Case ModuleSociete.SOC_COMPTE_LIBRE
                ' Free accounts take no reservation at all. The Try/Finally disposes the form even
                ' if ShowDialog throws.
                Dim frmCptLibre As New FormComptePipot(True)
                Try
                    frmCptLibre.ShowDialog()
                Finally
                    If frmCptLibre IsNot Nothing Then
                        frmCptLibre.Dispose()
                    End If
                End Try
                ' The grid is refilled afterwards so that changes made in the dialog appear,
                ' whatever way the dialog was closed.
                DatagridRemplirRafraichirDatagrid(Nothing)

            Case ModulePortefeuille.PORT_PORTEFEUILLE
                ' The selected bill is reserved first, as TYPE_LCR. Its client is looked up and
                ' reserved only after this succeeds.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_LCR, 0, -1)
                If blnConnexionSociete = True Then
                    ' The integer id is concatenated into the SQL text. The query returns the
                    ' ID_CLIENT of the EFFET row whose EFF_NUM equals the selected element.
                    Dim reqClt As String = "SELECT ID_CLIENT from EFFET WHERE EFFET.EFF_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As DataTable = New DataTable
                    dtDonnees = RecupererDonneesBase(reqClt, ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
                    ' A Nothing result calls ConnexionLiberrerElements itself and returns at once.
                    ' Return skips the release after End Select, so this is the only branch that
                    ' releases inline before leaving.
                    If dtDonnees Is Nothing Then
                        ConnexionLiberrerElements(gintIdUtilisateur, True)
                        Return
                    End If
                    ' An empty result leaves silently, without an alert. Exit Select still reaches
                    ' the release after End Select.
                    If dtDonnees.Rows.Count = 0 Then Exit Select
                    ' The Try covers the ID_CLIENT conversion and the second reservation. Any
                    ' exception there shows 8104 instead of the form; for example, a DBNull
                    ' ID_CLIENT makes CInt throw and ends here.
                    Try
                        Dim intIDClt As Integer = CInt(dtDonnees.Rows(0).Item("ID_CLIENT"))
                        ' The client is reserved as TYPE_CLIENT. FormEffet opens only when both
                        ' the bill and its client are reserved.
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDClt, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_CLIENT, 0, -1)
                        If blnConnexionSociete = True Then
                            Dim frmEffet As New FormEffet(True, -1)
                            frmEffet.ShowDialog()
                        Else
                            AlerteAfficherMessage(8700, "", "", "")
                        End If
                    Catch ex As Exception
                        AlerteAfficherMessage(8104, "", "", "")
                    End Try
                Else
                    AlerteAfficherMessage(8704, "", "", "")
                End If

            Case ModulePortefeuille.PORT_CLIENTS
                ' Clients need a single reservation on the selected element before their form
                ' opens.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_CLIENT, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmClt As New FormClient(True)
                    frmClt.ShowDialog()
                Else
                    AlerteAfficherMessage(8700, "", "", "")
                End If


            Case ModulePRELEVEMENT.PREL_PRELEVEMENT_EN_ATTENTE
                ' This follows the same two-step pattern as the portfolio node: the direct debit
                ' first, then its recipient read from PRELEVEMENT. Here a Nothing result and an
                ' empty result are handled alike, with a silent Exit Select.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_PREL, 0, -1)
                If blnConnexionSociete = True Then

                    Dim reqDest As String = "SELECT ID_DEST from PRELEVEMENT WHERE PRELEVEMENT.PRE_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqDest, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing OrElse dtDonnees.Rows.Count = 0 Then Exit Select
                    Try
                        ' Inside the Try, a conversion failure or a reservation error shows 8104.
                        ' A reservation that simply returns False shows 8701.
                        Dim intIDDest As Integer = CInt(dtDonnees.Rows(0).Item("ID_DEST"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDDest, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST, 0, -1)
                        If blnConnexionSociete = True Then
                            Dim frmPrev As New FormPrelevement(True, -1)
                            frmPrev.ShowDialog()
                        Else
                            AlerteAfficherMessage(8701, "", "", "")
                        End If
                    Catch ex As Exception
                        AlerteAfficherMessage(8104, "", "", "")
                    End Try
                Else
                    AlerteAfficherMessage(8705, "", "", "")
                End If

            Case ModulePRELEVEMENT.PREL_DESTINATAIRES
                ' Recipients need one reservation, typed TYPE_DEST, on the selected id.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmDest As New FormDestinataire(True)
                    frmDest.ShowDialog()
                Else
                    AlerteAfficherMessage(8701, "", "", "")
                End If

            Case ModulePRELEVEMENT.PREL_GROUPE_DEST
                ' In the special case the group editor opens with no reservation. Otherwise the
                ' selected recipient is reserved and the group form opens only if that succeeds.
                If blnCasParticulier = True Then
                    Dim frmGrp As New FormModifierGroupe(10)
                    frmGrp.ShowDialog()
                Else
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST, 0, -1)
                    If blnConnexionSociete = True Then
                        Dim frmGrpDest As New FormDestinataireGroupe(True)
                        frmGrpDest.ShowDialog()
                    Else
                        AlerteAfficherMessage(8720, "", "", "")
                    End If
                End If

            Case ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                ' Without blnCasParticulier, the PRE_MONTANT cell is put into edit mode and Exit
                ' Sub leaves at once. No reservation was made on this path, and the final release
                ' call is skipped.
                If blnCasParticulier = False Then
                    DataGridEditerCellule("PRE_MONTANT", 2)
                    Exit Sub
                End If
                ' The recipient id comes from the focused row of gvFrame2PrelPrelGroupes, not from
                ' gintIdElementSelectionne, and CInt converts that cell value.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, CInt(gvFrame2PrelPrelGroupes.GetFocusedRowCellValue("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmGrpDest As New FormDestinataireGroupe(True)
                    frmGrpDest.ShowDialog()
                Else
                    AlerteAfficherMessage(8720, "", "", "")
                End If
                Exit Select

            Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                ' Pending transfers use the same chain as direct debits: reserve the transfer,
                ' read its ID_BENEF, then reserve the beneficiary inside a Try that maps
                ' exceptions to 8104.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_VIR, 0, -1)
                If blnConnexionSociete = True Then
                    Dim reqBenef As String = "SELECT ID_BENEF from VIREMENT WHERE VIREMENT.VIR_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqBenef, ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
                    ' A Nothing or empty lookup ends the branch without an alert.
                    If dtDonnees Is Nothing OrElse dtDonnees.Rows.Count = 0 Then Exit Select
                    Try
                        Dim intIDbenef As Integer = CInt(dtDonnees.Rows(0).Item("ID_BENEF"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDbenef, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                        If blnConnexionSociete = True Then
                            Dim frmVir As New FormVirement(True, -1)
                            frmVir.ShowDialog()
                        Else
                            AlerteAfficherMessage(8702, "", "", "")
                        End If
                    Catch ex As Exception
                        AlerteAfficherMessage(8104, "", "", "")
                    End Try

                Else
                    AlerteAfficherMessage(8706, "", "", "")
                End If

            Case ModuleVirement.VIR_BENEFICIAIRES
                ' Beneficiaries need a single TYPE_BENEF reservation before FormBeneficiaire
                ' opens.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmBenef As New FormBeneficiaire(True)
                    frmBenef.ShowDialog()
                Else
                    AlerteAfficherMessage(8702, "", "", "")
                End If

            Case ModuleVirement.VIR_GROUPE_BENEF
                ' In the special case FormModifierGroupe(10) opens, the same call the recipient
                ' groups use. Otherwise the beneficiary is reserved and FormBeneficiaireGroupe
                ' opens with False as its second argument.
                If blnCasParticulier = True Then
                    Dim frmGrp As New FormModifierGroupe(10)
                    frmGrp.ShowDialog()
                Else
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                    If blnConnexionSociete = True Then
                        Dim frmGrpDest As New FormBeneficiaireGroupe(True, False)
                        frmGrpDest.ShowDialog()
                    Else
                        AlerteAfficherMessage(8721, "", "", "")
                    End If
                End If

            Case ModuleVirement.VIR_VIREMENTS_GROUPES
                ' Without blnCasParticulier, the VIR_MONTANT cell is edited and the method exits
                ' before the final release.
                If blnCasParticulier = False Then
                    DataGridEditerCellule("VIR_MONTANT", 2)
                    Exit Sub
                End If
                ' The beneficiary id is read from the focused row of gvFrame2VirVirGroupes. The
                ' group form then opens with True as its second argument, unlike the False passed
                ' on the group node.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, CInt(gvFrame2VirVirGroupes.GetFocusedRowCellValue("ID_BENEF")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmGrpDest As New FormBeneficiaireGroupe(True, True)
                    frmGrpDest.ShowDialog()
                Else
                    AlerteAfficherMessage(8721, "", "", "")
                End If
                Exit Select

            Case ModuleReleve.REL_ECRITURES
                ' Three reservations are nested here. First the company, with 0 in the fifth
                ' position where the company nodes pass 1. Then the entry, as TYPE_ECRITURE. Then
                ' a reservation with company 0 and TYPE_RELEVE_GROUPE2 in the seventh position.
                ' Each failure shows its own alert.
                If ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 0, 0, 0, -1) = True Then
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_ECRITURE, 0, -1)
                    If blnConnexionSociete = True Then
                        If ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE2, -1) = True Then
                            Dim frmRelCreerEcr As New FormReleveCreerEcriture(True, Nothing, Nothing, False, Nothing, False, False, Nothing)
                            frmRelCreerEcr.ShowDialog()
                        Else
                            AlerteAfficherMessage(8107, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8713, "", "", "")
                    End If
                    ' ConnexionLiberrerSociete runs whenever the company reservation succeeded,
                    ' whether or not the inner reservations did. The company reservation is
                    ' therefore handed back here, before the general release at the end.
                    ConnexionLiberrerSociete(gintIdUtilisateur)
                Else
                    AlerteAfficherMessage(8708, "", "", "")
                End If

            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                ' This node repeats the entries node exactly, with the same three reservations,
                ' the same form and the same company release.
                If ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 0, 0, 0, -1) = True Then
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_ECRITURE, 0, -1)
                    If blnConnexionSociete = True Then
                        If ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE2, -1) = True Then
                            Dim frmRelCreerEcr As New FormReleveCreerEcriture(True, Nothing, Nothing, False, Nothing, False, False, Nothing)
                            frmRelCreerEcr.ShowDialog()
                        Else
                            AlerteAfficherMessage(8107, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8713, "", "", "")
                    End If
                    ConnexionLiberrerSociete(gintIdUtilisateur)
                Else
                    AlerteAfficherMessage(8708, "", "", "")
                End If

            Case ModuleReleve.REL_REPONSE_AUX_LCR
                ' The selected element is reserved as TYPE_REMISE_REL_REPONSE_AUX_LCR. Failure
                ' shows 8725.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_REMISE_REL_REPONSE_AUX_LCR, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmReponseReleveLCR As New FormReponseReleveLCR()
                    frmReponseReleveLCR.ShowDialog()
                Else
                    AlerteAfficherMessage(8725, "", "", "")
                End If

            Case ModuleTresorerie.TRESO_RAPPROCHEMENT
                ' Reconciliation takes no reservation here. It hands the current grid view to the
                ' routine used for Enter and double-click edits.
                DataGridModifierElementToucheEntrerEtDoubleClic(DatagridRecupererView())

            Case ModuleTransmission.TRANS_SERVEUR
                ' Bank servers need one TYPE_SERV_BANCAIRE reservation before FormServeur opens.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SERV_BANCAIRE, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmServ As New FormServeur(True, False)
                    frmServ.ShowDialog()
                Else
                    AlerteAfficherMessage(8710, "", "", "")
                End If

            Case ModuleTransmission.TRANS_OPERATION
                ' Operations are reserved as TYPE_OPERATION. FormOperation is built here with a
                ' single True argument.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_OPERATION, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmOperation As New FormOperation(True)
                    frmOperation.ShowDialog()
                Else
                    AlerteAfficherMessage(8714, "", "", "")
                End If

            Case ModuleTransmission.TRANS_SCENARIO

                'cas particulier on verifie l'existence d'operations
                Dim req As String = "SELECT COUNT(ID_OPERATION) as NB from OPERATION;"
                Dim dtDonnees As New DataTable
                ' The OPERATION table is counted before anything is reserved, so no scenario
                ' reservation exists when the check fails.
                dtDonnees = RecupererDonneesBase(req, ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
                ' A Nothing or empty result shows 8104.
                If dtDonnees Is Nothing OrElse dtDonnees.Rows.Count = 0 Then
                    Alerte1.AlerteAfficherMessage(8104, "", "", "")
                    Exit Select
                End If

                ' A count of zero or less shows 8121 and leaves the branch. For example, NB = 0
                ' stops here, while NB = 3 continues to the scenario reservation.
                If CInt(dtDonnees.Rows(0).Item("NB")) <= 0 Then
                    Alerte1.AlerteAfficherMessage(8121, "", "", "")
                    Exit Select
                End If

                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SCENARIO, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmScenario As New FormScenario(True)
                    frmScenario.ShowDialog()
                Else
                    AlerteAfficherMessage(8711, "", "", "")
                End If

            Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                ' Three reservations are chained here: the transfer as TYPE_VIRINT, its
                ' beneficiary as TYPE_BENEFINT, then its bank as TYPE_BANQUEINT. The bank call
                ' ends with 0, where the first two end with -1.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_VIRINT, 0, -1)
                If blnConnexionSociete = True Then
                    Dim req As String = "SELECT ID_BENEF, ID_BANQUE from VIREMENT WHERE VIREMENT.VIR_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(req, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
                    ' A Nothing result and an empty result both show 8104. Either way Exit Select
                    ' still reaches the release at the end.
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    If dtDonnees.Rows.Count = 0 Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If

                    ' ID_BENEF and ID_BANQUE come from the same VIREMENT row. The bank is reserved
                    ' only after the beneficiary reservation succeeds.
                    Dim intIDbenef As Integer = CInt(dtDonnees.Rows(0).Item("ID_BENEF"))
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDbenef, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1)
                    If blnConnexionSociete = True Then
                        Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 0)
                        ' FormVirementEuropeen opens only when all three reservations succeed.
                        ' Failure shows 8715 for the bank, 8702 for the beneficiary and 8706 for
                        ' the transfer.
                        If blnConnexionSociete = True Then
                            Dim frmVire As New FormVirementEuropeen(True, -1)
                            frmVire.ShowDialog()
                        Else
                            AlerteAfficherMessage(8715, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8702, "", "", "")
                    End If
                Else
                    AlerteAfficherMessage(8706, "", "", "")
                End If

            Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1)
                If blnConnexionSociete = True Then
                    ' The domiciliation rows of the selected beneficiary decide whether a bank is
                    ' reserved.
                    Dim reqBanque As String = "SELECT DOB_CODE, ID_BANQUE from DOMICILIATION_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF =" & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqBanque, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                    ElseIf dtDonnees.Rows.Count = 1 Then
                        Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim FormBenefEurop As New FormBeneficiaireEuropeen(True, intIDBanq)
                            FormBenefEurop.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        Dim FormBenefEurop As New FormBeneficiaireEuropeen(True, -1)
                        FormBenefEurop.ShowDialog()
                    End If
                Else
                    AlerteAfficherMessage(8702, "", "", "")
                End If

            Case ModuleVIREUR.VIREUR_BANQUE

                'verification du service
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1)
                If blnConnexionSociete = True Then
                    Dim frmBanque As New FormBanque(True)
                    frmBanque.ShowDialog()
                Else
                    AlerteAfficherMessage(8712, "", "", "")
                End If

            Case ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                'On ne peut avoir une autre action car la double-clic donne cette action par defaut sur une modification
                DataGridEditerCellule("VIR_MONTANT", 2)
                Exit Sub

            Case ModuleVIREUR.VIREUR_GROUPE_BENEF
                If blnCasParticulier = True Then
                    Dim frmGrp As New FormModifierGroupe(10)
                    frmGrp.ShowDialog()
                Else
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1)
                    If blnConnexionSociete = True Then
                        'Sortir l'ID banque pour verrouiller
                        Dim vue As GridView = DatagridRecupererView()
                        Dim currentRow As DataRow = DataGridRecupererLigneSelectionnee(vue)
                        Dim intIDBanq As Integer = CInt(currentRow.Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim frmGListe As New FormBeneficiaireEuropeenGroupe(True, intIDBanq)
                            frmGListe.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8721, "", "", "")
                    End If
                End If

            Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                ' The VIRINT and MT101 nodes call the same helper routines. The only difference
                ' here is gblnModuleRFTEnCours, which must be set before each call: False for
                ' VIRINT, True for MT101. The helper receives the current reservation flag, and
                ' its return value is stored back.
                gblnModuleRFTEnCours = False
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(blnConnexionSociete)

            Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                gblnModuleRFTEnCours = False
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(blnConnexionSociete)

            Case ModuleVIRINT.VIRINT_BANQUE
                gblnModuleRFTEnCours = False
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_BANQUE(blnConnexionSociete)

            Case ModuleVIRINT.VIRINT_PAYS_DEVISES
                gblnModuleRFTEnCours = False
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_PAYS_DEVISES(blnConnexionSociete)

            Case ModuleVIRINT.VIRINT_GROUPE_BENEF
                gblnModuleRFTEnCours = False
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(blnConnexionSociete, blnCasParticulier)

            Case ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                'On a un double clic sur modifier donc rien d'autre ne se passe. On met le focus sur un champ pour permettre la modif.
                DataGridEditerCellule("VIR_MONTANT", 2)
                Exit Sub

            Case ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                ' Setting the flag to True before calling the shared helper is what makes MT101
                ' behave differently from VIRINT on this path.
                gblnModuleRFTEnCours = True
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(blnConnexionSociete)

            Case ModuleMT101.MT101_BENEFICIAIRES
                gblnModuleRFTEnCours = True
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(blnConnexionSociete)

            Case ModuleMT101.MT101_BANQUE
                gblnModuleRFTEnCours = True
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_BANQUE(blnConnexionSociete)

            Case ModuleMT101.MT101_PAYS_DEVISES
                gblnModuleRFTEnCours = True
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_PAYS_DEVISES(blnConnexionSociete)

            Case ModuleMT101.MT101_GROUPE_BENEF
                gblnModuleRFTEnCours = True
                blnConnexionSociete = ToolbarModifierListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(blnConnexionSociete, blnCasParticulier)

            Case ModuleMT101.MT101_VIREMENTS_GROUPES
                'On a un double clic sur modifier donc rien d'autre ne se passe. On met le focus sur un champ pour permettre la modif.
                DataGridEditerCellule("VIR_MONTANT", 2)
                Exit Sub

                'Module Sepa Debit Direct

            Case ModuleSEPADebitDirect.SDD_EN_ATTENTE
                ' Pending SEPA direct debits reserve the debit as TYPE_SDD, then read its ID_DEST
                ' and ID_BANQUE from DEBIT_DIRECT.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SDD, 0, -1)
                If blnConnexionSociete = True Then
                    Dim req As String = "SELECT ID_DEST, ID_BANQUE from DEBIT_DIRECT WHERE DEBIT_DIRECT.DD_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(req, ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    If dtDonnees.Rows.Count = 0 Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    'destinataire
                    Dim intIDDest As Integer = CInt(dtDonnees.Rows(0).Item("ID_DEST"))
                    ' The recipient is reserved as TYPE_DEST_SDD before the bank is considered.
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDDest, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1)
                    If blnConnexionSociete = True Then
                        'Banque destinataire (eventuellement on a pas de banque destinataire)
                        If dtDonnees.Rows(0).Item("ID_BANQUE") Is DBNull.Value OrElse CInt(dtDonnees.Rows(0).Item("ID_BANQUE")) <= 0 Then
                            blnConnexionSociete = True
                        Else
                            Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                            blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD, 0, 0)
                        End If
                        If blnConnexionSociete = True Then
                            ' The first argument of FormDebitDirect is False here. The B2B branch
                            ' passes True, and both pass True and -1 after it.
                            Dim frmFormModifDebit As New FormDebitDirect(False, True, -1)
                            frmFormModifDebit.ShowDialog()
                        Else
                            AlerteAfficherMessage(8702, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8702, "", "", "")
                    End If

                Else
                    AlerteAfficherMessage(8726, "", "", "")
                End If

            Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1)
                If blnConnexionSociete = True Then
                    ' The recipient's domiciliation rows follow the same one-row rule as the
                    ' beneficiaries: exactly one row reserves and passes its bank, and any other
                    ' count opens the form with -1.
                    Dim reqBanque As String = "SELECT DOD_CODE, ID_BANQUE from DOMICILIATION_Destinataire WHERE DOMICILIATION_Destinataire.ID_DEST =" & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqBanque, ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                    ElseIf dtDonnees.Rows.Count = 1 Then
                        Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim FormDestEurop As New FormDestinataireDD(True, intIDBanq)
                            FormDestEurop.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        Dim FormDestEurop As New FormDestinataireDD(True, -1)
                        FormDestEurop.ShowDialog()
                    End If
                Else
                    AlerteAfficherMessage(8717, "", "", "")
                End If

            Case ModuleSEPADebitDirect.SDD_BANQUE
                ' FormBanqueDD takes False, True here. The B2B bank node passes True, True.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD, 0, 1)
                If blnConnexionSociete = True Then
                    Dim FormBanqDD As New FormBanqueDD(False, True)
                    FormBanqDD.ShowDialog()
                Else
                    AlerteAfficherMessage(8712, "", "", "")
                End If

            Case ModuleSEPADebitDirect.SDD_GROUPE_DEST
                ' FormModifierGroupe takes 70 on the SEPA group nodes, where the older transfer
                ' and direct debit nodes pass 10.
                If blnCasParticulier Then 'modif en double clique 2 possibilites soit on supprimer une ligne, soit on edite la liste (on a clique sur juste DATA GRID )
                    Dim frmGrp As New FormModifierGroupe(70)
                    frmGrp.ShowDialog()
                Else
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1)
                    If blnConnexionSociete = True Then

                        ' The bank id comes from the selected grid row and is reserved as
                        ' TYPE_BANQUE_SDD only after the recipient reservation succeeds.
                        Dim vue As GridView = DatagridRecupererView()
                        Dim currentRow As DataRow = DataGridRecupererLigneSelectionnee(vue)
                        Dim intIDBanq As Integer = CInt(currentRow.Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim frmGrpDest As New FormDestinataireDDGroupe(False, True, intIDBanq)
                            frmGrpDest.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8721, "", "", "")
                    End If

                End If

            Case ModuleSEPADebitDirect.SDD_GROUPES
                If blnCasParticulier = False Then
                    ' Without blnCasParticulier, the DD_MONTANT cell is edited and the method
                    ' exits before the final release.
                    DataGridEditerCellule("DD_MONTANT", 2)
                    Exit Sub
                End If
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, CInt(gvFrame2SDDGroupes.GetFocusedRowCellValue("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1)
                If blnConnexionSociete = True Then
                    ' blnDestinataireGroupe is False for standard SDD groups and True in the B2B
                    ' branch. It is the first argument of FormDestinataireDDGroupe, and the bank
                    ' id passed is -1.
                    Dim blnDestinataireGroupe As Boolean = False
                    Dim frmGrpDest As New FormDestinataireDDGroupe(blnDestinataireGroupe, True, -1)
                    frmGrpDest.ShowDialog()
                Else
                    AlerteAfficherMessage(8720, "", "", "")
                End If
                Exit Select

            Case ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                Dim listMandatChoisi As New List(Of Integer)
                ' GetSelectedRows returns row handles. They are copied into a list so that the
                ' same handles can be selected again after the dialog.
                Dim selectedRowHandles As New List(Of Integer)(DatagridRecupererView().GetSelectedRows())
                For Each item As Integer In selectedRowHandles
                    ' Each selected row adds its ID_MANDAT value to the list passed to the mandate
                    ' form.
                    listMandatChoisi.Add(CInt(DatagridRecupererView().GetRowCellValue(item, "ID_MANDAT")))
                Next

                ' No reservation is taken for mandates. FormMandatDD receives False here (the B2B
                ' branch passes True), the selected element id, and the chosen mandate ids.
                Dim frmM As New FormMandatDD(False, gintIdElementSelectionne, listMandatChoisi)
                frmM.ShowDialog()
                ' Only an OK result raises the refresh flag and reruns the search. Any other
                ' result leaves the grid as it was.
                If frmM.DialogResult = DialogResult.OK Then
                    gblnNeedRefresh = True
                    RechercheTraitementRecherche(False, False, True)
                End If
                'Tenir les lignes selectionnes 
                With DatagridRecupererView()
                    .BeginSelection()
                    For Each item As Integer In selectedRowHandles
                        .SelectRow(item)
                    Next
                    .EndSelection()
                End With
            Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                ' The B2B pending node repeats the SDD chain with the B2B element types, the B2B
                ' database and FormDebitDirect(True, True, -1).
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SDD_B2B, 0, -1)
                If blnConnexionSociete = True Then
                    Dim req As String = "SELECT ID_DEST, ID_BANQUE from DEBIT_DIRECT WHERE DEBIT_DIRECT.DD_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(req, ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    If dtDonnees.Rows.Count = 0 Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    'destinataire
                    Dim intIDDest As Integer = CInt(dtDonnees.Rows(0).Item("ID_DEST"))
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDDest, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD_B2B, 0, -1)
                    If blnConnexionSociete = True Then
                        'Banque destinataire (eventuellement on a pas de banque destinataire)
                        If dtDonnees.Rows(0).Item("ID_BANQUE") Is DBNull.Value OrElse CInt(dtDonnees.Rows(0).Item("ID_BANQUE")) <= 0 Then
                            blnConnexionSociete = True
                        Else
                            Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                            blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD_B2B, 0, 0)
                        End If
                        If blnConnexionSociete = True Then
                            Dim frmFormModifDebit As New FormDebitDirect(True, True, -1)
                            frmFormModifDebit.ShowDialog()
                        Else
                            AlerteAfficherMessage(8702, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8702, "", "", "")
                    End If

                Else
                    AlerteAfficherMessage(8726, "", "", "")
                End If

            Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                ' B2B recipients use the same one-row bank rule, with TYPE_BANQUE_SDD_B2B and
                ' FormDestinataireDD_B2B.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD_B2B, 0, -1)
                If blnConnexionSociete = True Then
                    Dim reqBanque As String = "SELECT DOD_CODE, ID_BANQUE from DOMICILIATION_Destinataire WHERE DOMICILIATION_Destinataire.ID_DEST =" & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqBanque, ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                    ElseIf dtDonnees.Rows.Count = 1 Then
                        Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD_B2B, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim FormDestEurop As New FormDestinataireDD_B2B(True, intIDBanq)
                            FormDestEurop.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        Dim FormDestEurop As New FormDestinataireDD_B2B(True, -1)
                        FormDestEurop.ShowDialog()
                    End If
                Else
                    AlerteAfficherMessage(8717, "", "", "")
                End If

            Case ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                ' The B2B bank is reserved with 1 as the last argument, like the other bank nodes.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD_B2B, 0, 1)
                If blnConnexionSociete = True Then
                    Dim FormBanqDD As New FormBanqueDD(True, True)
                    FormBanqDD.ShowDialog()
                Else
                    AlerteAfficherMessage(8712, "", "", "")
                End If

            Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                ' Same choice as the SDD group node. The group form receives True as its first
                ' argument, where the SDD group node passes False.
                If blnCasParticulier Then 'modif en double clique 2 possibilites soit on supprimer une ligne, soit on edite la liste (on a clique sur juste DATA GRID )
                    Dim frmGrp As New FormModifierGroupe(70)
                    frmGrp.ShowDialog()
                Else
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD_B2B, 0, -1)
                    If blnConnexionSociete = True Then

                        Dim vue As GridView = DatagridRecupererView()
                        Dim currentRow As DataRow = DataGridRecupererLigneSelectionnee(vue)
                        Dim intIDBanq As Integer = CInt(currentRow.Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD_B2B, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim frmGrpDest As New FormDestinataireDDGroupe(True, True, intIDBanq)
                            frmGrpDest.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8721, "", "", "")
                    End If

                End If

            Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                ' Without blnCasParticulier, only the DD_MONTANT cell is edited and the method
                ' exits early.
                If blnCasParticulier = False Then
                    DataGridEditerCellule("DD_MONTANT", 2)
                    Exit Sub
                End If
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, CInt(gvFrame2SDD_B2BGroupes.GetFocusedRowCellValue("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD_B2B, 0, -1)
                If blnConnexionSociete = True Then
                    Dim blnDestinataireGroupe As Boolean = True
                    Dim frmGrpDest As New FormDestinataireDDGroupe(blnDestinataireGroupe, True, -1)
                    frmGrpDest.ShowDialog()
                Else
                    AlerteAfficherMessage(8720, "", "", "")
                End If
                Exit Select

            Case ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                ' The B2B mandate path is identical to the SDD one, except that FormMandatDD
                ' receives True as its first argument.
                Dim listMandatChoisi As New List(Of Integer)
                Dim selectedRowHandles As New List(Of Integer)(DatagridRecupererView().GetSelectedRows())
                For Each item As Integer In selectedRowHandles
                    listMandatChoisi.Add(CInt(DatagridRecupererView().GetRowCellValue(item, "ID_MANDAT")))
                Next

                Dim frmM As New FormMandatDD(True, gintIdElementSelectionne, listMandatChoisi)
                frmM.ShowDialog()
                If frmM.DialogResult = DialogResult.OK Then
                    gblnNeedRefresh = True
                    RechercheTraitementRecherche(False, False, True)
                End If
                'Tenir les lignes selectionnes 
                With DatagridRecupererView()
                    .BeginSelection()
                    For Each item As Integer In selectedRowHandles
                        .SelectRow(item)
                    Next
                    .EndSelection()
                End With

            Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                ' Pending credit transfers reserve the transfer, then its beneficiary, and then
                ' its bank only when ID_BANQUE is set and positive, using the SCT element types.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SCT, 0, -1)
                If blnConnexionSociete = True Then
                    Dim reqBenef As String = "SELECT ID_BENEF, ID_BANQUE from CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.CT_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqBenef, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    If dtDonnees.Rows.Count = 0 Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    'benef 
                    Dim intIDbenef As Integer = CInt(dtDonnees.Rows(0).Item("ID_BENEF"))
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDbenef, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1)
                    If blnConnexionSociete = True Then
                        'banq (eventuellement on a pas de banq )
                        If dtDonnees.Rows(0).Item("ID_BANQUE") Is DBNull.Value OrElse CInt(dtDonnees.Rows(0).Item("ID_BANQUE")) <= 0 Then
                            blnConnexionSociete = True
                        Else
                            Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                            blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SCT, 0, 0)
                        End If
                        If blnConnexionSociete = True Then
                            Dim frmCTransfert As New FormCreditTransfert(True, -1)
                            frmCTransfert.ShowDialog()
                        Else
                            AlerteAfficherMessage(8702, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8702, "", "", "")
                    End If

                Else
                    AlerteAfficherMessage(8726, "", "", "")
                End If
            Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                ' Payment requests reserve the request as TYPE_SMR, then read the recipient and
                ' bank from DEMANDE_REGLEMENT. Only the recipient is then reserved.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SMR, 0, -1)
                If blnConnexionSociete = True Then
                    Dim req As String = "SELECT ID_DEST, ID_BANQUE from DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.DRE_NUM = " & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(req, ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    If dtDonnees.Rows.Count = 0 Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    'destinataire
                    Dim intIDdest As Integer = CInt(dtDonnees.Rows(0).Item("ID_DEST"))
                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDdest, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1)
                    If blnConnexionSociete = True Then
                        'banq destinataire (eventuellement on a pas de banq destinataire)
                        If dtDonnees.Rows(0).Item("ID_BANQUE") Is DBNull.Value OrElse CInt(dtDonnees.Rows(0).Item("ID_BANQUE")) > 0 Then
                            blnConnexionSociete = True
                        Else
                            Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                        End If
                        If blnConnexionSociete = True Then
                            ' FormDemandeDeReglement receives the recipient id read above and the
                            ' selected request id.
                            Dim frmDemRegl As New FormDemandeDeReglement(True, intIDdest, gintIdElementSelectionne, Nothing)
                            frmDemRegl.ShowDialog()
                        Else
                            AlerteAfficherMessage(8702, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8702, "", "", "")
                    End If

                Else
                    AlerteAfficherMessage(8726, "", "", "")
                End If

            Case ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                ' After the recipient reservation, only a Nothing query result stops the form.
                ' Whatever rows come back, FormDestinataireSMR opens with -1 and no bank
                ' reservation.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1)
                If blnConnexionSociete = True Then
                    Dim reqBanque As String = "SELECT DOD_CODE, ID_BANQUE from DOMICILIATION_Destinataire WHERE DOMICILIATION_Destinataire.ID_DEST =" & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqBanque, ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                    Else
                        Dim frmDEst As New FormDestinataireSMR(True, -1)
                        frmDEst.ShowDialog()
                    End If
                Else
                    AlerteAfficherMessage(8717, "", "", "")
                End If

            Case ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                If blnCasParticulier Then 'modif en double clique 2 possibilites soit on supprimer une ligne, soit on edite la liste (on a clique sur juste DATA GRID )
                    Dim frmGrp As New FormModifierGroupe(70)
                    frmGrp.ShowDialog()
                Else
                    ' This path takes no reservation. The bank id comes from the first
                    ' domiciliation row, or stays -1 when there is none. For example, a recipient
                    ' with two rows opens with the first row's bank.
                    Dim req As String = "SELECT DOD_CODE, ID_BANQUE from DOMICILIATION_DESTINATAIRE WHERE DOMICILIATION_DESTINATAIRE.ID_DEST =" & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(req, ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                        Exit Select
                    End If
                    Dim intIDBanq As Integer = -1
                    If dtDonnees.Rows.Count > 0 Then intIDBanq = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))

                    Dim frmDEst As New FormDestinataireSMRGroupe(True, intIDBanq)
                    frmDEst.ShowDialog()
                End If

            Case ModuleSEPAmailRUBIS.SMR_GROUPES
                If blnCasParticulier = False Then
                    ' Without blnCasParticulier, the DRE_MONTANT cell is edited and the method
                    ' exits early.
                    DataGridEditerCellule("DRE_MONTANT", 2)
                    Exit Sub
                End If
                ' The recipient id is read from the focused row of gvFrame2SMRGroupes, and the
                ' group form opens with -1 as its bank.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, CInt(gvFrame2SMRGroupes.GetFocusedRowCellValue("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmDestGrpe As New FormDestinataireSMRGroupe(True, -1)
                    frmDestGrpe.ShowDialog()
                Else
                    AlerteAfficherMessage(8720, "", "", "")
                End If
                Exit Select

            Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                ' SCT beneficiaries follow the one-row domiciliation rule, reserving the bank as
                ' TYPE_BANQUE_SCT when exactly one row exists.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1)
                If blnConnexionSociete = True Then
                    Dim reqBanque As String = "SELECT DOB_CODE, ID_BANQUE from DOMICILIATION_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF =" & gintIdElementSelectionne & ";"
                    Dim dtDonnees As New DataTable
                    dtDonnees = RecupererDonneesBase(reqBanque, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtDonnees Is Nothing Then
                        AlerteAfficherMessage(8104, "", "", "")
                    ElseIf dtDonnees.Rows.Count = 1 Then
                        Dim intIDBanq As Integer = CInt(dtDonnees.Rows(0).Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SCT, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim FormBenef As New FormBeneficiaireCT(True, intIDBanq)
                            FormBenef.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        Dim FormBenef As New FormBeneficiaireCT(True, -1)
                        FormBenef.ShowDialog()
                    End If
                Else
                    AlerteAfficherMessage(8717, "", "", "")
                End If

            Case ModuleSEPACreditTransfert.SCT_BANQUE
                ' The SCT bank node reserves with 1 as the last argument before FormBanqueCT
                ' opens.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SCT, 0, 1)
                If blnConnexionSociete = True Then
                    Dim frmBanq As New FormBanqueCT(True)
                    frmBanq.ShowDialog()
                Else
                    AlerteAfficherMessage(8712, "", "", "")
                End If

            Case ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                If blnCasParticulier Then
                    Dim frmGrp As New FormModifierGroupe(70)
                    frmGrp.ShowDialog()
                Else

                    blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1)
                    If blnConnexionSociete = True Then
                        ' The bank id comes from the selected grid row and is reserved only after
                        ' the beneficiary reservation succeeds.
                        Dim vue As GridView = DatagridRecupererView()
                        Dim currentRow As DataRow = DataGridRecupererLigneSelectionnee(vue)
                        Dim intIDBanq As Integer = CInt(currentRow.Item("ID_BANQUE"))
                        blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, intIDBanq, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SCT, 0, 0)
                        If blnConnexionSociete = True Then
                            Dim frmGListe As New FormBeneficiaireCTGroupe(True, intIDBanq)
                            frmGListe.ShowDialog()
                        Else
                            AlerteAfficherMessage(8716, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8721, "", "", "")
                    End If
                End If

            Case ModuleSEPACreditTransfert.SCT_GROUPES
                If blnCasParticulier = False Then
                    ' Without blnCasParticulier, the CT_MONTANT cell is edited and the method
                    ' exits early.
                    DataGridEditerCellule("CT_MONTANT", 2)
                    Exit Sub
                End If
                ' The beneficiary id comes from the focused row of gvFrame2SCTGroupes, and the
                ' group form opens with -1.
                blnConnexionSociete = ConnexionVerouiller(gintIdUtilisateur, CInt(gvFrame2SCTGroupes.GetFocusedRowCellValue("ID_BENEF")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1)
                If blnConnexionSociete = True Then
                    Dim frmGrpDest As New FormBeneficiaireCTGroupe(True, -1)
                    frmGrpDest.ShowDialog()
                Else
                    AlerteAfficherMessage(8721, "", "", "")
                End If
                Exit Select

            Case ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                ' The three treasury nodes take no reservation here. Each one delegates entirely
                ' to its own routine.
                SelectionDesComptesPourCeGroupe()
            Case ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                ModifierVirementEquilibrageSelectionne()
            Case ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                ModifierPlacementExcedentSelectionne()
        End Select

        ' This call runs after every branch that reaches End Select, including Exit Select and
        ' unmatched keys. It passes True to ConnexionLiberrerElements for the current user. The
        ' Exit Sub branches and the Return in the portfolio branch never reach it.
        ConnexionLiberrerElements(gintIdUtilisateur, True)

    End Sub

End Module
