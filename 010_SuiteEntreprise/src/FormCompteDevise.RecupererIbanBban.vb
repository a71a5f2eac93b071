' Builds the account identifier strings for the form's three account sections (main, fees and
' debit) and copies the form's field values into the shared donnees array. Each Recuperer function
' reads from whichever of its three panels is enabled: full IBAN, known BBAN or unknown BBAN. If
' several panels are enabled, the last check wins. If none is enabled, the function returns an
' empty string. SauvegarderDonnees calls all three functions and trims their results. It then
' either rebuilds donnees completely or rewrites only the fee-account slots 11 to 14.
Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes privées"

    Private Function RecupererIbanBban() As String
        Dim strIban As String = ""
        'IBAN
        If pnlIban.Enabled Then
            ' Only the first two IBAN boxes are padded with spaces up to their MaxLength, so the
            ' later segments keep fixed positions. For example, with MaxLength 4, "FR7" becomes
            ' "FR7 " before box 2's text is added. Boxes 3 to 10 are appended exactly as typed.
            strIban = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & Space(txtIban2.Properties.MaxLength - txtIban2.Text.Length) _
            & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
        End If

        'BBAN Connu
        If pnlBbanConnu.Enabled Then
            ' This replaces any IBAN built above, so the known-BBAN panel takes priority when both
            ' panels are enabled.
            strIban = txtBban1.Text & txtBban2.Text & txtBban3.Text & txtBban4.Text
        End If

        'BBAN Inconnu
        If pnlBbanInconnu.Enabled Then
            ' This single free-form box overrides both earlier branches whenever its panel is
            ' enabled.
            strIban = txtBban0.Text
        End If

        Return strIban
    End Function

    ''' <summary>
    ''' Uses the same panel priority and padding rules as RecupererIbanBban, applied to the
    ''' fee-account controls.
    ''' </summary>
    Private Function RecupererIbanBbanFrais() As String
        Dim strIban As String = ""
        'IBAN
        If pnlIbanFrais.Enabled Then
            strIban = txtIbanFrais1.Text & Space(txtIbanFrais1.Properties.MaxLength - txtIbanFrais1.Text.Length) & txtIbanFrais2.Text & Space(txtIbanFrais2.Properties.MaxLength - txtIbanFrais2.Text.Length) _
            & txtIbanFrais3.Text & txtIbanFrais4.Text & txtIbanFrais5.Text & txtIbanFrais6.Text & txtIbanFrais7.Text & txtIbanFrais8.Text & txtIbanFrais9.Text & txtIbanFrais10.Text
        End If

        'BBAN Connu
        If pnlBbanConnuFrais.Enabled Then
            strIban = txtBbanFrais1.Text & txtBbanFrais2.Text & txtBbanFrais3.Text & txtBbanFrais4.Text
        End If

        'BBAN Inconnu
        If pnlBbanInconnuFrais.Enabled Then
            strIban = txtBbanFrais0.Text
        End If

        Return strIban
    End Function

    ''' <summary>
    ''' Uses the same panel priority and padding rules again, applied to the debit-account controls.
    ''' </summary>
    Private Function RecupererIbanBbanDebiter() As String
        Dim strIban As String = ""
        'IBAN
        If pnlIbanDebiter.Enabled Then
            strIban = txtIbanDebiter1.Text & Space(txtIbanDebiter1.Properties.MaxLength - txtIbanDebiter1.Text.Length) & txtIbanDebiter2.Text & Space(txtIbanDebiter2.Properties.MaxLength - txtIbanDebiter2.Text.Length) _
            & txtIbanDebiter3.Text & txtIbanDebiter4.Text & txtIbanDebiter5.Text & txtIbanDebiter6.Text & txtIbanDebiter7.Text & txtIbanDebiter8.Text & txtIbanDebiter9.Text & txtIbanDebiter10.Text
        End If

        'BBAN Connu
        If pnlBbanConnuDebiter.Enabled Then
            strIban = txtBbanDebiter1.Text & txtBbanDebiter2.Text & txtBbanDebiter3.Text & txtBbanDebiter4.Text
        End If

        'BBAN Inconnu
        If pnlBbanInconnuDebiter.Enabled Then
            strIban = txtBbanDebiter0.Text
        End If

        Return strIban
    End Function

    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False)
        ' Trim removes the padding left at the end when boxes 3 to 10 are empty. Padding between
        ' box 2 and later boxes is kept.
        Dim strIban As String = RecupererIbanBban.Trim
        Dim strIbanFrais As String = RecupererIbanBbanFrais.Trim
        Dim strIbanDebiter As String = RecupererIbanBbanDebiter.Trim

        ' With blnCompte True, only indices 11 to 14 are written, so an earlier call with False
        ' must already have built donnees.
        If blnCompte Then 'Compte Frais
            donnees(11) = cbosCompteFrais.Text
            donnees(12) = cboDeviseFrais.SelectedValue
            donnees(13) = radBBANFrais.Checked
            donnees(14) = strIbanFrais
        Else
            ' Array positions are what readers of donnees depend on. Indices 11 to 14 must stay
            ' the fee-account fields to match the branch above. Boolean and SelectedValue items
            ' are stored in their string form.
            donnees = New String() {txtIntitule.Text, cbosBanque.Text, cboCodePaysBanque.SelectedValue, _
                                      txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, txtBIC.Text, txtnumFax.Text, _
                                      cboDevise.SelectedValue, radBBAN.Checked, strIban, _
                                    cbosCompteFrais.Text, cboDeviseFrais.SelectedValue, radBBANFrais.Checked, strIbanFrais, _
                                    chkVirInt.Checked, txtVirInt.Text, _
                                    cboTypeRemise.SelectedValue, _
                                    blnVerrueNBP, blnVerrueAncNorme, chkReleve.Checked, _
                                    txtMontantDecouvert.getMontant, txtNomFichier.Text, chkSwift.Checked, txtSwift.Text, _
                                    cboTypeRemiseSwift.SelectedValue, cbosBanqueDebiter.Text, txtBICDebiter.Text, cboCodePaysDebiter.SelectedValue, cboDeviseDebiter.SelectedValue, strIbanDebiter, _
                                    ChkSCT.Checked, txtSCT.Text, chkSDD.Checked, txtSDD.Text, chkSMR.Checked, txtSEPAmailICQX.Text, chkSDD_B2B.Checked, txtSDDB2B.Text}
        End If
    End Sub

#End Region

End Class
