' Keeps the international transfer form's dependent controls in step with the user's choices.
' Check boxes and radio buttons enable or disable their panels, clear the fields they govern, and
' add or remove the trailing " *" that marks a label as mandatory. A currency change looks up the
' selected code in objTableDevises and pushes its rate, decimal count and equivalent flag into
' txtMontant, which then re-renders its amount. Several text and selection events all call
' MAJAsterisquesDesChampsObligatoires, which recomputes the asterisks of the beneficiary bank
' block from cboModeReg and from whether any bank field is filled. The flags
' blnActiverEventCboSelectChanged, strNbDecimalesGroupe, gintCoursDevise and
' gintQualifiantMontantOrdre are only read in this code, never assigned.
Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Delegate with the same parameters as a KeyPress handler, a sender plus KeyPressEventArgs.
    ''' </summary>
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As KeyPressEventArgs)

    'Cases à cocher Code Pays Banque de France
    Private Sub chkCodePaysBDF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCodePaysBDF.CheckedChanged
        ' Unchecking disables the country combo and sets its SelectedValue to -1, so no country
        ' stays selected while the box is off.
        If Not chkCodePaysBDF.Checked Then
            cboPaysBDF.Enabled = False
            cboPaysBDF.SelectedValue = -1
            cboPaysBDF.SelectedValue = -1
        Else
            cboPaysBDF.Enabled = True
        End If
        ' The label carries " *" only while the box is checked, the same required-field marker
        ' used by every other label on the form.
        If chkCodePaysBDF.Checked Then
            chkCodePaysBDF.Text = "Code pays pour déclaration Banque de France : *"
        Else
            chkCodePaysBDF.Text = "Code pays pour déclaration Banque de France :"
        End If
    End Sub
    'Changement de sélection dans les devises : changement du nombre de décimales
    Private Sub cboDevise_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDevise.SelectedIndexChanged
        Dim strFiltre As String
        Dim strTri As String
        Dim sdrDevises As DataRow()

        ' The whole handler does nothing while blnActiverEventCboSelectChanged is False, so
        ' selection changes made in that state leave txtMontant's rate, decimals and formatting as
        ' they were.
        If blnActiverEventCboSelectChanged = True Then
            ' A non-zero group decimal setting overrides the currency's own DEV_DECIMALE, so in
            ' this branch only the rate is read from the table.
            If Not strNbDecimalesGroupe = 0 Then ' option decimales du groupe activée
                strNbDecimales = strNbDecimalesGroupe
                ' The filter matches the selected ISO code against current rows only, and only the
                ' first matching row is read.
                strFiltre = "DEV_ISO_DEVISE = '" & TurboDLL.General.TransformeCStr(cboDevise.SelectedValue, False, True) & "'"
                strTri = "DEV_ISO_DEVISE ASC"
                sdrDevises = objTableDevises.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                If Not sdrDevises Is Nothing AndAlso Not sdrDevises.Length = 0 Then
                    strTaux = CStr(sdrDevises(0).Item("DEV_TAUX"))
                Else
                    ' With no matching row the rate falls back to "0".
                    strTaux = "0"
                End If
            Else ' option decimales du groupe desactivée
                strFiltre = "DEV_ISO_DEVISE = '" & TurboDLL.General.TransformeCStr(cboDevise.SelectedValue, False, True) & "'"
                strTri = "DEV_ISO_DEVISE ASC"
                sdrDevises = objTableDevises.Select(strFiltre, strTri, DataViewRowState.CurrentRows)

                If Not sdrDevises Is Nothing AndAlso Not sdrDevises.Length = 0 Then
                    ' Without the group setting, both the decimal count and the rate come from the
                    ' currency row.
                    strNbDecimales = CStr(sdrDevises(0).Item("DEV_DECIMALE"))
                    strTaux = CStr(sdrDevises(0).Item("DEV_TAUX"))
                Else
                    ' A code absent from objTableDevises gets 2 decimals and rate "0".
                    strNbDecimales = "2"
                    strTaux = "0"
                End If
            End If

            ' Only "EUR" switches the equivalent display off; any other code, including an empty
            ' selection, switches it on.
            If TurboDLL.General.TransformeCStr(cboDevise.SelectedValue, False, True) = "EUR" Then
                Me.txtMontant.equivalent = False
            Else
                Me.txtMontant.equivalent = True
            End If

            ' All four properties are set before setMontantFormate is called, so the current raw
            ' amount is re-rendered with the new currency's decimal count straight away.
            Me.txtMontant.devise = cboDevise.SelectedValue
            Me.txtMontant.taux = strTaux
            Me.txtMontant.NbDecimales = strNbDecimales
            Me.txtMontant.setMontantFormate(Me.txtMontant.getMontantBrutDouble(), Me.txtMontant.longueurPartieEntiereDuMontant, Me.txtMontant.NbDecimales)

        End If
    End Sub

    'Champ Option 1 Combo : passage à blanc après sélection d'un objet
    Private Sub cboOption1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption1.SelectedIndexChanged
        ' Index 0 is the blank entry. Setting SelectedIndex back to 0 below raises this event
        ' again, and this early exit makes that second call do nothing.
        If cboOption1.SelectedIndex = 0 Then Exit Sub

        ' The chosen item is copied into txtRC1 and the combo returns to blank, so it works as a
        ' picker of preset texts rather than holding a value itself.
        txtRC1.Text = cboOption1.SelectedItem
        cboOption1.SelectedIndex = 0
    End Sub
    'Champ Option 2 Combo : passage à blanc après sélection d'un objet
    Private Sub cboOption2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption2.SelectedIndexChanged
        ' Same picker behaviour as option 1, filling txtRC2.
        If cboOption2.SelectedIndex = 0 Then Exit Sub

        txtRC2.Text = cboOption2.SelectedItem
        cboOption2.SelectedIndex = 0
    End Sub
    'Champ Option 3 Combo : passage à blanc après sélection d'un objet
    Private Sub cboOption3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption3.SelectedIndexChanged
        ' Same picker behaviour as option 1, filling txtRC3.
        If cboOption3.SelectedIndex = 0 Then Exit Sub

        txtRC3.Text = cboOption3.SelectedItem
        cboOption3.SelectedIndex = 0
    End Sub

    Private Sub radAchatDevise2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAchatDevise2.CheckedChanged

        ' Only the second purchase option enables the purchase panel. Leaving it clears the
        ' contract reference and puts the purchase date back to the current date and time.
        If radAchatDevise2.Checked Then
            pnlAchatDevise.Enabled = True
        Else ' radDevisesdebit
            pnlAchatDevise.Enabled = False
            txtRefContrat.ResetText()
            dtpDateAchat.DateTime = Date.Now
            txtRefContrat.ResetText()
        End If

        ' Contract reference and exchange rate are marked mandatory only while this option is
        ' checked.
        If radAchatDevise2.Checked = True Then
            Me.Label1.Text = "Référence du contrat *"
            Me.Label3.Text = "Cours de change *"
        Else
            Me.Label1.Text = "Référence du contrat"
            Me.Label3.Text = "Cours de change"
        End If
    End Sub

    Private Sub chkBanqueInterm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBanqueInterm.CheckedChanged
        ' Unchecking disables the intermediary bank panel and empties its combos, address lines
        ' and BIC, so values typed before unchecking do not stay in the disabled fields.
        If chkBanqueInterm.Checked Then
            pnlBanqueInterm.Enabled = True
        Else
            pnlBanqueInterm.Enabled = False
            cbosBanqueInterm.SelectedIndex = -1
            cbosBanqueInterm.SelectedIndex = -1
            cbosBanqueInterm.ResetText() 'pour nettoyer le champ banque en cas d'appui par l'utilisateur sur la touche Sup 
            cboPaysBanqueInterm.SelectedIndex = -1
            cboPaysBanqueInterm.SelectedIndex = -1
            cboPaysBanqueInterm.ResetText() 'pour nettoyer le champ pays banque en cas d'appui par l'utilisateur sur la touche Sup
            txtAdresse1BanqueInterm.ResetText() 'pour nettoyer le champ adresse1 banque en cas d'appui par l'utilisateur sur la touche Sup
            txtAdresse2BanqueInterm.ResetText() 'pour nettoyer le champ adresse 2 banque en cas d'appui par l'utilisateur sur la touche Sup 
            txtAdresse3BanqueInterm.ResetText() 'pour nettoyer le champ adresse 3 banque en cas d'appui par l'utilisateur sur la touche Sup 
            txtCodeBICBanqueInterm.ResetText() 'pour nettoyer le champ BIC banque en cas d'appui par l'utilisateur sur la touche Sup
        End If

        ' With an intermediary bank, name and country are always required, while BIC and address
        ' are alternatives. Typing any character into the BIC moves the asterisk from "Adresse" to
        ' "Code BIC", and clearing the BIC moves it back.
        If chkBanqueInterm.Checked = True Then
            Me.Label7.Text = "Nom *"
            Me.Label6.Text = "Pays *"
            If txtCodeBICBanqueInterm.Text.Length > 0 Then
                Me.Label4.Text = "Code BIC *"
                Me.Label5.Text = "Adresse"
            Else
                Me.Label5.Text = "Adresse *"
                Me.Label4.Text = "Code BIC"
            End If
        Else
            Me.Label7.Text = "Nom"
            Me.Label6.Text = "Pays"
        End If
    End Sub

    ''' <summary>
    ''' Puts the selected entry's text into the label's tooltip.
    ''' </summary>
    Private Sub cboEco_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEco.SelectedIndexChanged
        'mise à jour du libellé sous forme de tootip sur le label du champ
        Me.Label9.ToolTip = Me.cboEco.Text
    End Sub

    Private Sub txtMontant_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMontant.MouseEnter
        ' The "Cours Fixing" tooltip is used only when gintCoursDevise is 1. The inequality check
        ' means repeated mouse entries do not reassign it once it is set.
        If gintCoursDevise = 1 Then
            If txtMontant.ToolTip <> "Cours Fixing" Then
                txtMontant.ToolTip = "Cours Fixing"
                txtMontant.ToolTipController = ToolTipController1
            End If
        End If
    End Sub

    Private Sub chkDeviseCompteDebiter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDeviseCompteDebiter.CheckedChanged
        ' The first colour and qualifier 1 apply only when gintQualifiantMontantOrdre is 1 and the
        ' box is checked; otherwise the second colour and qualifier 0 apply. Reformatting
        ' afterwards makes the change show at once.
        If gintQualifiantMontantOrdre = 1 And chkDeviseCompteDebiter.Checked Then
            txtMontant.CouleurEquivalent = System.Drawing.Color.FromArgb(16, 140, 77)
            txtMontant.QualifiantMontantOrdre = 1
        Else
            txtMontant.CouleurEquivalent = System.Drawing.Color.FromArgb(214, 24, 24)
            txtMontant.QualifiantMontantOrdre = 0
        End If
        txtMontant.setMontantFormate(txtMontant.getMontantBrutDouble(), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)

    End Sub
    Private Sub cboModeReg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModeReg.SelectedIndexChanged
        ' Each of these handlers only recomputes the bank-block asterisks; all the logic lives in
        ' MAJAsterisquesDesChampsObligatoires.
        MAJAsterisquesDesChampsObligatoires()
    End Sub

    Private Sub txtAdresseBanque1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdresseBanque1.TextChanged
        MAJAsterisquesDesChampsObligatoires()
    End Sub

    Private Sub txtAdresseBanque2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdresseBanque2.TextChanged
        MAJAsterisquesDesChampsObligatoires()
    End Sub

    Private Sub txtAdresseBanque3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdresseBanque3.TextChanged
        MAJAsterisquesDesChampsObligatoires()
    End Sub

    Private Sub radBBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBBAN.CheckedChanged
        MAJAsterisquesDesChampsObligatoires()
    End Sub
    Private Sub txtCodeBic_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.TextChanged
        MAJAsterisquesDesChampsObligatoires()
    End Sub
    Private Sub txtCodeBICBanqueInterm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBICBanqueInterm.TextChanged
        ' Repeats the rule applied in chkBanqueInterm_CheckedChanged, so the BIC/address asterisk
        ' follows each keystroke in the intermediary BIC.
        If chkBanqueInterm.Checked = True Then
            Me.Label7.Text = "Nom *"
            Me.Label6.Text = "Pays *"
            If txtCodeBICBanqueInterm.Text.Length > 0 Then
                Me.Label4.Text = "Code BIC *"
                Me.Label5.Text = "Adresse"
            Else
                Me.Label5.Text = "Adresse *"
                Me.Label4.Text = "Code BIC"
            End If
        Else
            Me.Label7.Text = "Nom"
            Me.Label6.Text = "Pays"
        End If
    End Sub
    Private Sub radAchatDevise_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAchatDevise.CheckedChanged

        ' Reads radAchatDevise2 rather than this button, so the labels come out the same whichever
        ' radio of the pair raised the event.
        If radAchatDevise2.Checked = True Then
            Me.Label1.Text = "Référence du contrat *"
            Me.Label3.Text = "Cours de change *"
        Else
            Me.Label1.Text = "Référence du contrat"
            Me.Label3.Text = "Cours de change"
        End If
    End Sub

    ''' <summary>
    ''' Works in three passes that each overwrite labels. Pass one sets labels from cboModeReg
    ''' alone. Pass two, for modes other than 0, stars the bank labels when every bank field is
    ''' empty. Pass three, in every mode, stars the bank labels and the checked IBAN/BBAN choice as
    ''' soon as any bank field is filled.
    ''' </summary>
    Private Sub MAJAsterisquesDesChampsObligatoires()

        Dim blnChampObligatoire As Boolean '  indique si des champs obligatoires pas encore saisis par l'utilisateur
        Dim strIBAN As String

        ' Trimmed so an IBAN/BBAN made only of spaces counts as empty.
        strIBAN = Me.RecupererIbanBban().Trim
        blnChampObligatoire = True

        ' Mode index 0 makes the bank fields and the account mandatory and leaves the beneficiary
        ' address optional. Any other mode makes the street and city lines mandatory and the bank
        ' fields optional.
        If Me.cboModeReg.SelectedIndex = 0 Then
            lblAdresse1.Text = "N° et Rue"
            lblAdresse2.Text = "CP - Ville"
            lblCodePostal.Text = "Complément"
            lblNomBanque.Text = "Nom *"
            lblAdresseBanque.Text = "Adresse *"
            lblCodeBic.Text = "Code BIC *"
            lblPaysBanque.Text = "Pays *"
            If radIBAN.Checked Then
                radIBAN.Text = "IBAN *"
            Else
                radIBAN.Text = "IBAN"
            End If
            If radBBAN.Checked Then
                radBBAN.Text = "BBAN *"
            Else
                radBBAN.Text = "BBAN"
            End If
            ' Items.Count - 1 leaves out entry 0, which is treated as "no account". For example, 4
            ' items give "(3 comptes)", 2 items give "(1 compte)", and 1 item shows no count.
            If cbosCompte.Items.Count - 1 = 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & " " & "(" & CStr(cbosCompte.Items.Count - 1) & TurboDLL.General.Traduire(" comptes") & ")"
            Else
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
            End If
        Else
            lblAdresse1.Text = "N° et Rue *"
            lblAdresse2.Text = "CP - Ville *"
            lblNomBanque.Text = "Nom"
            lblAdresseBanque.Text = "Adresse"
            lblCodeBic.Text = "Code BIC"
            lblPaysBanque.Text = "Pays"
            radIBAN.Text = "IBAN"
            radBBAN.Text = "BBAN"
            If cbosCompte.Items.Count - 1 = 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation") & " " & "(" & CStr(cbosCompte.Items.Count - 1) & TurboDLL.General.Traduire(" comptes") & ")"
            Else
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation")
            End If


            ' The flag drops to False only when the account, IBAN, bank, the three address lines,
            ' BIC and country are all empty or unselected; index 0 and -1 both count as
            ' unselected.
            If cbosCompte.SelectedIndex = 0 OrElse cbosCompte.SelectedIndex = -1 OrElse cbosCompte.Text = "" Then
                If strIBAN = "" Then
                    If cbosBanque.SelectedIndex = 0 OrElse cbosBanque.SelectedIndex = -1 OrElse cbosBanque.Text = "" Then
                        If txtAdresseBanque1.Text = "" Or txtAdresseBanque1.Text = Nothing Then
                            If txtAdresseBanque2.Text = "" Or txtAdresseBanque2.Text = Nothing Then
                                If txtAdresseBanque3.Text = "" Or txtAdresseBanque3.Text = Nothing Then
                                    If txtCodeBic.Text = "" Or txtCodeBic.Text = Nothing Then
                                        If cboCodePaysBanque.SelectedIndex = 0 Or cboCodePaysBanque.SelectedIndex = -1 Then
                                            blnChampObligatoire = False ' aucun champs de la banque en modif libre : si pas de compte rempli par l'utilisateur alors un champ sera obligatoire
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' With everything empty in a non-zero mode, the bank labels and the account are starred,
        ' but IBAN and BBAN are not.
        If Not blnChampObligatoire Then
            lblNomBanque.Text = "Nom *"
            lblAdresseBanque.Text = "Adresse *"
            lblCodeBic.Text = "Code BIC *"
            lblPaysBanque.Text = "Pays *"
            radIBAN.Text = "IBAN"
            radBBAN.Text = "BBAN"
            If cbosCompte.Items.Count - 1 = 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & " " & "(" & CStr(cbosCompte.Items.Count - 1) & TurboDLL.General.Traduire(" comptes") & ")"
            Else
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
            End If
        End If
        ' Reset for the third pass. Its logic is the reverse of pass two: here the flag goes False
        ' when any single bank field is filled.
        blnChampObligatoire = True

        'on verifie que tous les champs optionnels sont vides pour pouvoir déclarer les champs obligatoires :
        If Not cbosCompte.SelectedIndex = 0 AndAlso Not cbosCompte.SelectedIndex = -1 Then
            If Not cbosCompte.Text = "" Then
                blnChampObligatoire = False
            End If
        End If
        If strIBAN = "" Then
        Else
            blnChampObligatoire = False
        End If
        If Not cbosBanque.SelectedIndex = 0 AndAlso Not cbosBanque.SelectedIndex = -1 Then
            If Not cbosBanque.Text = "" Then
                blnChampObligatoire = False
            End If
        End If
        If txtAdresseBanque1.Text = "" Or txtAdresseBanque1.Text = Nothing Then
        Else
            blnChampObligatoire = False
        End If
        If txtAdresseBanque2.Text = "" Or txtAdresseBanque2.Text = Nothing Then
        Else
            blnChampObligatoire = False
        End If
        If txtAdresseBanque3.Text = "" Or txtAdresseBanque3.Text = Nothing Then
        Else
            blnChampObligatoire = False
        End If
        If txtCodeBic.Text = "" Or txtCodeBic.Text = Nothing Then
        Else
            blnChampObligatoire = False
        End If
        If cboCodePaysBanque.SelectedIndex = 0 Or cboCodePaysBanque.SelectedIndex = -1 Then
        Else
            blnChampObligatoire = False
        End If

        ' Worked case in a non-zero mode: typing "A" into txtCodeBic leaves the bank labels
        ' unstarred after pass one, keeps the flag True in pass two, then sets it False here, so
        ' the bank labels and the checked IBAN/BBAN choice get their asterisks back.
        If Not blnChampObligatoire Then
            lblNomBanque.Text = "Nom *"
            lblAdresseBanque.Text = "Adresse *"
            lblCodeBic.Text = "Code BIC *"
            lblPaysBanque.Text = "Pays *"
            If radIBAN.Checked Then
                radIBAN.Text = "IBAN *"
            Else
                radIBAN.Text = "IBAN"
            End If
            If radBBAN.Checked Then
                radBBAN.Text = "BBAN *"
            Else
                radBBAN.Text = "BBAN"
            End If
            If cbosCompte.Items.Count - 1 = 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & " " & "(" & CStr(cbosCompte.Items.Count - 1) & TurboDLL.General.Traduire(" comptes") & ")"
            Else
                lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
            End If
        End If
    End Sub
End Class
