' Resets the search and selection panels of the Recherche module to their starting state, with one
' routine per panel across the PORT, VIR, VIREUR, VIRINT, PREL, SCT, SDD and SMR tabs. Most
' routines only touch controls: they blank range text boxes, set default check states and drop
' combo DataSource bindings so the lists show nothing until bound again. The PORT
' waiting-portfolio routine is the only one that reads the database. It counts effets with a null
' REE_NUM for the selected company, then their distinct non-empty categories, and uses those
' counts to decide which filters are enabled. The routines share the module's control fields, and
' the two guarded PORT routines change nothing until their panel control exists and has a parent.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Recherche
    ''' <summary>
    ''' Sets the waiting-effets filters from what is in stock for the selected company. With the
    ''' flag False it does a full reset whenever effets exist. With the flag True it refreshes the
    ''' category option, and it resets the rest only when the three date and amount checkboxes are
    ''' all disabled; otherwise the user's current choices are kept. When no effet is in stock,
    ''' whatever the flag, every option is disabled and the calculate button is greyed.
    ''' </summary>
    Private Sub RechercheInitRecherchePORT_PORTEFEUILLE(Optional ByVal blnVerrifierEffetEnStockPresent As Boolean = False)
        ' Reused for the stock query and then for the category query; after either category query
        ' its row count means the number of distinct categories, not the number of effets.
        Dim rsinit As DataTable
        Dim sSQL As String

        'ON EFFECTUE CELA QUE SI LE CONTROLE EST INSTANCIe
        If lcSearchPortEnAttente IsNot Nothing AndAlso lcSearchPortEnAttente.Parent IsNot Nothing Then

            ' Reached only when the panel control exists and is attached to a parent; otherwise
            ' the routine returns without changing any control.
            rsinit = New DataTable

            'ON VERIFIE SI IL Y A DES EFFETS EN PORTEFEUILLE
            sSQL = "SELECT * FROM EFFET WHERE Effet.REE_NUM IS NULL AND SOC_CODE = " & gintSocieteSelectionne & ";"
            ' The row count of this result picks the branch: zero rows sends both flag values to
            ' the disable-all path in the Else branch, because the And test below then fails.
            rsinit = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQL, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

            'SI ON DOIT VERRIFIER SI IL Y A DES EFFET PRESENT ET QU'IL Y EN A AU MOINS UN EN STOCK
            If blnVerrifierEffetEnStockPresent And rsinit.Rows.Count <> 0 Then
                'ON VA VERIFIER SI LA CATEGORIE EXISTE DANS LA TABLE EFFET
                sSQL = "SELECT Effet.EFF_CATEGORIE FROM EFFET WHERE Effet.REE_NUM IS NULL AND Effet.SOC_CODE = " & General.gintSocieteSelectionne & " AND Effet.EFF_CATEGORIE<>'' GROUP BY Effet.EFF_CATEGORIE  ORDER BY Effet.EFF_CATEGORIE;"
                ' GROUP BY gives one row per distinct non-empty category, in alphabetical order;
                ' rows with an empty or NULL category are left out, since the <> comparison is not
                ' true for NULL.
                rsinit = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQL, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

                ' With no category available, the category combo is unbound and the category
                ' checkbox is unticked and disabled, so a category filter cannot be chosen.
                If rsinit.Rows.Count = 0 Then
                    'ON EN DEDUIT QU'IL N'Y A AUCUNE LIGNE OU LA CATEGORIE EST NON VIDE
                    kcSearchPortEnAttentePourLaCategorie.DataSource = Nothing
                    kcSearchPortEnAttentePourLaCategorie.Enabled = False
                    ceSearchPortEnAttentePourLaCategorie.Checked = False
                    ceSearchPortEnAttentePourLaCategorie.Enabled = False
                End If

                ' The reset runs only when all three checkboxes are disabled, for example the
                ' state left by the empty-stock path below. If any of them is still enabled, the
                ' routine ends after the category check. Example: a previous call found 0 effets;
                ' this call, with the flag True, finds 3 effets and 2 categories, so the panel is
                ' re-enabled with "tous les effets" ticked and the category checkbox enabled.
                If Not (ceSearchPortEnAttenteJusquaLEcheanceDu.Enabled) And Not (ceSearchPortEnAttenteAEcheanceDu.Enabled) And Not (ceSearchPortEnAttentePourUnMontantTotalDe.Enabled) Then
                    ceSearchPortEnAttenteTousLesEffets.Checked = True
                    ceSearchPortEnAttentePourLAcceptation.Checked = False
                    ceSearchPortEnAttentePourLaCategorie.Checked = False
                    ceSearchPortEnAttenteJusquaLEcheanceDu.Enabled = True
                    ceSearchPortEnAttenteAEcheanceDu.Enabled = True
                    ceSearchPortEnAttentePourUnMontantTotalDe.Enabled = True

                    kcSearchPortEnAttenteJusquaLEcheanceDu.Enabled = False
                    kcSearchPortEnAttentePourLaCategorie.Enabled = False
                    kcSearchPortEnAttenteAEcheanceDu.Enabled = False
                    kcSearchPortEnAttentePourLAcceptation.Enabled = False

                    ' The count now comes from the category query, so the category checkbox is
                    ' re-enabled only when at least one category exists.
                    ceSearchPortEnAttentePourLaCategorie.Enabled = (rsinit.Rows.Count <> 0)
                    ceSearchPortEnAttentePourLAcceptation.Enabled = True
                    teSearchPortEnAttentePourUnMontantTotalDe.Enabled = False

                    ' The calculate button stays disabled after any reset; nothing in this routine
                    ' enables it.
                    sbSearchPortEnAttenteCalculer.Enabled = False
                    Exit Sub
                End If
            Else
                'S'IL N'Y A RIEN EN STOCK
                If rsinit.Rows.Count = 0 Then
                    'ON COCHE TOUS LES EFFETS
                    ceSearchPortEnAttenteTousLesEffets.Checked = True
                    ceSearchPortEnAttentePourLAcceptation.Checked = False
                    ceSearchPortEnAttentePourLaCategorie.Checked = False
                    ' Here either the flag is False or the first query returned no rows. With zero
                    ' rows the three date and amount checkboxes are disabled, which a later call
                    ' with the flag True detects at the three-checkbox test and undoes.
                    ceSearchPortEnAttenteJusquaLEcheanceDu.Enabled = False
                    ceSearchPortEnAttenteAEcheanceDu.Enabled = False
                    ceSearchPortEnAttentePourUnMontantTotalDe.Enabled = False

                    kcSearchPortEnAttenteJusquaLEcheanceDu.Enabled = False
                    kcSearchPortEnAttenteAEcheanceDu.Enabled = False
                    kcSearchPortEnAttentePourLaCategorie.Enabled = False
                    kcSearchPortEnAttentePourLAcceptation.Enabled = False

                    'ET ON DESACTIVE TOUT
                    ceSearchPortEnAttentePourLaCategorie.Enabled = False
                    ceSearchPortEnAttentePourLAcceptation.Enabled = False
                    ' Unbinding the combos empties their lists, so no previously loaded value
                    ' remains selectable while everything is disabled.
                    kcSearchPortEnAttentePourLaCategorie.DataSource = Nothing
                    kcSearchPortEnAttenteJusquaLEcheanceDu.DataSource = Nothing

                    kcSearchPortEnAttenteAEcheanceDu.DataSource = Nothing
                    kcSearchPortEnAttentePourLAcceptation.DataSource = Nothing
                    sbSearchPortEnAttenteCalculer.Enabled = False
                    teSearchPortEnAttentePourUnMontantTotalDe.Enabled = False
                    'BOUTONS D'AFFICHAGE
                    Exit Sub
                End If

                ' Reached only with the flag False and at least one effet in stock; the category
                ' query runs here because the first branch's query was skipped.
                sSQL = "SELECT Effet.EFF_CATEGORIE FROM EFFET WHERE Effet.REE_NUM IS NULL AND Effet.SOC_CODE = " & General.gintSocieteSelectionne & " AND Effet.EFF_CATEGORIE<>'' GROUP BY Effet.EFF_CATEGORIE  ORDER BY Effet.EFF_CATEGORIE;"
                rsinit = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQL, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
                ' The category combo is disabled in both arms; only the checkbox shows whether
                ' categories exist.
                If rsinit.Rows.Count = 0 Then
                    kcSearchPortEnAttentePourLaCategorie.Enabled = False
                    ceSearchPortEnAttentePourLaCategorie.Enabled = False
                Else
                    kcSearchPortEnAttentePourLaCategorie.Enabled = False
                    ceSearchPortEnAttentePourLaCategorie.Enabled = True
                End If
                ' Default state: "tous les effets" ticked, the three date and amount checkboxes
                ' enabled but their combos disabled, acceptance available, and the amount box
                ' disabled.
                ceSearchPortEnAttenteTousLesEffets.Checked = True
                ceSearchPortEnAttentePourLAcceptation.Checked = False
                ceSearchPortEnAttentePourLaCategorie.Checked = False
                ceSearchPortEnAttenteJusquaLEcheanceDu.Enabled = True
                ceSearchPortEnAttenteAEcheanceDu.Enabled = True
                ceSearchPortEnAttentePourUnMontantTotalDe.Enabled = True
                kcSearchPortEnAttenteJusquaLEcheanceDu.Enabled = False
                kcSearchPortEnAttentePourLaCategorie.Enabled = False
                kcSearchPortEnAttenteAEcheanceDu.Enabled = False
                kcSearchPortEnAttentePourLAcceptation.Enabled = False
                ceSearchPortEnAttentePourLaCategorie.Enabled = (rsinit.Rows.Count <> 0)
                ceSearchPortEnAttentePourLAcceptation.Enabled = True
                ' All four combos are unbound and show no entries until bound again, whatever they
                ' held before.
                kcSearchPortEnAttentePourLaCategorie.DataSource = Nothing
                kcSearchPortEnAttenteJusquaLEcheanceDu.DataSource = Nothing
                kcSearchPortEnAttenteAEcheanceDu.DataSource = Nothing
                kcSearchPortEnAttentePourLAcceptation.DataSource = Nothing
                sbSearchPortEnAttenteCalculer.Enabled = False
                teSearchPortEnAttentePourUnMontantTotalDe.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the four client search ranges (code, name, postal code, reference); guarded like the
    ''' portfolio routine, so nothing happens until the panel has a parent.
    ''' </summary>
    Private Sub RechercheInitRecherchePORT_CLIENTS()

        If lcsearchPortClients IsNot Nothing AndAlso lcsearchPortClients.Parent IsNot Nothing Then

            ' Both ends of each range are blanked together, so no half-filled range is left
            ' behind.
            tesearchPortClientsCodeClientMax.Text = "" 'DE
            tesearchPortClientsCodeClientMin.Text = "" 'A
            tesearchPortClientsNomMax.Text = "" 'DE
            tesearchPortClientsNomMin.Text = "" 'A
            tesearchPortClientsCodePostalMax.Text = "" 'DE
            tesearchPortClientsCodePostalMin.Text = "" 'A
            tesearchPortClientsReferenceTireMax.Text = "" 'DE
            tesearchPortClientsReferenceTireMin.Text = "" 'A

        End If
    End Sub

    ''' <summary>
    ''' Replaces each risk figure, and the figure inside the group caption, with the "N.C" text;
    ''' unlike the two routines above, it does not check that the panel control exists first.
    ''' </summary>
    Private Sub RechercheInitRecherchePORT_RISQUE_CLIENT()

        lblselectionPortGestionRisqueClientIndicePondere.Text = "N.C"
        lblselectionPortGestionRisqueClientEncoursNonRemis.Text = "N.C"
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Text = "N.C"
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Text = "N.C"
        lcgselectionPortGestionRisqueClientEncoursTotal.Text = "Encours total de N.C dont :"
    End Sub

    Private Sub RechercheInitRecherchePORT_EN_COURS()


        ' Default mode: filter by client code, with only the not-remitted total ticked.
        ceselectionPortEncoursCodeClient.Checked = True
        ceselectionPortEncoursCompteBancaire.Checked = False
        ceselectionPortEncoursNonRemis.Checked = True
        ceselectionPortEncoursRemisEtNonEchus.Checked = False
        ceselectionPortEncoursRemisEtEchus.Checked = False

        ' The bank account and remittance type inputs, including the four RIB parts, start
        ' disabled, matching the client-code mode ticked above, while the client-code combo and
        ' the three state checkboxes stay usable.
        cboselectionPortEncoursCompteBancaire.Enabled = False
        cboselectionPortEncoursTypeRemise.Enabled = False
        teselectionPortEncoursCodeBanque.Enabled = False
        teselectionPortEncoursCodeAgence.Enabled = False
        teselectionPortEncoursNumCompte.Enabled = False
        teselectionPortEncoursCleRib.Enabled = False

        cboselectionPortEncoursCodeClient.Enabled = True
        ceselectionPortEncoursNonRemis.Enabled = True
        ceselectionPortEncoursRemisEtNonEchus.Enabled = True
        ceselectionPortEncoursRemisEtEchus.Enabled = True

        ' The three combos are unbound and the amount labels blanked, so no total from an earlier
        ' search is left on screen.
        cboselectionPortEncoursCodeClient.DataSource = Nothing
        cboselectionPortEncoursCompteBancaire.DataSource = Nothing
        cboselectionPortEncoursTypeRemise.DataSource = Nothing

        lblselectionPortEncoursMontantNonRemis.Text = ""
        lblselectionPortEncoursMontantremisEtNonEchus.Text = ""
        lblselectionPortEncoursMontantRemisEtEchus.Text = ""

    End Sub

    ''' <summary>
    ''' Only the execution-date combo is reset; unbinding it empties the list of dates.
    ''' </summary>
    Private Sub RechercheInitRechercheVIR_VIREMENT_EN_ATTENTE()

        cbosearchVirementEnAttenteDateExecution.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Blanks the postal-code, name and beneficiary-code ranges. The group checkbox is unticked and
    ''' its combo is unbound and disabled, so both start in the same off state.
    ''' </summary>
    Private Sub RechercheInitRechercheVIR_BENEFICIAIRES()

        tesearchVirementBeneficiairesCodePostalMax.Text = ""
        tesearchVirementBeneficiairesCodePostalMin.Text = ""
        tesearchVirementBeneficiairesNomMax.Text = ""
        tesearchVirementBeneficiairesCodeBeneficiaireMax.Text = ""
        tesearchVirementBeneficiairesNomMin.Text = ""
        tesearchVirementBeneficiairesCodeBeneficiaireMin.Text = ""
        cesearchVirementBeneficiairesPourLeGroupe.Checked = False
        cbosearchVirementBeneficiairesPourLeGroupe.DataSource = Nothing
        cbosearchVirementBeneficiairesPourLeGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the code and name ranges of the group panel and unbinds the group picker.
    ''' </summary>
    Private Sub RechercheInitRechercheVIR_GROUPE_BENEF()

        teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Text = ""
        teselectionVirementGroupeDeBenefNomMin.Text = ""
        teselectionVirementGroupeDeBenefNomMax.Text = ""
        teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Text = ""
        cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Clears the label and reference fields and unbinds the group picker.
    ''' </summary>
    Private Sub RechercheInitRechercheVIR_VIREMENTS_GROUPES()

        teselectionVirementVirGroupesLibelle.Text = ""
        teselectionVirementVirGroupesReference.Text = ""
        cboselectionVirementVirGroupesSelectionnezUnGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Default for this panel: only "en attente" is ticked, the two remitted states are unticked,
    ''' and the group and beneficiary combos are unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheVIR_EN_COURS()

        ceselectionVirementEncoursEnAttente.Checked = True
        ceselectionVirementEncoursRemisEtExecutes.Checked = False
        ceselectionVirementEncoursRemiseEtNonExecutes.Checked = False

        cboselectionVirementEncoursPourLeGroupe.DataSource = Nothing
        cboselectionVirementEncoursCodeBenef.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Has no body, so calling it leaves the history panel as it was.
    ''' </summary>
    Private Sub RechercheInitRechercheVIR_HISTORIQUE()
    End Sub

    ''' <summary>
    ''' Unbinds the waiting-transfer combo of the VIREUR tab.
    ''' </summary>
    Private Sub RechercheInitRechercheVIREUR_VIREMENT_EN_ATTENTE()

        cbosearchVirEuroEnAttente.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Same pattern as the VIR beneficiaries routine, with a bank range in place of the postal-code
    ''' range.
    ''' </summary>
    Private Sub RechercheInitRechercheVIREUR_BENEFICIAIRES()

        tesearchVirEuroBeneficiairesBanqueMax.Text = ""
        tesearchVirEuroBeneficiairesBanqueMin.Text = ""
        tesearchVirEuroBeneficiairesNomMax.Text = ""
        tesearchVirEuroBeneficiairesCodeBenefMax.Text = ""
        tesearchVirEuroBeneficiairesNomMin.Text = ""
        tesearchVirEuroBeneficiairesCodeBenefMin.Text = ""
        cesearchVirEuroBeneficiairesPourLeGroupe.Checked = False
        cbosearchVirEuroBeneficiairesPourLeGroupe.DataSource = Nothing
        cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the code and name ranges and unbinds the group picker of the VIREUR group panel.
    ''' </summary>
    Private Sub RechercheInitRechercheVIREUR_GROUPE_BENEF()

        teselectionVirEuroGroupeDeBenefCodeBenefMin.Text = ""
        teselectionVirEuroGroupeDeBenefNomMin.Text = ""
        teselectionVirEuroGroupeDeBenefNomMax.Text = ""
        teselectionVirEuroGroupeDeBenefCodeBenefMax.Text = ""
        cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Only the reference field is blanked here, beside the group picker.
    ''' </summary>
    Private Sub RechercheInitRechercheVIREUR_VIREMENTS_GROUPES()

        teselectionVirEuroVirGroupesReference.Text = ""
        cboselectionVirEuroVirGroupesSelectionnezUnGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Same defaults as the VIR in-progress panel: only "en attente" ticked and both combos
    ''' unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheVIREUR_EN_COURS()

        ceselectionVirEuroEncoursEnAttente.Checked = True
        ceselectionVirEuroEncoursRemisEtExecutes.Checked = False
        ceselectionVirEuroEncoursRemisEtNonExecutes.Checked = False

        cboselectionVirEuroEncoursPourLeGroupe.DataSource = Nothing
        cboselectionVirEuroEncoursCodeBenef.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Has no body; the VIREUR history panel is left unchanged.
    ''' </summary>
    Private Sub RechercheInitRechercheVIREUR_HISTORIQUE()
    End Sub

    ''' <summary>
    ''' Unbinds the date combo of the VIRINT waiting panel.
    ''' </summary>
    Private Sub RechercheInitRechercheVIRINT_VIREMENT_EN_ATTENTE()

        cbosearchVirIntEnAttentePourLaDate.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Same pattern as the VIREUR beneficiaries routine, on the VIRINT controls.
    ''' </summary>
    Private Sub RechercheInitRechercheVIRINT_BENEFICIAIRES()

        tesearchVirIntBeneficiairesBanqueMax.Text = ""
        tesearchVirIntBeneficiairesBanqueMin.Text = ""
        tesearchVirIntBeneficiairesNomMax.Text = ""
        tesearchVirIntBeneficiairesCodeBenefMax.Text = ""
        tesearchVirIntBeneficiairesNomMin.Text = ""
        tesearchVirIntBeneficiairesCodeBenefMin.Text = ""
        cesearchVirIntBeneficiairesPourLeGroupe.Checked = False
        cbosearchVirIntBeneficiairesPourLeGroupe.DataSource = Nothing
        cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the code and name ranges and unbinds the group picker.
    ''' </summary>
    Private Sub RechercheInitRechercheVIRINT_GROUPE_BENEF()

        teselectionVirIntGroupeDeBenefCodeBenefMin.Text = ""
        teselectionVirIntGroupeDeBenefNomMin.Text = ""
        teselectionVirIntGroupeDeBenefNomMax.Text = ""
        teselectionVirIntGroupeDeBenefCodeBenefMax.Text = ""
        cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Blanks the reference and unbinds the group picker.
    ''' </summary>
    Private Sub RechercheInitRechercheVIRINT_VIREMENTS_GROUPES()

        teselectionVirIntVirGroupesReference.Text = ""
        cboselectionVirIntVirGroupesSelectionnezUnGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Beyond the usual group and beneficiary combos, the currency combo is also unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheVIRINT_EN_COURS()

        ceselectionVirIntEncoursEnAttente.Checked = True
        ceselectionVirIntEncoursRemisEtExecutes.Checked = False
        ceselectionVirIntEncoursRemisEtNonExecutes.Checked = False

        cboselectionVirIntEncoursPourLaDevise.DataSource = Nothing
        cboselectionVirIntEncoursPourLeGroupe.DataSource = Nothing
        cboselectionVirIntEncoursCodeBeneficiaire.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Has no body; the VIRINT history panel is left unchanged.
    ''' </summary>
    Private Sub RechercheInitRechercheVIRINT_HISTORIQUE()
    End Sub

    ''' <summary>
    ''' Unbinds the execution-date combo of the PREL waiting panel.
    ''' </summary>
    Private Sub RechercheInitRecherchePREL_PRELEVEMENT_EN_ATTENTE()

        cbosearchPrelEnAttenteDateExecution.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Also unticks the second "afficher uniquement" checkbox, so the list filter starts off as
    ''' well as the group filter.
    ''' </summary>
    Private Sub RechercheInitRecherchePREL_DESTINATAIRES()

        tesearchPrelDestinatairesCodePostalMax.Text = ""
        tesearchPrelDestinatairesCodePostalMin.Text = ""
        tesearchPrelDestinatairesNomMax.Text = ""
        tesearchPrelDestinatairesCodeDestinataireMax.Text = ""
        tesearchPrelDestinatairesNomMin.Text = ""
        tesearchPrelDestinatairesCodeDestinataireMin.Text = ""
        cesearchPrelDestinatairesPourLeGroupe.Checked = False
        cesearchPrelDestinatairesAfficherUniquement.Checked = False
        cbosearchPrelDestinatairesGroupe.DataSource = Nothing
        cbosearchPrelDestinatairesGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the ranges, unticks the automatic-debit display checkbox and unbinds the group
    ''' picker.
    ''' </summary>
    Private Sub RechercheInitRecherchePREL_GROUPE_DEST()

        teselectionPrelGroupeDeDestCodeDestinataireMin.Text = ""
        teselectionPrelGroupeDeDestNomMin.Text = ""
        teselectionPrelGroupeDeDestNomMax.Text = ""
        teselectionPrelGroupeDeDestCodeDestinataireMax.Text = ""
        ceselectionPrelGroupeDeDestAfficherPrelAuto.Checked = False
        cboselectionPrelGroupeDeDestSelectionnezUnGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Both the month and group combos are unbound, leaving the automatic generation panel with no
    ''' choices.
    ''' </summary>
    Private Sub RechercheInitRecherchePREL_GENERATION_AUTOMATIQUE()

        cboselectionPrelGenerationAutoMois.DataSource = Nothing
        cboselectionPrelGenerationAutoGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Blanks the label and reference fields and unbinds the group picker.
    ''' </summary>
    Private Sub RechercheInitRecherchePREL_PRELEVEMENTS_GROUPES()

        teselectionPrelPrelGroupesLibelle.Text = ""
        teselectionPrelPrelGroupesReference.Text = ""
        cboselectionPrelPrelGroupesGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Only "en attente" is ticked; the group and recipient combos are unbound.
    ''' </summary>
    Private Sub RechercheInitRecherchePREL_EN_COURS()

        ceselectionPrelEncoursEnAttente.Checked = True
        ceselectionPrelEncoursRemisEtExecutes.Checked = False
        ceselectionPrelEncoursRemisEtNonExecutes.Checked = False

        cboselectionPrelEncoursGroupe.DataSource = Nothing
        cboselectionPrelEncoursCodeDestinataire.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Has no body; the PREL history panel is left unchanged.
    ''' </summary>
    Private Sub RechercheInitRecherchePREL_HISTORIQUE()
    End Sub

    ''' <summary>
    ''' The SCT panels are reset through controls named EuroVir.
    ''' </summary>
    Private Sub RechercheInitRechercheSCT_EN_ATTENTE()

        cbosearchEuroVirEnAttenteDateExecution.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Same pattern as the other beneficiary searches, with a bank range; the group checkbox and
    ''' combo are switched off together.
    ''' </summary>
    Private Sub RechercheInitRechercheSCT_BENEFICIAIRES()

        tesearchEuroVirBeneficiairesBanqueMax.Text = ""
        tesearchEuroVirBeneficiairesBanqueMin.Text = ""
        tesearchEuroVirBeneficiairesNomMax.Text = ""
        tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Text = ""
        tesearchEuroVirBeneficiairesNomMin.Text = ""
        tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Text = ""
        cesearchEuroVirBeneficiairesCePourLeGroupe.Checked = False
        cbosearchEuroVirBeneficiairesGroupe.DataSource = Nothing
        cbosearchEuroVirBeneficiairesGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the code and name ranges and unbinds the group combo.
    ''' </summary>
    Private Sub RechercheInitRechercheSCT_GROUPE_BENEF()

        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Text = ""
        teselectionEuroVirGroupesDeBenefNomMin.Text = ""
        teselectionEuroVirGroupesDeBenefNomMax.Text = ""
        teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Text = ""
        cboselectionEuroVirGroupesDeBenefPourLeGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Reference and motif are blanked along with the group combo.
    ''' </summary>
    Private Sub RechercheInitRechercheSCT_GROUPES()

        teselectionEuroVirEuroVirGroupesReference.Text = ""
        teselectionEuroVirEuroVirGroupesMotif.Text = ""
        cboselectionEuroVirEuroVirGroupesGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Only "en attente" is ticked; the group and beneficiary combos are unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheSCT_EN_COURS()

        ceselectionEuroVirEncoursEnAttente.Checked = True
        ceselectionEuroVirEncoursRemisEtExecutes.Checked = False
        ceselectionEuroVirEncoursRemisEtNonExecutes.Checked = False

        cboselectionEuroVirEncoursGroupe.DataSource = Nothing
        cboselectionEuroVirEncoursCodeBenef.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Has no body; the SCT history panel is left unchanged.
    ''' </summary>
    Private Sub RechercheInitRechercheSCT_HISTORIQUE()
    End Sub

    ''' <summary>
    ''' The SDD panels use controls named EuroPrel; only the date combo is reset here.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_EN_ATTENTE()

        cboselectionEuroPrelEnAttenteDateExecution.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Only the Min name and code boxes are blanked; both checkboxes are unticked and the group
    ''' combo is unbound and disabled.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_DESTINATAIRES()

        tesearchEuroPrelDestinatairesNomMin.Text = ""
        tesearchEuroPrelDestinatairesCodeDestinataireMin.Text = ""
        cesearchEuroPrelDestinatairesPourLeGroupe.Checked = False
        cesearchEuroPrelDestinatairesAfficherUniquement.Checked = False
        cbosearchEuroPrelDestinatairesGroupe.DataSource = Nothing
        cbosearchEuroPrelDestinatairesGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the ranges, unticks the display checkbox and unbinds the group combo.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_GROUPE_DEST()

        teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Text = ""
        teselectionEuroPrelGroupesDeDestNomMin.Text = ""
        teselectionEuroPrelGroupesDeDestNomMax.Text = ""
        teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Text = ""
        ceselectionEuroPrelGroupesDeDestAfficherUniquement.Checked = False
        cboselectionEuroPrelGroupesDeDestGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' The month and group combos are unbound together.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_GENERATION_AUTOMATIQUE()

        cboselectionEuroPrelGenerationAutoMois.DataSource = Nothing
        cboselectionEuroPrelGenerationAutoGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Reference and motif are blanked and the group combo unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_GROUPES()

        teselectionEuroPrelEuroPrelGroupesReference.Text = ""
        teselectionEuroPrelEuroPrelGroupesMotif.Text = ""
        cboselectionEuroPrelEuroPrelGroupesGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Only "en attente" is ticked; the group and recipient combos are unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_EN_COURS()

        ceselectionEuroPrelEncoursEnAttente.Checked = True
        ceselectionEuroPrelEncoursRemisEtExecutes.Checked = False
        ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked = False

        cboselectionEuroPrelEncoursGroupe.DataSource = Nothing
        cboselectionEuroPrelEncoursCodeDest.DataSource = Nothing

    End Sub

    Private Sub RechercheInitRechercheSDD_HISTORIQUE()
    End Sub

    ''' <summary>
    ''' Neither this routine nor the SDD history routine above has a body, so calling them changes
    ''' nothing.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_GESTION_DES_MANDATS()
    End Sub

    ''' <summary>
    ''' Unbinds the execution-date combo of the SMR waiting panel.
    ''' </summary>
    Private Sub RechercheInitRechercheSMR_EN_ATTENTE()

        cbosearchSMREnAttenteDateExecution.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Only the Min name and code boxes are blanked, as on the SDD recipients panel; the group
    ''' checkbox and combo are switched off together.
    ''' </summary>
    Private Sub RechercheInitRechercheSMR_DESTINATAIRES()

        tesearchSMRDestinatairesNomMin.Text = ""
        tesearchSMRDestinatairesCodeDestinataireMin.Text = ""
        cesearchSMRDestinatairesCePourLeGroupe.Checked = False
        cbosearchSMRDestinatairesGroupe.DataSource = Nothing
        cbosearchSMRDestinatairesGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the code and name ranges and unbinds the group combo.
    ''' </summary>
    Private Sub RechercheInitRechercheSMR_GROUPE_DEST()

        teselectionSMRGroupesDeDestCodeDestinataireMin.Text = ""
        teselectionSMRGroupesDeDestNomMin.Text = ""
        teselectionSMRGroupesDeDestNomMax.Text = ""
        teselectionSMRGroupesDeDestCodeDestinataireMax.Text = ""
        cboselectionSMRGroupesDeDestPourLeGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' The month and group combos are unbound, leaving nothing selected for automatic generation.
    ''' </summary>
    Private Sub RechercheInitRechercheSMR_GENERATION_AUTOMATIQUE()

        cboselectionSMRGenerationAutoMois.DataSource = Nothing
        cboselectionSMRGenerationAutoGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' The SMR group panel uses controls named SMRDRE; reference and motif are blanked and the
    ''' group picker unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheSMR_GROUPES()

        teselectionSMRDREGroupesReference.Text = ""
        teselectionSMRDREGroupesMotif.Text = ""
        cboselectionSMRDREGroupesSelectionnezUnGroupe.DataSource = Nothing

    End Sub

End Module
