' Runs the "create" toolbar action: it picks the creation dialog to open from the tree node that
' is passed in, or else from the global gstrNoeudSelectionne, and shows it modally. Some branches
' first take locks through ConnexionVerouiller, and some check a count in the database against a
' limit, before any form opens. Several branches read the Tag that the first form leaves behind
' and open a second form based on it. While that second form is open, they switch the global
' module, node and selected-element id, then set them back. The method ends by calling
' ConnexionLiberrerElements for the current user, after every case that does not leave early
' through Exit Sub.
Imports System.Data.SqlClient
Imports TurboDLL.BaseDeDonnees
Imports SuiteEntreprise.StatusBar
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules.ListeModule.ModuleSociete
Imports TurboDLL.AccesModules.ListeModule.ModulePortefeuille
Imports TurboDLL.AccesModules.ListeModule.ModulePrelevement
Imports TurboDLL.AccesModules.ListeModule.ModuleVirement
Imports TurboDLL.AccesModules.ListeModule.ModuleReleve
Imports TurboDLL.AccesModules.ListeModule.ModuleTransmission
Imports TurboDLL.AccesModules.ListeModule.ModuleVIREUR
Imports TurboDLL.AccesModules.ListeModule.ModuleVIRINT
Imports TurboDLL.AccesModules.ListeModule.ModuleMT101
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert
Imports TurboDLL.AccesModules.ListeModule.ModuleTresorerie

