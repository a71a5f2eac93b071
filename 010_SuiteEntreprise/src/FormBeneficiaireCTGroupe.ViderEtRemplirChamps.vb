' Loads, clears, validates and captures the fields of a form that attaches a beneficiary, one of
' its bank accounts and that account's bank to a credit-transfer group. Clearing cascades from
' ViderChamps to ViderChampsCompte to ViderChampsBanque, and each step resets its own id
' (intIdBenef, intIdCompte, intIdBanque) to -1. Loading starts in RemplirChampsBenef, which calls
' RemplirChampsCompte, while RemplirChampsBanque fills the bank part. When the code changes a
' combo itself, it sets blnActiverEventCboSelectChanged to False so the selection-changed handlers
' don't reload data. TestValidationChamps returns a message code, SauvegarderDonnees copies the
' fields into the shared donnees array, and Afficher sizes the form around the repère table loaded
' by RecupererReperesCompteSelectionne.
Imports TurboDLL
Imports ControlUtil
Partial Public Class FormBeneficiaireCTGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions/Sub propres à cette fénêtre"
    ''' <summary>
    ''' Builds the raw IBAN by joining the ten segment boxes. The first box is right-padded with
    ''' spaces to its MaxLength, so if MaxLength is 4 and the text is "FR", "FR  " comes before
    ''' segment 2.
    ''' </summary>
    Private Function RecupererIban() As String
        Return txtIban1.Text + Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) + txtIban2.Text + txtIban3.Text + txtIban4.Text + txtIban5.Text + txtIban6.Text + txtIban7.Text + txtIban8.Text + txtIban9.Text + txtIban10.Text
    End Function
    ''' <summary>
    ''' With both flags False, rebuilds donnees as a 15-entry array in field order. The partial
    ''' branches overwrite only slots 7–11, or slots 8–11, so donnees must already hold those slots,
    ''' as the full branch provides.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)
        Dim strIban As String = RecupererIban().Trim
        If blnCompte = True Then
            donnees(7) = cbosCompte.Text
            ' A changed account also carries a changed IBAN and bank, so the bank slots are
            ' refreshed as well.
            blnBanque = True
        End If
        If blnBanque = True Then
            donnees(8) = strIban
            donnees(9) = txtNomBanque.Text
            donnees(10) = cboCodePaysBanque.SelectedValue
            donnees(11) = txtCodeBic.Text
        Else
            donnees = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferenceGroupe.Text, txtMotif1.Text}
        End If
    End Sub
    ''' <summary>
    ''' Pass -1 to only recompute the stacked panel height. Any other value switches the "other
    ''' groups" display mode, but only when it differs from intEtatAffichageGroupes.
    ''' </summary>
    Private Sub Afficher(Optional ByVal intAffichageGroupes As Integer = -1)
        SuspendLayout()
        Dim blnChangementAffichage As Boolean = False
        If intAffichageGroupes <> -1 AndAlso intEtatAffichageGroupes <> intAffichageGroupes Then
            intEtatAffichageGroupes = intAffichageGroupes
            blnChangementAffichage = True
        End If
        If blnChangementAffichage = True Then
            Dim dblProportions As Double
            With gbxBenef
                ' Scales the stored design heights by how much the beneficiary box has grown. For
                ' example, a height of 300 against a reference of 200 gives 1.5.
                dblProportions = (.Size.Height / intHauteurGbxReference)
            End With
            Select Case intEtatAffichageGroupes
                Case AUTRES_GROUPES_REDUIT
                    ' The collapsed modes drop the other-groups panel's height. With a form height
                    ' of 500, proportions of 1.2 and a panel of 80, the form becomes 600 − 80 =
                    ' 520.
                    Me.Height = intHauteurFormLocale * dblProportions - pnlAutresGroupes.Height
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportions - pnlAutresGroupes.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportions - pnlAutresGroupes.Height
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = Traduire("Afficher")
                    pnlAutresGroupes.Visible = True
                    ' Uses the row count of the repère table from
                    ' RecupererReperesCompteSelectionne, so that table must be loaded before this
                    ' runs.
                    lblAutresGroupes.Text = CStr(objTableGroupesCompteSelectionne.Rows.Count) & " " & Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = False
                Case AUTRES_GROUPES_DETAILLE
                    Me.Height = intHauteurFormLocale * dblProportions
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportions
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportions
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = Traduire("Masquer")
                    lblAutresGroupes.Text = CStr(objTableGroupesCompteSelectionne.Rows.Count) & " " & Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = True
                Case AUCUN_AUTRE_GROUPE
                    Me.Height = intHauteurFormLocale * dblProportions - pnlAutresGroupes.Height
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportions - pnlAutresGroupes.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportions - pnlAutresGroupes.Height
                    btnMontrerDetail.Visible = False
                    pnlAutresGroupes.Visible = False
                    lblAutresGroupes.Text = CStr(Traduire("Aucun groupe associé au compte"))
            End Select
            GeneralAfficherForm(Me)
            ResumeLayout(True)
        End If
        ' Runs in every mode and makes the outer panel the exact sum of its five stacked children.
        PanelControl1.Height = gbxGroupes.Height + PanelSeparComptesGroupes.Height + gbxCompte.Height + PanelSeparBenefCompte.Height + gbxBenef.Height
        ResumeLayout()
    End Sub
    ''' <summary>
    ''' Returns 0 when every check passes, a message code for the first failed check, or -1 after a
    ''' BIC/IBAN mismatch alert has already been shown. Most failures also put focus on the field at
    ''' fault.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        If cbosCodeBenef.Text = "" Then cbosCodeBenef.Focus() : Return 5301
        If txtRaisonSociale.Text = "" Then txtRaisonSociale.Focus() : Return 5303
        If cboCodePays.Text = "" Then cboCodePays.Focus() : Return 5318
        If cbosCompte.Text = "" Then cbosCompte.Focus() : Return 5304
        If txtCodeBic.Text = "" Then txtCodeBic.Focus() : Return 5319
        If cboCodePaysBanque.Text = "" Then cboCodePaysBanque.Focus() : Return 5320

        Dim strIban As String = RecupererIban().Trim
        ' The first two characters are read as a country code below, so a shorter IBAN is rejected
        ' before Substring can run.
        If strIban.Length < 2 Then txtIban2.Focus() : Return 5602
        Dim strCodePays As String = strIban.Substring(0, 2).ToString
        ' For a country outside the EEA list, both address lines are required. This code is
        ' returned without moving the focus.
        If isPaysEEE(strCodePays) = False Then
            If String.IsNullOrEmpty(txtAdresse1.Text.Trim) OrElse String.IsNullOrEmpty(txtAdresse2.Text.Trim) Then
                Return 53071
            End If
        End If

        Dim strControlerIban As String
        strControlerIban = GeneralControlerIban(strIban)
        ' Any result other than "97" from the checksum control counts as an invalid IBAN.
        If strControlerIban <> "97" Then
            txtIban2.Focus()
            Return 5602
        End If

        Dim strControlerValiditeIban As String = GeneralControlerValiditeIBAN(strIban)
        If strControlerValiditeIban <> "" Then
            ' A bank-code message blocks saving. A message starting with "Attention" only shows
            ' alert 1170 with IBAN characters 5–9 and validation carries on.
            If strControlerValiditeIban.ToString.StartsWith("Le code banque") Then
                txtIban2.Focus()
                Return 89804
            ElseIf strControlerValiditeIban.ToString.StartsWith("Attention") Then
                Alerte1.AlerteAfficherMessage(1170, strIban.Substring(4, 5), "", "")
            End If
        End If

        If isIdentifiantInvalide(txtIdentification.Text) = True Then
            txtIdentification.Focus()
            Return 5619
        End If
        If isIdentifiantInvalide(txtReferenceGroupe.Text) = True Then
            txtReferenceGroupe.Focus()
            Return 5619
        End If

        ' Picks the country row by the combo's index, so objTableCodesPaysBanque must keep the
        ' same row order as the combo's items.
        Dim drwCodePaysBanque As DataRow = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)
        ' Because AndAlso binds tighter than OrElse, this rejects a known length that differs from
        ' the IBAN's length, and it rejects every country whose FOR_LONGUEUR is null. For example,
        ' an expected length of 27 only accepts a 27-character IBAN.
        If drwCodePaysBanque("FOR_LONGUEUR") IsNot DBNull.Value AndAlso strIban.Length <> DirectCast(drwCodePaysBanque("FOR_LONGUEUR"), Integer) OrElse drwCodePaysBanque("FOR_LONGUEUR") Is DBNull.Value Then
            txtIban2.Focus()
            Return 5306
        Else
            If GeneralControlerBIC(txtCodeBic.Text) = False Then txtCodeBic.Focus() : Return 5603
            If GeneralControlerEMail(txtMail.Text) = False Then txtMail.Focus() : Return 5612
            Dim objGestionFich As New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
            ' Reads bpeuro.ini next to the executable. If the key is absent, the BIC/IBAN
            ' coherence check stays on.
            Dim blnEmpecherSaisieBicIncoherent As Boolean = CBool(objGestionFich.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", CStr(True)))
            If blnEmpecherSaisieBicIncoherent = True Then
                ' Unlike RecupererIban, this joins segments 1–8 without padding.
                Dim strIban1 As String = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text
                Dim strBicCorrespondant As String = General.GeneralControlerBicIban(strIban1, txtCodeBic.Text, True)
                ' A non-Nothing result is the BIC that matches the IBAN, and it is shown to the
                ' user.
                If strBicCorrespondant IsNot Nothing Then
                    Alerte1.AlerteAfficherMessage(0, strBicCorrespondant, "", "")
                    Return -1
                End If
            End If
            Return 0
        End If
    End Function
    ''' <summary>
    ''' With blnViderCombo True, also releases the user's element locks and forgets the current
    ''' beneficiary before the fields are emptied.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        If blnViderCombo = True Then
            Call BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex() = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex() = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeBenef.ResetText()
        End If
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtMail.Text = ""
        cboCodePays.SelectedIndex() = -1
        cboCodePays.SelectedIndex() = -1
        cboCodePays.ResetText()
        txtIdentification.Text = ""
        blnIsModif = False
        ' Account and bank fields are emptied as well, so no account data is left over from the
        ' previous beneficiary.
        Call ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        ' Unbinding the account list fires selection events, so the handlers are muted around it.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        lbcCompte.Text = Traduire("Comptes bancaires associés")
    End Sub
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        ' Reset before the repère reload below, because that query filters on intIdCompte.
        intIdCompte = -1
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex() = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex() = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
        End If
        If blnViderBanque = True Then ViderChampsBanque()
        ' Refreshes the repère table and the other-groups grid for the ids as they now stand.
        Call RecupererReperesCompteSelectionne()
        Call PreremplirDataGridAutresGroupes()
        txtMontant.init()
        txtReferenceGroupe.ResetText()
        txtMotif1.ResetText()
    End Sub
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        ' Unlocks the bank while intIdBanque still holds its id; after the next line the id is
        ' lost.
        Call BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SCT, gintIdUtilisateur)
        intIdBanque = -1
        If blnViderCombo Then
            txtCodeBic.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex() = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex() = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        If blnViderCombo Then txtCodeBic.ResetText()
        GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
        ' Re-enables the country combo, which RemplirChampsBanque may have locked.
        cboCodePaysBanque.Enabled = True
        GeneralFormaterChampsIbanBban(Me.pnlIbanBban)
        GeneralViderChampsIbanBban(pnlIbanBban)
        ' Re-runs the BIC/IBAN check on the now-empty fields so the error indicator matches them.
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
        txtIban1.ResetText()
        blnMajBanque = True
    End Sub

    ''' <summary>
    ''' Loads the EUR repères of the current beneficiary and account, ordered by repère. Returns
    ''' False only when the query gives Nothing.
    ''' </summary>
    Private Function RecupererReperesCompteSelectionne() As Boolean
        Dim strSQL As String
        strSQL = " SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE, " & _
                         " REPERE_BENEFICIAIRE.BENEF_MONTANT AS BENEF_MONTANT, " & _
                         " REPERE_BENEFICIAIRE.BENEF_REF_ID AS BENEF_REF_ID, " & _
                         " REPERE_BENEFICIAIRE.BENEF_RI AS BENEF_RI, " & _
                         " REPERE_BENEFICIAIRE.BENEF_ECO AS BENEF_ECO, " & _
                         " REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF AS BENEF_CODEPAYS_BDF" & _
                " FROM REPERE_BENEFICIAIRE " & _
                " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & _
                      " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & _
                      " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " & _
                " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)
        If objTableGroupesCompteSelectionne Is Nothing Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Returns 0 when loading fails or no row is found, and also when a specific idCompte is
    ''' requested. Returns 1 when the only account is auto-selected and 2 when the account fields
    ''' are cleared.
    ''' </summary>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer, Optional ByVal idCompte As Integer = -1) As Integer
        RemplirChampsBenef = 0
        If SCTRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire) Then
            If objTableBeneficiaire.Rows.Count = 0 Then
                ' For a missing beneficiary, shows alert 8104, releases the locks and leaves no
                ' beneficiary selected.
                Alerte1.AlerteAfficherMessage(8104)
                Call BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                Return 0
            End If
            intIdBenef = idBeneficiaire
            Me.Text = Traduire("Ajout d'un bénéficiaire au groupe")
            With objTableBeneficiaire.Rows(0)
                ' A DBNull column leaves the control's current value untouched.
                If .Item("BENEF_RS") IsNot DBNull.Value Then txtRaisonSociale.Text = .Item("BENEF_RS")
                If .Item("BENEF_AD1") IsNot DBNull.Value Then txtAdresse1.Text = .Item("BENEF_AD1")
                If .Item("BENEF_AD2") IsNot DBNull.Value Then txtAdresse2.Text = .Item("BENEF_AD2")
                If .Item("BENEF_MAIL") IsNot DBNull.Value Then txtMail.Text = .Item("BENEF_MAIL")
                If .Item("BENEF_REF") IsNot DBNull.Value Then txtIdentification.Text = .Item("BENEF_REF")
                If .Item("BENEF_CODEPAYS") IsNot DBNull.Value Then cboCodePays.SelectedValue = .Item("BENEF_CODEPAYS")
            End With

            SCTRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged)

            If idCompte = -1 Then
                ' Auto-selects the first account only when the table has exactly two rows and the
                ' first one has a DOB_CODE.
                If ((objTableBeneficiaire.Rows.Count = 2) And (objTableBeneficiaire.Rows(0).Item("DOB_CODE") IsNot DBNull.Value)) Then
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex() = 0
                    ' Handlers are muted, so the account is filled directly by this call and not a
                    ' second time by the combo event.
                    Call RemplirChampsCompte(0, True)
                    blnActiverEventCboSelectChanged = True
                    RemplirChampsBenef = 1
                Else
                    Call ViderChampsCompte()
                    RemplirChampsBenef = 2
                End If
            Else
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedValue = idCompte
                Call RemplirChampsCompte(cbosCompte.SelectedIndex, False)
                blnActiverEventCboSelectChanged = True

            End If
            ' The account count is the combo's item count minus one. For example, 3 items give "(2
            ' comptes)".
            If (cbosCompte.Items.Count - 1) = 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf (cbosCompte.Items.Count - 1) > 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If

        End If

    End Function
    ''' <summary>
    ''' Returns 1 once the bank is loaded. Returns 0 with alert 8104 when the lookup gives nothing,
    ''' and intIdBanque is then left unchanged.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        RemplirChampsBanque = 0
        Dim strSQL As String
        strSQL = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)
        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104)
            Return 0
        End If
        intIdBanque = idBanque
        With objTableTemp.Rows(0)
            If .Item("BQE_CODEPAYS") IsNot DBNull.Value Then
                ' Unlike the rest of this code, the flag is turned on here, so the
                ' selection-changed handler runs for this country assignment.
                blnActiverEventCboSelectChanged = True
                cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")
            End If
            If .Item("BQE_BIC") IsNot DBNull.Value Then txtCodeBic.Text = .Item("BQE_BIC")
            txtNomBanque.Text = .Item("BQE_NOM")
        End With
        GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
        ' While beneficiaries are linked to this bank, its country can't be changed.
        If CreditTransfert.SCTExistBenefLiesALaBanque(intIdBanque) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If
        RemplirChampsBanque = 1
        blnMajBanque = True
    End Function

#End Region

End Class
