' Captures the filter values currently entered in the search or selection panel into the shared
' array strTabRecupererElementRecherche. The selected node held in gstrNoeudSelectionne decides
' which controls are read. Each Case sizes the array, then writes into fixed indices the controls'
' Text, Checked state, SelectedValue, EditValue or Tag. Optional criteria the user left off are
' stored as empty strings, False or DBNull.Value, depending on the node, and any slot a branch
' does not assign stays Nothing. The routine returns early, keeping the previous snapshot, when
' neither panel is hosted on a form. Two branches call helper routines before reading anything, so
' whatever those helpers set on the panel is what gets captured.
Imports TurboDLL.Synthese
Imports TurboDLL.Divers
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Selection

Imports TurboDLL.Parametres
Imports TurboDLL.Fichiers
Imports TurboDLL.Tresorerie

Partial Module Recherche

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only output is the module-level array
    ''' strTabRecupererElementRecherche. It reads the controls directly rather than a cached copy,
    ''' so it has to run while they still hold the user's entries.
    ''' </summary>
    Sub RechercheSauvegarderRechercheActuelle()

        ' FindForm returns Nothing when a control is not placed on any form, so the routine leaves
        ' when neither the selection panel nor the search panel is currently shown. This test
        ' comes before the reset below, so in that case the earlier snapshot survives untouched
        ' instead of being cleared.
        If gfrmMainForm.PanelSelection.FindForm Is Nothing AndAlso gfrmMainForm.PanelRecherche.FindForm Is Nothing Then Exit Sub

        ' Clearing first means the ReDim Preserve in every branch allocates a fresh array and
        ' keeps nothing from an earlier node. When the node matches no Case, the array is left as
        ' Nothing.
        strTabRecupererElementRecherche = Nothing

        ' Only the first Case equal to the selected node runs, and there is no Case Else. Each
        ' branch fixes both the array size and the meaning of every index, and the index is the
        ' only record of what a slot holds. Moving a value or changing an upper bound changes what
        ' any later reader of this array finds at that position.
        Select Case gstrNoeudSelectionne

#Region " Portefeuille "

            Case PORT_PORTEFEUILLE

                ' Upper bound 5 gives six slots. Slot 0 keeps the Boolean state of the
                ' TousLesEffets box itself, so a reader can tell why slots 1 to 3 are empty.
                ReDim Preserve strTabRecupererElementRecherche(5)
                strTabRecupererElementRecherche(0) = ceSearchPortEnAttenteTousLesEffets.Checked
                ' Slots 1 to 3 all depend on the same box, ceSearchPortEnAttenteTousLesEffets, not
                ' on boxes of their own, and all three become empty strings when it is unchecked.
                ' Example: that box unchecked, the category box checked with text A and acceptance
                ' unchecked gives {False, "", "", "", A, ""}.
                If ceSearchPortEnAttenteTousLesEffets.Checked Then strTabRecupererElementRecherche(1) = kcSearchPortEnAttenteAEcheanceDu.Text Else strTabRecupererElementRecherche(1) = ""
                If ceSearchPortEnAttenteTousLesEffets.Checked Then strTabRecupererElementRecherche(2) = kcSearchPortEnAttenteJusquaLEcheanceDu.Text Else strTabRecupererElementRecherche(2) = ""
                If ceSearchPortEnAttenteTousLesEffets.Checked Then strTabRecupererElementRecherche(3) = teSearchPortEnAttentePourUnMontantTotalDe.Text Else strTabRecupererElementRecherche(3) = ""
                ' Slots 4 and 5 each follow their own check box. A criterion the user did not
                ' enable is therefore saved as an empty string, not as whatever text its combo
                ' still shows.
                If ceSearchPortEnAttentePourLaCategorie.Checked Then strTabRecupererElementRecherche(4) = kcSearchPortEnAttentePourLaCategorie.Text Else strTabRecupererElementRecherche(4) = ""
                If ceSearchPortEnAttentePourLAcceptation.Checked Then strTabRecupererElementRecherche(5) = kcSearchPortEnAttentePourLAcceptation.Text Else strTabRecupererElementRecherche(5) = ""

            Case PORT_CLIENTS

                ' Eight slots arranged as min/max pairs: each even index holds a lower bound and
                ' the next odd index its upper bound, for CodeClient, Nom, ReferenceTire and
                ' CodePostal in that order. Values are raw Text, so an empty box is saved as an
                ' empty string.
                ReDim Preserve strTabRecupererElementRecherche(7)
                strTabRecupererElementRecherche(0) = tesearchPortClientsCodeClientMin.Text
                strTabRecupererElementRecherche(1) = tesearchPortClientsCodeClientMax.Text
                strTabRecupererElementRecherche(2) = tesearchPortClientsNomMin.Text
                strTabRecupererElementRecherche(3) = tesearchPortClientsNomMax.Text
                strTabRecupererElementRecherche(4) = tesearchPortClientsReferenceTireMin.Text
                strTabRecupererElementRecherche(5) = tesearchPortClientsReferenceTireMax.Text
                strTabRecupererElementRecherche(6) = tesearchPortClientsCodePostalMin.Text
                strTabRecupererElementRecherche(7) = tesearchPortClientsCodePostalMax.Text

            Case PORT_RISQUE_CLIENT

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Slot 0 is the visible Text of the IndicePondere label and slot 2 is that same
                ' label's Tag, so one label supplies two different values. The other slots come
                ' from the Tags of a layout group and two labels, holding whatever was stored in
                ' them when the panel was filled.
                strTabRecupererElementRecherche(0) = lblselectionPortGestionRisqueClientIndicePondere.Text
                strTabRecupererElementRecherche(1) = lcgselectionPortGestionRisqueClientEncoursTotal.Tag
                strTabRecupererElementRecherche(2) = lblselectionPortGestionRisqueClientIndicePondere.Tag
                strTabRecupererElementRecherche(3) = lblselectionPortGestionRisqueClientEncoursNonRemis.Tag
                strTabRecupererElementRecherche(4) = lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Tag

            Case PORT_EN_COURS_CC

                ReDim Preserve strTabRecupererElementRecherche(7)
                ' Slot 0 takes the client combo's Text and slot 4 its SelectedValue, so both the
                ' displayed entry and the bound value of the same combo are kept. Slots 1 to 3 are
                ' the three status boxes, and slots 5 to 7 are the Tags of the matching amount
                ' labels, in the same status order.
                strTabRecupererElementRecherche(0) = cboselectionPortEncoursCodeClient.Text
                strTabRecupererElementRecherche(1) = ceselectionPortEncoursNonRemis.Checked
                strTabRecupererElementRecherche(2) = ceselectionPortEncoursRemisEtNonEchus.Checked
                strTabRecupererElementRecherche(3) = ceselectionPortEncoursRemisEtEchus.Checked
                strTabRecupererElementRecherche(4) = cboselectionPortEncoursCodeClient.SelectedValue
                strTabRecupererElementRecherche(5) = lblselectionPortEncoursMontantNonRemis.Tag
                strTabRecupererElementRecherche(6) = lblselectionPortEncoursMontantremisEtNonEchus.Tag
                strTabRecupererElementRecherche(7) = lblselectionPortEncoursMontantRemisEtEchus.Tag

            Case PORT_EN_COURS_CB

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Each combo here gives its SelectedValue first and its Text second, the opposite
                ' order from the client branch above.
                strTabRecupererElementRecherche(0) = cboselectionPortEncoursTypeRemise.SelectedValue
                strTabRecupererElementRecherche(1) = cboselectionPortEncoursTypeRemise.Text
                strTabRecupererElementRecherche(2) = cboselectionPortEncoursCompteBancaire.SelectedValue
                strTabRecupererElementRecherche(3) = cboselectionPortEncoursCompteBancaire.Text
                ' Slot 4 joins the four bank-detail boxes with single spaces in the order
                ' CodeBanque, CodeAgence, NumCompte, CleRib. Empty boxes still get their
                ' separator: A, empty, B and C give "A  B C" with two spaces, so splitting this
                ' value on spaces can yield empty parts.
                strTabRecupererElementRecherche(4) = teselectionPortEncoursCodeBanque.Text & " " & teselectionPortEncoursCodeAgence.Text & " " & teselectionPortEncoursNumCompte.Text & " " & teselectionPortEncoursCleRib.Text

#End Region

#Region " Virement "

            Case VIR_VIREMENT_EN_ATTENTE

                ' Upper bound 0 gives a single slot holding only the execution-date combo Text.
                ReDim Preserve strTabRecupererElementRecherche(0)
                strTabRecupererElementRecherche(0) = cbosearchVirementEnAttenteDateExecution.Text

            Case VIR_BENEFICIAIRES

                ReDim Preserve strTabRecupererElementRecherche(7)
                ' In a single-line If, both statements joined by the colon belong to the Then
                ' part. When the group box is checked, slot 0 is True and slot 1 is the group
                ' text. When it is unchecked, only slot 0 is set (to False) and slot 1 stays
                ' Nothing rather than an empty string. Slots 2 to 7 are min/max pairs for postal
                ' code, name and beneficiary code.
                If cesearchVirementBeneficiairesPourLeGroupe.Checked Then strTabRecupererElementRecherche(0) = True : strTabRecupererElementRecherche(1) = cbosearchVirementBeneficiairesPourLeGroupe.Text Else strTabRecupererElementRecherche(0) = False
                strTabRecupererElementRecherche(2) = tesearchVirementBeneficiairesCodePostalMin.Text
                strTabRecupererElementRecherche(3) = tesearchVirementBeneficiairesCodePostalMax.Text
                strTabRecupererElementRecherche(4) = tesearchVirementBeneficiairesNomMin.Text
                strTabRecupererElementRecherche(5) = tesearchVirementBeneficiairesNomMax.Text
                strTabRecupererElementRecherche(6) = tesearchVirementBeneficiairesCodeBeneficiaireMin.Text
                strTabRecupererElementRecherche(7) = tesearchVirementBeneficiairesCodeBeneficiaireMax.Text

            Case VIR_GROUPE_BENEF

                ' Slot 0 is the chosen group. Slots 1 to 4 are min/max pairs for beneficiary code,
                ' then name, with no bank range; the Viréuro, MT101 and VirInt group branches add
                ' one and use seven slots.
                ReDim Preserve strTabRecupererElementRecherche(4)
                strTabRecupererElementRecherche(0) = cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionVirementGroupeDeBenefCodeBeneficiaireMin.Text
                strTabRecupererElementRecherche(2) = teselectionVirementGroupeDeBenefCodeBeneficiaireMax.Text
                strTabRecupererElementRecherche(3) = teselectionVirementGroupeDeBenefNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionVirementGroupeDeBenefNomMax.Text

            Case VIR_VIREMENTS_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: only the group combo Text.
                strTabRecupererElementRecherche(0) = cboselectionVirementVirGroupesSelectionnezUnGroupe.Text

            Case VIR_EN_COURS

                ' Slots 0 and 1 are the beneficiary and group combo texts. Slots 2 to 4 are the
                ' EnAttente, RemisEtNonExecutes and RemisEtExecutes boxes, in that order. The
                ' Viréuro, Prélèvement, SCT, SDD, SDD B2B and SMR in-progress branches reuse this
                ' exact five-slot layout.
                ReDim Preserve strTabRecupererElementRecherche(4)
                strTabRecupererElementRecherche(0) = cboselectionVirementEncoursCodeBenef.Text
                strTabRecupererElementRecherche(1) = cboselectionVirementEncoursPourLeGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionVirementEncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionVirementEncoursRemiseEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionVirementEncoursRemisEtExecutes.Checked

#End Region

#Region " Viréuro "

            ' Same one-slot layout as the other pending branches: only the combo Text is saved.
            Case VIREUR_VIREMENT_EN_ATTENTE

                ReDim Preserve strTabRecupererElementRecherche(0)
                strTabRecupererElementRecherche(0) = cbosearchVirEuroEnAttente.Text

            Case VIREUR_BENEFICIAIRES

                ReDim Preserve strTabRecupererElementRecherche(7)
                ' Same flag-plus-group pattern as the Virement beneficiaries branch, so slot 1
                ' stays Nothing when the box is unchecked. Slots 2 and 3 hold a Banque range
                ' instead of postal codes, and slots 4 to 7 hold the name and beneficiary-code
                ' ranges.
                If cesearchVirEuroBeneficiairesPourLeGroupe.Checked Then strTabRecupererElementRecherche(0) = True : strTabRecupererElementRecherche(1) = cbosearchVirEuroBeneficiairesPourLeGroupe.Text Else strTabRecupererElementRecherche(0) = False
                strTabRecupererElementRecherche(2) = tesearchVirEuroBeneficiairesBanqueMin.Text
                strTabRecupererElementRecherche(3) = tesearchVirEuroBeneficiairesBanqueMax.Text
                strTabRecupererElementRecherche(4) = tesearchVirEuroBeneficiairesNomMin.Text
                strTabRecupererElementRecherche(5) = tesearchVirEuroBeneficiairesNomMax.Text
                strTabRecupererElementRecherche(6) = tesearchVirEuroBeneficiairesCodeBenefMin.Text
                strTabRecupererElementRecherche(7) = tesearchVirEuroBeneficiairesCodeBenefMax.Text

            Case VIREUR_GROUPE_BENEF

                ' Seven slots: the group text, then min/max pairs for beneficiary code, name and
                ' bank, in that order. The MT101, VirInt, SCT, SDD, SMR and SDD B2B group branches
                ' keep the same order.
                ReDim Preserve strTabRecupererElementRecherche(6)
                strTabRecupererElementRecherche(0) = cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionVirEuroGroupeDeBenefCodeBenefMin.Text
                strTabRecupererElementRecherche(2) = teselectionVirEuroGroupeDeBenefCodeBenefMax.Text
                strTabRecupererElementRecherche(3) = teselectionVirEuroGroupeDeBenefNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionVirEuroGroupeDeBenefNomMax.Text
                strTabRecupererElementRecherche(5) = teselectionVirEuroGroupeDeBenefBanqueMin.Text
                strTabRecupererElementRecherche(6) = teselectionVirEuroGroupeDeBenefBanqueMax.Text

            Case VIREUR_VIREMENTS_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: only the group combo Text.
                strTabRecupererElementRecherche(0) = cboselectionVirEuroVirGroupesSelectionnezUnGroupe.Text

            Case VIREUR_EN_COURS

                ' Five-slot in-progress layout: beneficiary text, group text, then the three
                ' status Booleans.
                ReDim Preserve strTabRecupererElementRecherche(4)
                strTabRecupererElementRecherche(0) = cboselectionVirEuroEncoursCodeBenef.Text
                strTabRecupererElementRecherche(1) = cboselectionVirEuroEncoursPourLeGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionVirEuroEncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionVirEuroEncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionVirEuroEncoursRemisEtExecutes.Checked

#End Region

#Region " MT101 "

            Case MT101_VIREMENT_EN_ATTENTE

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: the date combo Text.
                strTabRecupererElementRecherche(0) = cbosearchMT101EnAttentePourLaDate.Text

            Case MT101_BENEFICIAIRES

                ReDim Preserve strTabRecupererElementRecherche(7)
                ' Same flag-plus-group pattern, with bank, name and beneficiary-code ranges in
                ' slots 2 to 7.
                If cesearchMT101BeneficiairesPourLeGroupe.Checked Then strTabRecupererElementRecherche(0) = True : strTabRecupererElementRecherche(1) = cbosearchMT101BeneficiairesPourLeGroupe.Text Else strTabRecupererElementRecherche(0) = False
                strTabRecupererElementRecherche(2) = tesearchMT101BeneficiairesBanqueMin.Text
                strTabRecupererElementRecherche(3) = tesearchMT101BeneficiairesBanqueMax.Text
                strTabRecupererElementRecherche(4) = tesearchMT101BeneficiairesNomMin.Text
                strTabRecupererElementRecherche(5) = tesearchMT101BeneficiairesNomMax.Text
                strTabRecupererElementRecherche(6) = tesearchMT101BeneficiairesCodeBenefMin.Text
                strTabRecupererElementRecherche(7) = tesearchMT101BeneficiairesCodeBenefMax.Text

            Case MT101_GROUPE_BENEF

                ' Same seven-slot group layout: group, code range, name range, bank range.
                ReDim Preserve strTabRecupererElementRecherche(6)
                strTabRecupererElementRecherche(0) = cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionMt101GroupesDeBenefCodeBenefMin.Text
                strTabRecupererElementRecherche(2) = teselectionMt101GroupesDeBenefCodeBenefMax.Text
                strTabRecupererElementRecherche(3) = teselectionMt101GroupesDeBenefNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionMt101GroupesDeBenefNomMax.Text
                strTabRecupererElementRecherche(5) = teselectionMt101GroupesDeBenefBanqueMin.Text
                strTabRecupererElementRecherche(6) = teselectionMt101GroupesDeBenefBanqueMax.Text

            Case MT101_VIREMENTS_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                strTabRecupererElementRecherche(0) = cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Text

            Case MT101_EN_COURS

                ' Six slots: the shared five-slot in-progress layout plus slot 5, the currency
                ' combo Text. Only the MT101 and VirInt in-progress branches save a currency.
                ReDim Preserve strTabRecupererElementRecherche(5)
                strTabRecupererElementRecherche(0) = cboselectionMT101EncoursCodeBenef.Text
                strTabRecupererElementRecherche(1) = cboselectionMT101EncoursPourLeGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionMT101EncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionMT101EncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionMT101EncoursRemisEtExecutes.Checked
                strTabRecupererElementRecherche(5) = cboselectionMT101EncoursPourLaDevise.Text

#End Region

#Region " VirInt "

            Case VIRINT_VIREMENT_EN_ATTENTE

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: the date combo Text.
                strTabRecupererElementRecherche(0) = cbosearchVirIntEnAttentePourLaDate.Text

            Case VIRINT_BENEFICIAIRES

                ReDim Preserve strTabRecupererElementRecherche(7)
                ' Same flag-plus-group pattern. Slot 1 is written only when the group box is
                ' checked.
                If cesearchVirIntBeneficiairesPourLeGroupe.Checked Then strTabRecupererElementRecherche(0) = True : strTabRecupererElementRecherche(1) = cbosearchVirIntBeneficiairesPourLeGroupe.Text Else strTabRecupererElementRecherche(0) = False
                strTabRecupererElementRecherche(2) = tesearchVirIntBeneficiairesBanqueMin.Text
                strTabRecupererElementRecherche(3) = tesearchVirIntBeneficiairesBanqueMax.Text
                strTabRecupererElementRecherche(4) = tesearchVirIntBeneficiairesNomMin.Text
                strTabRecupererElementRecherche(5) = tesearchVirIntBeneficiairesNomMax.Text
                strTabRecupererElementRecherche(6) = tesearchVirIntBeneficiairesCodeBenefMin.Text
                strTabRecupererElementRecherche(7) = tesearchVirIntBeneficiairesCodeBenefMax.Text

            Case VIRINT_GROUPE_BENEF

                ReDim Preserve strTabRecupererElementRecherche(6)
                strTabRecupererElementRecherche(0) = cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionVirIntGroupeDeBenefCodeBenefMin.Text
                strTabRecupererElementRecherche(2) = teselectionVirIntGroupeDeBenefCodeBenefMax.Text
                strTabRecupererElementRecherche(3) = teselectionVirIntGroupeDeBenefNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionVirIntGroupeDeBenefNomMax.Text
                strTabRecupererElementRecherche(5) = teselectionVirIntGroupeDeBenefBanqueMin.Text
                strTabRecupererElementRecherche(6) = teselectionVirIntGroupeDeBenefBanqueMax.Text

            Case VIRINT_VIREMENTS_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                strTabRecupererElementRecherche(0) = cboselectionVirIntVirGroupesSelectionnezUnGroupe.Text

            Case VIRINT_EN_COURS

                ' Same six-slot layout as MT101 in progress, with the currency in slot 5.
                ReDim Preserve strTabRecupererElementRecherche(5)
                strTabRecupererElementRecherche(0) = cboselectionVirIntEncoursCodeBeneficiaire.Text
                strTabRecupererElementRecherche(1) = cboselectionVirIntEncoursPourLeGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionVirIntEncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionVirIntEncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionVirIntEncoursRemisEtExecutes.Checked
                strTabRecupererElementRecherche(5) = cboselectionVirIntEncoursPourLaDevise.Text

#End Region

#Region " Prélèvement "

            Case PREL_PRELEVEMENT_EN_ATTENTE

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: the execution-date combo Text.
                strTabRecupererElementRecherche(0) = cbosearchPrelEnAttenteDateExecution.Text

            Case PREL_DESTINATAIRES

                ' Nine slots. Slots 0 and 1 hold the usual group flag and group text, and slots 2
                ' to 7 hold min/max pairs for postal code, name and recipient code. Slot 8 holds
                ' the Boolean of the AfficherUniquement box, which no other beneficiary or
                ' recipient branch saves.
                ReDim Preserve strTabRecupererElementRecherche(8)
                If cesearchPrelDestinatairesPourLeGroupe.Checked Then strTabRecupererElementRecherche(0) = True : strTabRecupererElementRecherche(1) = cbosearchPrelDestinatairesGroupe.Text Else strTabRecupererElementRecherche(0) = False
                strTabRecupererElementRecherche(2) = tesearchPrelDestinatairesCodePostalMin.Text
                strTabRecupererElementRecherche(3) = tesearchPrelDestinatairesCodePostalMax.Text
                strTabRecupererElementRecherche(4) = tesearchPrelDestinatairesNomMin.Text
                strTabRecupererElementRecherche(5) = tesearchPrelDestinatairesNomMax.Text
                strTabRecupererElementRecherche(6) = tesearchPrelDestinatairesCodeDestinataireMin.Text
                strTabRecupererElementRecherche(7) = tesearchPrelDestinatairesCodeDestinataireMax.Text
                strTabRecupererElementRecherche(8) = cesearchPrelDestinatairesAfficherUniquement.Checked

            Case PREL_GROUPE_DEST

                ' Six slots: group text, recipient-code range, name range, then the Boolean of the
                ' AfficherPrelAuto box in slot 5. There is no bank range, unlike the SDD and SMR
                ' recipient-group branches.
                ReDim Preserve strTabRecupererElementRecherche(5)
                strTabRecupererElementRecherche(0) = cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionPrelGroupeDeDestCodeDestinataireMin.Text
                strTabRecupererElementRecherche(2) = teselectionPrelGroupeDeDestCodeDestinataireMax.Text
                strTabRecupererElementRecherche(3) = teselectionPrelGroupeDeDestNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionPrelGroupeDeDestNomMax.Text
                strTabRecupererElementRecherche(5) = ceselectionPrelGroupeDeDestAfficherPrelAuto.Checked

            Case PREL_GENERATION_AUTOMATIQUE

                ' Two slots: the month combo Text, then the group combo Text. The SDD, SMR and SDD
                ' B2B automatic-generation branches keep the same two-slot order.
                ReDim Preserve strTabRecupererElementRecherche(1)
                strTabRecupererElementRecherche(0) = cboselectionPrelGenerationAutoMois.Text
                strTabRecupererElementRecherche(1) = cboselectionPrelGenerationAutoGroupe.Text

            Case PREL_PRELEVEMENTS_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: only the group combo Text.
                strTabRecupererElementRecherche(0) = cboselectionPrelPrelGroupesGroupe.Text

            Case PREL_EN_COURS

                ' Shared five-slot in-progress layout: recipient and group texts, then the three
                ' status Booleans.
                ReDim Preserve strTabRecupererElementRecherche(4)
                strTabRecupererElementRecherche(0) = cboselectionPrelEncoursCodeDestinataire.Text
                strTabRecupererElementRecherche(1) = cboselectionPrelEncoursGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionPrelEncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionPrelEncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionPrelEncoursRemisEtExecutes.Checked

#End Region

#Region " Euro Vir / Euro Prél "

            Case SCT_EN_ATTENTE

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: the execution-date combo Text.
                strTabRecupererElementRecherche(0) = cbosearchEuroVirEnAttenteDateExecution.Text

            Case SCT_BENEFICIAIRES

                ReDim Preserve strTabRecupererElementRecherche(7)
                ' Same flag-plus-group pattern. Slots 2 to 7 are bank, name and beneficiary-code
                ' ranges, matching the Viréuro layout rather than the Virement one, which uses
                ' postal codes.
                If cesearchEuroVirBeneficiairesCePourLeGroupe.Checked Then strTabRecupererElementRecherche(0) = True : strTabRecupererElementRecherche(1) = cbosearchEuroVirBeneficiairesGroupe.Text Else strTabRecupererElementRecherche(0) = False
                strTabRecupererElementRecherche(2) = tesearchEuroVirBeneficiairesBanqueMin.Text
                strTabRecupererElementRecherche(3) = tesearchEuroVirBeneficiairesBanqueMax.Text
                strTabRecupererElementRecherche(4) = tesearchEuroVirBeneficiairesNomMin.Text
                strTabRecupererElementRecherche(5) = tesearchEuroVirBeneficiairesNomMax.Text
                strTabRecupererElementRecherche(6) = tesearchEuroVirBeneficiairesCodeBeneficiaireMin.Text
                strTabRecupererElementRecherche(7) = tesearchEuroVirBeneficiairesCodeBeneficiaireMax.Text

            Case SCT_GROUPE_BENEF

                ReDim Preserve strTabRecupererElementRecherche(6)
                ' Seven slots: group text, then beneficiary-code, name and bank ranges.
                strTabRecupererElementRecherche(0) = cboselectionEuroVirGroupesDeBenefPourLeGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin.Text
                strTabRecupererElementRecherche(2) = teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax.Text
                strTabRecupererElementRecherche(3) = teselectionEuroVirGroupesDeBenefNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionEuroVirGroupesDeBenefNomMax.Text
                strTabRecupererElementRecherche(5) = teselectionEuroVirGroupesDeBenefBanqueMin.Text
                strTabRecupererElementRecherche(6) = teselectionEuroVirGroupesDeBenefBanqueMax.Text

            Case SDD_GENERATION_AUTOMATIQUE

                ReDim Preserve strTabRecupererElementRecherche(1)
                ' Two slots: month text, then group text, as in the Prélèvement generation branch.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrelGenerationAutoMois.Text
                strTabRecupererElementRecherche(1) = cboselectionEuroPrelGenerationAutoGroupe.Text

            Case SMR_GENERATION_AUTO

                ReDim Preserve strTabRecupererElementRecherche(1)
                ' Same two-slot month-then-group layout.
                strTabRecupererElementRecherche(0) = cboselectionSMRGenerationAutoMois.Text
                strTabRecupererElementRecherche(1) = cboselectionSMRGenerationAutoGroupe.Text

            Case SDD_B2B_GENERATION_AUTOMATIQUE

                ReDim Preserve strTabRecupererElementRecherche(1)
                ' Same two-slot month-then-group layout.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrel_B2BGenerationAutoMois.Text
                strTabRecupererElementRecherche(1) = cboselectionEuroPrel_B2BGenerationAutoGroupe.Text

            Case SCT_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                strTabRecupererElementRecherche(0) = cboselectionEuroVirEuroVirGroupesGroupe.Text

            Case SCT_EN_COURS

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Shared five-slot in-progress layout.
                strTabRecupererElementRecherche(0) = cboselectionEuroVirEncoursCodeBenef.Text
                strTabRecupererElementRecherche(1) = cboselectionEuroVirEncoursGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionEuroVirEncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionEuroVirEncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionEuroVirEncoursRemisEtExecutes.Checked

            Case SDD_EN_ATTENTE

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: the execution-date combo Text.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrelEnAttenteDateExecution.Text

            Case SDD_B2B_EN_ATTENTE

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: the execution-date combo Text.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrel_B2BEnAttenteDateExecution.Text

            Case SDD_B2B_DESTINATAIRES

                ReDim Preserve strTabRecupererElementRecherche(7)
                ' Eight slots are allocated, but only slots 0, 1 and 4 to 7 are written here.
                ' Slots 2 and 3 stay Nothing, and slot 1 also stays Nothing when the group box is
                ' unchecked. The name and recipient-code ranges keep the same positions (4 to 7)
                ' as in the other recipient branches.
                If cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Checked Then strTabRecupererElementRecherche(0) = True : strTabRecupererElementRecherche(1) = cbosearchEuroPrel_B2BDestinatairesGroupe.Text Else strTabRecupererElementRecherche(0) = False
                strTabRecupererElementRecherche(4) = tesearchEuroPrel_B2BDestinatairesNomMin.Text
                strTabRecupererElementRecherche(5) = tesearchEuroPrel_B2BDestinatairesNomMax.Text
                strTabRecupererElementRecherche(6) = tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Text
                strTabRecupererElementRecherche(7) = tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax.Text

            Case SDD_GROUPE_DEST

                ReDim Preserve strTabRecupererElementRecherche(6)
                ' Seven-slot group layout: group, recipient-code range, name range, bank range.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrelGroupesDeDestGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionEuroPrelGroupesDeDestCodeDestinataireMin.Text
                strTabRecupererElementRecherche(2) = teselectionEuroPrelGroupesDeDestCodeDestinataireMax.Text
                strTabRecupererElementRecherche(3) = teselectionEuroPrelGroupesDeDestNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionEuroPrelGroupesDeDestNomMax.Text
                strTabRecupererElementRecherche(5) = teselectionEuroPrelGroupesDeDestBanqueMin.Text
                strTabRecupererElementRecherche(6) = teselectionEuroPrelGroupesDeDestBanqueMax.Text


            Case SMR_GROUPE_DEST
                ReDim Preserve strTabRecupererElementRecherche(6)
                ' Same seven-slot group layout as the SDD recipient groups.
                strTabRecupererElementRecherche(0) = cboselectionSMRGroupesDeDestPourLeGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionSMRGroupesDeDestCodeDestinataireMin.Text
                strTabRecupererElementRecherche(2) = teselectionSMRGroupesDeDestCodeDestinataireMax.Text
                strTabRecupererElementRecherche(3) = teselectionSMRGroupesDeDestNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionSMRGroupesDeDestNomMax.Text
                strTabRecupererElementRecherche(5) = teselectionSMRGroupesDeDestBanqueMin.Text
                strTabRecupererElementRecherche(6) = teselectionSMRGroupesDeDestBanqueMax.Text

            Case SDD_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: only the group combo Text.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrelEuroPrelGroupesGroupe.Text

            Case SMR_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: only the group combo Text.
                strTabRecupererElementRecherche(0) = cboselectionSMRDREGroupesSelectionnezUnGroupe.Text

            Case SDD_EN_COURS

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Shared five-slot in-progress layout.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrelEncoursCodeDest.Text
                strTabRecupererElementRecherche(1) = cboselectionEuroPrelEncoursGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionEuroPrelEncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionEuroPrelEncoursRemisEtExecutes.Checked

            Case SMR_EN_COURS

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Shared five-slot in-progress layout.
                strTabRecupererElementRecherche(0) = cboselectionSMREncoursCodeDest.Text
                strTabRecupererElementRecherche(1) = cboselectionSMREncoursGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionSMREncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionSMREncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionSMREncoursRemisEtExecutes.Checked

            Case SMR_SUIVI_FLUX

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Slots 0 and 1 come from the recipient and group controls. Slots 2 to 4 come from
                ' the DemandesNonRepondues, DemandesRefusees and DemandesClotureesEtPayees boxes,
                ' so the shape matches the in-progress layout.
                strTabRecupererElementRecherche(0) = SMR_SuiviFlux_PourLeDestinataire.Text
                strTabRecupererElementRecherche(1) = SMR_SuiviFlux_PourLeGroupe.Text
                strTabRecupererElementRecherche(2) = SMR_SuiviFlux_DemandesNonRepondues.Checked
                strTabRecupererElementRecherche(3) = SMR_SuiviFlux_DemandesRefusees.Checked
                strTabRecupererElementRecherche(4) = SMR_SuiviFlux_DemandesClotureesEtPayees.Checked

            Case SMR_INFOS_COMPLEMENTAIRES

                ReDim Preserve strTabRecupererElementRecherche(1)
                ' Slot 0 is the SelectedValue of the information-type combo, not its Text, and
                ' slot 1 is the Boolean of the integrated-files filter.
                ' REL_INFORMATIONS_COMPLEMENTAIRES below uses the same two-slot layout.
                strTabRecupererElementRecherche(0) = cboselectionSMRInfoComplTypeInformations.SelectedValue
                strTabRecupererElementRecherche(1) = ceselectionSMRInfoComplFiltreFichiersIntegres.Checked

            Case SDD_B2B_GROUPE_DEST

                ReDim Preserve strTabRecupererElementRecherche(6)
                ' Seven-slot group layout: group, recipient-code range, name range, bank range.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrel_B2BGroupesDeDestGroupe.Text
                strTabRecupererElementRecherche(1) = teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Text
                strTabRecupererElementRecherche(2) = teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Text
                strTabRecupererElementRecherche(3) = teselectionEuroPrel_B2BGroupesDeDestNomMin.Text
                strTabRecupererElementRecherche(4) = teselectionEuroPrel_B2BGroupesDeDestNomMax.Text
                strTabRecupererElementRecherche(5) = teselectionEuroPrel_B2BGroupesDeDestBanqueMin.Text
                strTabRecupererElementRecherche(6) = teselectionEuroPrel_B2BGroupesDeDestBanqueMax.Text

            Case SDD_B2B_GROUPES

                ReDim Preserve strTabRecupererElementRecherche(0)
                ' One slot: only the group combo Text.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text

            Case SDD_B2B_EN_COURS

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Shared five-slot in-progress layout.
                strTabRecupererElementRecherche(0) = cboselectionEuroPrel_B2BEncoursCodeDest.Text
                strTabRecupererElementRecherche(1) = cboselectionEuroPrel_B2BEncoursGroupe.Text
                strTabRecupererElementRecherche(2) = ceselectionEuroPrel_B2BEncoursEnAttente.Checked
                strTabRecupererElementRecherche(3) = ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Checked
                strTabRecupererElementRecherche(4) = ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Checked

#End Region

#Region " Relevé d'extraits "

            Case REL_RELEVE

                ' Thirteen slots. The helper is called with the account combo's SelectedValue and
                ' the flags True, False before any field is read. Any panel values it sets are
                ' therefore already in place when the Tags and bank boxes below are captured.
                ReDim Preserve strTabRecupererElementRecherche(12)
                RecupererBanqueDuCompteSelectionne(cboselectionReleveExtraitsCompteBancaire.SelectedValue, True, False)
                strTabRecupererElementRecherche(0) = cboselectionReleveExtraitsSociete.Text
                strTabRecupererElementRecherche(1) = cboselectionReleveExtraitsCompteBancaire.Text
                ' Slots 2 and 3 are Tags of layout items, stored as they are.
                strTabRecupererElementRecherche(2) = lciselectionReleveExtraitsRib.Tag
                strTabRecupererElementRecherche(3) = lciselectionReleveExtraitsCompteBancaire.Tag
                ' Same space-joined four-part bank string as the portfolio bank branch, in the
                ' same field order, so empty boxes leave doubled spaces.
                strTabRecupererElementRecherche(4) = teselectionReleveExtraitsCodeBanque.Text & " " & teselectionReleveExtraitsCodeAgence.Text & " " & teselectionReleveExtraitsNumCompte.Text & " " & teselectionReleveExtraitsCleRib.Text
                strTabRecupererElementRecherche(5) = ceselectionReleveExtraitsVisualiser.Checked
                ' Slot 6 is never written in this branch, so it stays Nothing. Slot 7 is the month
                ' combo's SelectedValue only when the month box is checked, and DBNull.Value
                ' otherwise, which lets a reader tell "no month" from a chosen month.
                If ceselectionReleveExtraitsPourLeMois.Checked Then strTabRecupererElementRecherche(7) = cboselectionReleveExtraitsMois.SelectedValue Else strTabRecupererElementRecherche(7) = DBNull.Value
                ' The two date bounds are gated twice: the Du box must be checked, and then each
                ' bound is kept only if its own box is checked. Example: Du checked, min checked
                ' with a date and max unchecked gives slot 8 the min DateTime and slot 9
                ' DBNull.Value. With Du unchecked, both slots get DBNull.Value whatever the inner
                ' boxes say.
                If ceselectionReleveExtraitsDu.Checked Then
                    If ceselectionReleveExtraitsDateMin.Checked = False Then strTabRecupererElementRecherche(8) = DBNull.Value Else strTabRecupererElementRecherche(8) = deselectionReleveExtraitsDateMin.DateTime
                    If ceselectionReleveExtraitsDateMax.Checked = False Then strTabRecupererElementRecherche(9) = DBNull.Value Else strTabRecupererElementRecherche(9) = deselectionReleveExtraitsDateMax.DateTime
                Else
                    strTabRecupererElementRecherche(8) = DBNull.Value
                    strTabRecupererElementRecherche(9) = DBNull.Value
                End If
                ' Slot 10 repeats the account combo's SelectedValue, while slot 1 holds its Text.
                ' Slots 11 and 12 are the Tags of the view box and the company combo.
                strTabRecupererElementRecherche(10) = cboselectionReleveExtraitsCompteBancaire.SelectedValue
                strTabRecupererElementRecherche(11) = ceselectionReleveExtraitsVisualiser.Tag
                strTabRecupererElementRecherche(12) = cboselectionReleveExtraitsSociete.Tag

            Case REL_ECRITURES

                ' Twenty slots. The same helper as in the statement branch is called, but with the
                ' flags False, True, and again before any control is read.
                ReDim Preserve strTabRecupererElementRecherche(19)
                RecupererBanqueDuCompteSelectionne(cboselectionReleveEcrituresCompteBancaire.SelectedValue, False, True)
                strTabRecupererElementRecherche(0) = cboselectionReleveEcrituresSociete.Text
                strTabRecupererElementRecherche(1) = cboselectionReleveEcrituresCompteBancaire.Text
                strTabRecupererElementRecherche(2) = lciselectionReleveEcrituresCompteBancaire.Tag
                strTabRecupererElementRecherche(3) = lciselectionReleveEcrituresSociete.Tag
                strTabRecupererElementRecherche(4) = cboselectionReleveEcrituresCompteBancaire.Tag
                ' Slots 5 to 7 are the Booleans of the boxes for realised, complementary and
                ' forecast entries.
                strTabRecupererElementRecherche(5) = ceselectionReleveEcrituresAfficherEcrituresRealisees.Checked
                strTabRecupererElementRecherche(6) = ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked
                strTabRecupererElementRecherche(7) = ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked
                ' Amount bounds are kept as the editors' Text, not as parsed numbers, so an empty
                ' box is saved as an empty string.
                strTabRecupererElementRecherche(8) = tmsearchReleveEcrituresMontantMin.Text
                strTabRecupererElementRecherche(9) = tmsearchReleveEcrituresMontantMax.Text
                ' Each of the four date bounds in slots 10 to 13 (operation date min/max, then
                ' value date min/max) is independent: it holds its DateTime when its own box is
                ' checked and DBNull.Value otherwise.
                If cesearchReleveEcrituresDateOpeMin.Checked Then strTabRecupererElementRecherche(10) = desearchReleveEcrituresDateOpeMin.DateTime Else strTabRecupererElementRecherche(10) = DBNull.Value
                If cesearchReleveEcrituresDateOpeMax.Checked Then strTabRecupererElementRecherche(11) = desearchReleveEcrituresDateOpeMax.DateTime Else strTabRecupererElementRecherche(11) = DBNull.Value
                If cesearchReleveEcrituresDateValMin.Checked Then strTabRecupererElementRecherche(12) = desearchReleveEcrituresDateValMin.DateTime Else strTabRecupererElementRecherche(12) = DBNull.Value
                If cesearchReleveEcrituresDateValMax.Checked Then strTabRecupererElementRecherche(13) = desearchReleveEcrituresDateValMax.DateTime Else strTabRecupererElementRecherche(13) = DBNull.Value
                ' Slots 14 to 16 hold the piece-number text and the detailed and grouped
                ' operation-type texts. The label/reference/comment text sits separately in the
                ' last slot, 19.
                strTabRecupererElementRecherche(14) = tansearchReleveEcrituresNumPiece.Text
                strTabRecupererElementRecherche(15) = cbosearchReleveEcrituresTypeOpeDetaille.Text
                strTabRecupererElementRecherche(16) = cbosearchReleveEcrituresTypeOpeGroupe.Text
                ' Slot 17 is the account combo's SelectedValue; its Text is in slot 1 and its Tag
                ' in slot 4.
                strTabRecupererElementRecherche(17) = cboselectionReleveEcrituresCompteBancaire.SelectedValue
                strTabRecupererElementRecherche(18) = cboselectionReleveEcrituresSociete.Tag
                strTabRecupererElementRecherche(19) = tansearchReleveEcrituresLibRefCommentaire.Text

            Case REL_INFORMATIONS_COMPLEMENTAIRES

                ReDim Preserve strTabRecupererElementRecherche(1)
                strTabRecupererElementRecherche(0) = cboselectionReleveInfoComplTypeInformations.SelectedValue
                strTabRecupererElementRecherche(1) = ceselectionReleveInfoComplFiltreFichiersIntegres.Checked

            Case REL_TABLEAU_DE_TRESORERIE

                ' Sixteen slots mixing the Text and SelectedValue of the company and account
                ' combos, the bank, currency and period texts, the date range, the three balance
                ' boxes and several Tags.
                ReDim Preserve strTabRecupererElementRecherche(15)
                strTabRecupererElementRecherche(0) = cboselectionReleveTabTresoSociete.Text
                strTabRecupererElementRecherche(1) = cboselectionReleveTabTresoSociete.SelectedValue
                strTabRecupererElementRecherche(2) = cboselectionReleveTabTresoCompteBancaire.Text
                strTabRecupererElementRecherche(3) = cboselectionReleveTabTresoCompteBancaire.SelectedValue
                strTabRecupererElementRecherche(4) = cboselectionReleveTabTresoBanque.Text
                strTabRecupererElementRecherche(5) = cboselectionReleveTabTresoDevise.Text
                strTabRecupererElementRecherche(6) = cboselectionReleveTabTresoPeriode.Text
                ' The start of the range is stored as a DateTime, while the end in slot 8 is the
                ' text box's Text, so the two bounds have different types.
                strTabRecupererElementRecherche(7) = deselectionReleveTabTresoDateDebutMin.DateTime
                strTabRecupererElementRecherche(8) = teselectionReleveTabTresoDateDebutMax.Text
                strTabRecupererElementRecherche(9) = ceselectionReleveTabTresoSoldeValeur.Checked
                strTabRecupererElementRecherche(10) = ceselectionReleveTabTresoSoldeComptable.Checked
                strTabRecupererElementRecherche(11) = ceselectionReleveTabTresoSoldePrevisionnel.Checked
                ' Slot 12 is not read from a control. It copies the module-level flag
                ' blnConsolidationAutorisee as it stands at call time.
                strTabRecupererElementRecherche(12) = blnConsolidationAutorisee
                strTabRecupererElementRecherche(13) = cboselectionReleveTabTresoCompteBancaire.Tag
                strTabRecupererElementRecherche(14) = cboselectionReleveTabTresoDevise.Tag
                strTabRecupererElementRecherche(15) = lueselectionReleveTabTresoGroupeCompte.Tag

            Case REL_TABLEAU_DE_TRESORERIE_DETAILLE

                ReDim Preserve strTabRecupererElementRecherche(12)
                ' Thirteen slots. RenseignerDevise runs before anything is captured, and slot 3
                ' then starts from the module-level strCompteSelectionReleve rather than from a
                ' control.
                RenseignerDevise()
                strTabRecupererElementRecherche(0) = cboselectionReleveTabTresoDetailleSociete.Text
                strTabRecupererElementRecherche(1) = cboselectionReleveTabTresoDetailleSociete.SelectedValue
                strTabRecupererElementRecherche(2) = cboselectionReleveTabTresoDetailleCompteBancaire.Text
                strTabRecupererElementRecherche(3) = strCompteSelectionReleve
                strTabRecupererElementRecherche(4) = cboselectionReleveTabTresoDetailleBanque.Text
                strTabRecupererElementRecherche(5) = cboselectionReleveTabTresoDetaillePeriode.Text
                strTabRecupererElementRecherche(6) = deselectionReleveTabTresoDetailleDateDebutMin.DateTime
                strTabRecupererElementRecherche(7) = teselectionReleveTabTresoDetailleDateDebutMax.Text
                strTabRecupererElementRecherche(8) = ceselectionReleveTabTresoDetailleEcrituresRealisees.Checked
                strTabRecupererElementRecherche(9) = ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Checked
                strTabRecupererElementRecherche(10) = cboselectionReleveTabTresoDetailleCompteBancaire.Tag
                strTabRecupererElementRecherche(11) = cboselectionReleveTabTresoDetailleSociete.Tag
                ' Slot 3 is replaced by the account-group lookup's Tag when its EditValue is set
                ' and is not -1. AndAlso keeps the DirectCast from running on Nothing, and
                ' DirectCast to Integer needs EditValue to be a boxed Integer. Example: EditValue
                ' 7 puts the Tag in slot 3, while -1 or Nothing keeps strCompteSelectionReleve.
                ' This line must follow the first write to slot 3, or that write would undo the
                ' override.
                If Not lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue Is Nothing AndAlso Not DirectCast(lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue, Integer) = -1 Then strTabRecupererElementRecherche(3) = lueselectionReleveTabTresoDetailleGroupeDeCompte.Tag
                ' Slot 12 receives the same Tag unconditionally, so it is filled even when slot 3
                ' kept strCompteSelectionReleve.
                strTabRecupererElementRecherche(12) = lueselectionReleveTabTresoDetailleGroupeDeCompte.Tag

            Case REL_REPONSE_AUX_LCR

                ReDim Preserve strTabRecupererElementRecherche(4)
                ' Five slots: company text, account text, the space-joined bank string in slot 2,
                ' and the account combo's SelectedValue in slot 3.
                strTabRecupererElementRecherche(0) = cboselectionReleveReponseAuxLCRAPayerSociete.Text
                strTabRecupererElementRecherche(1) = cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Text
                strTabRecupererElementRecherche(2) = teselectionReleveReponseAuxLCRAPayerCodeBanque.Text & " " & teselectionReleveReponseAuxLCRAPayerCodeAgence.Text & " " & teselectionReleveReponseAuxLCRAPayerNumCompte.Text & " " & teselectionReleveReponseAuxLCRAPayerCleRib.Text
                strTabRecupererElementRecherche(3) = cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue
                ' Slot 4 stores the inverse of the AfficherLesLCR box: checked gives False,
                ' unchecked gives True.
                If ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Checked Then strTabRecupererElementRecherche(4) = False Else strTabRecupererElementRecherche(4) = True

#End Region

#Region " Communication "

            Case TRANS_OPERATION

                ' Three slots: the server combo's Text and SelectedValue, then a numeric mode code
                ' in slot 2.
                ReDim Preserve strTabRecupererElementRecherche(2)
                strTabRecupererElementRecherche(0) = cboselectionTransmissionOperationsServeur.Text
                strTabRecupererElementRecherche(1) = cboselectionTransmissionOperationsServeur.SelectedValue
                ' The ElseIf chain stores 0 for ToutesOpe, 1 for OperationsRetourUniquement and 2
                ' for OperationsDontLeFichier, taking the first checked box in that order. If none
                ' of the three is checked, slot 2 is not assigned and stays Nothing.
                If ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Checked Then
                    strTabRecupererElementRecherche(2) = 0

                ElseIf ceselectionTransmissionOperationsOperationsRetourUniquement.Checked Then
                    strTabRecupererElementRecherche(2) = 1

                ElseIf ceselectionTransmissionOperationsOperationsDontLeFichier.Checked Then
                    strTabRecupererElementRecherche(2) = 2

                End If

                '********************
                ' Trésorerie 
                '********************
            Case TRESO_RAPPROCHEMENT

                'Pas de sauvegarde si déjà fait auparavant
                If Not strTabRecupererElementRecherche Is Nothing Then
                    If strTabRecupererElementRecherche.Length = 4 Then
                        If TurboDLL.General.TransformeCStr(strTabRecupererElementRecherche(3), False, True) = "RAPPRO" Then
                            Exit Sub
                        End If
                    End If
                End If

                ' Four slots: company, bank, account, and a fixed marker in slot 3.
                ReDim Preserve strTabRecupererElementRecherche(3)
                ' EditValue is converted implicitly to Integer or String. A Nothing EditValue
                ' becomes 0 for the two Integer locals and Nothing for the bank string, and a
                ' value that cannot be converted raises an exception here, before any slot is
                ' written.
                Dim lngLPCpteSelected As Integer = lueSelectionTresorerieRapprochementCompte.EditValue
                Dim strBanqueSelected As String = lueSelectionTresorerieRapprochementBanque.EditValue
                Dim lngLPSocSelected As Integer = lueSelectionTresorerieRapprochementSociete.EditValue

                ' Envoi les valeurs
                strTabRecupererElementRecherche(0) = lngLPSocSelected
                ' Slots 0 to 2 hold company, bank and account, the reverse of the order in which
                ' the locals were read.
                strTabRecupererElementRecherche(1) = strBanqueSelected
                strTabRecupererElementRecherche(2) = lngLPCpteSelected
                ' Slot 3 holds the literal "RAPPRO", the value the length-4 test at the start of
                ' this branch compares against.
                strTabRecupererElementRecherche(3) = "RAPPRO"

#End Region

        End Select

    End Sub

End Module
