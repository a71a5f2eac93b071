' Event handlers that keep the account entry screen consistent. The screen has three account
' blocks: the main bank account, the fees account and the debit account. Each can be typed as
' IBAN, BBAN or, for the debit block, free text. Format radio handlers pass the typed number to
' GeneralTransformerIbanBban with a source and target format code (1 IBAN, 2 BBAN, 0 free), then
' add an asterisk to the label of the format that must be filled. Checkbox handlers enable or
' clear whole blocks, build a default file name and mirror checkbox states into blnVerrueAncNorme
' and blnVerrueNBP. blnActiverEventCboSelectChanged is switched off around programmatic combo
' changes so that the combo selection handlers skip them.
Imports System.Data.SqlClient
Imports ADODB

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    'Attribut privé décrivant si les champs doivent s'activer ou pas au changement de valeur de cboSelectedChanged

    Private Sub radBBANDebiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBBANDebiter.CheckedChanged
        ' CheckedChanged fires both when this button gains and when it loses the check, so the IIf
        ' pair covers both directions. Gaining: the target is 2, and the source is 1 if
        ' radIBANDebiter still reads as checked, otherwise 0. Losing: the source is 2, and the
        ' target is 1 if IBAN is now checked, otherwise 0 for free text.
        GeneralTransformerIbanBban(pnlCompteDebiter, RecupererIbanBbanDebiter(), CInt(IIf(radBBANDebiter.Checked, IIf(radIBANDebiter.Checked, 1, 0), 2)), CInt(IIf(radBBANDebiter.Checked, 2, IIf(radIBANDebiter.Checked, 1, 0))), cboCodePaysDebiter.SelectedValue, "Debiter")
        ' The asterisk marking the required format appears only while Swift is ticked; otherwise
        ' all three labels are reset to plain text.
        If Me.chkSwift.Checked = True Then
            If Me.radIBANDebiter.Checked = True Then
                Me.radIBANDebiter.Text = "IBAN*"
                Me.radBBANDebiter.Text = "BBAN"
                Me.radLibreDebiter.Text = "Libre"
            ElseIf Me.radBBANDebiter.Checked = True Then
                Me.radBBANDebiter.Text = "BBAN*"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre"
            ElseIf Me.radLibreDebiter.Checked = True Then
                Me.radBBANDebiter.Text = "BBAN"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre*"
            End If
        Else
            Me.radBBANDebiter.Text = "BBAN"
            Me.radIBANDebiter.Text = "IBAN"
            Me.radLibreDebiter.Text = "Libre"
        End If
    End Sub

    ''' <summary>
    ''' Moves focus back to the previous segment box. The lowest-numbered boxes of each group
    ''' (txtBban1, txtIban2, txtBbanFrais1, txtIbanFrais2, txtIbanDebiter2, txtBbanDebiter1) are not
    ''' wired, so KeyDown never moves focus out of them.
    ''' </summary>
    Private Sub IbanBban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBban2.KeyDown, txtBban3.KeyDown, txtBban4.KeyDown, txtIban3.KeyDown, txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown, txtIban10.KeyDown, txtBbanFrais4.KeyDown, txtBbanFrais3.KeyDown, txtBbanFrais2.KeyDown, txtIbanFrais10.KeyDown, txtIbanFrais9.KeyDown, txtIbanFrais8.KeyDown, txtIbanFrais7.KeyDown, txtIbanFrais6.KeyDown, txtIbanFrais5.KeyDown, txtIbanFrais4.KeyDown, txtIbanFrais3.KeyDown, txtIbanDebiter10.KeyDown, txtIbanDebiter9.KeyDown, txtIbanDebiter8.KeyDown, txtIbanDebiter7.KeyDown, txtIbanDebiter6.KeyDown, txtIbanDebiter5.KeyDown, txtIbanDebiter4.KeyDown, txtIbanDebiter3.KeyDown, txtBbanDebiter4.KeyDown, txtBbanDebiter3.KeyDown, txtBbanDebiter2.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    ''' <summary>
    ''' Moves focus forward to the next segment box once a key is released, for every segment box of
    ''' the three blocks.
    ''' </summary>
    Private Sub IbanBban_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBban1.KeyUp, txtBban2.KeyUp, txtBban3.KeyUp, txtBban4.KeyUp, txtIban2.KeyUp, txtIban3.KeyUp, txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp, txtIban9.KeyUp, txtIban10.KeyUp, txtBbanFrais4.KeyUp, txtBbanFrais3.KeyUp, txtBbanFrais2.KeyUp, txtBbanFrais1.KeyUp, txtIbanFrais10.KeyUp, txtIbanFrais9.KeyUp, txtIbanFrais8.KeyUp, txtIbanFrais7.KeyUp, txtIbanFrais6.KeyUp, txtIbanFrais5.KeyUp, txtIbanFrais4.KeyUp, txtIbanFrais3.KeyUp, txtIbanFrais2.KeyUp, txtIbanDebiter10.KeyUp, txtIbanDebiter9.KeyUp, txtIbanDebiter8.KeyUp, txtIbanDebiter7.KeyUp, txtIbanDebiter6.KeyUp, txtIbanDebiter5.KeyUp, txtIbanDebiter4.KeyUp, txtIbanDebiter3.KeyUp, txtIbanDebiter2.KeyUp, txtBbanDebiter4.KeyUp, txtBbanDebiter3.KeyUp, txtBbanDebiter2.KeyUp, txtBbanDebiter1.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub radBBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBBAN.CheckedChanged
        ' For the main account only this handler converts, using codes 1 and 2, because its event
        ' fires for both the BBAN→IBAN and IBAN→BBAN switch. radIBAN_CheckedChanged only relabels.
        GeneralTransformerIbanBban(gbxCompteBancaire, RecupererIbanBban(), CInt(IIf(radBBAN.Checked, 1, 2)), CInt(IIf(radBBAN.Checked, 2, 1)), cboCodePaysBanque.SelectedValue, "")
        If Me.radIBAN.Checked = True Then
            Me.radIBAN.Text = "IBAN*"
            Me.radBBAN.Text = "BBAN"
        ElseIf Me.radBBAN.Checked = True Then
            Me.radBBAN.Text = "BBAN*"
            Me.radIBAN.Text = "IBAN"
        End If
    End Sub


    Private Sub radBBANFrais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBBANFrais.CheckedChanged
        ' The fees block takes its country from cboCodePaysBanque, the same combo as the main
        ' account, and passes "Frais" as the suffix.
        GeneralTransformerIbanBban(pnlCompteFrais, RecupererIbanBbanFrais(), CInt(IIf(radBBANFrais.Checked, 1, 2)), CInt(IIf(radBBANFrais.Checked, 2, 1)), cboCodePaysBanque.SelectedValue, "Frais")
        If Me.chkVirInt.Checked = True Then
            If radIBANFrais.Checked = True Then
                ' The fees fields are marked required only once the user has started filling them.
                ' That means a non-empty title, currency, or one of the first IBAN segments (or
                ' any BBAN segment in the branch below). An empty fees block keeps its current
                ' labels.
                If cbosCompteFrais.Text <> "" Or cboDeviseFrais.Text <> "" Or txtIbanFrais2.Text <> "" Or txtIbanFrais3.Text <> "" Then
                    Label12.Text = "Intitulé *"
                    Label11.Text = "Devise *"
                    Me.radIBANFrais.Text = "IBAN*"
                    Me.radBBANFrais.Text = "BBAN"
                End If
            ElseIf radBBANFrais.Checked = True Then
                If cbosCompteFrais.Text <> "" Or cboDeviseFrais.Text <> "" Or txtBbanFrais1.Text <> "" Or txtBbanFrais2.Text <> "" Or txtBbanFrais3.Text <> "" Or txtBbanFrais4.Text <> "" Then
                    Label12.Text = "Intitulé *"
                    Label11.Text = "Devise *"
                    Me.radBBANFrais.Text = "BBAN*"
                    Me.radIBANFrais.Text = "IBAN"
                End If
            End If
        Else
            Label12.Text = "Intitulé"
            Label11.Text = "Devise"
            Me.radIBANFrais.Text = "IBAN"
            Me.radBBANFrais.Text = "BBAN"
        End If
    End Sub


    ''' <summary>
    ''' Same labelling rules as radBBANFrais_CheckedChanged, but without conversion: the BBAN
    ''' handler already converts in both directions.
    ''' </summary>
    Private Sub radIBANFrais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radIBANFrais.CheckedChanged

        If Me.chkVirInt.Checked = True Then
            If radIBANFrais.Checked = True Then
                If cbosCompteFrais.Text <> "" Or cboDeviseFrais.Text <> "" Or txtIbanFrais2.Text <> "" Or txtIbanFrais3.Text <> "" Then
                    Label12.Text = "Intitulé *"
                    Label11.Text = "Devise *"
                    Me.radIBANFrais.Text = "IBAN*"
                    Me.radBBANFrais.Text = "BBAN"
                End If
            ElseIf radBBANFrais.Checked = True Then
                If cbosCompteFrais.Text <> "" Or cboDeviseFrais.Text <> "" Or txtBbanFrais1.Text <> "" Or txtBbanFrais2.Text <> "" Or txtBbanFrais3.Text <> "" Or txtBbanFrais4.Text <> "" Then
                    Label12.Text = "Intitulé *"
                    Label11.Text = "Devise *"
                    Me.radBBANFrais.Text = "BBAN*"
                    Me.radIBANFrais.Text = "IBAN"
                End If
            End If
        Else
            Label12.Text = "Intitulé"
            Label11.Text = "Devise"
            Me.radIBANFrais.Text = "IBAN"
            Me.radBBANFrais.Text = "BBAN"
        End If

    End Sub

    Private Sub chkReleve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReleve.CheckedChanged
        ' The overdraft amount can only be typed while statements are requested.
        If chkReleve.Checked = True Then
            txtMontantDecouvert.Enabled = True
        Else
            txtMontantDecouvert.Enabled = False
        End If
    End Sub

    Private Sub chkVirInt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVirInt.CheckedChanged

        'On active la partie compte à frais lorsque chkVirInt est coché
        'Pour compte devise : les frais sont calculés en euros; donc cboTypeRemise est obligatoire
        If Me.chkVirInt.Checked = True Then

            Me.txtVirInt.Enabled = True
            Me.cboTypeRemise.Enabled = True
            Me.pnlCompteFrais.Enabled = True
            ' Index 0 gives a default remittance type as soon as international transfers are
            ' enabled.
            Me.cboTypeRemise.SelectedIndex = 0
            'Activation du cadre NXBP et Norme 850302 pour le virement international
            Me.chkFluxNxBP.Enabled = True
            Me.chkAncNorme.Enabled = True
            ' blnVerrueNBP follows the NxBP checkbox while it is enabled and is forced to False
            ' below when international transfers are turned off.
            blnVerrueNBP = chkFluxNxBP.Checked
        Else

            'On désactive et on efface les champs de la partie compte à frais
            Me.txtVirInt.Enabled = False
            Me.txtVirInt.ResetText()
            Me.pnlCompteFrais.Enabled = False
            Me.cboTypeRemise.Enabled = False
            Me.cboTypeRemise.SelectedIndex = -1
            'Désactivation du cadre NXBP et Norme 850302 pour le virement international
            Me.cboTypeRemise.SelectedIndex = -1
            ' The first reset runs with the combo handlers active. The repeat runs while
            ' blnActiverEventCboSelectChanged is False, and the flag is restored straight after.
            ' The remaining fees fields are then cleared directly by ViderChampsCompteFrais(True).
            Me.cbosCompteFrais.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosCompteFrais.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cbosCompteFrais.ResetText()
            ViderChampsCompteFrais(True)
            Me.chkFluxNxBP.Enabled = False
            Me.chkAncNorme.Enabled = False
            blnVerrueNBP = False

        End If

        'Si le chkAncNorme a été coché en créant le compte sans SMR ni VirInt,
        'alors il faut le décocher lorsqu'on coche VirInt
        If chkVirInt.Checked = False And chkSwift.Checked = False Then
            blnVerrueAncNorme = False
        Else
            blnVerrueAncNorme = chkAncNorme.Checked
        End If

        ' A default file name is built only when the name is empty, the title is filled, and
        ' international transfer is the only option ticked. The Swift handler covers the
        ' Swift-only case. Example: a 30-character company code plus "_" plus a 20-character title
        ' gives 51 characters, cut to the first 45.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkVirInt.Checked = True And chkSwift.Checked = False Then
            Dim strNomFichier As String = TurboDLL.General.gstrSocieteSelectionne & "_" & txtIntitule.Text
            If strNomFichier.Length > 45 Then
                strNomFichier = strNomFichier.Substring(0, 45)
            End If
            txtNomFichier.Text = strNomFichier
        End If

        ' This block is repeated in chkSwift_CheckedChanged so the BIC and fees IBAN labels are
        ' right whichever checkbox changes last. The fees IBAN asterisk depends also on
        ' gblnSaisieIBANObligatoire.
        If chkVirInt.Checked = True Or chkSwift.Checked = True Then
            If gblnSaisieIBANObligatoire = True Then
                Me.radIBANFrais.Text = "IBAN*"
            End If
            Label2.Text = "Code BIC *"
        Else
            Me.radIBANFrais.Text = "IBAN"
            Label2.Text = "Code BIC"
        End If

        ' The file name is marked required only for international transfers, not for Swift alone.
        If chkVirInt.Checked = True Then
            Label23.Text = "Nom de Fichier *"
        Else
            Label23.Text = "Nom de Fichier"
        End If


    End Sub

    'Evénement lancé au click sur le chkSwift
    Private Sub chkSwift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSwift.CheckedChanged

        'On active la partie compte à débiter lorsque chkSwift est coché
        If Me.chkSwift.Checked = True Then
            Me.txtSwift.Enabled = True
            Me.cboTypeRemiseSwift.Enabled = True
            ' Index 0 preselects the first Swift remittance type when the debit block is enabled.
            Me.cboTypeRemiseSwift.SelectedIndex = 0
            Me.pnlCompteDebiter.Enabled = True
            Me.chkAncNorme2.Enabled = True
        Else
            'On désactive et on efface les champs de la partie compte à débiter
            Me.txtSwift.Enabled = False
            Me.txtSwift.ResetText()
            Me.pnlCompteDebiter.Enabled = False
            Me.cboTypeRemiseSwift.Enabled = False
            Me.cboTypeRemiseSwift.SelectedIndex = -1
            Me.cboTypeRemiseSwift.SelectedIndex = -1
            Me.chkAncNorme2.Enabled = False
            ' Same pattern as the fees combo: one reset with handlers active, a second one with
            ' blnActiverEventCboSelectChanged off, then ViderChampsBanqueDebiter(True) clears the
            ' fields.
            Me.cbosBanqueDebiter.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosBanqueDebiter.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cbosBanqueDebiter.ResetText()
            ViderChampsBanqueDebiter(True)
        End If

        'Si le chkAncNorme a été coché en créant le compte sans ni SMR ni VirInt,
        'alors il faut le décocher lorsqu'on coche VirInt ou Swift
        If chkVirInt.Checked = False And chkSwift.Checked = False Then
            blnVerrueAncNorme = False
        Else
            blnVerrueAncNorme = chkAncNorme.Checked
        End If

        ' Mirror of the file-name rule in chkVirInt_CheckedChanged, taken only when Swift is
        ' ticked alone.
        If txtNomFichier.Text = "" And txtIntitule.Text <> "" And chkSwift.Checked = True And chkVirInt.Checked = False Then
            Dim strNomFichier As String = TurboDLL.General.gstrSocieteSelectionne & "_" & txtIntitule.Text
            If strNomFichier.Length > 45 Then
                strNomFichier = strNomFichier.Substring(0, 45)
            End If
            txtNomFichier.Text = strNomFichier
        End If

        If chkVirInt.Checked = True Or chkSwift.Checked = True Then
            If gblnSaisieIBANObligatoire = True Then
                Me.radIBANFrais.Text = "IBAN*"
            End If
            Label2.Text = "Code BIC *"
        Else
            Me.radIBANFrais.Text = "IBAN"
            Label2.Text = "Code BIC"
        End If

        If chkSwift.Checked = True Then
            Label18.Text = "Banque *"
            Label19.Text = "Pays *"
            ' The asterisk follows the selected debit format. A neither-IBAN-nor-BBAN selection
            ' falls to the else branch and marks Libre, even if no button is checked.
            If radIBANDebiter.Checked = True Then
                radIBANDebiter.Text = "IBAN*"
                radBBANDebiter.Text = "BBAN"
                radLibreDebiter.Text = "Libre"
            ElseIf radBBANDebiter.Checked = True Then
                radBBANDebiter.Text = "BBAN*"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre"
            Else
                radBBANDebiter.Text = "BBAN"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre*"
            End If
            ' When IBAN entry is mandatory globally, the IBAN label gets the asterisk whatever
            ' format is selected, overriding the choice made just above.
            If gblnSaisieIBANObligatoire = True Then
                Me.radIBANDebiter.Text = "IBAN*"
                Me.radBBANDebiter.Text = "BBAN"
                Me.radLibreDebiter.Text = "Libre"
            End If
            Label17.Text = "Code BIC *"
            Label20.Text = "Devise *"
        Else
            Label18.Text = "Banque"
            Label19.Text = "Pays"
            radIBANDebiter.Text = "IBAN"
            radBBANDebiter.Text = "BBAN"
            radLibreDebiter.Text = "Libre"
            Label17.Text = "Code BIC"
            Label20.Text = "Devise"
        End If


    End Sub

    Private Sub txtIntitule_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntitule.Leave
        ' Covers a title typed after international transfer was ticked. Unlike the checkbox
        ' handlers, it tests neither Swift nor a non-empty title, so an empty title yields the
        ' company code followed by "_".
        If txtNomFichier.Text = "" And chkVirInt.Checked = True Then
            Dim strNomFichier As String = TurboDLL.General.gstrSocieteSelectionne & "_" & txtIntitule.Text
            If strNomFichier.Length > 45 Then
                strNomFichier = strNomFichier.Substring(0, 45)
            End If
            txtNomFichier.Text = strNomFichier
        End If
    End Sub


    Private Function RecupererQXBAN() As String
        ' Concatenates the three QXBAN boxes after "QX" with no separators. For example, "K", "B"
        ' and "I" give "QXKBI"; empty boxes simply contribute nothing.
        Return "QX" & txtQXBANCle.Text & txtQXBANBIC.Text & txtQXBANIdentifiantInterneBIC.Text
    End Function

#Region "Verifs concernant la norme de facturation"
    'Evénement lancé lors de la sélection des tabs
    'Remplit les combos Swift lorsque le tab 2 "Virements Internationaux" est sélectionné
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabApplicationsRattachees.TabIndexChanged
        ' The body runs only while the control's TabIndex property equals 1 and
        ' blnRemplirComboTab1 is still True. The flag is cleared at the end, so the combos are
        ' filled at most once per form.
        If Me.TabApplicationsRattachees.TabIndex = 1 AndAlso blnRemplirComboTab1 = True Then

            'On bloque l'event changed des combos
            blnActiverEventCboSelectChanged = False

            'Remplissage des combos
            RemplirComboPaysSwift()
            RemplirComboDeviseSwift()
            RemplirComboBanqueDebiter()
            RemplirComboTypeRemiseSwift()

            'On verifie si le chkAncNorme est actif. Si oui, il faut le cocher.
            'En effet, si chkVirInt a été décochée après que chkAncNorme l'ait été,
            'alors il faut remettre chkAncNorme2 à coché lorsqu'on va coche chkVirInt ou chkSwift
            If blnVerrueAncNorme = False Then
                ' Setting chkAncNorme2 raises its CheckedChanged handler, which copies the value
                ' back to chkAncNorme.
                chkAncNorme2.Checked = False
            Else : chkAncNorme2.Checked = True
            End If

            'On selectionne les comboboxs renvoyés par la stored proc
            'TypeRemise
            If strDonneesSwift(0) <> vbNullString Then
                Me.cboTypeRemiseSwift.SelectedValue = CInt(strDonneesSwift(0))
            Else
                Me.cboTypeRemiseSwift.SelectedIndex = -1
            End If
            'CodeBanqueDebiter
            blnActiverEventCboSelectChanged = False
            If strDonneesSwift(1) <> vbNullString Then
                Me.cbosBanqueDebiter.SelectedValue = strDonneesSwift(1)
                ' The combo's change handler is suppressed here, so the debit bank fields are
                ' filled explicitly from the newly selected index.
                RemplirChampsBanqueDebiter(Me.cbosBanqueDebiter.SelectedIndex)
            End If

            blnActiverEventCboSelectChanged = True

            'On reactive le deroulement de l'event changed des combos
            blnActiverEventCboSelectChanged = True

            'On est dorénavant sur que la fenetre ne va plus remplir les combos du tab 1
            blnRemplirComboTab1 = False
        End If
    End Sub

    'Verifie si chkFluxNxBP est cochée pour vérrouiller le chkVirInt
    Private Sub chkFluxNxBP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFluxNxBP.CheckedChanged
        ' Keeps blnVerrueNBP equal to the checkbox on every user or code change.
        blnVerrueNBP = chkFluxNxBP.Checked
    End Sub

    'Permet la synchronisation entre les deux chkAncNorme
    Private Sub chkAncNorme_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAncNorme.CheckedChanged
        ' The two norm checkboxes set each other. The loop stops after one round because assigning
        ' an unchanged Checked value raises no further CheckedChanged event.
        chkAncNorme2.Checked = chkAncNorme.Checked
        blnVerrueAncNorme = chkAncNorme.Checked
    End Sub

    'Permet la synchronisation entre les deux chkAncNorme
    Private Sub chkAncNorme2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAncNorme2.CheckedChanged
        chkAncNorme.Checked = chkAncNorme2.Checked
        blnVerrueAncNorme = chkAncNorme2.Checked
    End Sub

#End Region
    Private Sub radIBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radIBAN.CheckedChanged
        ' Labels only; the conversion for the main account is done in radBBAN_CheckedChanged, and
        ' unlike the debit block no option checkbox gates the asterisk.
        If Me.radIBAN.Checked = True Then
            Me.radIBAN.Text = "IBAN*"
            Me.radBBAN.Text = "BBAN"
        ElseIf Me.radBBAN.Checked = True Then
            Me.radBBAN.Text = "BBAN*"
            Me.radIBAN.Text = "IBAN"
        End If
    End Sub

    Private Sub radIBANDebiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radIBANDebiter.CheckedChanged
        ' Same labelling as radBBANDebiter_CheckedChanged, without conversion.
        If Me.chkSwift.Checked = True Then
            If Me.radIBANDebiter.Checked = True Then
                Me.radIBANDebiter.Text = "IBAN*"
                Me.radBBANDebiter.Text = "BBAN"
                Me.radLibreDebiter.Text = "Libre"
            ElseIf Me.radBBANDebiter.Checked = True Then
                Me.radBBANDebiter.Text = "BBAN*"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre"
            ElseIf Me.radLibreDebiter.Checked = True Then
                Me.radBBANDebiter.Text = "BBAN"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre*"
            End If
        Else
            Me.radBBANDebiter.Text = "BBAN"
            Me.radIBANDebiter.Text = "IBAN"
            Me.radLibreDebiter.Text = "Libre"
        End If
    End Sub

    'Pour SCT/SDD
    Private Sub ChkSCTSDDSMR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSCT.CheckedChanged, chkSDD.CheckedChanged, chkSMR.CheckedChanged, chkSDD_B2B.CheckedChanged
        ' Any of SCT, SDD, SDD B2B or SMR forces the main account to IBAN. If BBAN was selected,
        ' this unchecks radBBAN, so radBBAN_CheckedChanged converts the typed number to IBAN.
        If Me.ChkSCT.Checked = True Then
            Me.txtSCT.Enabled = True
            Me.radIBAN.Checked = True
        Else
            Me.txtSCT.Enabled = False
        End If

        If Me.chkSDD.Checked = True Then
            Me.txtSDD.Enabled = True
            Me.radIBAN.Checked = True
        Else
            Me.txtSDD.Enabled = False
        End If

        If Me.chkSDD_B2B.Checked = True Then
            Me.txtSDDB2B.Enabled = True
            Me.radIBAN.Checked = True
        Else
            Me.txtSDDB2B.Enabled = False
        End If

        ' The SEPAmail QX identifier and QXBAN panel are usable only with SMR ticked.
        Me.txtSEPAmailICQX.Enabled = chkSMR.Checked
        Me.pnlQXBAN.Enabled = chkSMR.Checked

        If Me.chkSMR.Checked = True Then
            Me.radIBAN.Checked = True
        End If

        ' BBAN becomes selectable again only when all four options are unticked; otherwise IBAN is
        ' re-forced and BBAN locked.
        If Not ChkSCT.Checked AndAlso Not chkSDD.Checked AndAlso Not chkSDD_B2B.Checked AndAlso Not chkSMR.Checked Then
            Me.radBBAN.Enabled = True
        Else
            Me.radIBAN.Checked = True
            Me.radBBAN.Enabled = False
        End If
    End Sub

    'Trigger lancé lorsque l'utilisateur veut créer une nouvelle société afin d'y appliquer ensuite le compte initial ou possiblité qu'il se trompe de fenetre
    Private Sub btnNouvelleSociete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouvelleSociete.Click
        Dim objForm As FormSociete
        Dim blnLectureSeule As Boolean = False
        Dim blnNScentre As Boolean = False

        ' The company form opens modally with write access and this form's TopMost value.
        ' LoadListeSociete(True) reloads the company list only when it closes with OK, and the
        ' form is disposed in every case.
        objForm = New FormSociete(blnLectureSeule, blnNScentre, Me.TopMost)

        objForm.ShowDialog()

        If objForm.DialogResult = DialogResult.OK Then
            LoadListeSociete(True)
        End If
        objForm.Dispose()
    End Sub

    Private Sub radLibreDebiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radLibreDebiter.CheckedChanged
        ' Gaining the check: the target is 0 (free), and the source is 1 if radIBANDebiter still
        ' reads as checked, otherwise 2. Losing it: the source is 0, and the target is 1 for IBAN
        ' or 2 for BBAN.
        GeneralTransformerIbanBban(pnlCompteDebiter, RecupererIbanBbanDebiter(), CInt(IIf(radLibreDebiter.Checked, IIf(radIBANDebiter.Checked, 1, 2), 0)), CInt(IIf(radLibreDebiter.Checked, 0, IIf(radIBANDebiter.Checked, 1, 2))), cboCodePaysDebiter.SelectedValue, "Debiter")
        ' Same asterisk rules as the other debit format handlers, so the labels are correct
        ' whichever of the three buttons raised the event.
        If Me.chkSwift.Checked = True Then
            If Me.radIBANDebiter.Checked = True Then
                Me.radIBANDebiter.Text = "IBAN*"
                Me.radBBANDebiter.Text = "BBAN"
                Me.radLibreDebiter.Text = "Libre"
            ElseIf Me.radBBANDebiter.Checked = True Then
                Me.radBBANDebiter.Text = "BBAN*"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre"
            ElseIf Me.radLibreDebiter.Checked = True Then
                Me.radBBANDebiter.Text = "BBAN"
                Me.radIBANDebiter.Text = "IBAN"
                Me.radLibreDebiter.Text = "Libre*"
            End If
        Else
            Me.radBBANDebiter.Text = "BBAN"
            Me.radIBANDebiter.Text = "IBAN"
            Me.radLibreDebiter.Text = "Libre"
        End If
    End Sub

End Class
