' Fills the empty fields of the account form from values prepared before the call:
' strBbanIbanCreation, blnBbanIbanHasKey, strIntituleCreation, strBicCreation,
' strModuleConcerneCreation, strNNESuggere and strICSSuggere. It first fills the four RIB boxes
' from the BBAN/IBAN string, or rebuilds that string from the boxes. It then looks up the agency,
' label, bank name, BIC and head-office address. Last, it ticks a checkbox for each module code in
' a pipe-separated list and builds the IBAN. blnGenereDepuisAnc records whether the string lacks
' the four-character prefix, which decides whether Substring(4) is applied when the IBAN is built.
Imports TurboDLL
Imports DevExpress.XtraEditors
Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Text boxes that already hold a value are kept, except the checkboxes and txtIban2, which are
    ''' set directly.
    ''' </summary>
    Private Sub RemplirChampsPossibles()
        Dim strTempoTabModule() As String
        Dim strTempoChaine As String
        Dim drTemp As DataRow
        Dim blnGenereDepuisAnc As Boolean = False

        '### RIB
        If Not strBbanIbanCreation Is Nothing Then
            ' A string that starts with a letter is taken as prefixed: with a key it must be 27
            ' long (4 + 23), without one 25 long (4 + 21). Substring(4) strips the prefix before
            ' the RIB parts are read.
            If Char.IsLetter(strBbanIbanCreation(0)) AndAlso strBbanIbanCreation.Length = If(blnBbanIbanHasKey = True, 27, 25) Then
                '### Remplir juste les autres champs
                blnGenereDepuisAnc = False
                ' A prefixed string without a key fills no RIB box, so the boxes keep their
                ' current values.
                If blnBbanIbanHasKey = True Then
                    '### BBAN et IBAN (test altération possible avec un BBAN)
                    txtnumRib4.Text = TurboDLL.General.GetClefRibFromRIB(strBbanIbanCreation.Substring(4))
                    txtRib3.Text = TurboDLL.General.GetNumeroDeCompteFromRIB(strBbanIbanCreation.Substring(4))
                    txtnumRib2.Text = TurboDLL.General.GetCodeGuichetFromRIB(strBbanIbanCreation.Substring(4))
                    txtnumRib1.Text = TurboDLL.General.GetCodeBanqueFromRIB(strBbanIbanCreation.Substring(4))
                End If
            Else
                ' The string is used whole later, so no prefix is stripped when the IBAN is built.
                blnGenereDepuisAnc = True
                '### initialiser les détails
                If blnBbanIbanHasKey = False AndAlso Char.IsLetter(strBbanIbanCreation(0)) = False Then
                    ' A keyless RIB gets "00" as a placeholder key for GeneralControlerRib, and
                    ' the returned value is appended. For example, 21 digits + "00" is 23
                    ' characters passed in, and the string grows past 21 with the returned key.
                    strBbanIbanCreation = strBbanIbanCreation & TurboDLL.General.GeneralControlerRib(strBbanIbanCreation & "00")
                    txtnumRib4.Text = TurboDLL.General.GetClefRibFromRIB(strBbanIbanCreation)
                    txtRib3.Text = TurboDLL.General.GetNumeroDeCompteFromRIB(strBbanIbanCreation)
                    txtnumRib2.Text = TurboDLL.General.GetCodeGuichetFromRIB(strBbanIbanCreation)
                    txtnumRib1.Text = TurboDLL.General.GetCodeBanqueFromRIB(strBbanIbanCreation)
                Else
                    '### BBAN et IBAN (test altération possible avec un BBAN)
                    txtnumRib4.Text = TurboDLL.General.GetClefRibFromRIB(strBbanIbanCreation)
                    txtRib3.Text = TurboDLL.General.GetNumeroDeCompteFromRIB(strBbanIbanCreation)
                    txtnumRib2.Text = TurboDLL.General.GetCodeGuichetFromRIB(strBbanIbanCreation)
                    txtnumRib1.Text = TurboDLL.General.GetCodeBanqueFromRIB(strBbanIbanCreation)
                End If

            End If
        Else
            ' With no creation string, the RIB is rebuilt from the four boxes in bank, branch,
            ' account, key order.
            blnGenereDepuisAnc = True
            '### cas d'ancienne mode de récupération (on version 2 data pas faite avant le 27-11-2009
            strBbanIbanCreation = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
        End If
        '### Remplir CHAMPS
        If TurboDLL.General.IsEmpty(txtAgence.Text, True) Then
            '### remplir l'intitulé et/ou l'agence
            txtAgence.Text = TurboDLL.General.GetAgenceFromCodeBanqueCodeGuichet(txtnumRib1.Text, txtnumRib2.Text, Nothing)
        End If
        If TurboDLL.General.IsEmpty(txtIntitule.Text, True) Then
            ' The label falls back from the creation label, to the agency, to an empty string.
            txtIntitule.Text = If(TurboDLL.General.IsEmpty(strIntituleCreation, True), If(TurboDLL.General.IsEmpty(txtAgence.Text, True), "", txtAgence.Text), strIntituleCreation)
        End If

        ' strBic is passed to the bank-name lookup and read afterwards as the BIC tied to the bank
        ' code.
        Dim strBic As String = ""
        '### recherche du nom de la banque via le libellé rib
        Dim strNomBanque As String = TurboDLL.General.GetBanqueFromCodeBanque(txtnumRib1.Text, strBic)
        If TurboDLL.General.IsEmpty(txtNomBanque.Text, True) Then
            txtNomBanque.Text = strNomBanque
        End If
        If TurboDLL.General.IsEmpty(txtCodeBIC.Text, True) Then
            '### récupération du BIC via le code banque
            txtCodeBIC.Text = If(TurboDLL.General.IsEmpty(strBicCreation, True), strBic, strBicCreation)
        End If

        ' Runs only when a BIC was found and the head-office box is empty. Stored values are
        ' encrypted, so the BIC and country are encrypted before comparison, and quotes are
        ' doubled after encryption.
        If TurboDLL.General.IsEmpty(strBic, True) = False AndAlso TurboDLL.General.IsEmpty(txtSiege.Text, True) = True Then
            '### récupération de l'adresse via le BIC
            drTemp = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & TurboDLL.General.Crypter(strBic).Replace("'", "''") & "' AND BQE_CODEPAYS = '" & TurboDLL.General.Crypter("FR") & "' ORDER BY BQE_BIC;", _
                                                           BaseDeDonnees.ListeBDD.BPBQUEINT, Nothing, True, -1, Nothing, Nothing)
            If Not drTemp Is Nothing Then
                ' The three address lines are decrypted and joined with single spaces. When no row
                ' is found, txtSiege stays empty.
                txtSiege.Text = TurboDLL.General.DeCrypter(CStr(drTemp.Item("BQE_AD1"))) & " " _
                                & TurboDLL.General.DeCrypter(CStr(drTemp.Item("BQE_AD2"))) & " " _
                                & TurboDLL.General.DeCrypter(CStr(drTemp.Item("BQE_AD3")))
            End If
        End If

        If Not strModuleConcerneCreation Is Nothing Then
            ' Codes that match no case below are ignored.
            strTempoTabModule = strModuleConcerneCreation.Split("|"c)
            For Each strTempoChaine In strTempoTabModule
                Select Case strTempoChaine
                    Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                        '### CHECK COMPTE
                        chkReleve.Checked = True
                        ' The statement module builds the IBAN only for prefixed strings, so
                        ' inside this block Substring(4) is always taken.
                        If blnGenereDepuisAnc = False Then
                            CheckAffichageNumeroCompte(True)
                            If Not TurboDLL.General.IsEmpty(strBbanIbanCreation, True) Then
                                ' The IBAN is built from "FR00" + BBAN, with "00" as placeholder
                                ' check digits passed to GeneralControlerIban.
                                txtIban2.Text = TurboDLL.General.GeneralControlerIban("FR00" & If(blnGenereDepuisAnc, strBbanIbanCreation, strBbanIbanCreation.Substring(4))) '++ 08/01/2013 IBAN obligatoire
                            End If
                            If txtIban1.Text = "" Then txtIban1.Text = "FR"
                            ' The leave handler is called directly, with no sender or arguments,
                            ' to run its processing on the new IBAN.
                            txtIban_Leave(Nothing, Nothing)
                        End If


                    Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                        chkVirements.Checked = True
                    Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                        chkPortefeuille.Checked = True
                    Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                        '### NNE prélèvement
                        chkPrelevements.Checked = True
                        ' The suggested NNE is used only when the box is empty.
                        If TurboDLL.General.IsEmpty(txtPrelevements.Text, True) Then txtPrelevements.Text = strNNESuggere
                    ' Both SDD codes share this branch, and each ticks only its own checkbox.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                        '### check des cases SDD
                        If strTempoChaine = AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule Then chkSDD.Checked = True
                        If strTempoChaine = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then chkSDD_B2B.Checked = True
                        '### ICS prélèvement (SDD)
                        If TurboDLL.General.IsEmpty(txtSDD.Text, True) Then txtSDD.Text = strICSSuggere
                        ' Unlike the statement module, this builds the IBAN whatever the string's
                        ' origin, using it whole when it was rebuilt or keyless.
                        If Not TurboDLL.General.IsEmpty(strBbanIbanCreation, True) Then
                            '### IBAN SEPA
                            txtIban2.Text = TurboDLL.General.GeneralControlerIban("FR00" & If(blnGenereDepuisAnc, strBbanIbanCreation, strBbanIbanCreation.Substring(4))) '++ 08/01/2013 IBAN SEPA
                        End If
                        If txtIban1.Text = "" Then txtIban1.Text = "FR"
                        txtIban_Leave(Nothing, Nothing)
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                        '### SEPA Credit Transfert (Virement SEPA)
                        chkSCT.Checked = True
                        If Not TurboDLL.General.IsEmpty(strBbanIbanCreation, True) Then
                            ' The same IBAN steps as for SDD apply to SEPA credit transfer.
                            txtIban2.Text = TurboDLL.General.GeneralControlerIban("FR00" & If(blnGenereDepuisAnc, strBbanIbanCreation, strBbanIbanCreation.Substring(4))) '++ 08/01/2013 IBAN SEPA
                        End If
                        If txtIban1.Text = "" Then txtIban1.Text = "FR"
                        txtIban_Leave(Nothing, Nothing)
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                        '### SEPA Mail Rubis (Envois SEPA mail de Rubis)
                        chkSMR.Checked = True
                        If Not TurboDLL.General.IsEmpty(strBbanIbanCreation, True) Then
                            ' When several IBAN-building modules are listed, each one recomputes
                            ' txtIban2 from the same string and reruns the leave handler.
                            txtIban2.Text = TurboDLL.General.GeneralControlerIban("FR00" & If(blnGenereDepuisAnc, strBbanIbanCreation, strBbanIbanCreation.Substring(4))) '++ 08/01/2013 IBAN SEPA
                        End If
                        If txtIban1.Text = "" Then txtIban1.Text = "FR"
                        txtIban_Leave(Nothing, Nothing)

                End Select
            Next
        End If

    End Sub

End Class
