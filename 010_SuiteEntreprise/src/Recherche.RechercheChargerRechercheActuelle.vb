' Restores a saved search onto the treasury reconciliation screen, and passes month changes on to
' the SMR flow-tracking filter. RechercheChargerRechercheActuelle uses gstrNoeudSelectionne to
' choose the screen and reads the saved values from strTabRecupererElementRecherche. It puts them
' into the three reconciliation lookups, then calls UpdateFiltreRapprochement once. blnLoading is
' raised around those assignments, and the month handler checks blnActiverEvenementsRecherche, so
' both flags are state shared with the rest of the Recherche module. The two VisibleChanged
' handlers are wired to many layout controls but contain no statements.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module Recherche

    Private Sub LayoutControlSearch_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lcSearchPortEnAttente.VisibleChanged, _
        lcsearchPortClients.VisibleChanged, _
        lcsearchVirementEnAttente.VisibleChanged, _
        lcsearchVirementBeneficiaires.VisibleChanged, _
        lcsearchPrelEnAttente.VisibleChanged, _
        lcsearchPrelDestinataires.VisibleChanged, _
        lcsearchVirEuroEnAttente.VisibleChanged, _
        lcsearchVirEuroBeneficiaires.VisibleChanged, _
        lcsearchEuroVirEnAttente.VisibleChanged, _
        lcsearchEuroVirBeneficiaires.VisibleChanged, _
        lcselectionEuroPrelEnAttente.VisibleChanged, _
        lcsearchEuroPrelDestinataires.VisibleChanged, _
        lcsearchVirIntEnAttente.VisibleChanged, _
        lcsearchVirIntBeneficiaires.VisibleChanged, _
        lcsearchMT101EnAttente.VisibleChanged, _
        lcsearchMT101Beneficiaires.VisibleChanged, _
        lcsearchReleveEcritures.VisibleChanged

    End Sub

    Private Sub LayoutControlSelection_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lcSelectionPortClientsConsulterLeRapport.VisibleChanged, _
        lcselectionPortGestionRisqueClient.VisibleChanged, _
        lcselectionPortEncours.VisibleChanged, _
        lcselectionVirementGroupeDeBenef.VisibleChanged, _
        lcselectionVirementVirGroupes.VisibleChanged, _
        lcselectionVirementEncours.VisibleChanged, _
        lcselectionPrelGroupeDeDest.VisibleChanged, _
        lcselectionPrelGenerationAuto.VisibleChanged, _
        lcselectionPrelPrelGroupes.VisibleChanged, _
        lcselectionPrelEncours.VisibleChanged, _
        lcselectionVirEuroGroupeDeBenef.VisibleChanged, _
        lcselectionVirEuroVirGroupes.VisibleChanged, _
        lcselectionVirEuroEncours.VisibleChanged, _
        lcselectionEuroVirGroupesDeBenef.VisibleChanged, _
        lcselectionEuroVirEuroVirGroupes.VisibleChanged, _
        lcselectionEuroVirEncours.VisibleChanged, _
        lcselectionEuroPrelGroupesDeDest.VisibleChanged, _
        lcselectionEuroPrelGenerationAuto.VisibleChanged, _
        pcselectionEuroPrelEuroPrelGroupes.VisibleChanged, _
        lcselectionEuroPrelEncours.VisibleChanged, _
        lcselectionVirIntGroupeDeBenef.VisibleChanged, _
        lcselectionVirIntVirGroupes.VisibleChanged, _
        lcselectionVirIntEncours.VisibleChanged, _
        lcselectionMt101GroupesDeBenef.VisibleChanged, _
        lcselectionMT101Mt101Groupes.VisibleChanged, _
        lcselectionMT101Encours.VisibleChanged, _
        lcselectionTransmissionOperations.VisibleChanged, _
        lcselectionReleveExtraits.VisibleChanged, _
        lcselectionReleveEcritures.VisibleChanged, _
        lcselectionReleveTabTreso.VisibleChanged, _
        lcselectionReleveTabTresoDetaille.VisibleChanged, _
        lcselectionReleveInfoCompl.VisibleChanged, _
        lcselectionReleveReponseAuxLCRAPayer.VisibleChanged


    End Sub

    Public Sub RechercheChargerRechercheActuelle()
        ' Only the treasury reconciliation node restores anything; for any other selected node the
        ' method returns without changing the screen.
        Select Case gstrNoeudSelectionne
            Case ModuleTresorerie.TRESO_RAPPROCHEMENT

                Try
                    ' The saved values must be exactly four entries: company, bank and account,
                    ' plus a marker at index 3. A Nothing array, or one of any other length, is
                    ' ignored.
                    If strTabRecupererElementRecherche IsNot Nothing AndAlso strTabRecupererElementRecherche.Length = 4 Then


                        ' The saved values are applied only when the marker at index 3 equals
                        ' "RAPPRO". An array with a different marker leaves the lookups untouched.
                        If TransformeCStr(strTabRecupererElementRecherche(3), False, True) = "RAPPRO" Then

                            ' blnLoading stays True while company, bank and account are assigned.
                            ' It is cleared before the single UpdateFiltreRapprochement call, so
                            ' the filter is rebuilt once, after all three values are in place.
                            blnLoading = True
                            lueSelectionTresorerieRapprochementSociete.EditValue = TransformeCInt(strTabRecupererElementRecherche(0), 0)
                            lueSelectionTresorerieRapprochementBanque.EditValue = TransformeCStr(strTabRecupererElementRecherche(1), False, True)
                            lueSelectionTresorerieRapprochementCompte.EditValue = TransformeCInt(strTabRecupererElementRecherche(2), 0)
                            blnLoading = False

                            UpdateFiltreRapprochement()

                        End If
                    End If
                Catch ex As Exception
                    ' Any failure while reading or applying the saved values is logged with its
                    ' message and stack trace and is not rethrown, so the caller carries on.
                    AddErreurSev2ToLog("Erreur lors du chargement des éléments sauvegardés dans le rappro : " & ex.Message & ex.StackTrace)
                End Try


        End Select
    End Sub

    Private Sub SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.SelectedValueChanged
        ' Month changes are ignored while blnActiverEvenementsRecherche is False; otherwise the
        ' SMR flow filter is rebuilt, with True passed.
        If blnActiverEvenementsRecherche Then
            UpdateFiltreSMRSuiviFlux(True)
        End If
    End Sub
End Module