Partial Module Toolbar1

    ''' <summary>
    ''' strNoeudSelectionne overrides the global node for this one call. blnCasParticulier switches
    ''' several cases to another form: either a payment form preset from the selected grid row, or
    ''' FormNouveauGroupe on group nodes. Only the detailed treasury table case and the excess
    ''' placement case read objDonnees.
    ''' </summary>
    Public Sub ToolbarCreer(Optional ByVal strNoeudSelectionne As String = Nothing, Optional ByVal blnCasParticulier As Boolean = False, Optional ByVal objDonnees As Object = Nothing)
        '==========================================================================================================================================
        'Creation d'un type de donnée
        '==========================================================================================================================================
        '==========================================================================================================================================
        Dim strValeur As String = gstrNoeudSelectionne
        ' In VB, comparing a String with Nothing using <> treats Nothing as an empty string. So
        ' passing "" falls back to gstrNoeudSelectionne just as omitting the argument does.
        If strNoeudSelectionne <> Nothing Then
            strValeur = strNoeudSelectionne
        End If


        ' Each Case is a node constant imported from the module lists. A value that matches no
        ' case opens nothing, but still reaches the final ConnexionLiberrerElements call.
        Select Case strValeur
            Case SOC_DOMICILIATION
                Dim fnoRien As New FormSociete(False, False)
                fnoRien.ShowDialog()

            ' The account form opens only when ConnexionVerouiller returns True for the selected
            ' company. On False, the user gets the translated status bar text and alert 8607, and
            ' no form is created.
            Case SOC_COMPTE_BANCAIRE
                'SI LA SOCIETE N'EST PAS VEROUILLER
                Dim bln As Boolean = BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 1)
                If bln = True Then
                    Dim fnoRien As New FormCompte(False)
                    fnoRien.ShowDialog()
                    ' When gintMediaUtilise equals 2, the form's Tag is never read and only the
                    ' main form is refreshed.
                    If General.gintMediaUtilise = 2 Then
                        gfrmMainForm.Refresh()
                    Else
                        ' This branch requires FormCompte to leave a Boolean array in its Tag with
                        ' at least nine entries, because indices 0 through 8 are read below.
                        Dim AffichageElement() As Boolean = CType(fnoRien.Tag, Boolean())
                        ' If any of the nine flags is set, alert 6206 is shown. Only a Yes answer
                        ' leads to the server preselection. Every other answer skips it and goes
                        ' straight to the refresh below.
                        If AffichageElement(0) = True Or AffichageElement(1) = True Or AffichageElement(2) = True Or AffichageElement(3) = True Or AffichageElement(4) = True Or AffichageElement(5) = True Or AffichageElement(6) = True Or AffichageElement(7) = True Or AffichageElement(8) = True Then
                            Select Case Alerte1.AlerteAfficherMessage(6206)
                                Case MsgBoxResult.Yes
                                    gfrmMainForm.Refresh()
                                    ' The same intIndex and blnSelection variables are handed to
                                    ' every PreselectionnerLeServeur call below, and the calls run
                                    ' in the fixed order of the flags.
                                    Dim intIndex As Integer = -1
                                    Dim blnSelection As Boolean = False 'S'il y a une selection par défaut

                                    ' Each flag maps to one or more server codes, passed as they
                                    ' stand. Flag 1 yields three calls, and flag 8 yields two.
                                    If AffichageElement(0) = True Then
                                        PreselectionnerLeServeur(blnSelection, "TPFW", intIndex)
                                    End If
                                    ' Worked example: with only flags 1 and 8 set, the calls run
                                    ' in this order: GTVW, GTVT, GTVF, SDD, then CAMT054_SDD.
                                    If AffichageElement(1) = True Then
                                        PreselectionnerLeServeur(blnSelection, "GTVW", intIndex)
                                        PreselectionnerLeServeur(blnSelection, "GTVT", intIndex)
                                        PreselectionnerLeServeur(blnSelection, "GTVF", intIndex)
                                    End If
                                    If AffichageElement(2) = True Then
                                        PreselectionnerLeServeur(blnSelection, "GTAW", intIndex)
                                    End If
                                    If AffichageElement(3) = True Then
                                        PreselectionnerLeServeur(blnSelection, "TRVW", intIndex)
                                    End If
                                    ' Flags 4 and 5 share a single code. When both are set, VIRETR
                                    ' is still preselected only once.
                                    If AffichageElement(4) = True Or AffichageElement(5) = True Then
                                        PreselectionnerLeServeur(blnSelection, "VIRETR", intIndex)
                                    End If
                                    If AffichageElement(6) = True Then
                                        PreselectionnerLeServeur(blnSelection, "RFT", intIndex)
                                    End If
                                    If AffichageElement(7) = True Then
                                        PreselectionnerLeServeur(blnSelection, "SCT", intIndex)
                                    End If
                                    If AffichageElement(8) = True Then
                                        PreselectionnerLeServeur(blnSelection, "SDD", intIndex)
                                        PreselectionnerLeServeur(blnSelection, "CAMT054_SDD", intIndex)
                                    End If
                            End Select
                        End If


                        ' This refresh runs whether or not preselection happened, so the grid
                        ' reflects the new account in every non-media-2 path.
                        gfrmMainForm.Refresh()

                    End If
                Else
                    StatusBar.StatusBarChangerTexte(Traduire("Création d'un compte impossible. La société est en cours d'utilisation par une autre personne."))
                    Alerte1.AlerteAfficherMessage(8607)
                End If


            ' The foreign-currency account follows the same lock check as the account case.
            ' Instead of preselecting servers, it opens one FormOperation dialog for each flag
            ' that is set.
            Case SOC_COMPTE_BANCAIRE_DEVISE
                'SI LA SOCIETE N'EST PAS VEROUILLER
                Dim bln As Boolean = BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 1)
                If bln = True Then
                    Dim fnoRien As New FormCompteDevise(False)
                    fnoRien.ShowDialog()
                    If General.gintMediaUtilise = 2 Then
                        gfrmMainForm.Refresh()
                    Else
                        ' FormCompteDevise must leave a Boolean array of at least five entries in
                        ' its Tag, because indices 0 through 4 are read.
                        Dim AffichageElement() As Boolean = CType(fnoRien.Tag, Boolean())
                        If AffichageElement(0) = True Or AffichageElement(1) = True Or AffichageElement(2) = True Or AffichageElement(3) = True Or AffichageElement(4) = True Then
                            Select Case Alerte1.AlerteAfficherMessage(6206)
                                Case MsgBoxResult.Yes
                                    gfrmMainForm.Refresh()
                                    ' The dialogs open one after another in flag order, and each
                                    ' is disposed before the next one opens. Example: with flags 0
                                    ' and 3 set, the VIRETR dialog opens first, then the SCT
                                    ' dialog.
                                    If AffichageElement(0) = True Then
                                        Dim fnoEtr As New FormOperation("VIRETR")
                                        fnoEtr.ShowDialog()
                                        fnoEtr.Dispose()
                                    End If
                                    If AffichageElement(1) = True Then
                                        Dim fnoTrw As New FormOperation("TRVW")
                                        fnoTrw.ShowDialog()
                                        fnoTrw.Dispose()
                                    End If
                                    If AffichageElement(2) = True Then
                                        Dim fnoSct As New FormOperation("RFT")
                                        fnoSct.ShowDialog()
                                        fnoSct.Dispose()
                                    End If
                                    If AffichageElement(3) = True Then
                                        Dim fnoSct As New FormOperation("SCT")
                                        fnoSct.ShowDialog()
                                        fnoSct.Dispose()
                                    End If
                                    If AffichageElement(4) = True Then
                                        Dim fnoSdd As New FormOperation("SDD")
                                        fnoSdd.ShowDialog()
                                        fnoSdd.Dispose()
                                    End If
                            End Select
                        End If


                        ' The refresh runs after the dialogs, or right away when no flag was set
                        ' or the answer was not Yes.
                        gfrmMainForm.Refresh()

                    End If
                Else
                    StatusBar.StatusBarChangerTexte(Traduire("Création d'un compte impossible. La société est en cours d'utilisation par une autre personne."))
                    Alerte1.AlerteAfficherMessage(8607)
                End If

            Case SOC_COMPTE_LIBRE

                ' The Using block disposes the form once it closes. The grid below is refilled
                ' whatever the form returned.
                Using fnoRien As New FormComptePipot(False)
                    fnoRien.ShowDialog()
                End Using

                DataGrid1.DatagridRemplirRafraichirDatagrid()

            Case PORT_PORTEFEUILLE
                Dim fnoRien As New FormEffet(False)
                fnoRien.ShowDialog()

            Case PORT_CLIENTS
                ' In the particular case, the selected grid row supplies ID_CLIENT, which presets
                ' a new effect for that client. That row must exist and hold a value CInt can
                ' convert. Otherwise a new client form opens.
                If blnCasParticulier Then
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_CLIENT"))
                    Dim fnoRien As New FormEffet(False, intId)
                    fnoRien.ShowDialog()
                Else
                    Dim fnoRien As New FormClient(False)
                    fnoRien.ShowDialog()
                End If


            Case PREL_PRELEVEMENT_EN_ATTENTE
                Dim fnoRien As New FormPrelevement(False)
                fnoRien.ShowDialog()

            Case PREL_DESTINATAIRES
                ' In the particular case, a direct debit opens preset with the selected row's
                ' ID_DEST. Otherwise a new recipient opens.
                If blnCasParticulier Then
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_DEST"))
                    Dim fnoRien As New FormPrelevement(False, intId)
                    fnoRien.ShowDialog()
                Else
                    Dim fnoRien As New FormDestinataire(False)
                    fnoRien.ShowDialog()
                End If


            Case PREL_GROUPE_DEST
                ' On group nodes, the particular case opens FormNouveauGroupe with no arguments.
                ' The normal case opens the module's own group form.
                If blnCasParticulier Then
                    Dim Fnorien As New FormNouveauGroupe()
                    Fnorien.ShowDialog()
                Else
                    Dim fnoRien As New FormDestinataireGroupe(False)
                    fnoRien.ShowDialog()
                End If

            Case PREL_PRELEVEMENTS_GROUPES
                ' This opens the same form, with the same argument, as the PREL_GROUPE_DEST normal
                ' case.
                Dim fnoRien As New FormDestinataireGroupe(False)
                fnoRien.ShowDialog()

            Case VIR_VIREMENT_EN_ATTENTE
                Dim fnoRien As New FormVirement(False)
                fnoRien.ShowDialog()
                ' A non-Nothing Tag after the domestic transfer form closes asks for a follow-up
                ' international transfer, built from the object carried in the Tag.
                If fnoRien.Tag IsNot Nothing Then
                    ' The selected-element id is saved and set to -1 for as long as the follow-up
                    ' form is open. It is put back right after, whether or not a follow-up form
                    ' actually opened.
                    Dim intIdTmp As Integer = gintIdElementSelectionne
                    gintIdElementSelectionne = -1
                    ' The type is matched by its short runtime name. The MT101 name is accepted
                    ' here but cast to ClsVirementINT, so that cast succeeds only if
                    ' ClsVirementMT101 derives from or converts to ClsVirementINT.
                    If fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                        ' The module and node globals point at the international pending node
                        ' while its form is open, so code reading them during the dialog sees that
                        ' node.
                        gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                        gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        Dim clsTmp As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                        Dim fnoInt As New FormVirementInternational(clsTmp)
                        fnoInt.ShowDialog()
                    End If
                    gintIdElementSelectionne = intIdTmp
                    ' The globals are reset to this case's own constants, not to the values they
                    ' held before. The node becomes VIR_VIREMENT_EN_ATTENTE even when the call
                    ' came in with another strNoeudSelectionne.
                    gstrModuleSelectionne = ModuleVirement.ValeurModule
                    gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                End If
            Case VIR_BENEFICIAIRES
                If blnCasParticulier Then
                    ' The selected row's ID_BENEF presets the beneficiary of the new transfer.
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_BENEF"))

                    Dim fnoRien As New FormVirement(False, intId)
                    fnoRien.ShowDialog()
                    If fnoRien.Tag IsNot Nothing Then
                        Dim intIdTmp As Integer = gintIdElementSelectionne
                        gintIdElementSelectionne = -1
                        ' The same Tag check and cast as in the pending-transfer case apply here.
                        If fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                            gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                            gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                            Dim clsTmp As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                            Dim fnoInt As New FormVirementInternational(clsTmp)
                            fnoInt.ShowDialog()
                        End If
                        ' Here the globals are restored to the beneficiaries node this case was
                        ' started from.
                        gintIdElementSelectionne = intIdTmp
                        gstrModuleSelectionne = ModuleVirement.ValeurModule
                        gstrNoeudSelectionne = ModuleVirement.VIR_BENEFICIAIRES
                    End If
                Else
                    Dim fnoRien As New FormBeneficiaire(False)
                    fnoRien.ShowDialog()
                End If


            Case VIR_GROUPE_BENEF
                If blnCasParticulier Then
                    Dim Fnorien As New FormNouveauGroupe()
                    Fnorien.ShowDialog()
                Else
                    Dim fnoRien As New FormBeneficiaireGroupe(False)
                    fnoRien.ShowDialog()
                End If

            Case VIR_VIREMENTS_GROUPES
                ' The second True argument is the only difference from the group form that
                ' VIR_GROUPE_BENEF opens.
                Dim fnoRien As New FormBeneficiaireGroupe(False, True)
                fnoRien.ShowDialog()

            Case REL_ECRITURES
                ' Two locks are nested. The company lock comes first; then a lock on elements of
                ' type Type_Releve_Groupe2 is taken. Alert 8611 means the first lock failed. Alert
                ' 8107 means the second lock failed after the first had succeeded.
                If ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 0, 0) Then
                    If ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.Type_Releve_Groupe2) Then
                        Dim fnoRien As New FormReleveCreerEcriture(False)
                        fnoRien.ShowDialog()
                    Else
                        Alerte1.AlerteAfficherMessage(8107)
                    End If
                    ' The company is released after the inner attempt whatever its outcome, but
                    ' only on the path where the company lock was obtained.
                    ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
                Else
                    Alerte1.AlerteAfficherMessage(8611)
                End If

            Case REL_TABLEAU_DE_TRESORERIE_DETAILLE
                ' This uses the same two-lock sequence and the same release as REL_ECRITURES. The
                ' entry to create comes from objDonnees or from the current search element.
                If ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, gintSocieteSelectionne, 0, 0) Then
                    If ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.Type_Releve_Groupe2) Then
                        Dim cls As ClsCreationEcriture = Nothing
                        ' With no objDonnees, an entry is built from elements 1 and 3 of the
                        ' current search element. Both dates are set to Now, the type is
                        ' Previsionnelle, and the remaining fields get fixed defaults. The
                        ' returned array must therefore have at least four entries.
                        If IsNothing(objDonnees) Then
                            Dim obj() As Object = RechercheRecupererElementRecherche()
                            cls = New ClsCreationEcriture(CStr(obj(1)), CStr(obj(3)), Now, Now, "0", ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, 0, "", "", "", "", "")
                        ElseIf objDonnees.GetType() Is GetType(ClsCreationEcriture) Then
                            cls = CType(objDonnees, ClsCreationEcriture)
                        Else
                            'Rien a traiter
                        End If
                        If Not IsNothing(cls) Then
                            Dim blnValidateWeb As Boolean = False
                            ' Only forecast entries open the form restricted to forecast
                            ' entries.
                            If cls.TypeEcriture = ClsCreationEcriture.EnumTypeEcriture.Previsionnelle Then blnValidateWeb = True
                            ' The omitted positional arguments take the defaults of
                            ' FormReleveCreerEcriture. The validation flag and the entry object
                            ' are passed last.
                            Dim fnoRien As New FormReleveCreerEcriture(False, , , blnValidateWeb, cls)
                            fnoRien.ShowDialog()
                        End If
                    Else
                        Alerte1.AlerteAfficherMessage(8107)
                    End If
                    ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
                Else
                    Alerte1.AlerteAfficherMessage(8611)
                End If

            Case TRANS_SERVEUR
                ' A server cap applies only when Controle_Nombre_serveur_bancaire returns more
                ' than 0. A value of 0 or less skips the count, and the form opens directly.
                Dim intMax As Integer = Controle_Nombre_serveur_bancaire()
                If intMax > 0 Then
                    Dim req As String = "SELECT count(ID_SERVEUR) from SERVEUR;"
                    Dim dt As DataTable = RecupererDonneesBase(req, ModuleTransmission.BDD, True)
                    ' If the count query yields no table, the method returns at once, without
                    ' opening the form and without reaching the final release call.
                    If dt Is Nothing Then Exit Sub
                    ' Rows.Count is an Integer used as a condition, so any non-zero row count
                    ' counts as True.
                    If dt.Rows.Count Then
                        ' The existing servers are compared with the cap. Example: with a cap of
                        ' 3, three rows in SERVEUR trigger alert 8841 with "3" and the method
                        ' exits, while two rows let FormServeur open.
                        If CInt(dt.Rows(0)(0)) >= intMax Then
                            Alerte1.AlerteAfficherMessage(8841, intMax.ToString())
                            gfrmMainForm.Refresh()
                            Exit Sub
                        End If
                    End If
                End If
                Dim fnoRien As New FormServeur(False)
                fnoRien.ShowDialog()

            Case TRANS_OPERATION
                Dim fnoRien As New FormOperation(False)
                fnoRien.ShowDialog()
            Case TRANS_SCENARIO
                ' A scenario can be created only when at least one operation exists. The count is
                ' aliased NB and read back through the ! member access, which is the same as
                ' dt.Rows(0)("NB").
                Dim Req As String = "SELECT COUNT(ID_OPERATION) as NB from OPERATION;"
                Dim dt As New DataTable
                dt = RecupererDonneesBase(Req, ModuleTransmission.BDD, True)
                ' No table or no row gives alert 8104. A count of zero or less gives alert 8121.
                ' Only a positive count opens FormScenario.
                If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                    Alerte1.AlerteAfficherMessage(8104)
                ElseIf CInt(dt.Rows(0)!NB) <= 0 Then
                    Alerte1.AlerteAfficherMessage(8121)
                Else
                    Dim fnoRien As New FormScenario(False)
                    fnoRien.ShowDialog()
                End If

            Case VIREUR_VIREMENT_EN_ATTENTE
                Dim fnoRien As New FormVirementEuropeen(False)
                fnoRien.ShowDialog()
            Case VIREUR_BENEFICIAIRES
                ' In the particular case, a European transfer opens preset with the selected row's
                ' ID_BENEF. Otherwise a new European beneficiary opens.
                If blnCasParticulier Then
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_BENEF"))
                    Dim fnoRien As New FormVirementEuropeen(False, intId)
                    fnoRien.ShowDialog()
                Else
                    Dim fnoRien As New FormBeneficiaireEuropeen(False)
                    fnoRien.ShowDialog()
                End If

            Case VIREUR_BANQUE
                Dim fnoRien As New FormBanque(False)
                fnoRien.ShowDialog()
            Case VIREUR_GROUPE_BENEF
                If blnCasParticulier Then
                    Dim Fnorien As New FormNouveauGroupe()
                    Fnorien.ShowDialog()
                Else
                    Dim fnoRien As New FormBeneficiaireEuropeenGroupe(False)
                    fnoRien.ShowDialog()
                End If


            Case VIRINT_VIREMENT_EN_ATTENTE
                ' gblnModuleRFTEnCours is set to False on every VIRINT node and to True on every
                ' MT101 node, before the form or helper runs. The forms and helpers are otherwise
                ' shared, so this flag is the only thing that tells the two modules apart here.
                gblnModuleRFTEnCours = False
                Dim fnoRien As New FormVirementInternational(False)
                fnoRien.ShowDialog()

            Case VIRINT_BENEFICIAIRES
                gblnModuleRFTEnCours = False
                ' The beneficiary helper receives blnCasParticulier unchanged. The MT101
                ' beneficiaries case calls the same helper with the flag set to True.
                ToolBarCreerListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(blnCasParticulier)

            Case VIRINT_BANQUE
                gblnModuleRFTEnCours = False
                Dim fnoRien As New FormBanque(False)
                fnoRien.ShowDialog()

            Case VIRINT_PAYS_DEVISES
                gblnModuleRFTEnCours = False
                Dim fnoRien As New FormPaysDevises(False)
                fnoRien.ShowDialog()

            Case VIRINT_GROUPE_BENEF
                gblnModuleRFTEnCours = False
                ToolBarCreerListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(blnCasParticulier)

            Case MT101_VIREMENT_EN_ATTENTE
                ' The MT101 nodes reuse the international forms and helpers, with the shared flag
                ' set to True first.
                gblnModuleRFTEnCours = True
                Dim fnoRien As New FormVirementInternational(False)
                fnoRien.ShowDialog()

            Case MT101_BENEFICIAIRES
                gblnModuleRFTEnCours = True
                ToolBarCreerListeModuleModuleVIRINTVIRINT_BENEFICIAIRES(blnCasParticulier)

            Case MT101_BANQUE
                gblnModuleRFTEnCours = True
                Dim fnoRien As New FormBanque(False)
                fnoRien.ShowDialog()

            Case MT101_PAYS_DEVISES
                gblnModuleRFTEnCours = True
                Dim fnoRien As New FormPaysDevises(False)
                fnoRien.ShowDialog()

            Case MT101_GROUPE_BENEF
                gblnModuleRFTEnCours = True
                ToolBarCreerListeModuleModuleVIRINTVIRINT_GROUPE_BENEF(blnCasParticulier)


            ' FormDebitDirect can hand back a transfer object in its Tag. Each of the three
            ' recognised class names opens its own form: ClsVirementDomestique opens FormVirement,
            ' ClsVirementEUR opens FormVirementEuropeen, and the INT or MT101 names open
            ' FormVirementInternational.
            Case SDD_EN_ATTENTE
                Dim fnoRien As New FormDebitDirect(False)
                fnoRien.ShowDialog()
                If fnoRien.Tag IsNot Nothing Then
                    ' The selected id is parked at -1, and the module and node globals point at
                    ' the target module's pending node, only while the follow-up form is open.
                    Dim intIdTmp As Integer = gintIdElementSelectionne
                    gintIdElementSelectionne = -1
                    ' Matching on GetType().Name compares only the short class name. A derived
                    ' class with another name matches no branch, so no follow-up opens, although
                    ' the globals are still reset afterwards.
                    If fnoRien.Tag.GetType().Name = "ClsVirementDomestique" Then
                        gstrModuleSelectionne = ModuleVirement.ValeurModule
                        gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementDomestique = CType(fnoRien.Tag, ClsVirementDomestique)
                        Dim fnoVIR As New FormVirement(Cls)
                        fnoVIR.ShowDialog()
                    ElseIf fnoRien.Tag.GetType().Name = "ClsVirementEUR" Then
                        gstrModuleSelectionne = ModuleVIREUR.ValeurModule
                        gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementEUR = CType(fnoRien.Tag, ClsVirementEUR)
                        Dim fnoVIR As New FormVirementEuropeen(Cls)
                        fnoVIR.ShowDialog()
                    ElseIf fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                        gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                        gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                        Dim fnoVIR As New FormVirementInternational(Cls)
                        fnoVIR.ShowDialog()
                    End If
                    gintIdElementSelectionne = intIdTmp
                    ' Whatever follow-up opened, the globals return to the SDD pending node. The
                    ' saved id comes back with them.
                    gstrModuleSelectionne = ModuleSEPADebitDirect.ValeurModule
                    gstrNoeudSelectionne = ModuleSEPADebitDirect.SDD_EN_ATTENTE
                End If
            Case SDD_DESTINATAIRES
                If blnCasParticulier Then
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_DEST"))
                    ' The leading False selects the non-B2B variant, unlike the True passed in the
                    ' B2B cases. The selected row's ID_DEST presets the debtor.
                    Dim fnoRien As New FormDebitDirect(False, False, intId)
                    fnoRien.ShowDialog()
                    If fnoRien.Tag IsNot Nothing Then
                        Dim intIdTmp As Integer = gintIdElementSelectionne
                        gintIdElementSelectionne = -1
                        ' This follows the same three-way Tag dispatch as SDD_EN_ATTENTE. The only
                        ' difference is that the globals are reset to SDD_DESTINATAIRES.
                        If fnoRien.Tag.GetType().Name = "ClsVirementDomestique" Then
                            gstrModuleSelectionne = ModuleVirement.ValeurModule
                            gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementDomestique = CType(fnoRien.Tag, ClsVirementDomestique)
                            Dim fnoVIR As New FormVirement(Cls)
                            fnoVIR.ShowDialog()
                        ElseIf fnoRien.Tag.GetType().Name = "ClsVirementEUR" Then
                            gstrModuleSelectionne = ModuleVIREUR.ValeurModule
                            gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementEUR = CType(fnoRien.Tag, ClsVirementEUR)
                            Dim fnoVIR As New FormVirementEuropeen(Cls)
                            fnoVIR.ShowDialog()
                        ElseIf fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                            gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                            gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                            Dim fnoVIR As New FormVirementInternational(Cls)
                            fnoVIR.ShowDialog()
                        End If
                        gintIdElementSelectionne = intIdTmp
                        gstrModuleSelectionne = ModuleSEPADebitDirect.ValeurModule
                        gstrNoeudSelectionne = ModuleSEPADebitDirect.SDD_DESTINATAIRES
                    End If
                Else
                    Dim fnoRien As New FormDestinataireDD(False)
                    fnoRien.ShowDialog()
                End If
            Case SDD_BANQUE
                ' The first argument is False here and True in SDD_B2B_BANQUE. Otherwise the two
                ' bank cases are the same.
                Dim fnoRien As New FormBanqueDD(False, False)
                fnoRien.ShowDialog()

            Case SDD_GROUPE_DEST
                If blnCasParticulier Then
                    Dim Fnorien As New FormNouveauGroupe()
                    Fnorien.ShowDialog()
                Else
                    Dim fnoRien As New FormDestinataireDDGroupe(False, False)
                    fnoRien.ShowDialog()
                End If

            Case SDD_GROUPES
                Dim fnoRien As New FormDestinataireDDGroupe(False, False)
                fnoRien.ShowDialog()

            Case SDD_GESTION_DES_MANDATS
                ' Two limits are checked in turn. First, a positive gintNbMandatsMax reached by
                ' getNbMandatsEnBase gives alert 89701 with that maximum. Then a positive
                ' GetLimiteMandat is compared with the MANDAT row count of this module's database.
                If gintNbMandatsMax > 0 AndAlso getNbMandatsEnBase() >= gintNbMandatsMax Then
                    Alerte1.AlerteAfficherMessage(89701, gintNbMandatsMax.ToString)
                Else
                    Dim lim As Integer = GetLimiteMandat()
                    If lim > 0 Then
                        ' Example: with a limit of 100, a count of 100 shows alert 89780 and
                        ' exits, while 99 lets the form open. A limit of 0 or less skips this
                        ' check entirely.
                        If lim <= TurboDLL.General.TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", ModuleSEPADebitDirect.BDD)(0), 0) Then
                            Alerte1.AlerteAfficherMessage(89780, lim)
                            Exit Sub
                        End If
                    End If
                    Dim fnoRien As New FormMandatDD(False)
                    fnoRien.ShowDialog()
                    ' Only an OK result marks the view for refresh and reruns the search.
                    ' Cancelling leaves the grid as it was.
                    If fnoRien.DialogResult = DialogResult.OK Then
                        gblnNeedRefresh = True
                        RechercheTraitementRecherche(False, False, True)
                    End If
                End If

            Case SDD_B2B_EN_ATTENTE
                ' True selects the B2B variant of the direct debit form. The Tag dispatch that
                ' follows is the same as the non-B2B pending case, and the globals are reset to
                ' the B2B pending node.
                Dim fnoRien As New FormDebitDirect(True)
                fnoRien.ShowDialog()
                If fnoRien.Tag IsNot Nothing Then
                    Dim intIdTmp As Integer = gintIdElementSelectionne
                    gintIdElementSelectionne = -1
                    If fnoRien.Tag.GetType().Name = "ClsVirementDomestique" Then
                        gstrModuleSelectionne = ModuleVirement.ValeurModule
                        gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementDomestique = CType(fnoRien.Tag, ClsVirementDomestique)
                        Dim fnoVIR As New FormVirement(Cls)
                        fnoVIR.ShowDialog()
                    ElseIf fnoRien.Tag.GetType().Name = "ClsVirementEUR" Then
                        gstrModuleSelectionne = ModuleVIREUR.ValeurModule
                        gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementEUR = CType(fnoRien.Tag, ClsVirementEUR)
                        Dim fnoVIR As New FormVirementEuropeen(Cls)
                        fnoVIR.ShowDialog()
                    ElseIf fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                        gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                        gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                        Dim fnoVIR As New FormVirementInternational(Cls)
                        fnoVIR.ShowDialog()
                    End If
                    gintIdElementSelectionne = intIdTmp
                    gstrModuleSelectionne = ModuleSEPADebitDirectB2B.ValeurModule
                    gstrNoeudSelectionne = ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                End If
            Case SDD_B2B_DESTINATAIRES
                If blnCasParticulier Then
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_DEST"))
                    ' The B2B debtor case passes True first and presets the debtor from the
                    ' selected row's ID_DEST.
                    Dim fnoRien As New FormDebitDirect(True, False, intId)
                    fnoRien.ShowDialog()
                    If fnoRien.Tag IsNot Nothing Then
                        Dim intIdTmp As Integer = gintIdElementSelectionne
                        gintIdElementSelectionne = -1
                        If fnoRien.Tag.GetType().Name = "ClsVirementDomestique" Then
                            gstrModuleSelectionne = ModuleVirement.ValeurModule
                            gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementDomestique = CType(fnoRien.Tag, ClsVirementDomestique)
                            Dim fnoVIR As New FormVirement(Cls)
                            fnoVIR.ShowDialog()
                        ElseIf fnoRien.Tag.GetType().Name = "ClsVirementEUR" Then
                            gstrModuleSelectionne = ModuleVIREUR.ValeurModule
                            gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementEUR = CType(fnoRien.Tag, ClsVirementEUR)
                            Dim fnoVIR As New FormVirementEuropeen(Cls)
                            fnoVIR.ShowDialog()
                        ElseIf fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                            gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                            gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                            Dim fnoVIR As New FormVirementInternational(Cls)
                            fnoVIR.ShowDialog()
                        End If
                        gintIdElementSelectionne = intIdTmp
                        gstrModuleSelectionne = ModuleSEPADebitDirectB2B.ValeurModule
                        gstrNoeudSelectionne = ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                    End If
                Else
                    Dim fnoRien As New FormDestinataireDD_B2B(False)
                    fnoRien.ShowDialog()
                End If
            Case SDD_B2B_BANQUE
                Dim fnoRien As New FormBanqueDD(True, False)
                fnoRien.ShowDialog()

            Case SDD_B2B_GROUPE_DEST
                If blnCasParticulier Then
                    Dim Fnorien As New FormNouveauGroupe()
                    Fnorien.ShowDialog()
                Else
                    Dim fnoRien As New FormDestinataireDDGroupe(True, False)
                    fnoRien.ShowDialog()
                End If

            Case SDD_B2B_GROUPES
                Dim fnoRien As New FormDestinataireDDGroupe(True, False)
                fnoRien.ShowDialog()

            Case SDD_B2B_GESTION_DES_MANDATS
                ' This uses the same two mandate limits as the non-B2B case. Here the count runs
                ' against the B2B module's database and the form opens with True.
                If gintNbMandatsMax > 0 AndAlso getNbMandatsEnBase() >= gintNbMandatsMax Then
                    Alerte1.AlerteAfficherMessage(89701, gintNbMandatsMax.ToString)
                Else
                    Dim lim As Integer = GetLimiteMandat()
                    If lim > 0 Then
                        If lim <= TurboDLL.General.TransformeCInt(RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", ModuleSEPADebitDirectB2B.BDD)(0), 0) Then
                            Alerte1.AlerteAfficherMessage(89780, lim)
                            ' Like the server cap, this early exit returns before the final
                            ' ConnexionLiberrerElements call.
                            Exit Sub
                        End If
                    End If
                    Dim fnoRien As New FormMandatDD(True)
                    fnoRien.ShowDialog()
                    If fnoRien.DialogResult = DialogResult.OK Then
                        gblnNeedRefresh = True
                        RechercheTraitementRecherche(False, False, True)
                    End If
                End If

            Case SMR_EN_ATTENTE
                Dim fnoRien As New FormDemandeDeReglement(False)
                fnoRien.ShowDialog()
            Case SMR_DESTINATAIRES
                ' In the particular case, a payment request opens preset with the selected row's
                ' ID_DEST. Otherwise a new recipient opens.
                If blnCasParticulier Then
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_DEST"))
                    Dim fnoRien As New FormDemandeDeReglement(False, intId)
                    fnoRien.ShowDialog()
                Else
                    Dim fnoRien As New FormDestinataireSMR(False)
                    fnoRien.ShowDialog()
                End If
            Case SMR_GROUPE_DEST
                If blnCasParticulier Then
                    Dim Fnorien As New FormNouveauGroupe()
                    Fnorien.ShowDialog()
                Else
                    Dim fnoRien As New FormDestinataireSMRGroupe(False)
                    fnoRien.ShowDialog()
                End If

            Case SMR_GROUPES
                ' This opens the same form, with the same argument, as the normal path of
                ' SMR_GROUPE_DEST.
                Dim fnoRien As New FormDestinataireSMRGroupe(False)
                fnoRien.ShowDialog()

            Case SCT_EN_ATTENTE
                ' The credit transfer form uses the same Tag dispatch as the direct debit cases.
                ' After any follow-up form, the globals are reset to SCT_EN_ATTENTE.
                Dim fnoRien As New FormCreditTransfert(False)
                fnoRien.ShowDialog()
                If fnoRien.Tag IsNot Nothing Then
                    Dim intIdTmp As Integer = gintIdElementSelectionne
                    gintIdElementSelectionne = -1
                    If fnoRien.Tag.GetType().Name = "ClsVirementDomestique" Then
                        gstrModuleSelectionne = ModuleVirement.ValeurModule
                        gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementDomestique = CType(fnoRien.Tag, ClsVirementDomestique)
                        Dim fnoVIR As New FormVirement(Cls)
                        fnoVIR.ShowDialog()
                    ElseIf fnoRien.Tag.GetType().Name = "ClsVirementEUR" Then
                        gstrModuleSelectionne = ModuleVIREUR.ValeurModule
                        gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementEUR = CType(fnoRien.Tag, ClsVirementEUR)
                        Dim fnoVIR As New FormVirementEuropeen(Cls)
                        fnoVIR.ShowDialog()
                    ElseIf fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                        gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                        gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        Dim Cls As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                        Dim fnoVIR As New FormVirementInternational(Cls)
                        fnoVIR.ShowDialog()
                    End If
                    gintIdElementSelectionne = intIdTmp
                    gstrModuleSelectionne = ModuleSEPACreditTransfert.ValeurModule
                    gstrNoeudSelectionne = ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                End If
            Case SCT_BENEFICIAIRES
                If blnCasParticulier Then
                    Dim dtrTmp As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
                    Dim intId As Integer = CInt(dtrTmp("ID_BENEF"))

                    ' The selected row's ID_BENEF presets the credit transfer. After the follow-up
                    ' dispatch, the node is reset to SCT_BENEFICIAIRES.
                    Dim fnoRien As New FormCreditTransfert(False, intId)
                    fnoRien.ShowDialog()
                    If fnoRien.Tag IsNot Nothing Then
                        Dim intIdTmp As Integer = gintIdElementSelectionne
                        gintIdElementSelectionne = -1
                        If fnoRien.Tag.GetType().Name = "ClsVirementDomestique" Then
                            gstrModuleSelectionne = ModuleVirement.ValeurModule
                            gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementDomestique = CType(fnoRien.Tag, ClsVirementDomestique)
                            Dim fnoVIR As New FormVirement(Cls)
                            fnoVIR.ShowDialog()
                        ElseIf fnoRien.Tag.GetType().Name = "ClsVirementEUR" Then
                            gstrModuleSelectionne = ModuleVIREUR.ValeurModule
                            gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementEUR = CType(fnoRien.Tag, ClsVirementEUR)
                            Dim fnoVIR As New FormVirementEuropeen(Cls)
                            fnoVIR.ShowDialog()
                        ElseIf fnoRien.Tag.GetType().Name = "ClsVirementINT" OrElse fnoRien.Tag.GetType().Name = "ClsVirementMT101" Then
                            gstrModuleSelectionne = ModuleVIRINT.ValeurModule
                            gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                            Dim Cls As ClsVirementINT = CType(fnoRien.Tag, ClsVirementINT)
                            Dim fnoVIR As New FormVirementInternational(Cls)
                            fnoVIR.ShowDialog()
                        End If
                        gintIdElementSelectionne = intIdTmp
                        gstrModuleSelectionne = ModuleSEPACreditTransfert.ValeurModule
                        gstrNoeudSelectionne = ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                    End If
                Else
                    ' The second argument, -1, is passed as it stands to the beneficiary form. The
                    ' SCT group forms receive the same value.
                    Dim fnoRien As New FormBeneficiaireCT(False, -1)
                    fnoRien.ShowDialog()
                End If

            Case SCT_GROUPES
                Dim fnoRien As New FormBeneficiaireCTGroupe(False, -1)
                fnoRien.ShowDialog()
            Case SCT_BANQUE
                Dim fnoRien As New FormBanqueCT(False)
                fnoRien.ShowDialog()
            Case SCT_GROUPE_BENEF
                If blnCasParticulier Then
                    Dim Fnorien As New FormNouveauGroupe()
                    Fnorien.ShowDialog()
                Else
                    Dim fnoRien As New FormBeneficiaireCTGroupe(False, -1)
                    fnoRien.ShowDialog()
                End If

            Case TRESO_RAPPROCHEMENT
                ' The rule is created first, then the reconciliation data is reloaded. The waiting
                ' dialog is shown modally last and disposed by its Using block.
                CreerUneRegleDeRapprochement()
                LoadRapprochementBancaire()
                Using fenAttente As New FormAttenteUtilisateur3()
                    fenAttente.ShowDialog()
                End Using
            Case TRESO_GROUPE_DE_COMPTE
                ' After the group is created, the group names, the groups and then the detail pane
                ' are reloaded in this order, so the detail pane sees the new group.
                CreerUnGroupeDeCompte()
                LoadNomDeGroupe()
                LoadGroupeDeCompte()
                DetailMAJDetail()
            Case TRESO_VIREMENTS_EQUILIBRAGE
                CreerUnVirementEquilibrage()

            Case TRESO_PLACEMENT_EXCEDENT
                ' Here objDonnees is expected to hold the Name of the toolbar item that was
                ' clicked. It is compared with the SICAV and DAT items; any other value creates
                ' nothing.
                Dim req As String = CStr(objDonnees)
                Select Case req
                    Case bbiBarreDOutilTresoreriePlacementExcedentNouveauSICAV.Name
                        CreerUnPlacementExcedentSurSicav()
                    Case bbiBarreDOutilTresoreriePlacementExcedentNouveauDAT.Name
                        CreerUnPlacementExcedentSurDAT()
                End Select
                ' The empty-grid panel is shown when the placement grid has no rows, and hidden
                ' otherwise. This is re-evaluated after either creation path.
                DataGridAfficherPanelAucunElements(gvFrame2TresoreriePlacementExcedent.RowCount = 0, gcFrame2TresoreriePlacementExcedent)
        End Select
        ' This releases the current user's element locks after every case that completes normally.
        ' The early Exit Sub paths return before it.
        ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)

    End Sub

End Module
