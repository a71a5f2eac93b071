' Keeps the account form in step with its service checkboxes, tab pages and radio buttons. Each
' service handler enables or clears that service's own inputs and recomputes the shared flags
' blnVerrueNBP and blnVerrueAncNorme. It calls UpdateNomFichier when that service is the only one
' ticked and no file name has been typed yet. It then adds or removes the asterisks that mark
' required fields. On the first visit to the international and MT101 tabs, the tab handler fills
' their combos from strDonneesVirInt and strDonneesSwift and restores the mirrored checkboxes from
' those flags. blnActiverEventCboSelectChanged is held False while combos are filled.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Checking selects the first remittance type and pre-fills currency EUR, country FR and the
    ''' fee IBAN country prefix FR. Unchecking empties all of these and disables the two dependent
    ''' checkboxes.
    ''' </summary>
    Private Sub chkVirInt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkVirInt.CheckedChanged
        If chkVirInt.Checked Then
            txtVirInt.Enabled = True
            cboTypeRemise.Enabled = True
            pnlCompteFrais.Enabled = True
            cboTypeRemise.SelectedIndex = 0
            txtDevise.Text = "EUR"
            txtCodePays.Text = "FR"
            ' Only the first fee IBAN box gets the prefix; TabControl1_SelectedPageChanged later
            ' fills boxes 2 to 8 from the stored IBAN and leaves this one alone.
            txtIbanFrais1.Text = "FR"
            chkFluxNxBP2.Enabled = True
            chkAncNorme.Enabled = True
        Else
            txtVirInt.Enabled = False
            txtVirInt.ResetText()
            cboTypeRemise.Enabled = False
            pnlCompteFrais.Enabled = False
            cboTypeRemise.SelectedIndex = -1
            cboTypeRemise.SelectedIndex = -1
            ' The first reset runs with blnActiverEventCboSelectChanged as it stands. The second
            ' is wrapped so the flag is False during it and True again afterwards.
            cbosCompteFrais.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompteFrais.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompteFrais.ResetText()
            ViderChampsCompteFrais(True)
            txtDevise.ResetText()
            txtCodePays.ResetText()
            txtIbanFrais1.ResetText()
            chkFluxNxBP2.Enabled = False
            chkAncNorme.Enabled = False
        End If

        CheckAffichageNumeroCompte(False)

        ' blnVerrueNBP is False when neither chkVirEur nor chkVirInt is ticked, and otherwise
        ' copies chkFluxNxBP. For example, with chkVirInt ticked and chkFluxNxBP ticked it becomes
        ' True, and the tab handler then ticks chkFluxNxBP2.
        If chkVirEur.Checked = False AndAlso chkVirInt.Checked = False Then
            blnVerrueNBP = False
        Else
            blnVerrueNBP = chkFluxNxBP.Checked
        End If

        ' blnVerrueAncNorme is shared with the Swift handler and with both tab branches, which
        ' restore chkAncNorme and chkAncNorme2 from it. It is forced False only when both
        ' chkVirInt and chkSwift are unticked.
        If chkVirInt.Checked = False AndAlso chkSwift.Checked = False Then
            blnVerrueAncNorme = False
        Else
            blnVerrueAncNorme = chkAncNorme.Checked
        End If

        ' The name is generated only when the file name is empty, the title is not, and chkVirInt
        ' is the only ticked box among the eleven services listed. chkSMR is not part of this
        ' test. Non-short-circuit And is used, so every operand is evaluated.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkVirInt.Checked = True And chkReleve.Checked = False And chkVirements.Checked = False And chkPortefeuille.Checked = False And chkPrelevements.Checked = False And chkVirEur.Checked = False And chkSwift.Checked = False And chkSCT.Checked = False And chkSDD.Checked = False And chkSDD_B2B.Checked = False Then
            UpdateNomFichier()
        End If

        ' Nine services make the file name required here. chkSMR is not among them, unlike the
        ' ten-service test in chkSMR_CheckedChanged.
        If chkPrelevements.Checked = True Or chkVirements.Checked = True Or chkPortefeuille.Checked = True Or chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True _
            Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Then
            lblNomFichier.Text = "Nom de fichier *"
        Else
            lblNomFichier.Text = "Nom de fichier"
        End If

        ' The head office field is starred for only five services: prelevements, virements,
        ' portefeuille, VirEur and VirInt.
        If chkPrelevements.Checked = True Or chkVirements.Checked = True Or chkPortefeuille.Checked = True Or chkVirEur.Checked = True Or chkVirInt.Checked = True Then
            lblSiege.Text = "Siège social *"
        Else
            lblSiege.Text = "Siège social"
        End If

        ' Any of seven services, chkSMR included, turns the RIB label into a starred IBAN label
        ' and stars the BIC. Otherwise the RIB label keeps its asterisk and the BIC loses it.
        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True Then
            lblRib.Text = "IBAN (EUR) *"
            Label2.Text = "Code BIC *"
        Else
            lblRib.Text = "RIB (EUR) *"
            Label2.Text = "Code BIC"
        End If
    End Sub

    ''' <summary>
    ''' Checking enables the Swift inputs and the debit-account panel and selects the first
    ''' remittance type. Unchecking also resets the debit bank combo, with the same flag wrapping as
    ''' the fee account combo in chkVirInt_CheckedChanged.
    ''' </summary>
    Private Sub chkSwift_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSwift.CheckedChanged
        If chkSwift.Checked Then
            txtSwift.Enabled = True
            cboTypeRemiseSwift.Enabled = True
            cboTypeRemiseSwift.SelectedIndex = 0
            pnlCompteDebiter.Enabled = True
            chkAncNorme2.Enabled = True
        Else
            txtSwift.Enabled = False
            txtSwift.ResetText()
            pnlCompteDebiter.Enabled = False
            cboTypeRemiseSwift.Enabled = False
            cboTypeRemiseSwift.SelectedIndex = -1
            cboTypeRemiseSwift.SelectedIndex = -1
            chkAncNorme2.Enabled = False
            cbosBanqueDebiter.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosBanqueDebiter.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosBanqueDebiter.ResetText()
            ViderChampsBanqueDebiter(True)
        End If
        ' The empty first branch leaves pnlIban alone when a EUR-type service is ticked. With only
        ' Swift ticked, the IBAN panel is shown and MajIban runs. With neither, the RIB panel is
        ' restored and MajRib runs. lblRib is set again further down in any case.
        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Then
        ElseIf chkSwift.Checked = True Then
            lblRib.Text = TurboDLL.General.Traduire("IBAN") & " (" & strDevise & ")"
            pnlIban.Visible = True
            pnlIban.Enabled = True
            BoutonTooltip1.Visible = False
            MajIban()
        Else
            lblRib.Text = TurboDLL.General.Traduire("RIB") & " (" & strDevise & ")"
            pnlIban.Visible = False
            pnlIban.Enabled = False
            BoutonTooltip1.Visible = True
            MajRib()
        End If

        If chkVirInt.Checked = False AndAlso chkSwift.Checked = False Then
            blnVerrueAncNorme = False
        Else
            blnVerrueAncNorme = chkAncNorme.Checked
        End If

        ' Same file-name rule as the other service handlers, here with chkSwift as the only ticked
        ' service.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkSwift.Checked = True And chkReleve.Checked = False And chkVirements.Checked = False And chkPortefeuille.Checked = False And chkPrelevements.Checked = False And chkVirEur.Checked = False And chkVirInt.Checked = False And chkSCT.Checked = False And chkSDD.Checked = False And chkSDD_B2B.Checked = False Then
            UpdateNomFichier()
        End If

        If chkPrelevements.Checked = True Or chkVirements.Checked = True Or chkPortefeuille.Checked = True Or chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True _
            Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Then
            lblNomFichier.Text = "Nom de fichier *"
        Else
            lblNomFichier.Text = "Nom de fichier"
        End If

        If chkSwift.Checked = True Then
            lblBanque.Text = "Banque *"
        Else
            lblBanque.Text = "Banque"
        End If

        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True Then
            lblRib.Text = "IBAN (EUR) *"
            Label2.Text = "Code BIC *"
        Else
            lblRib.Text = "RIB (EUR) *"
            Label2.Text = "Code BIC"
        End If

        ' While Swift is ticked, the debit bank, country, BIC and currency labels are starred. The
        ' account-kind radio that is checked gets the asterisk. When gblnSaisieIBANObligatoire is
        ' set, the IBAN label is starred first, but the checks below override this whenever any
        ' radio is checked.
        If chkSwift.Checked = True Then
            Label13.Text = "Banque *"
            Label14.Text = "Pays *"
            If General.gblnSaisieIBANObligatoire Then
                radIBANDebiter.Text = "IBAN*"
                radBBANDebiter.Text = "BBAN"
                radLibreDebiter.Text = "Libre"
            End If
            Label12.Text = "Code BIC *"
            Label15.Text = "Devise *"
            If radIBANDebiter.Checked = True Then
                radIBANDebiter.Text = "IBAN*"
                radBBANDebiter.Text = "BBAN"
                radLibreDebiter.Text = "Libre"
            ElseIf radBBANDebiter.Checked = True Then
                radBBANDebiter.Text = "BBAN*"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre"
            ElseIf radLibreDebiter.Checked = True Then
                radLibreDebiter.Text = "Libre*"
                radBBANDebiter.Text = "BBAN"
                radIBANDebiter.Text = "IBAN"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The SCT text box simply follows the checkbox; the rest repeats the shared relabelling.
    ''' </summary>
    Private Sub chkSCT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSCT.CheckedChanged
        If chkSCT.Checked = True Then
            txtSCT.Enabled = True
        Else
            txtSCT.Enabled = False
        End If

        CheckAffichageNumeroCompte(False)

        ' Generation here needs chkSCT to be the only ticked service among those listed.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkSCT.Checked = True And chkSDD.Checked = False And chkSDD_B2B.Checked = False And chkReleve.Checked = False And chkVirements.Checked = False And chkPortefeuille.Checked = False And chkPrelevements.Checked = False And chkVirInt.Checked = False And chkSwift.Checked = False And chkVirEur.Checked = False Then
            UpdateNomFichier()
        End If

        If chkPrelevements.Checked = True Or chkVirements.Checked = True Or chkPortefeuille.Checked = True Or chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True _
            Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Then
            lblNomFichier.Text = "Nom de fichier *"
        Else
            lblNomFichier.Text = "Nom de fichier"
        End If

        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True Then
            lblRib.Text = "IBAN (EUR) *"
            Label2.Text = "Code BIC *"
        Else
            lblRib.Text = "RIB (EUR) *"
            Label2.Text = "Code BIC"
        End If
    End Sub

    Private Sub chkSDD_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSDD.CheckedChanged
        If chkSDD.Checked = True Then
            txtSDD.Enabled = True
            ' btPersonnalisation is shared with chkSDD_B2B_CheckedChanged, so unticking either box
            ' hides it, even while the other stays ticked.
            btPersonnalisation.Visible = True
        Else
            txtSDD.Enabled = False
            btPersonnalisation.Visible = False
        End If

        CheckAffichageNumeroCompte(False)

        ' Unlike the single-service tests in the other handlers, this one needs both chkSDD and
        ' chkSDD_B2B ticked and every other listed service unticked.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkSCT.Checked = False And chkSDD.Checked = True And chkSDD_B2B.Checked = True And chkReleve.Checked = False And chkVirements.Checked = False And chkPortefeuille.Checked = False And chkPrelevements.Checked = False And chkVirInt.Checked = False And chkSwift.Checked = False And chkVirEur.Checked = False Then
            UpdateNomFichier()
        End If

        If chkPrelevements.Checked = True Or chkVirements.Checked = True Or chkPortefeuille.Checked = True Or chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Then
            lblNomFichier.Text = "Nom de fichier *"
        Else
            lblNomFichier.Text = "Nom de fichier"
        End If

        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True Then
            lblRib.Text = "IBAN (EUR) *"
            Label2.Text = "Code BIC *"
        Else
            lblRib.Text = "RIB (EUR) *"
            Label2.Text = "Code BIC"
        End If
    End Sub

    Private Sub chkSDD_B2B_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSDD_B2B.CheckedChanged
        If chkSDD_B2B.Checked = True Then
            txtSDDB2B.Enabled = True
            btPersonnalisation.Visible = True
        Else
            txtSDDB2B.Enabled = False
            btPersonnalisation.Visible = False
        End If
        CheckAffichageNumeroCompte(False)

        ' Same test as in chkSDD_CheckedChanged, so ticking the second of the two boxes is what
        ' usually triggers generation.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkSCT.Checked = False And chkSDD.Checked = True And chkSDD_B2B.Checked = True And chkReleve.Checked = False And chkVirements.Checked = False And chkPortefeuille.Checked = False And chkPrelevements.Checked = False And chkVirInt.Checked = False And chkSwift.Checked = False And chkVirEur.Checked = False Then
            UpdateNomFichier()
        End If

        If chkPrelevements.Checked = True Or chkVirements.Checked = True Or chkPortefeuille.Checked = True Or chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Then
            lblNomFichier.Text = "Nom de fichier *"
        Else
            lblNomFichier.Text = "Nom de fichier"
        End If

        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True Then
            lblRib.Text = "IBAN (EUR) *"
            Label2.Text = "Code BIC *"
        Else
            lblRib.Text = "RIB (EUR) *"
            Label2.Text = "Code BIC"
        End If
    End Sub

    Private Sub chkSMR_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSMR.CheckedChanged

        ' The ICQX box and the QXBAN panel are enabled exactly while chkSMR is ticked.
        txtSEPAmailICQX.Enabled = chkSMR.Checked
        pnlQXBAN.Enabled = chkSMR.Checked
        ' The QXBAN BIC is pre-filled only when SMR is ticked, the main BIC is set and the QXBAN
        ' BIC is still empty. An 8-character BIC is padded with "XXX" to 11 characters, so
        ' "ABCDFRPP" becomes "ABCDFRPPXXX". Any other length is copied unchanged.
        If chkSMR.Checked AndAlso txtCodeBIC.Text <> "" AndAlso txtQXBANBIC.Text = "" Then
            If txtCodeBIC.Text.Length = 8 Then
                txtQXBANBIC.Text = txtCodeBIC.Text & "XXX"
            Else
                txtQXBANBIC.Text = txtCodeBIC.Text
            End If
        End If
        CheckAffichageNumeroCompte(False)

        ' This is the only handler whose generation test also requires chkSMR to be ticked.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkSCT.Checked = False And chkSDD.Checked = False And chkSDD_B2B.Checked = False And chkReleve.Checked = False And chkVirements.Checked = False And chkPortefeuille.Checked = False And chkPrelevements.Checked = False And chkVirInt.Checked = False And chkSwift.Checked = False And chkVirEur.Checked = False And chkSMR.Checked = True Then
            UpdateNomFichier()
        End If

        ' The file-name test here counts ten services, chkSMR included.
        If chkPrelevements.Checked = True Or chkVirements.Checked = True Or chkPortefeuille.Checked = True Or chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True Then
            lblNomFichier.Text = "Nom de fichier *"
        Else
            lblNomFichier.Text = "Nom de fichier"
        End If

        If chkVirEur.Checked = True Or chkVirInt.Checked = True Or chkSwift.Checked = True Or chkSCT.Checked = True Or chkSDD.Checked = True Or chkSDD_B2B.Checked = True Or chkSMR.Checked = True Then
            lblRib.Text = "IBAN (EUR) *"
            Label2.Text = "Code BIC *"
        Else
            lblRib.Text = "RIB (EUR) *"
            Label2.Text = "Code BIC"
        End If
    End Sub

    Private Sub txtIntitule_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtIntitule.Leave

    End Sub

    ''' <summary>
    ''' Every change to the title, including each keystroke, calls UpdateNomFichier.
    ''' </summary>
    Private Sub txtIntitule_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtIntitule.TextChanged
        UpdateNomFichier()
    End Sub

    ''' <summary>
    ''' The parts are joined with no separator and no length check. A key "12", a BIC "ABCDFRPPXXX"
    ''' and an internal id "001" give "QX12ABCDFRPPXXX001".
    ''' </summary>
    Private Function RecupererQXBAN() As String
        Return "QX" & txtQXBANCle.Text & txtQXBANBIC.Text & txtQXBANIdentifiantInterneBIC.Text
    End Function

    Private Sub LookUpEditSociete_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LookUpEditSociete.EditValueChanged
        ' Any file name already typed is overwritten by company and agency joined with "_", with
        ' spaces replaced. "Ma Societe" and "Paris Nord" give "Ma_Societe_Paris_Nord". The company
        ' text is also kept as the default company.
        txtNomFichier.Text = (LookUpEditSociete.Text & "_" & txtAgence.Text).Replace(" ", "_")
        _strSocParDefaut = LookUpEditSociete.Text
    End Sub

    Private Sub TabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControl1.SelectedPageChanged
        If TabControl1.SelectedTabPage Is TabPageDomestique Then
        ElseIf TabControl1.SelectedTabPage Is TabPageInternational Then
            ' This branch runs only while blnRemplirComboTab1 is True. It clears the flag at the
            ' end, so later visits to the tab keep what the user changed.
            If blnRemplirComboTab1 Then
                blnActiverEventCboSelectChanged = False
                RemplirComboTypeRemise()
                RemplirComboComptesFrais()
                ' In VB, comparing a String with <> Nothing treats Nothing as "", so both null and
                ' empty skip the selection. A non-numeric value would make CInt throw.
                If strDonneesVirInt(0) <> Nothing Then
                    cboTypeRemise.SelectedValue = CInt(strDonneesVirInt(0))
                Else
                    cboTypeRemise.SelectedIndex = -1
                End If

                ' Setting chkAncNorme raises its handler when the value changes, which also aligns
                ' chkAncNorme2 and rewrites blnVerrueAncNorme with the same value.
                If blnVerrueAncNorme = False Then
                    chkAncNorme.Checked = False
                Else
                    chkAncNorme.Checked = True
                End If

                ' IsNot Nothing is used here, so an empty string is still passed to SelectedValue,
                ' unlike the test on element 0.
                If strDonneesVirInt(1) IsNot Nothing Then
                    cbosCompteFrais.SelectedValue = strDonneesVirInt(1)
                    ' The stored fee IBAN is cut into the seven boxes after its first two
                    ' characters, in groups of 2, 4, 4, 4, 4, 4 and 3; a shorter one fills none of
                    ' them. The first box keeps the country prefix
                    ' already in txtIbanFrais1.
                    If strDonneesVirInt(2) IsNot Nothing AndAlso strDonneesVirInt(2).Length >= 27 Then
                        ' A French IBAN is 27 characters long, so this split covers the whole
                        ' stored value.
                        txtIbanFrais2.Text = strDonneesVirInt(2).Substring(2, 2)
                        txtIbanFrais3.Text = strDonneesVirInt(2).Substring(4, 4)
                        txtIbanFrais4.Text = strDonneesVirInt(2).Substring(8, 4)
                        txtIbanFrais5.Text = strDonneesVirInt(2).Substring(12, 4)
                        txtIbanFrais6.Text = strDonneesVirInt(2).Substring(16, 4)
                        txtIbanFrais7.Text = strDonneesVirInt(2).Substring(20, 4)
                        txtIbanFrais8.Text = strDonneesVirInt(2).Substring(24, 3)
                    End If
                Else
                    cbosCompteFrais.SelectedIndex = -1
                End If

                ' chkFluxNxBP2 is ticked only when the main flux box and blnVerrueNBP agree on
                ' True. Its handler then copies the value back to chkFluxNxBP and the flag.
                If chkFluxNxBP.Checked AndAlso blnVerrueNBP Then
                    chkFluxNxBP2.Checked = True
                Else
                    chkFluxNxBP2.Checked = False
                End If

                ' Slots 24 to 26 of donnees receive the remittance type, the fee account text and
                ' the eight IBAN boxes joined together, as they stand right after loading.
                donnees(24) = cboTypeRemise.SelectedValue
                donnees(25) = cbosCompteFrais.Text
                Dim stTemp As String = txtIbanFrais1.Text & txtIbanFrais2.Text & txtIbanFrais3.Text & txtIbanFrais4.Text & txtIbanFrais5.Text & txtIbanFrais6.Text & txtIbanFrais7.Text & txtIbanFrais8.Text
                donnees(26) = stTemp
                ' The flag comes back on only after all programmatic selections on this tab are
                ' done.
                blnActiverEventCboSelectChanged = True
                blnRemplirComboTab1 = False
                cbosCompteFrais.Enabled = True
                cbosCompteFrais.Refresh()
                cbosCompteFrais.Enabled = False
                cbosCompteFrais.Refresh()
                cbosCompteFrais.Enabled = True
            End If
        ElseIf TabControl1.SelectedTabPage Is TabPageMT101 Then
            ' The MT101 tab is filled once, the same way, guarded by blnRemplirComboTab2.
            ' Countries, currencies and debit banks are loaded before the remittance types.
            If blnRemplirComboTab2 Then
                blnActiverEventCboSelectChanged = False
                RemplirComboPays()
                RemplirComboDevise()
                RemplirComboBanqueDebiter()
                RemplirComboTypeRemiseSwift()
                ' Same Nothing/empty rule as the international branch. A non-numeric stored value
                ' would make CInt throw.
                If strDonneesSwift(0) <> Nothing Then
                    cboTypeRemiseSwift.SelectedValue = CInt(strDonneesSwift(0))
                Else
                    cboTypeRemiseSwift.SelectedIndex = -1
                End If

                If blnVerrueAncNorme = False Then
                    chkAncNorme2.Checked = False
                Else
                    chkAncNorme2.Checked = True
                End If

                ' The flag is held False while the stored debit bank is selected and
                ' RemplirChampsBanqueDebiter is fed its index. If no bank is stored, the combo
                ' keeps whatever the fill left.
                blnActiverEventCboSelectChanged = False
                If strDonneesSwift(1) <> Nothing Then
                    cbosBanqueDebiter.SelectedValue = strDonneesSwift(1)
                    RemplirChampsBanqueDebiter(cbosBanqueDebiter.SelectedIndex)
                End If
                blnActiverEventCboSelectChanged = True


                blnActiverEventCboSelectChanged = True
                blnRemplirComboTab2 = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' This checkbox and chkFluxNxBP2 mirror each other, and both handlers write the new value into
    ''' blnVerrueNBP.
    ''' </summary>
    Private Sub chkFluxNxBP_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFluxNxBP.CheckedChanged
        chkFluxNxBP2.Checked = chkFluxNxBP.Checked
        blnVerrueNBP = chkFluxNxBP.Checked
    End Sub

    Private Sub chkFluxNxBP2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFluxNxBP2.CheckedChanged
        chkFluxNxBP.Checked = chkFluxNxBP2.Checked
        blnVerrueNBP = chkFluxNxBP2.Checked
    End Sub

    ''' <summary>
    ''' chkAncNorme and chkAncNorme2 mirror each other the same way, and both write
    ''' blnVerrueAncNorme.
    ''' </summary>
    Private Sub chkAncNorme_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAncNorme.CheckedChanged
        chkAncNorme2.Checked = chkAncNorme.Checked
        blnVerrueAncNorme = chkAncNorme.Checked
    End Sub

    Private Sub chkAncNorme2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAncNorme2.CheckedChanged
        chkAncNorme.Checked = chkAncNorme2.Checked
        blnVerrueAncNorme = chkAncNorme2.Checked
    End Sub

    ''' <summary>
    ''' The date picker is shown only while chkAcc is ticked, and its label is enabled with it.
    ''' </summary>
    Private Sub chkAcc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAcc.CheckedChanged
        If chkAcc.Checked = False Then
            dtpDateAcc.Visible = False
            lblDateAcc.Enabled = False
        Else
            dtpDateAcc.Visible = True
            lblDateAcc.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The date picker's Enabled follows chkAcc's Enabled. Its label is enabled only when chkAcc is
    ''' both enabled and ticked.
    ''' </summary>
    Private Sub chkAcc_enabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAcc.EnabledChanged
        If chkAcc.Enabled = False Then
            dtpDateAcc.Enabled = False
            lblDateAcc.Enabled = False
        Else
            dtpDateAcc.Enabled = True
            If chkAcc.Checked = False Then
                lblDateAcc.Enabled = False
            Else
                lblDateAcc.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' FormSociete is opened modally with both flags False and this form's TopMost. The company
    ''' list is reloaded only when it returns OK. A form shown with ShowDialog is not disposed on
    ''' close, hence the explicit Dispose.
    ''' </summary>
    Private Sub btnNouvelleSociete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNouvelleSociete.Click
        Dim newFormSociete As FormSociete
        Dim bln As Boolean = False
        Dim blnMasterESS As Boolean = False
        newFormSociete = New FormSociete(bln, blnMasterESS, TopMost)


        newFormSociete.ShowDialog()

        If newFormSociete.DialogResult = Windows.Forms.DialogResult.OK Then
            LoadListeSociete(True)
        End If
        newFormSociete.Dispose()
    End Sub

    ''' <summary>
    ''' The asterisk goes to the checked radio only while chkSwift is ticked; otherwise all three
    ''' labels are plain.
    ''' </summary>
    Private Sub radIBANDebiter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radIBANDebiter.CheckedChanged
        If chkSwift.Checked = True Then
            If radIBANDebiter.Checked Then
                radIBANDebiter.Text = "IBAN*"
                radBBANDebiter.Text = "BBAN"
                radLibreDebiter.Text = "Libre"
            ElseIf radBBANDebiter.Checked Then
                radBBANDebiter.Text = "BBAN*"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre"
            Else
                radBBANDebiter.Text = "BBAN"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre*"
            End If
        Else
            radBBANDebiter.Text = "BBAN"
            radIBANDebiter.Text = "IBAN"
            radLibreDebiter.Text = "Libre"
        End If
    End Sub


    ''' <summary>
    ''' In a radio group this event fires both when Libre gains and when it loses the check, so
    ''' conversion runs on any switch to or from Libre, and only while
    ''' blnActiverEventCboSelectChanged is True. IIf evaluates both arms, giving 0 and 1 with the
    ''' country for IBAN, 1 and 0 with "VIDE" for BBAN, and 0 and 0 with "VIDE" for Libre.
    ''' </summary>
    Private Sub radLibreDebiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radLibreDebiter.CheckedChanged
        If blnActiverEventCboSelectChanged Then
            If radIBANDebiter.Checked Then
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(radBBANDebiter.Checked, 1, 0)), CInt(IIf(radBBANDebiter.Checked, 0, 1)), cboCodePaysDebiter.SelectedValue, "Debiter")
            ElseIf radBBANDebiter.Checked Then
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(radBBANDebiter.Checked, 1, 0)), CInt(IIf(radBBANDebiter.Checked, 0, 1)), "VIDE", "Debiter")
            ElseIf radLibreDebiter.Checked Then
                General.GeneralTransformerIbanBban(Me.pnlCompteDebiter, RecupererIbanBbanDebiter, CInt(IIf(radLibreDebiter.Checked, 0, 0)), CInt(IIf(radLibreDebiter.Checked, 0, 0)), "VIDE", "Debiter")
            End If

        End If
        ' After the conversion, the same starring rule as radIBANDebiter_CheckedChanged is
        ' applied.
        If chkSwift.Checked = True Then
            If radIBANDebiter.Checked Then
                radIBANDebiter.Text = "IBAN*"
                radBBANDebiter.Text = "BBAN"
                radLibreDebiter.Text = "Libre"
            ElseIf radBBANDebiter.Checked Then
                radBBANDebiter.Text = "BBAN*"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre"
            Else
                radBBANDebiter.Text = "BBAN"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre*"
            End If
        Else
            radBBANDebiter.Text = "BBAN"
            radIBANDebiter.Text = "IBAN"
            radLibreDebiter.Text = "Libre"
        End If


    End Sub
End Class
