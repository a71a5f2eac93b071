' Reads and checks the international transfer form. RecupererIbanBban builds the account number
' from whichever IBAN or BBAN panel is active. SauvegarderDonnees copies the form fields into the
' donnees array, either in full or only the account and bank slots. TestValidationChamps checks
' the fields in a fixed order. Both of these call RecupererIbanBban, so its string becomes slot 10
' and feeds the IBAN length, key and country checks. TestValidationChamps returns 0 when every
' rule passes; otherwise it returns the message code of the first failing rule, usually after
' moving focus to the offending control.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.BaseDeDonnees
Imports ClassImpression
Imports System.Data.OleDb
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class FormVirementInternational

    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procédure spécifique virement international"
    ''' <summary>
    ''' Returns the raw account number. When several sub-panels are enabled, the last matching block
    ''' wins, so BBAN inconnu overrides BBAN connu, which overrides IBAN.
    ''' </summary>
    Private Function RecupererIbanBban() As String
        Dim strIbanBban As String = ""

        Dim blnSauvegardeEtat As Boolean
        blnSauvegardeEtat = False
        ' For a restricted profile (profile management on, client management forbidden, not
        ' administrator), pnlIbanBban is briefly enabled. A WinForms child reports Enabled = False
        ' while its container is disabled, so without this the sub-panel tests below would all
        ' fail and an empty string would come back.
        If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso
           TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso
           Not General.gblnProfilEnCoursAdministrateur Then
            blnSauvegardeEtat = pnlIbanBban.Enabled
            pnlIbanBban.Enabled = True
        End If

        If (pnlIban.Enabled) Then
            ' Boxes 1 and 2 are right-padded with spaces to their MaxLength so later boxes keep
            ' fixed positions. For example, "AB" in a box with MaxLength 4 contributes "AB  ".
            ' Boxes 3 to 10 are appended as typed.
            strIbanBban = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & Space(txtIban2.Properties.MaxLength - txtIban2.Text.Length) & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
        End If

        If (pnlBbanConnu.Enabled) Then
            strIbanBban = txtBban1.Text & txtBban2.Text & txtBban3.Text & txtBban4.Text
        End If

        If (pnlBbanInconnu.Enabled) Then
            strIbanBban = txtBban0.Text
        End If

        If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso
           TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso
           Not General.gblnProfilEnCoursAdministrateur Then
            ' The condition is re-evaluated so the panel is restored only in the case where it was
            ' forced on above.
            pnlIbanBban.Enabled = blnSauvegardeEtat
        End If

        Return strIbanBban
    End Function

    ''' <summary>
    ''' With blnCompte, slots 8 and 9 are written and the bank slots follow. With blnBanque alone,
    ''' only slots 10 to 16 are written. In both cases the method exits early, so donnees must
    ''' already hold at least 17 elements, for example from an earlier full save.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional blnCompte As Boolean = False, Optional blnBanque As Boolean = False)
        Dim strIbanBban As String = RecupererIbanBban().Trim()

        If (blnCompte) Then
            donnees(8) = cbosCompte.Text
            donnees(9) = radBBAN.Checked
            ' A change of account always implies refreshing the bank slots, so blnBanque is forced
            ' on.
            blnBanque = True
        End If

        If (blnBanque) Then
            donnees(10) = strIbanBban
            donnees(11) = cbosBanque.Text
            donnees(12) = cboCodePaysBanque.SelectedValue
            donnees(13) = txtAdresseBanque1.Text
            donnees(14) = txtAdresseBanque2.Text
            donnees(15) = txtAdresseBanque3.Text
            donnees(16) = txtCodeBic.Text
            Exit Sub
        End If

        Dim tabDonnees As String()

        ' ReDim to 43 gives 44 slots, indices 0 to 43. Boolean and SelectedValue items are
        ' converted implicitly to strings such as "True" or "False".
        ReDim tabDonnees(43)

        tabDonnees(0) = cbosCodeBenef.Text
        tabDonnees(1) = txtRaisonSociale.Text
        tabDonnees(2) = txtAdresse1.Text
        tabDonnees(3) = txtAdresse2.Text
        tabDonnees(4) = txtAdresse3.Text
        tabDonnees(5) = cboCodePays.SelectedValue
        tabDonnees(6) = txtIdentification.Text
        tabDonnees(7) = txtnumTelephone.Text
        tabDonnees(8) = cbosCompte.Text
        tabDonnees(9) = radBBAN.Checked
        tabDonnees(10) = strIbanBban
        tabDonnees(11) = cbosBanque.Text
        tabDonnees(12) = cboCodePaysBanque.SelectedValue
        tabDonnees(13) = txtAdresseBanque1.Text
        tabDonnees(14) = txtAdresseBanque2.Text
        tabDonnees(15) = txtAdresseBanque3.Text
        tabDonnees(16) = txtCodeBic.Text
        tabDonnees(17) = cboDevise.SelectedValue
        tabDonnees(18) = txtMontant.getMontant
        tabDonnees(19) = txtReference.Text
        tabDonnees(20) = txtMotif1.Text
        tabDonnees(21) = txtMotif2.Text
        tabDonnees(22) = txtMotif3.Text
        tabDonnees(23) = txtMotif4.Text
        tabDonnees(24) = cboPaysBDF.Text
        tabDonnees(25) = dtpDateExecution.Text
        tabDonnees(26) = chkDateExecution.Checked
        tabDonnees(27) = cboEco.SelectedValue
        tabDonnees(28) = cboFrais.SelectedValue
        tabDonnees(29) = cboModeReg.SelectedValue
        tabDonnees(30) = txtRC1.Text
        tabDonnees(31) = txtRC2.Text
        tabDonnees(32) = txtRC3.Text
        tabDonnees(33) = radAchatDevise.Checked
        tabDonnees(34) = txtRefContrat.Text
        tabDonnees(35) = dtpDateAchat.Text
        tabDonnees(36) = txtCoursChange.Text
        tabDonnees(37) = chkBanqueInterm.Checked
        tabDonnees(38) = cbosBanqueInterm.Text
        tabDonnees(39) = cboPaysBanqueInterm.SelectedValue
        tabDonnees(40) = txtAdresse1BanqueInterm.Text
        tabDonnees(41) = txtAdresse2BanqueInterm.Text
        tabDonnees(42) = txtAdresse3BanqueInterm.Text
        tabDonnees(43) = txtCodeBICBanqueInterm.Text

        ' An unchecked execution-date box stores an empty date rather than the picker's displayed
        ' text.
        If Not CBool(tabDonnees(26)) Then
            tabDonnees(25) = ""
        End If

        ' The stored string "True" or "False" is converted back to Boolean here. When
        ' radAchatDevise is checked, the purchase date is blanked.
        If tabDonnees(33) Then
            tabDonnees(35) = ""
        End If

        ' A full save replaces the whole array, so slots from earlier partial saves are
        ' overwritten.
        donnees = tabDonnees

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and only the first failure is reported. Reordering them
    ''' changes which code and focus the user sees when several fields are wrong.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        If cbosCodeBenef.Text = "" Then
            cbosCodeBenef.Focus()
            Return 5301
        End If

        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If

        If (cboCodePays.Text = "") Then
            cboCodePays.Focus()
            Return 5318
        End If

        ' getMontant is compared with the string "0", so an empty amount passes only if getMontant
        ' does not return "0" for it.
        If (txtMontant.getMontant = "0") Then
            txtMontant.Focus()
            Return 5310
        End If

        If cboDevise.Text = "" Then
            cboDevise.Focus()
            Return 5330
        End If

        If txtMotif1.Text = "" Then
            txtMotif1.Focus()
            Return 5322
        End If

        If txtReference.Text = "" Then
            txtReference.Focus()
            Return 5327
        End If

        If (chkCodePaysBDF.Checked And cboPaysBDF.Text = "") Then
            cboPaysBDF.Focus()
            Return 5323
        End If

        ' Trim removes only the outer spaces. Padding between boxes 1 and 2 and the rest stays
        ' inside the string.
        Dim strIbanbban As String = RecupererIbanBban().Trim()
        Dim blnTitulaireCompte As Boolean = True

        If cboModeReg.Text = "" Then
            cboModeReg.Focus()
            Return 5335
        End If

        ' When the payment mode value is not "0", the beneficiary's first address line is
        ' required. If every bank and account field is also empty, the holder and bank checks
        ' below are skipped entirely.
        If TransformeCStr(cboModeReg.SelectedValue, False, True) <> "0" Then
            If txtAdresse1.Text = "" Then
                txtAdresse1.Focus()
                Return 5342
            ElseIf ((cbosCompte.Text = "") AndAlso (strIbanbban = "") AndAlso
                    (cbosBanque.Text = "") AndAlso (txtAdresseBanque1.Text = "") AndAlso
                   (txtAdresseBanque2.Text = "") AndAlso (txtAdresseBanque3.Text = "") AndAlso
                    (txtCodeBic.Text = "") AndAlso (cboCodePaysBanque.Text = "")) Then

                blnTitulaireCompte = False

            End If
        End If


        If blnTitulaireCompte Then

            If (cbosCompte.Text = "") Then
                cbosCompte.Focus()
                Return 5304
            ElseIf cbosBanque.Text = "" Then
                cbosBanque.Focus()
                Return 5319
            ElseIf cboCodePaysBanque.Text = "" Then
                cboCodePaysBanque.Focus()
                Return 5320
            End If

            ' The IBAN/BBAN checks run when the mode is "0", or when something was entered beyond
            ' box 1. For example, with only "FR" in box 1, the trimmed number equals txtIban1.Text
            ' and the checks are skipped.
            If (TransformeCStr(cboModeReg.SelectedValue, False, True) = "0") OrElse
               ((TransformeCStr(cboModeReg.SelectedValue, False, True) <> "0") AndAlso
                ((radIBAN.Checked AndAlso strIbanbban <> txtIban1.Text) OrElse (Not radIBAN.Checked And strIbanbban <> ""))) Then

                If radIBAN.Checked Then

                    'Chargement du code pays --------------
                    Dim strCodePays As String = " SELECT CBF_PAYS, (COMPTEB_FORMAT.CBF_P1_L_MAX + COMPTEB_FORMAT.CBF_P2_L_MAX + COMPTEB_FORMAT.CBF_P3_L_MAX + COMPTEB_FORMAT.CBF_P4_L_MAX + COMPTEB_FORMAT.CBF_IBAN) as IBAN FROM COMPTEB_FORMAT ; "

                    Dim tableCodePays As New DataTable

                    ' For each country, the query sums the four part maximum lengths and CBF_IBAN
                    ' into the expected total IBAN length.
                    tableCodePays = RecupererDonneesBase(strCodePays, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    Dim drCodePays As DataView = Nothing

                    Dim iIban As Integer = 0
                    If Not (tableCodePays Is Nothing) Then
                        drCodePays = New DataView(tableCodePays)
                        drCodePays.Sort = ("CBF_PAYS")
                    End If
                    ' Find needs the Sort set above. An unknown bank country or a failed query
                    ' gives -1, which leaves iIban at 0 and disables both the length check and the
                    ' key check.
                    Dim rowIndex As Integer = If(drCodePays Is Nothing, -1, drCodePays.Find(cboCodePaysBanque.SelectedValue))

                    If rowIndex >= 0 Then
                        iIban = Convert.ToInt32(drCodePays(rowIndex)("IBAN").ToString)
                    Else
                        iIban = 0
                    End If


                    ' The empty Then branch keeps disabled boxes untouched for restricted
                    ' profiles. Every other user has boxes 3 to 9 emptied when disabled, so
                    ' leftover text does not count toward the length.
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso
                       TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso
                       Not General.gblnProfilEnCoursAdministrateur Then
                    Else
                        If (txtIban3.Enabled = False) Then
                            txtIban3.Text = ""
                        End If

                        If (txtIban4.Enabled = False) Then
                            txtIban4.Text = ""
                        End If

                        If (txtIban5.Enabled = False) Then
                            txtIban5.Text = ""
                        End If

                        If (txtIban6.Enabled = False) Then
                            txtIban6.Text = ""
                        End If

                        If (txtIban7.Enabled = False) Then
                            txtIban7.Text = ""
                        End If

                        If (txtIban8.Enabled = False) Then
                            txtIban8.Text = ""
                        End If

                        If (txtIban9.Enabled = False) Then
                            txtIban9.Text = ""
                        End If
                    End If

                    Dim strIBanTotal As String
                    ' The length total uses boxes 1 to 9 without padding and excludes box 10. For
                    ' example, with an expected length of 27 and 26 typed characters, code 5306 is
                    ' returned.
                    strIBanTotal = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text
                    If iIban <> 0 Then
                        If strIBanTotal.Length <> iIban Then
                            txtIban2.Focus()
                            Return 5306
                        End If
                    End If

                    'RG_1993 Champ IBAN contrôle clé
                    If (iIban <> 0) Then
                        ' strIbanBban is the same variable as strIbanbban because Visual Basic
                        ' names are case-insensitive. The key check passes only when
                        ' GeneralControlerIban returns "97".
                        Dim iCleIBAN As String = TurboDLL.General.GeneralControlerIban(strIbanBban)
                        If iCleIBAN <> "97" Then
                            txtIban2.Focus()
                            Return 5602
                        End If
                    End If

                    'RG_CONTRÔLE IBAN
                    Dim strControleIban As String = GeneralControlerValiditeIBAN(strIbanBban)

                    If (strIbanBban.Length >= 2 AndAlso Not isPaysEEE(strIbanBban.Substring(0, 2).ToString)) Then
                        If (String.IsNullOrEmpty(txtAdresse1.Text) OrElse String.IsNullOrEmpty(txtAdresse2.Text)) Then
                            Return 53071
                        End If
                    End If

                    ' Only two message prefixes are acted on. "Le code banque" rejects the number,
                    ' while "Attention" shows alert 1170 and lets validation continue.
                    If (strControleIban <> "") Then
                        If (strControleIban.ToString.StartsWith("Le code banque")) Then
                            txtIban2.Focus()
                            Return 89804
                        ElseIf (strControleIban.ToString.StartsWith("Attention")) Then
                            ' Substring(4, 5) takes characters 5 to 9. For "FR7612345…" that is
                            ' "12345". It assumes the number has at least 9 characters.
                            Alerte1.AlerteAfficherMessage(1170, strIbanBban.Substring(4, 5), "", "")
                        End If
                    End If


                Else

                    ' BBAN mode delegates the check to GeneralControlBban with the whole panel and
                    ' the bank country. A False result returns 5615.
                    If Not (General.GeneralControlBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")) Then
                        txtBban1.Focus()
                        Return 5615
                    End If

                End If
                '******************* MODIF IBAN SWIFT ***********************************
                'Ajout Chaine Codes Pays de la Zone Euro sur le Global

                If InStr(gstrListePaysEuropeens, cboCodePaysBanque.SelectedValue) <> vbFalse Then
                    ' This check applies only when the bank country is found in
                    ' gstrListePaysEuropeens (InStr returns a non-zero position). With mandatory
                    ' IBAN entry, both a BIC and IBAN mode are required. Otherwise, they are
                    ' required only for EUR transfers.
                    If gblnSaisieIBANObligatoire Then
                        If txtCodeBic.Text.Length = 0 Or radIBAN.Checked = False Then
                            Return 5348
                        End If
                    Else
                        If TransformeCStr(cboDevise.SelectedValue, False, True) = "EUR" AndAlso (txtCodeBic.Text.Length = 0 Or radIBAN.Checked = False) Then
                            Return 5350
                        End If
                    End If
                End If

            End If

            ' A typed BIC must pass GeneralControlerBIC. Without a BIC, the bank's first address
            ' line becomes mandatory instead.
            If (txtCodeBic.Text.Length > 0) Then
                If Not (General.GeneralControlerBIC(txtCodeBic.Text)) Then
                    txtCodeBic.Focus()
                    Return 5603
                End If
            Else
                If (txtAdresseBanque1.Text = "") Then
                    txtAdresseBanque1.Focus()
                    Return 5107
                End If
            End If

        End If

        ' The economic code is required only when the bank country is absent from the European
        ' list. This check runs even when the bank checks above were skipped.
        If (InStr(gstrListePaysEuropeens, cboCodePaysBanque.SelectedValue) = vbFalse) Then
            If (cboEco.Text = "") Then
                cboEco.Focus()
                Return 5333
            End If
        End If

        If (cboFrais.Text = "") Then
            cboFrais.Focus()
            Return 5334
        End If

        ' A foreign-currency purchase contract (radAchatDevise2) needs both a contract reference
        ' and a rate.
        If radAchatDevise2.Checked Then
            If (txtRefContrat.Text = "") Then
                txtRefContrat.Focus()
                Return 5331
            End If

            If (txtCoursChange.Text = "") Then
                txtCoursChange.Focus()
                Return 5332
            End If

            ' The text is converted using the current culture, so a non-numeric rate is rejected
            ' with code 5332. Example: 10000.5 truncates to 10000 and is rejected, while 9999.99
            ' passes.
            Dim dblCoursChange As Double
            Try
                dblCoursChange = txtCoursChange.Text
            Catch ex As Exception
                txtCoursChange.Focus()
                Return 5332
            End Try

            If Fix(dblCoursChange) > 9999 Then
                txtCoursChange.Focus()
                Return 5908
            End If

        End If

        ' The intermediary bank reuses codes 5319, 5320, 5603 and 5107 from the beneficiary bank
        ' checks, so the message code alone does not tell which bank failed.
        If chkBanqueInterm.Checked Then

            If (cbosBanqueInterm.Text = "") Then
                cbosBanqueInterm.Focus()
                Return 5319
            ElseIf (cboPaysBanqueInterm.Text = "") Then
                cboPaysBanqueInterm.Focus()
                Return 5320
            End If

            If txtCodeBICBanqueInterm.Text.Length > 0 Then

                ' Only the length is checked here. GeneralControlerBIC is not applied to the
                ' intermediary BIC.
                If (txtCodeBICBanqueInterm.Text.Length <> 8 And txtCodeBICBanqueInterm.Text.Length <> 11) Then  ' BIC 8 ou 11 caractères
                    txtCodeBICBanqueInterm.Focus()
                    Return 5603
                End If
            Else

                If (txtAdresse1BanqueInterm.Text = "") Then
                    txtAdresse1BanqueInterm.Focus()
                    Return 5107
                End If

            End If

        End If

        ' 0 means every rule passed. Any other value is a message code.
        Return 0

    End Function

#End Region

End Class
