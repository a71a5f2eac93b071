' Routes the toolbar Delete command to the deletion routine for the selected tree node, covering
' companies, portfolio, debits, transfers, statements, transmission, international, SEPA and
' treasury screens. For most nodes, BaseDeDonnees.ConnexionVerouiller is called on the selected
' element first, and the deletion runs only when it returns True; otherwise an alert is shown.
' Group, server and operation cases also lock each linked record (group members, operations,
' scenarios) before deleting, and stop at the first refusal. The selection arrives through globals
' such as gstrNoeudSelectionne, gintIdElementSelectionne and gintSocieteSelectionne, and the
' user's locks are released in a single call after the Select.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Partial Module Toolbar1

#Region "Public Methods"

#Region "Toolbar - Supprimer"

    ''' <summary>
    ''' Entry point for every Delete action. strNoeudSelectionne overrides the globally selected
    ''' node. blnCasParticulier picks an alternate branch in several cases, and its meaning varies
    ''' by node: it can mean grid-row removal, an account check, or whole-group deletion.
    ''' strNomBouton carries the Name of the control that fired the command, and several cases
    ''' compare it with toolbar and context-menu control names to choose between two behaviours.
    ''' Both extra parameters are ignored by nodes that do not test them.
    ''' </summary>
    Public Sub ToolbarSupprimer(Optional ByVal strNoeudSelectionne As String = Nothing, _
                                Optional ByVal blnCasParticulier As Boolean = False, _
                                Optional ByVal strNomBouton As String = "")

        ' Holds the result of the latest lock attempt in most cases. In the group branches that
        ' take no lock before their member loop, it stays False if the member query returns no
        ' rows, so no group deletion runs there.
        Dim blnRetour As Boolean = False
        ' Set before any branch is evaluated, so the refresh flag is True after every call,
        ' including calls where the lock is refused or the user cancels.
        gblnNeedRefresh = True

        Dim strNoeud As String
        ' In Visual Basic, comparing a String with Nothing treats Nothing as an empty string. An
        ' argument of "" therefore also falls back to gstrNoeudSelectionne, exactly like an
        ' omitted argument. Only a non-empty value overrides the global.
        If strNoeudSelectionne <> Nothing Then
            strNoeud = strNoeudSelectionne
        Else
            strNoeud = gstrNoeudSelectionne
        End If

        ' Each Case matches one node constant from ListeModule. A node that matches no Case
        ' deletes nothing, and control goes straight to the lock release after the Select.
        Select Case strNoeud

            Case ListeModule.ModuleSociete.SOC_DOMICILIATION
                ' Locks the selected company before deleting it. A False result is treated as the
                ' company being held by another user, which the status bar message below reports.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 1, 0, 0, -1)
                If blnRetour = True Then
                    Societes.SocieteSupprimerSociete()
                Else
                    ' The refusal is reported twice: once as translated status bar text and once
                    ' as alert 8941.
                    StatusBarChangerTexte(Traduire("Suppression impossible. La société est en cours d'utilisation par une autre personne."), Nothing, Nothing, False, False)
                    AlerteAfficherMessage(8941, "", "", "")
                End If

            ' The three account node kinds share one company-level lock and one account deletion
            ' routine. Which kind of account is removed is decided inside
            ' Societes.SocieteSupprimerCompte, not here.
            Case ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE, ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE, ListeModule.ModuleSociete.SOC_COMPTE_LIBRE
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 1, 0, 0, -1)
                If blnRetour = True Then
                    Societes.SocieteSupprimerCompte()
                Else
                    StatusBarChangerTexte(Traduire("Suppression impossible. La société est en cours d'utilisation par une autre personne."), Nothing, Nothing, False, False)
                    AlerteAfficherMessage(8941, "", "", "")
                End If

            Case ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                ' The lock targets the selected element with the LCR element type, so two users
                ' cannot delete the same effect at once. A refused lock shows alert 8904 and
                ' deletes nothing.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_LCR, 0, -1)
                If blnRetour = True Then
                    If PortefeuilleSupprimerEffet(-1, -1) = True Then
                    End If
                Else
                    AlerteAfficherMessage(8904, "", "", "")
                End If

            Case ListeModule.ModulePortefeuille.PORT_CLIENTS
                ' The client lock is requested before the button name is checked, so both the
                ' direct deletion and the account check below run only while this client is
                ' locked.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_CLIENT, 0, -1)
                Dim strSQLRequete As String

                If blnRetour = True Then
                    ' An empty button name, or one of the three client-deletion controls, deletes
                    ' the whole client. Any other control name leads to the account check, which
                    ' counts the client's domiciliations in the current company first.
                    If IsEmpty(strNomBouton, True) = True OrElse _
                       strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerClient.Name OrElse _
                       strNomBouton = bciBarreDOutilPortefeuilleClientsSupprimerClient.Name OrElse _
                       strNomBouton = bsiBarreDOutilPortefeuilleClientsSupprimer.Name Then
                        PortefeuilleSupprimerClient(-1)
                    Else
                        Dim objsoccliend As DataTable
                        ' Returns one row per domiciliation of the selected client that is linked
                        ' to the selected company. The two numeric identifiers are concatenated
                        ' directly into the statement text.
                        strSQLRequete = "SELECT CLIENT.ID_CLIENT, DOMICILIATION_CLIENT.DOC_CODE " & _
                                        " FROM CLIENT, SOCIETE_CLIENT, DOMICILIATION_CLIENT " & _
                                        " WHERE SOCIETE_CLIENT.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND CLIENT.ID_CLIENT = " & gintIdElementSelectionne & _
                                        " AND SOCIETE_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT " & _
                                        " AND DOMICILIATION_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT ;"
                        objsoccliend = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
                        ' The row count picks the outcome. For example, a client with three
                        ' domiciliations in this company returns 3 rows and opens FormSuppCpte so
                        ' one account can be chosen; one row shows alert 8930; no rows shows alert
                        ' 8104.
                        If objsoccliend.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsoccliend.Rows.Count = 1 Then
                            AlerteAfficherMessage(8930, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If

                    End If
                Else
                    ' Reached only when the client lock was refused; nothing is queried or
                    ' deleted.
                    AlerteAfficherMessage(8900, "", "", "")
                End If

            Case ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                ' The remittance history deletion takes no lock here; any checks are left to
                ' PortefeuilleSupprimerRemise.
                PortefeuilleSupprimerRemise()

            Case ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                ' Locks the pending direct debit with the TYPE_PREL element type; a refusal shows
                ' alert 8905.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_PREL, 0, -1)
                If blnRetour = True Then
                    PrelevementsSupprimerPrelevement()
                Else
                    AlerteAfficherMessage(8905, "", "", "")
                End If

            Case ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST, 0, -1)
                If blnRetour = True Then
                    ' Unlike the client case, here blnCasParticulier, not the button name, chooses
                    ' between the account check and the direct deletion of the recipient.
                    If blnCasParticulier = True Then
                        Dim objsocdestd As DataTable
                        Dim strSQLRequete As String
                        ' Same shape as the client query: one row per domiciliation of the
                        ' selected recipient linked to the selected company.
                        strSQLRequete = "SELECT DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE " & _
                                        " FROM DESTINATAIRE, SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
                                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND DESTINATAIRE.ID_DEST = " & gintIdElementSelectionne & _
                                        " AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                                        " AND DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST ;"
                        objsocdestd = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)
                        ' More than one domiciliation opens the account-selection dialog, exactly
                        ' one shows alert 8931, and none shows alert 8104.
                        If objsocdestd.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsocdestd.Rows.Count = 1 Then
                            AlerteAfficherMessage(8931, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If

                    Else
                        ' Direct deletion of the recipient, reached when blnCasParticulier is
                        ' False.
                        PrelevementsSupprimerDestinataire(-1)
                    End If
                Else
                    AlerteAfficherMessage(8901, "", "", "")
                End If


            Case ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                ' An empty button name or one of the two listed controls removes a single
                ' beneficiary from the group. Any other button deletes the whole group found
                ' through the search panel.
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe.Name OrElse _
                   strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Name Then
                    Dim aliasCTE As DataRow

                    ' Locks the selected recipient before the grid row is read, so the removal
                    ' below runs only under that lock.
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST, 0, -1)
                    If blnRetour <> False Then
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView

                        ' The row to remove is read from the grid view returned by
                        ' DatagridRecupererView, not from gintIdElementSelectionne.
                        gvDernierView = DataGrid1.DatagridRecupererView

                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)
                        ' The three arguments are read by column position (9, 10 and 11), so
                        ' adding or reordering columns in that row's source would shift the values
                        ' passed.
                        PrelevementsSupprimerDestinataireDuGroupe(aliasCTE(9), aliasCTE(10), aliasCTE(11))

                    Else
                        AlerteAfficherMessage(8901, "", "", "")
                    End If
                Else

                    Dim tabResultat() As Object
                    ' Reads the current search selection; its first element is used below as the
                    ' group key (repère).
                    tabResultat = RechercheRecupererElementRecherche()
                    'Récupération en BD des bénéficiaires correspondants aux repères sélectionnés
                    Dim lorepddtSQLCondition As String
                    Dim lorepddt2 As DataTable
                    ' Replace doubles each apostrophe so the key stays a well-formed SQL literal;
                    ' for example, a key A'B is sent as 'A''B'. The query returns every recipient
                    ' filed under that key, ordered by recipient id.
                    lorepddtSQLCondition = "SELECT REPERE_DESTINATAIRE.ID_DEST" & _
                    " FROM REPERE_DESTINATAIRE " & _
                    " WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(tabResultat(0).ToString, "'", "''") & "' " & _
                    " ORDER BY REPERE_DESTINATAIRE.ID_DEST;"
                    lorepddt2 = BaseDeDonnees.RecupererDonneesBase(lorepddtSQLCondition, ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)

                    ' An empty member list means no locks, no deletion and no message, because
                    ' blnRetour is still False from its initialisation.
                    If lorepddt2.Rows.Count <> 0 Then
                        'LOCKAGE DES BENEFICIAIRES
                        For Each lirepdd As DataRow In lorepddt2.Rows
                            ' Each member is locked one by one. Locks already taken stay held
                            ' until the release at the end of the method, even if a later member
                            ' is refused.
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, lirepdd(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8920, "", "", "")
                                Exit For
                            End If
                        Next
                        ' blnRetour holds only the last attempt's result. It is True here only
                        ' when every member was locked, because the loop exits on the first
                        ' refusal.
                        If blnRetour = True Then
                            PrelevementsSupprimerGroupe()
                        End If
                    End If
                End If

            Case ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                ' Removes the selected row from the grid only; no lock is requested for this node.
                DataGrid1.DataGridSupprimerElementSelectionneGrille()

            Case ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                ' With blnCasParticulier True, only the grid row is removed. Otherwise the focused
                ' beneficiary is taken out of its group under a lock.
                If blnCasParticulier = True Then

                    DataGrid1.DataGridSupprimerElementSelectionneGrille()

                Else

                    Dim aliasCTE As DataRow
                    Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                    ' The lock target is the ID_DEST of the focused row in
                    ' gvFrame2PrelPrelGroupes, not gintIdElementSelectionne, because in this view
                    ' the focused row identifies the group member.
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, DataGrid1.gvFrame2PrelPrelGroupes.GetFocusedRowCellValue("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST, 0, -1)
                    If blnRetour <> False Then
                        gvDernierView = DataGrid1.DatagridRecupererView

                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)

                        ' Here the values are read by column name, unlike the group-of-recipients
                        ' case, which reads them by position.
                        PrelevementsSupprimerDestinataireDuGroupe(aliasCTE("ID_DEST"), aliasCTE("DOD_CODE"), aliasCTE("PRE_REPERE"))

                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                    ' Exit Select goes on to the release at the end of the method, so the
                    ' beneficiary lock taken just above is released there.
                    Exit Select
                End If

            Case ListeModule.ModulePrelevement.PREL_HISTORIQUE
                ' No lock is taken for deleting a direct-debit remittance from the history.
                PrelevementsSupprimerRemise()

            Case ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                ' Locks the pending transfer with TYPE_VIR; a refusal shows alert 8906.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_VIR, 0, -1)
                If blnRetour = True Then
                    VirementsSupprimerVirement()
                Else
                    AlerteAfficherMessage(8906, "", "", "")
                End If

            Case ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                If blnRetour = True Then

                    ' An empty button name, or a beneficiary deletion control, deletes the
                    ' beneficiary directly. Any other button checks its accounts in the current
                    ' company first.
                    If IsEmpty(strNomBouton, True) = True OrElse _
                       strNomBouton = bsiBarreDOutilVirementBeneficiairesSupprimer.Name OrElse _
                       strNomBouton = bciBarreDOutilVirementBeneficiairesSupprimerBeneficiaire.Name OrElse _
                       strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaire.Name Then
                        VirementsSupprimerBeneficiaire(-1)
                    Else
                        Dim objsocbenefd As DataTable
                        Dim strSQLRequete As String
                        ' One row per domiciliation of the selected beneficiary linked to the
                        ' selected company, counted below to decide between the dialog and an
                        ' alert.
                        strSQLRequete = "SELECT BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE " & _
                                        " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " & _
                                        " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne & _
                                        " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                                        " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF ;"
                        objsocbenefd = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)
                        ' Two or more rows open FormSuppCpte, one row shows alert 8932, and zero
                        ' rows shows alert 8104.
                        If objsocbenefd.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsocbenefd.Rows.Count = 1 Then
                            AlerteAfficherMessage(8932, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If
                    End If
                Else
                    AlerteAfficherMessage(8902, "", "", "")
                End If

            Case ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                ' The same button rule as the direct-debit groups: an empty name or the two listed
                ' controls remove one beneficiary, and any other control deletes the whole group.
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe.Name OrElse _
                   strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Name Then
                    Dim aliasCTE As DataRow

                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                    If blnRetour <> False Then
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView

                        gvDernierView = DataGrid1.DatagridRecupererView

                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)

                        ' Arguments are read by position (8, 9 and 10). The final False is the
                        ' value passed here, whereas the grouped-transfers node passes True to the
                        ' same routine.
                        VirementsSupprimerbeneficiaireDuGroupe(aliasCTE(8), aliasCTE(9), aliasCTE(10), False)

                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                Else

                    Dim tabResultat() As Object
                    tabResultat = RechercheRecupererElementRecherche()
                    'Récupération en BD des bénéficiaires correspondants aux repères sélectionnés
                    Dim lorepbdtSQLCondition As String
                    Dim lorepbdt2 As DataTable
                    ' Lists the beneficiaries filed under the selected group key, with apostrophes
                    ' doubled as in the other group queries.
                    lorepbdtSQLCondition = "SELECT REPERE_BENEFICIAIRE.ID_BENEF" & _
                    " FROM REPERE_BENEFICIAIRE " & _
                    " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(tabResultat(0).ToString, "'", "''") & "' " & _
                    " ORDER BY REPERE_BENEFICIAIRE.ID_BENEF;"
                    lorepbdt2 = BaseDeDonnees.RecupererDonneesBase(lorepbdtSQLCondition, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)


                    If lorepbdt2.Rows.Count <> 0 Then
                        'LOCKAGE DES BENEFICIAIRES
                        For Each lirepbd As DataRow In lorepbdt2.Rows
                            ' Locks each member as a transfer beneficiary. The first refusal shows
                            ' alert 8921 and leaves blnRetour False, which skips
                            ' VirementsSupprimerGroupe.
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, lirepbd(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8921, "", "", "")
                                Exit For
                            End If
                        Next
                        If blnRetour = True Then
                            VirementsSupprimerGroupe()
                        End If
                    End If
                End If
            Case ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                ' An empty button name removes the grid row. A non-empty name removes the grid row
                ' only for the "delete transfer for this remittance" button; any other name
                ' removes the focused beneficiary from its group.
                If IsEmpty(strNomBouton, True) = False Then
                    If strNomBouton = bbiBarreDOutilVirementVirementsGroupesSupprimerLeVirementPourCetteRemise.Name Then
                        DataGrid1.DataGridSupprimerElementSelectionneGrille()
                    Else
                        Dim aliasCTE As DataRow
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                        ' Locks the ID_BENEF of the focused row in gvFrame2VirVirGroupes before
                        ' reading the selected row.
                        blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, DataGrid1.gvFrame2VirVirGroupes.GetFocusedRowCellValue("ID_BENEF"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                        If blnRetour <> False Then
                            gvDernierView = DataGrid1.DatagridRecupererView

                            aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)

                            ' Passes True as the last argument, where the groups-of-beneficiaries
                            ' node passes False to the same routine.
                            VirementsSupprimerbeneficiaireDuGroupe(aliasCTE("ID_BENEF"), aliasCTE("DOB_CODE"), aliasCTE("VIR_REPERE"), True)
                        Else
                            AlerteAfficherMessage(8902, "", "", "")
                        End If
                        ' Exit Select goes on to the release at the end of the method, so the
                        ' beneficiary lock taken just above is released there.
                        Exit Select
                    End If
                Else
                    DataGrid1.DataGridSupprimerElementSelectionneGrille()
                End If

            Case ListeModule.ModuleVirement.VIR_HISTORIQUE
                VirementsSupprimerRemise()

            Case ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                ' A statement-group lock taken with company id 0, so it does not depend on the
                ' selected company. A refusal shows alert 8107.
                If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE3, -1) = True Then
                    ' The focused row's TYPE_FICHIER decides the third argument: the string "2"
                    ' gives True, and any other value gives False. ToString is called on the cell
                    ' value directly.
                    If DataGrid1.gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("TYPE_FICHIER").ToString = "2" Then
                        ' The search panel is refreshed only when ReleveSupprimerFichier reports
                        ' success.
                        If ReleveSupprimerFichier(ReleveRecupererFichierSelectionne(False), True, True) = True Then
                            RechercheMAJPanelRecherche(False, Nothing, False, True)
                        End If
                    Else
                        If ReleveSupprimerFichier(ReleveRecupererFichierSelectionne(False), True, False) = True Then
                            RechercheMAJPanelRecherche(False, Nothing, False, True)
                        End If
                    End If
                    ' Releases the user's locks as soon as the file deletion ends; the release
                    ' after the Select runs as well.
                    BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                Else
                    AlerteAfficherMessage(8107, "", "", "")
                End If

            Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                ' Supplementary information files are deleted without any lock, and the search
                ' panel is refreshed on success.
                If ReleveSupprimerFichier(ReleveRecupererFichierSelectionne(False), False, False) = True Then
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                End If

            Case ListeModule.ModuleReleve.REL_RELEVE
                ' Locks are taken in order: company, then the statement, then the statement group,
                ' each one only if the previous succeeded. If the company lock is refused, nothing
                ' is shown and nothing is deleted.
                If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 0, 0, 0, -1) <> False Then
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_REL, 0, -1)
                    If blnRetour = True Then
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE2, -1) = True Then
                            RelevesSupprimerReleve()
                        Else
                            AlerteAfficherMessage(8107, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8947, "", "", "")
                    End If
                    ' The company lock is released whether or not the inner locks or the deletion
                    ' succeeded; element locks are freed by the release after the Select.
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                End If

            Case ListeModule.ModuleReleve.REL_ECRITURES
                If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 0, 0, 0, -1) <> False Then
                    ' Same three-step locking as the statement case, applied to the selected entry
                    ' with the TYPE_ECRITURE element type.
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_ECRITURE, 0, -1)
                    If blnRetour = True Then
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE2, -1) = True Then
                            ' RelevesSupprimerEcriture is called with False here and with True
                            ' from the detailed treasury table below.
                            RelevesSupprimerEcriture(False)
                        Else
                            AlerteAfficherMessage(8107, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8948, "", "", "")
                    End If
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                End If

            Case ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                ' Uses the same company, entry and group locks as the entries node before deleting
                ' from the detailed treasury table.
                If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 0, 0, 0, -1) <> False Then
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_ECRITURE, 0, -1)
                    If blnRetour = True Then
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE2, -1) = True Then

                            ' Avant suppression : encadrement de la position du curseur
                            Dim NumLigneSelectionne As Integer = -1
                            Dim NumColSelectionnee As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                            Dim nbRowBeforeDeletion As Integer = 0

                            ' The row count is captured so that, after the refresh, focus is
                            ' restored only when the grid size has not changed.
                            nbRowBeforeDeletion = DataGrid1.DatagridRecupererView.RowCount

                            ' The focused row and column are captured only when a cell value is
                            ' focused; otherwise the marker stays at -1 and no repositioning
                            ' happens.
                            If DataGrid1.DatagridRecupererView.FocusedValue IsNot Nothing Then
                                NumLigneSelectionne = DataGrid1.DatagridRecupererView.FocusedRowHandle
                                NumColSelectionnee = DataGrid1.DatagridRecupererView.FocusedColumn
                            End If

                            ' SUPPRESSION EN BASE DE DONNEES
                            RelevesSupprimerEcriture(True)

                            ' The wait form is shown only when the global node is this table. A
                            ' call that passes this node as a parameter while another node is
                            ' selected skips it.
                            If gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE Then
                                Dim frmAttenteUtilisateur As New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False, False)
                                frmAttenteUtilisateur.ShowDialog()
                            End If
                            ' Refreshes the search panel after the deletion, so the row count
                            ' compared below is the refreshed one.
                            RechercheMAJPanelRecherche(False, Nothing, False, True)

                            ' Tentative de repositionnement pour se retrouver sur le précédent
                            If NumLigneSelectionne <> -1 Then
                                ' Worked example: with 10 rows and focus on row 4 before deletion,
                                ' focus returns to row 4 and the same column only if the view
                                ' still has 10 rows. If it now has 9, focus is left where the grid
                                ' put it.
                                If nbRowBeforeDeletion = DataGrid1.DatagridRecupererView.RowCount Then
                                    DataGrid1.DatagridRecupererView.FocusedRowHandle = NumLigneSelectionne
                                    DataGrid1.DatagridRecupererView.FocusedColumn = NumColSelectionnee
                                End If
                            End If
                        Else
                            AlerteAfficherMessage(8107, "", "", "")
                        End If
                    Else
                        AlerteAfficherMessage(8948, "", "", "")
                    End If
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                End If

            Case ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                ' Locks the LCR response statement; a refusal shows alert 8903.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_REMISE_REL_REPONSE_AUX_LCR, 0, -1)
                If blnRetour = True Then
                    ReponseAuxLCRSupprimerReleve()
                Else
                    AlerteAfficherMessage(8903, "", "", "")
                End If

            Case ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                ' With blnCasParticulier True, the remittance detail is deleted and both the grid
                ' and the search panel are refreshed. Otherwise the selected remittance file is
                ' deleted, and the grid is refreshed only if that succeeds.
                If blnCasParticulier = True Then
                    DetailSupprimerRemise()
                    DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                Else
                    If TransmissionSupprimerFichierDeRemiseSelectionne(TransmissionRecupererFichierDeRemiseSelectionne(True)) = True Then
                        DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
                    End If
                End If


            Case ListeModule.ModuleTransmission.TRANS_SERVEUR
                ' Locks the bank server first; its operations and their scenarios are locked below
                ' before the server is deleted.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SERV_BANCAIRE, 0, -1)
                If blnRetour = True Then
                    Dim SqlQueryCondition As String
                    Dim dtOPESCE As DataTable

                    ' DISTINCT removes repeated operation/scenario pairs. An operation linked to
                    ' two scenarios still yields two rows, so its lock is requested once per row.
                    SqlQueryCondition = "SELECT DISTINCT OPERATION.ID_OPERATION, SCE_OPE.ID_SCENARIO" & _
                    " FROM OPERATION, SCE_OPE " & _
                    " WHERE OPERATION.ID_SERVEUR = " & gintIdElementSelectionne & _
                    " AND SCE_OPE.ID_OPERATION = OPERATION.ID_OPERATION ;"

                    dtOPESCE = BaseDeDonnees.RecupererDonneesBase(SqlQueryCondition, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

                    ' A server with no linked operations skips the loop, and blnRetour keeps the
                    ' True from the server lock, so the server is deleted directly.
                    If dtOPESCE.Rows.Count <> 0 Then
                        For Each OPESCE As DataRow In dtOPESCE.Rows
                            ' In each pair the operation is locked before the scenario. The first
                            ' refusal of either one shows alert 8945 and stops the loop.
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, OPESCE(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_OPERATION, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8945, "", "", "")
                                Exit For
                            End If
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, OPESCE(1), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_SCENARIO, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8945, "", "", "")
                                Exit For
                            End If
                        Next
                    End If
                    ' The server is deleted only when the server lock and every pair lock
                    ' succeeded; any refusal leaves blnRetour False.
                    If blnRetour = True Then
                        TransmissionSupprimerServeur(-1)
                    End If
                Else
                    AlerteAfficherMessage(8942, "", "", "")
                End If

            Case ListeModule.ModuleTransmission.TRANS_OPERATION
                ' The special case works on the grid's selected row; the normal case deletes every
                ' selected operation under locks.
                If blnCasParticulier = True Then

                    Dim vwDernierView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
                    ' The selected row is read before the Try block, and its fifth column (index
                    ' 4) is the value passed to the file deletion and to the error alert.
                    Dim aliasGV As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(vwDernierView)

                    Try
                        ' For the context-menu operation deletion, the method calls itself with no
                        ' node and blnCasParticulier False. The nested call therefore follows the
                        ' global node, reaches the multi-row path when that node is the operations
                        ' node, and releases the locks on its own before returning here.
                        If strNomBouton = "tsmiGCFrame2SupprimerOperation" Then
                            ToolbarSupprimer(, , "tsmiGCFrame2SupprimerOperation")
                        Else
                            ' Deletes the remittance file named by column 4 of the selected row,
                            ' and refreshes the search panel on success.
                            If TransmissionSupprimerFichierDeRemiseSelectionne(aliasGV(4)) = True Then
                                RechercheMAJPanelRecherche(False, Nothing, False, True)
                            End If
                        End If

                    Catch ex As Exception
                        ' Any exception from the recursive call or the file deletion is turned
                        ' into alert 8404, with the column 4 value as the first message argument.
                        AlerteAfficherMessage(8404, aliasGV(4), "", "")
                    End Try

                Else
                    Dim nbrLignesSelectionnees As Integer
                    ' Locks the element held in gintIdElementSelectionne; the scenarios of every
                    ' selected row are locked afterwards.
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_OPERATION, 0, -1)
                    If blnRetour = True Then
                        'Récupère le scénario associé à cet opération
                        Dim ligneId As DataRow
                        Dim SqlQueryCondition As String
                        Dim dtSCE_OPE As DataTable

                        ' GetSelectedRows returns row handles, which GetDataRow maps back to
                        ' DataRows so that ID_OPERATION can be read.
                        For Each intLigneSelectionnee As Integer In DataGrid1.gvFrame2TransmissionOperations.GetSelectedRows
                            ligneId = DataGrid1.gvFrame2TransmissionOperations.GetDataRow(intLigneSelectionnee)
                            ' Lists the scenarios attached to one selected operation. The id is
                            ' turned into text by TransformeCStr before being concatenated.
                            SqlQueryCondition = "SELECT SCE_OPE.ID_SCENARIO" & _
                                                " FROM SCE_OPE " & _
                                                " WHERE ID_OPERATION =" & TransformeCStr(ligneId("ID_OPERATION"), False, True) & _
                                                " ORDER BY ID_SCENARIO;"
                            dtSCE_OPE = BaseDeDonnees.RecupererDonneesBase(SqlQueryCondition, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                            ' An operation with no scenarios leaves blnRetour unchanged, carrying
                            ' over the result of the previous lock.
                            If dtSCE_OPE.Rows.Count <> 0 Then
                                For Each SCE_OPE As DataRow In dtSCE_OPE.Rows
                                    blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, SCE_OPE(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_SCENARIO, -1, -1)
                                    If blnRetour = False Then
                                        AlerteAfficherMessage(8946, "", "", "")
                                        Exit For
                                    End If
                                Next
                            End If

                            ' The inner Exit For leaves only the scenario loop, so this check is
                            ' needed to stop the outer loop over selected rows as well.
                            If blnRetour = False Then

                                Exit For
                            End If


                        Next

                        If blnRetour = True Then
                            ' The number of selected rows is passed to each
                            ' TransmissionSupprimerOperation call, together with
                            ' blnRetourSupprimer.
                            nbrLignesSelectionnees = DataGrid1.gvFrame2TransmissionOperations.GetSelectedRows.Length
                            Dim blnRetourSupprimer As Boolean
                            blnRetourSupprimer = False
                            Dim boolRetourApresSuppression As Boolean
                            boolRetourApresSuppression = True

                            For Each intLigneASupprimer As Integer In DataGrid1.gvFrame2TransmissionOperations.GetSelectedRows
                                Dim ligneOperation As DataRow

                                ligneOperation = DataGrid1.gvFrame2TransmissionOperations.GetDataRow(intLigneASupprimer)
                                ' Deletion stops at the first operation that reports failure;
                                ' operations deleted before it remain deleted.
                                If TransmissionSupprimerOperation(TransformeCStr(ligneOperation("ID_OPERATION"), False, True), nbrLignesSelectionnees, blnRetourSupprimer) = False Then
                                    boolRetourApresSuppression = False
                                    Exit For
                                End If

                            Next

                            ' The search panel is refreshed here only for multi-row deletions that
                            ' all succeeded. For example, three successful rows trigger a refresh,
                            ' while a single row does not.
                            If nbrLignesSelectionnees > 1 Then
                                If boolRetourApresSuppression = True Then
                                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                                End If
                            End If

                        End If
                    Else
                        AlerteAfficherMessage(8943, "", "", "")
                    End If

                End If

            Case ListeModule.ModuleTransmission.TRANS_SCENARIO
                ' Locks the selected scenario; a refusal shows alert 8944.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SCENARIO, 0, -1)
                If blnRetour = True Then
                    TransmissionSupprimerScenario(-1)
                Else
                    AlerteAfficherMessage(8944, "", "", "")
                End If

            Case ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                ' Locks the pending international transfer with TYPE_VIRINT; a refusal reuses
                ' alert 8906, as the domestic transfer case does.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_VIRINT, 0, -1)
                If blnRetour = True Then
                    VirementsInternationauxSupprimerVirement()
                Else
                    AlerteAfficherMessage(8906, "", "", "")
                End If

            Case ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1)
                If blnRetour = True Then
                    ' blnCasParticulier chooses the account check; otherwise the international
                    ' beneficiary is deleted directly.
                    If blnCasParticulier = True Then
                        Dim objsocbenefd As DataTable
                        Dim strSQLRequete As String
                        ' Counts only the domiciliations with DOB_TYPE '1' whose bank has a
                        ' non-empty BIC and a country code in gstrListePaysEuropeens. That list is
                        ' inserted verbatim into the IN clause, so it must already be a valid
                        ' comma-separated SQL list.
                        strSQLRequete = "SELECT BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE " & _
                                        " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE " & _
                                        " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne & _
                                        " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                                        " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                                        " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " & _
                                        " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                                        " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " & _
                                        " AND BANQUE.BQE_CODEPAYS IN  (" & gstrListePaysEuropeens & ");"

                        objsocbenefd = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If objsocbenefd.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsocbenefd.Rows.Count = 1 Then
                            AlerteAfficherMessage(8932, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If
                    Else
                        VirementsInternationauxSupprimerBeneficiaire(-1)
                    End If
                Else
                    AlerteAfficherMessage(8902, "", "", "")
                End If

            Case ListeModule.ModuleVIREUR.VIREUR_BANQUE
                ' The last argument is 1 here, as in the SEPA bank cases, where most other lock
                ' calls pass -1.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1)
                If blnRetour = True Then
                    VirementsInternationauxSupprimerBanque(-1)
                Else
                    AlerteAfficherMessage(8908, "", "", "")
                End If

            Case ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                ' Here blnCasParticulier True deletes the whole group found through the search
                ' panel, and False removes one beneficiary. The button name plays no part in this
                ' node.
                If blnCasParticulier = True Then

                    Dim tabResultat() As Object
                    tabResultat = RechercheRecupererElementRecherche()
                    'Récupération en BD des bénéficiaires correspondants aux repères sélectionnés
                    Dim lorepbintSQLCondition As String
                    Dim lorepbint2 As DataTable
                    lorepbintSQLCondition = "SELECT REPERE_BENEFICIAIRE.ID_BENEF" & _
                    " FROM REPERE_BENEFICIAIRE " & _
                    " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(tabResultat(0).ToString, "'", "''") & "' " & _
                    " ORDER BY REPERE_BENEFICIAIRE.ID_BENEF;"
                    lorepbint2 = BaseDeDonnees.RecupererDonneesBase(lorepbintSQLCondition, ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)


                    If lorepbint2.Rows.Count <> 0 Then
                        'LOCKAGE DES BENEFICIAIRES VIREUR
                        For Each lirepbint As DataRow In lorepbint2.Rows
                            ' Each member is locked as an international beneficiary. The first
                            ' refusal shows alert 8921 and prevents
                            ' VirementsInternationauxSupprimerGroupe from running.
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, lirepbint(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEFINT, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8921, "", "", "")
                                Exit For
                            End If
                        Next
                        If blnRetour = True Then
                            VirementsInternationauxSupprimerGroupe()
                        End If
                    End If

                Else
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1)
                    If blnRetour <> False Then
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                        Dim aliasCTE As DataRow

                        gvDernierView = DataGrid1.DatagridRecupererView
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)

                        ' Values are read by column name from the grid's selected row after the
                        ' beneficiary lock is obtained.
                        VirementsInternationauxSupprimerBeneficiaireDuGroupe(aliasCTE("ID_BENEF"), aliasCTE("DOB_CODE"), aliasCTE("VIR_REPERE"))
                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                End If

            Case ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                ' Grouped international transfers are removed from the grid only, with no lock
                ' requested.
                DataGrid1.DataGridSupprimerElementSelectionneGrille()

            Case ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                VirementsInternationauxSupprimerRemise()

            Case ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                ' The VIRINT and MT101 nodes share the same helper functions, and
                ' gblnModuleRFTEnCours, set before each call, tells them which module is active:
                ' False for every VIRINT node and True for most MT101 nodes.
                gblnModuleRFTEnCours = False
                ' The helper receives blnRetour and returns the updated value, which is stored
                ' back.
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(blnRetour)

            Case ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                gblnModuleRFTEnCours = False
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(blnRetour, blnCasParticulier, strNomBouton)

            Case ListeModule.ModuleVIRINT.VIRINT_BANQUE
                gblnModuleRFTEnCours = False
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_BANQUE(blnRetour)

            Case ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                gblnModuleRFTEnCours = False
                VirementsInternationauxSupprimerRemise()

            Case ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
                gblnModuleRFTEnCours = False
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_PAYS_DEVISES(blnRetour)

            Case ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                gblnModuleRFTEnCours = False
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(blnRetour, blnCasParticulier, strNomBouton)

            Case ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                gblnModuleRFTEnCours = False
                DataGrid1.DataGridSupprimerElementSelectionneGrille()

            Case ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                ' Same helper as the VIRINT pending transfers, with the flag set to True for the
                ' MT101 module.
                gblnModuleRFTEnCours = True
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_VIREMENT_EN_ATTENTE(blnRetour)

            Case ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                gblnModuleRFTEnCours = True
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(blnRetour, blnCasParticulier, strNomBouton)

            Case ListeModule.ModuleMT101.MT101_BANQUE
                gblnModuleRFTEnCours = True
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_BANQUE(blnRetour)

            Case ListeModule.ModuleMT101.MT101_HISTORIQUE
                gblnModuleRFTEnCours = True
                VirementsInternationauxSupprimerRemise()

            Case ListeModule.ModuleMT101.MT101_PAYS_DEVISES
                gblnModuleRFTEnCours = True
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_PAYS_DEVISES(blnRetour)

            Case ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                gblnModuleRFTEnCours = True
                blnRetour = ToolbarSupprimerListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(blnRetour, blnCasParticulier, strNomBouton)

            Case ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                ' This MT101 node sets the flag to False before removing the selected grid row,
                ' the same as the VIRINT grouped transfers node.
                gblnModuleRFTEnCours = False
                DataGrid1.DataGridSupprimerElementSelectionneGrille()

            Case ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                ' SEPA direct debits use a TYPE_SDD lock; the False argument is what separates
                ' this module from the B2B one, which passes True to the same routine.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SDD, 0, -1)
                If blnRetour = True Then
                    SDDSupprimerDebitDirect(False)
                Else
                    AlerteAfficherMessage(8909, "", "", "")
                End If

            Case ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1)
                If blnRetour = True Then
                    If blnCasParticulier = True Then
                        Dim objsocdestd As DataTable
                        Dim strSQLRequete As String
                        ' Uses explicit INNER JOINs and returns only DOD_CODE; each row is one
                        ' domiciliation of the recipient in the current company.
                        strSQLRequete = "SELECT DOMICILIATION_DESTINATAIRE.DOD_CODE " & _
                                        " FROM (DESTINATAIRE INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                                        " INNER JOIN DOMICILIATION_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND DESTINATAIRE.ID_DEST = " & gintIdElementSelectionne & ";"

                        objsocdestd = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
                        ' A Nothing result is handled like an empty result, with alert 8104, so
                        ' Rows is never read on a missing table.
                        If objsocdestd Is Nothing Then
                            AlerteAfficherMessage(8104, "", "", "")
                        ElseIf objsocdestd.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsocdestd.Rows.Count = 1 Then
                            AlerteAfficherMessage(8932, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If
                    Else
                        SDDSupprimerDestinataire(False, -1)
                    End If
                Else
                    AlerteAfficherMessage(8902, "", "", "")
                End If

            Case ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
                ' Locks the SEPA bank with last argument 1 and deletes it through
                ' SDDSupprimerBanque with the non-B2B flag.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD, 0, 1)
                If blnRetour = True Then
                    SDDSupprimerBanque(False, -1)
                Else
                    AlerteAfficherMessage(8908, "", "", "")
                End If

            Case ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                ' Remittance history deletion for SEPA direct debits takes no lock here.
                SDDSupprimerRemise(False)

            Case ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                ' An empty button name or the two listed controls remove one recipient from the
                ' group; any other control deletes the whole group found through the search panel.
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Name OrElse _
                   strNomBouton = bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeDestinataireDuGroupe.Name Then
                    Dim aliasCTE As DataRow

                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1)
                    If blnRetour <> False Then
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                        gvDernierView = DataGrid1.DatagridRecupererView
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)
                        If aliasCTE Is Nothing Then
                            ' With no selected row, nothing is deleted, and the release at the end
                            ' frees the recipient lock above.
                            Exit Select
                        End If

                        ' Removes the recipient using the ID_DEST, DOD_CODE and DD_REPERE columns
                        ' of the selected row, with the non-B2B flag.
                        SDDSupprimerDestinataireDuGroupe(aliasCTE("ID_DEST"), aliasCTE("DOD_CODE"), aliasCTE("DD_REPERE"), False)

                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                Else
                    Dim tabResultat() As Object
                    tabResultat = RechercheRecupererElementRecherche()
                    'Récupération en BD des bénéficiaires correspondants aux repères sélectionnés
                    Dim lorepddtSQLCondition As String
                    Dim lorepddt2 As DataTable
                    lorepddtSQLCondition = "SELECT REPERE_DESTINATAIRE.ID_DEST" & _
                    " FROM REPERE_DESTINATAIRE " & _
                    " WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(tabResultat(0).ToString, "'", "''") & "' " & _
                    " ORDER BY REPERE_DESTINATAIRE.ID_DEST;"
                    lorepddt2 = BaseDeDonnees.RecupererDonneesBase(lorepddtSQLCondition, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

                    If lorepddt2.Rows.Count <> 0 Then
                        'LOCKAGE DES BENEFICIAIRES
                        For Each lirepdd As DataRow In lorepddt2.Rows
                            ' Members are locked as SEPA direct-debit recipients; the first
                            ' refusal shows alert 8921 and skips SDDSupprimerGroupe.
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, lirepdd(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SDD, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8921, "", "", "")
                                Exit For
                            End If
                        Next
                        If blnRetour = True Then
                            SDDSupprimerGroupe(False)
                        End If
                    End If
                End If

            Case ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                DataGrid1.DataGridSupprimerElementSelectionneGrille()

            Case ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                ' The context-menu control is matched by the literal name
                ' "tsmiGCFrame2SupprimerPrelevementRemise", whereas the B2B node compares against
                ' the control's Name property.
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeVirementPourCetteRemise.Name OrElse _
                   strNomBouton = "tsmiGCFrame2SupprimerPrelevementRemise" Then
                    DataGrid1.DataGridSupprimerElementSelectionneGrille()
                Else
                    Dim aliasCTE As DataRow
                    Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                    ' Locks the focused row's ID_DEST in gvFrame2SDDGroupes before the recipient
                    ' is removed from its group.
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, DataGrid1.gvFrame2SDDGroupes.GetFocusedRowCellValue("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD, 0, -1)
                    If blnRetour <> False Then
                        gvDernierView = DataGrid1.DatagridRecupererView
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)
                        SDDSupprimerDestinataireDuGroupe(aliasCTE("ID_DEST"), aliasCTE("DOD_CODE"), aliasCTE("DD_REPERE"), False)
                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                    ' Exit Select goes on to the release at the end of the method, so the
                    ' recipient lock taken just above is released there.
                    Exit Select
                End If

            Case ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                ' Locks the selected mandate; a refusal shows alert 8918.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_MANDAT_SDD, 0, -1)
                If blnRetour = True Then
                    SDDSupprimerMandat(False)
                Else
                    AlerteAfficherMessage(8918, "", "", "")
                End If

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                ' Locks the pending payment request; a refusal reuses alert 8909.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SMR, 0, -1)
                If blnRetour = True Then
                    SMRSupprimerDemandeReglement()
                Else
                    AlerteAfficherMessage(8909, "", "", "")
                End If

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1)
                If blnRetour = True Then
                    If blnCasParticulier = True Then
                        Dim objsocdestd As DataTable
                        Dim strSQLRequete As String
                        strSQLRequete = "SELECT DOMICILIATION_DESTINATAIRE.DOD_CODE " & _
                                        " FROM (DESTINATAIRE INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                                        " INNER JOIN DOMICILIATION_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND DESTINATAIRE.ID_DEST = " & gintIdElementSelectionne & ";"
                        ' As in the SEPA recipients case, a Nothing result and an empty result
                        ' both show alert 8104, while a single domiciliation shows alert 8931 here
                        ' rather than 8932.
                        objsocdestd = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If objsocdestd Is Nothing Then
                            AlerteAfficherMessage(8104, "", "", "")
                        ElseIf objsocdestd.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsocdestd.Rows.Count = 1 Then
                            AlerteAfficherMessage(8931, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If
                    Else
                        SMRSupprimerDestinataire(-1)
                    End If
                Else
                    AlerteAfficherMessage(8902, "", "", "")
                End If

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                SMRSupprimerRemise()

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                ' Same button rule as the SEPA recipient groups, with an SMR-specific toolbar
                ' control.
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Name OrElse _
                   strNomBouton = bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe.Name Then
                    Dim aliasCTE As DataRow
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1)
                    If blnRetour <> False Then
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                        gvDernierView = DataGrid1.DatagridRecupererView()
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)
                        If aliasCTE Is Nothing Then
                            ' With no selected row, nothing is deleted, and the release at the end
                            ' frees the recipient lock above.
                            Exit Select
                        End If

                        ' The group key is read from the DRE_REPERE column, where the SEPA
                        ' direct-debit groups use DD_REPERE.
                        SMRSupprimerDestinataireDuGroupe(aliasCTE("ID_DEST"), aliasCTE("DOD_CODE"), aliasCTE("DRE_REPERE"))
                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                Else
                    Dim tabResultat() As Object
                    tabResultat = RechercheRecupererElementRecherche()
                    'Récupération en BD des bénéficiaires correspondants aux repères sélectionnés
                    Dim lorepddtSQLCondition As String
                    Dim lorepddt2 As DataTable
                    lorepddtSQLCondition = "SELECT REPERE_DESTINATAIRE.ID_DEST" & _
                    " FROM REPERE_DESTINATAIRE " & _
                    " WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(tabResultat(0).ToString, "'", "''") & "' " & _
                    " ORDER BY REPERE_DESTINATAIRE.ID_DEST;"
                    lorepddt2 = BaseDeDonnees.RecupererDonneesBase(lorepddtSQLCondition, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

                    If lorepddt2.Rows.Count <> 0 Then
                        'LOCKAGE DES BENEFICIAIRES
                        For Each lirepdd As DataRow In lorepddt2.Rows
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, lirepdd(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SMR, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8921, "", "", "")
                                Exit For
                            End If
                        Next
                        If blnRetour = True Then
                            SMRSupprimerGroupe()
                        End If
                    End If
                End If

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                DataGrid1.DataGridSupprimerElementSelectionneGrille()

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                ' As in the grouped-transfers node, an empty button name or the remittance button
                ' removes the grid row, and any other button removes the focused recipient from
                ' its group.
                If IsEmpty(strNomBouton, True) = False Then
                    If strNomBouton = bbiBarreDOutilSMRSMRsGroupesSupprimerLaDREPourCetteRemise.Name Then
                        DataGrid1.DataGridSupprimerElementSelectionneGrille()
                    Else
                        Dim aliasCTE As DataRow
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                        blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, DataGrid1.gvFrame2SMRGroupes.GetFocusedRowCellValue("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1)
                        If blnRetour <> False Then
                            gvDernierView = DataGrid1.DatagridRecupererView()
                            aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)
                            SMRSupprimerDestinataireDuGroupe(aliasCTE("ID_DEST"), aliasCTE("DOD_CODE"), aliasCTE("DRE_REPERE"))
                        Else
                            AlerteAfficherMessage(8902, "", "", "")
                        End If
                        ' Exit Select goes on to the release at the end of the method, so the
                        ' recipient lock taken just above is released there.
                        Exit Select
                    End If
                Else
                    DataGrid1.DataGridSupprimerElementSelectionneGrille()
                End If

            Case ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                Dim gintIdElementSelectionne_Sauvegarde As Integer = gintIdElementSelectionne
                ' The focused row handle is recorded before deletion so focus can be put back near
                ' the same position afterwards.
                Dim NumLigneSelectionne_Avant As Integer = DataGrid1.DatagridRecupererView.FocusedRowHandle
                ' Deletion runs only when alert 64165 returns Yes. The repositioning below runs in
                ' both cases.
                If AlerteAfficherMessage(64165, "", "", "") = MsgBoxResult.Yes Then
                    ' Unlike the statement nodes, this call passes every selected file, gathered
                    ' by ReleveRecupererFichiersSelectionnes.
                    If ReleveSupprimerFichier(ReleveRecupererFichiersSelectionnes(True), True, False) = True Then
                        RechercheMAJPanelRecherche(False, Nothing, False, True)
                    End If
                End If
                ' Worked example: with 5 rows and focus on row 4, deleting one leaves 4 rows; 4 is
                ' not greater than 4, so focus moves to row 3, the new last row. If focus was on
                ' row 1, 4 > 1 keeps focus on row 1.
                If DataGrid1.DataGridRecupererNBLignes > NumLigneSelectionne_Avant Then
                    DataGrid1.DatagridRecupererView.FocusedRowHandle = NumLigneSelectionne_Avant
                Else
                    DataGrid1.DatagridRecupererView.FocusedRowHandle = DataGrid1.DataGridRecupererNBLignes - 1
                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                ' The B2B module uses the same SDD routines as the core module, with True as the
                ' B2B flag and B2B-specific element types for the locks.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SDD_B2B, 0, -1)
                If blnRetour = True Then
                    SDDSupprimerDebitDirect(True)
                Else
                    AlerteAfficherMessage(8909, "", "", "")
                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD_B2B, 0, -1)
                If blnRetour = True Then
                    If blnCasParticulier = True Then
                        Dim objsocdestd As DataTable
                        Dim strSQLRequete As String
                        strSQLRequete = "SELECT DOMICILIATION_DESTINATAIRE.DOD_CODE " & _
                                        " FROM (DESTINATAIRE INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                                        " INNER JOIN DOMICILIATION_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND DESTINATAIRE.ID_DEST = " & gintIdElementSelectionne & ";"

                        ' Same domiciliation count as the core SEPA recipients, read through the
                        ' B2B module database.
                        objsocdestd = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If objsocdestd Is Nothing Then
                            AlerteAfficherMessage(8104, "", "", "")
                        ElseIf objsocdestd.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsocdestd.Rows.Count = 1 Then
                            AlerteAfficherMessage(8932, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If
                    Else
                        SDDSupprimerDestinataire(True, -1)
                    End If
                Else
                    AlerteAfficherMessage(8902, "", "", "")
                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SDD_B2B, 0, 1)
                If blnRetour = True Then
                    SDDSupprimerBanque(True, -1)
                Else
                    AlerteAfficherMessage(8908, "", "", "")
                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                SDDSupprimerRemise(True)

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerDestinataireGroupe.Name OrElse _
                   strNomBouton = bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeDestinataireDuGroupe.Name Then
                    Dim aliasCTE As DataRow
                    ' Locks the selected B2B recipient before the grid row is read and removed
                    ' from its group.
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD_B2B, 0, -1)
                    If blnRetour <> False Then

                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                        gvDernierView = DataGrid1.DatagridRecupererView
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)


                        If aliasCTE Is Nothing Then
                            ' With no selected row, nothing is deleted, and the release at the end
                            ' frees the recipient lock above.
                            Exit Select
                        End If

                        SDDSupprimerDestinataireDuGroupe(aliasCTE("ID_DEST"), aliasCTE("DOD_CODE"), aliasCTE("DD_REPERE"), True)
                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                Else
                    Dim tabResultat() As Object
                    tabResultat = RechercheRecupererElementRecherche()
                    'Récupération en BD des bénéficiaires correspondants aux repères sélectionnés
                    Dim lorepddtSQLCondition As String
                    Dim lorepddt2 As DataTable
                    lorepddtSQLCondition = "SELECT REPERE_DESTINATAIRE.ID_DEST" & _
                    " FROM REPERE_DESTINATAIRE " & _
                    " WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(tabResultat(0).ToString, "'", "''") & "' " & _
                    " ORDER BY REPERE_DESTINATAIRE.ID_DEST;"
                    lorepddt2 = BaseDeDonnees.RecupererDonneesBase(lorepddtSQLCondition, ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

                    If lorepddt2.Rows.Count <> 0 Then
                        'LOCKAGE DES BENEFICIAIRES
                        For Each lirepdd As DataRow In lorepddt2.Rows
                            ' Members are locked as B2B recipients; the first refusal shows alert
                            ' 8921, and SDDSupprimerGroupe(True) runs only if all locks succeeded.
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, lirepdd(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SDD_B2B, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8921, "", "", "")
                                Exit For
                            End If
                        Next
                        If blnRetour = True Then
                            SDDSupprimerGroupe(True)
                        End If
                    End If
                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                DataGrid1.DataGridSupprimerElementSelectionneGrille()

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                ' An empty button name, the B2B remittance button or the context-menu control
                ' removes the grid row; any other button removes the focused recipient from its
                ' group.
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesSupprimerLeVirementPourCetteRemise.Name OrElse _
                   strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerPrelevementRemise.Name Then
                    DataGrid1.DataGridSupprimerElementSelectionneGrille()
                Else
                    Dim aliasCTE As DataRow

                    Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView

                    ' The lock target is the ID_DEST of the focused row in gvFrame2SDD_B2BGroupes.
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, DataGrid1.gvFrame2SDD_B2BGroupes.GetFocusedRowCellValue("ID_DEST"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SDD_B2B, 0, -1)
                    If blnRetour <> False Then

                        gvDernierView = DataGrid1.DatagridRecupererView
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)

                        SDDSupprimerDestinataireDuGroupe(aliasCTE("ID_DEST"), aliasCTE("DOD_CODE"), aliasCTE("DD_REPERE"), True)
                    Else
                        AlerteAfficherMessage(8902, "", "", "")

                    End If
                    ' Exit Select goes on to the release at the end of the method, so the
                    ' recipient lock taken just above is released there.
                    Exit Select

                End If

            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                ' Locks the selected B2B mandate; a refusal shows alert 8918.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_MANDAT_SDD_B2B, 0, -1)
                If blnRetour = True Then
                    SDDSupprimerMandat(True)
                Else
                    AlerteAfficherMessage(8918, "", "", "")
                End If

            Case ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                ' Locks the pending SEPA credit transfer; a refusal shows alert 8909.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_SCT, 0, -1)
                If blnRetour = True Then
                    SCTSupprimerCreditTransfert()
                Else
                    AlerteAfficherMessage(8909, "", "", "")
                End If

            Case ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1)
                If blnRetour = True Then
                    If blnCasParticulier = True Then
                        Dim objsocbenefd As DataTable
                        Dim strSQLRequete As String
                        ' Lists the beneficiary's domiciliations in the current company; the count
                        ' below picks between the selection dialog and an alert.
                        strSQLRequete = "SELECT DOMICILIATION_BENEFICIAIRE.DOB_CODE " & _
                                        " FROM (BENEFICIAIRE INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                                        " INNER JOIN DOMICILIATION_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                                        " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                        " AND BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne & ";"
                        objsocbenefd = BaseDeDonnees.RecupererDonneesBase(strSQLRequete, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If objsocbenefd Is Nothing Then
                            AlerteAfficherMessage(8104, "", "", "")
                        ElseIf objsocbenefd.Rows.Count > 1 Then
                            Dim frmFormSuppCpte As New FormSuppCpte
                            frmFormSuppCpte.ShowDialog()
                        ElseIf objsocbenefd.Rows.Count = 1 Then
                            AlerteAfficherMessage(8932, "", "", "")
                        Else
                            AlerteAfficherMessage(8104, "", "", "")
                        End If
                    Else
                        SCTSupprimerBeneficiaire(-1)
                    End If
                Else
                    AlerteAfficherMessage(8902, "", "", "")
                End If

            Case ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                ' Locks the SCT bank with last argument 1 before SCTSupprimerBanque runs.
                blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUE_SCT, 0, 1)
                If blnRetour = True Then
                    SCTSupprimerBanque(-1)
                Else
                    AlerteAfficherMessage(8908, "", "", "")
                End If

            Case ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                ' SCT remittance history deletion takes no lock here.
                SCTSupprimerRemise()

            Case ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                ' An empty button name or the two listed controls remove one beneficiary from the
                ' group; any other control deletes the whole group.
                If IsEmpty(strNomBouton, True) = True OrElse _
                   strNomBouton = gfrmMainForm.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Name OrElse _
                   strNomBouton = bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe.Name Then
                    Dim aliasCTE As DataRow

                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1)
                    If blnRetour <> False Then
                        Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                        gvDernierView = DataGrid1.DatagridRecupererView
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)
                        SCTSupprimerBeneficiaireDuGroupe(aliasCTE("ID_BENEF"), aliasCTE("DOB_CODE"), aliasCTE("CT_REPERE"))
                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                Else

                    Dim tabResultat() As Object
                    tabResultat = RechercheRecupererElementRecherche()
                    'Récupération en BD des bénéficiaires correspondants aux repères sélectionnés
                    Dim lorepbdtSQLCondition As String
                    Dim lorepbdt2 As DataTable
                    lorepbdtSQLCondition = "SELECT REPERE_BENEFICIAIRE.ID_BENEF" & _
                    " FROM REPERE_BENEFICIAIRE " & _
                    " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(tabResultat(0).ToString, "'", "''") & "' " & _
                    " ORDER BY REPERE_BENEFICIAIRE.ID_BENEF;"
                    lorepbdt2 = BaseDeDonnees.RecupererDonneesBase(lorepbdtSQLCondition, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

                    If lorepbdt2.Rows.Count <> 0 Then
                        'LOCKAGE DES BENEFICIAIRES
                        For Each lirepbd As DataRow In lorepbdt2.Rows
                            ' Members are locked as SCT beneficiaries; the first refusal shows
                            ' alert 8921 and SCTSupprimerGroupe is skipped.
                            blnRetour = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, lirepbd(0), 0, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEF_SCT, -1, -1)
                            If blnRetour = False Then
                                AlerteAfficherMessage(8921, "", "", "")
                                Exit For
                            End If
                        Next
                        If blnRetour = True Then
                            SCTSupprimerGroupe()
                        End If
                    End If
                End If

            Case ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                ' blnCasParticulier True removes the grid row; otherwise the focused beneficiary
                ' from gvFrame2SCTGroupes is locked and removed from its group.
                If blnCasParticulier = True Then
                    DataGrid1.DataGridSupprimerElementSelectionneGrille()
                Else
                    Dim aliasCTE As DataRow
                    Dim gvDernierView As DevExpress.XtraGrid.Views.Grid.GridView
                    blnRetour = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, DataGrid1.gvFrame2SCTGroupes.GetFocusedRowCellValue("ID_BENEF"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1)
                    If blnRetour <> False Then
                        gvDernierView = DataGrid1.DatagridRecupererView
                        aliasCTE = DataGrid1.DataGridRecupererLigneSelectionnee(gvDernierView)
                        SCTSupprimerBeneficiaireDuGroupe(aliasCTE("ID_BENEF"), aliasCTE("DOB_CODE"), aliasCTE("CT_REPERE"))
                    Else
                        AlerteAfficherMessage(8902, "", "", "")
                    End If
                    ' Exit Select goes on to the release at the end of the method, so the
                    ' beneficiary lock taken just above is released there.
                    Exit Select
                End If
            Case ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                Dim res As Boolean
                ' The deletion runs only if the selection check passes, and the reload and wait
                ' form follow only when the deletion returns True.
                If (Trésorerie.SelectionValidePourSuppressionEcriture()) Then
                    res = Trésorerie.SuppressionEcritureRapprocheeSelectionnee()
                    If res = True Then
                        Trésorerie.LoadRapprochementBancaire(0)
                        ' The Using block disposes of the wait form once its modal dialog closes.
                        Using frmAttenteUtilisateur As New FormAttenteUtilisateur3(Nothing, False)
                            frmAttenteUtilisateur.ShowDialog()
                        End Using

                    End If
                End If

            Case ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                ' The group is deleted first, then the group names, the account groups and the
                ' detail panel are reloaded in that order, so each shows the data after the
                ' deletion.
                Trésorerie.SupprimerGroupeDeCompteSelectionne()
                Trésorerie.LoadNomDeGroupe()
                Trésorerie.LoadGroupeDeCompte()
                Details.DetailMAJDetail()

            Case ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                Trésorerie.SupprimerVirementEquilibrageSelectionne()

            Case ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                Trésorerie.SupprimerPlacementExcedentSelectionne()
                ' After the deletion, the "no elements" panel is shown when the excess-placement
                ' view has no rows left.
                DataGrid1.DataGridAfficherPanelAucunElements(DataGrid1.gvFrame2TresoreriePlacementExcedent.RowCount = 0, DataGrid1.gcFrame2TresoreriePlacementExcedent, "Aucun élément sélectionné.", True)

        End Select

        ' Every path that reaches this line releases all elements locked for the current user,
        ' whether the deletion ran, was refused, or failed partway.
        BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)

    End Sub

#End Region

#End Region

End Module
