' Holds the data-entry logic of a SEPA credit transfer form. It builds the IBAN from ten text
' boxes, validates the fields in a fixed order and returns a numeric code for the first failure,
' or 0 when every check passes. It then writes the validated values into the shared donnees array.
' Clearing cascades from beneficiary to account to bank, releasing locks along the way. Combos are
' filled from several databases. Programmatic selection changes are wrapped in
' blnActiverEventCboSelectChanged = False/True so that the selection-changed handlers skip them,
' and objTableTemp is reused as a scratch table by the fill routines.
Imports TurboDLL
Imports ControlUtil
Imports Microsoft.Win32.TaskScheduler
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraRichEdit

Partial Public Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

#End Region

#Region "Fonctions"

    ''' <summary>
    ''' Concatenates the ten IBAN boxes, padding the first one with spaces up to its MaxLength so
    ''' the later boxes always start at a fixed offset; for example, with MaxLength 4 and "FR"
    ''' typed, the result starts with "FR  ".
    ''' </summary>
    Private Function RecupererIban() As [String]
        Dim strIban As [String]
        strIban = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
        Return strIban
    End Function

    ''' <summary>
    ''' Two modes: with blnCompte or blnBanque, only slots 7–11 (account, IBAN, bank name, bank
    ''' country, BIC) are overwritten, so donnees must already hold at least 12 entries; otherwise
    ''' the whole array is rebuilt.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)
        Dim strIbanBban As String
        strIbanBban = RecupererIban().Trim()
        ' Choosing the account implies the bank data changed too, so the bank slots are always
        ' rewritten with it.
        If blnCompte = True Then
            donnees(7) = cbosCompte.Text
            blnBanque = True
        End If

        If blnBanque = True Then
            donnees(8) = strIbanBban
            donnees(9) = txtNomBanque.Text
            donnees(10) = cboCodePaysBanque.SelectedValue
            donnees(11) = txtCodeBic.Text
        Else

            ' New String(18) gives 19 slots, indices 0–18, in the order listed; the date, check
            ' state and SelectedValue entries are stored in their string form.
            Dim t As String() = New [String](18) {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtMail.Text, txtReferenceBenef.Text,
                cbosCompte.Text, strIbanBban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant(), txtReferencePaiement.Text, txtMotif1.Text,
                dtpDateExecution.DateTime, chkDateExecution.Checked, cboPaysBDF.SelectedValue, cboEco.SelectedValue}
            ' The ultimate creditor is appended as a 20th slot only when that option is on and its
            ' combo is shown, so readers of donnees must check its length.
            If gintUltimate = 1 Then
                If cbosUltimateCreditor.Visible Then
                    ReDim Preserve t(19)
                    t(19) = cbosUltimateCreditor.Text
                End If
            End If

            donnees = t
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and the first failure wins: its control is focused and its code
    ''' returned; 0 means every check passed.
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

        If cboCodePays.Text = "" Then
            cboCodePays.Focus()
            Return 5318
        End If

        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If

        If txtCodeBic.Text = "" Then
            txtCodeBic.Focus()
            Return 5319
        End If

        If cboCodePaysBanque.Text = "" Then
            cboCodePaysBanque.Focus()
            Return 5320
        End If

        Dim rnCodePays As DataRow
        Dim cp As String
        Dim IbanBban As String
        IbanBban = RecupererIban().Trim()
        ' At least two characters are needed before the country prefix can be read with
        ' Substring(0, 2).
        If IbanBban.Length < 2 Then
            txtIban2.Focus()
            Return 5306
        End If

        ' When the IBAN's country prefix is not accepted by isPaysEEE, both address lines become
        ' mandatory; this code returns without moving the focus.
        If Not isPaysEEE(IbanBban.Substring(0, 2).ToString) Then
            If String.IsNullOrEmpty(txtAdresse1.Text.Trim()) OrElse String.IsNullOrEmpty(txtAdresse2.Text.Trim()) Then
                Return 53071
            End If
        End If

        cp = GeneralControlerIban(IbanBban)

        ' Any result other than "97" from GeneralControlerIban rejects the IBAN.
        If cp <> "97" Then
            txtIban2.Focus()
            Return 5602
        End If
        Dim codeErreur As String = GeneralControlerValiditeIBAN(IbanBban)

        If codeErreur <> "" Then

            ' A message starting with "Le code banque" blocks the entry, while one starting with
            ' "Attention" only shows alert 1170 and lets validation continue. The alert shows
            ' characters 5–9 of the IBAN, e.g. "12345" for "FR7612345...".
            If codeErreur.ToString.StartsWith("Le code banque") Then
                txtIban2.Focus()
                Return 89804
            ElseIf codeErreur.ToString.StartsWith("Attention") Then
                Alerte1.AlerteAfficherMessage(1170, IbanBban.Substring(4, 5), "", "")

            End If
        End If
        ' The country row is taken by the combo's SelectedIndex, so objTableCodesPaysBanque must
        ' list its rows in the combo's order. A missing FOR_LONGUEUR rejects every IBAN; otherwise
        ' the IBAN length must equal it, e.g. 27 for a stored 27.
        rnCodePays = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)
        If (rnCodePays.Item("FOR_LONGUEUR") IsNot DBNull.Value AndAlso IbanBban.Length <> rnCodePays.Item("FOR_LONGUEUR").ToString) OrElse rnCodePays.Item("FOR_LONGUEUR") Is DBNull.Value Then
            txtIban2.Focus()
            Return 5306
        End If
        If Not GeneralControlerBIC(txtCodeBic.Text) Then
            txtCodeBic.Focus()
            Return 5603
        End If

        ' A leading minus sign is rejected whenever the amount string has more than one character.
        If txtMontant.getMontant().Length > 1 Then
            If txtMontant.getMontant().StartsWith("-") Then
                txtMontant.Focus()
                Return 5618
            End If
        End If

        If TurboDLL.General.isIdentifiantInvalide(txtReferencePaiement.Text) Then
            txtReferencePaiement.Focus()
            Return 5619
        End If

        If TurboDLL.General.isIdentifiantInvalide(txtReferenceBenef.Text) Then
            txtReferenceBenef.Focus()
            Return 5619
        End If

        ' The ultimate creditor text is checked even when its combo is hidden.
        If TurboDLL.General.isIdentifiantInvalide(cbosUltimateCreditor.Text) Then
            cbosUltimateCreditor.Focus()
            Return 5619
        End If

        ' Zero is detected by the amount string being exactly "0".
        If txtMontant.getMontant() = "0" Then
            txtMontant.Focus()
            Return 5310
        End If

        If txtReferencePaiement.Text = "" Then
            txtReferencePaiement.Focus()
            Return 5327
        End If

        If Not GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        Return 0

    End Function

    ''' <summary>
    ''' With blnViderCombo, the user's element locks are released and the beneficiary and transfer
    ''' ids are reset to -1 before the selection is cleared.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        If blnViderCombo = True Then
            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            intIdVir = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeBenef.ResetText()
        End If
        blnIsModif = False
        txtRaisonSociale.Text = ""
        txtAdresse1.ResetText()
        txtAdresse2.ResetText()
        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtReferenceBenef.ResetText()
        txtMail.ResetText()
        lblCompte.Text = Traduire("Domiciliation*")
        ' Clearing cascades to the account and then the bank. The account list is dropped because
        ' it belongs to the cleared beneficiary.
        ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True

        ' When the form is fed from an entry, the transfer fields (date, amount, references, BDF
        ' codes) are left untouched.
        If blnFromEcriture Then Exit Sub
        ' A field painted with couleurVerr is treated as locked and keeps its value; each field
        ' below is tested separately.
        If Not Object.Equals(pnlDateExecution.BackColor, couleurVerr) Then
            dtpDateExecution.DateTime = Today
            chkDateExecution.Checked = False
        End If
        If Not Object.Equals(txtMontant.getTextbox.BackColor, couleurVerr) Then
            txtMontant.init()
        End If
        If Not Object.Equals(txtReferencePaiement.BackColor, couleurVerr) Then
            txtReferencePaiement.ResetText()
        End If
        If Not Object.Equals(txtMotif1.BackColor, couleurVerr) Then
            txtMotif1.ResetText()
        End If

        If Not Object.Equals(cboPaysBDF.BackColor, couleurVerr) Then
            cboPaysBDF.SelectedIndex = 0
        End If

        If Not Object.Equals(cboEco.BackColor, couleurVerr) Then
            ' The economic code is reset by value when gstrCodeEco is set, and by index to the
            ' first row otherwise.
            If Not gstrCodeEco = "" Then
                cboEco.SelectedValue = 0
            Else
                cboEco.SelectedIndex = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Always forgets the selected account; by default it also clears the bank through
    ''' ViderChampsBanque.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        intIdCompte = -1
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
        End If
        If blnViderBanque Then ViderChampsBanque()
    End Sub

    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        ' The bank is unlocked while intIdBanque still holds its id; it is reset to -1 only
        ' afterwards.
        ConnexionDeverrouillerElement(intIdBanque, ListeTypeElement.TYPE_BANQUE_SCT, gintIdUtilisateur)
        intIdBanque = -1
        If blnViderCombo = True Then
            txtCodeBic.ResetText()
        End If
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtCodeBic.ResetText()

        ' Rerunning the BIC and IBAN helpers on the now-empty fields reformats the IBAN panel and
        ' refreshes ErrorProvider1.
        GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
        cboCodePaysBanque.Enabled = True

        GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        GeneralViderChampsIbanBban(pnlIbanBban, "")
        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        txtIban1.ResetText()
        ' Flags that the bank data has to be refreshed.
        blnMajBanque = True
    End Sub

    ''' <summary>
    ''' Lists the distinct beneficiary markers of the selected company, reached through the
    ''' beneficiary's domiciliations.
    ''' </summary>
    Private Sub RemplirComboGroupe()
        Dim strSQL As String
        Dim rnData As DataRow
        blnActiverEventCboSelectChanged = False
        strSQL = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE " & _
                " FROM REPERE_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " & _
                " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " & _
                " AND REPERE_BENEFICIAIRE.DOB_CODE = " & _
                "DOMICILIATION_BENEFICIAIRE.DOB_CODE ;"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' The combo is emptied only when the query returns a table; an empty result disables the
        ' filter checkbox instead.
        If Not objTableTemp Is Nothing Then
            cboFiltre.BeginUpdate()
            cboFiltre.Items.Clear()
            cboFiltre.EndUpdate()
            If objTableTemp.Rows.Count <> 0 Then
                For Each rnData In objTableTemp.Rows
                    cboFiltre.Items.Add(rnData("BENEF_REPERE"))
                Next
            Else
                chkFiltre.Enabled = False
            End If
        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Builds two lookup tables, economic codes and countries, each starting with a placeholder row
    ''' whose code is "0", so index 0 is always "nothing selected".
    ''' </summary>
    Private Sub RemplirCombosDeclarationBDF()

        objTableTemp = New DataTable
        Dim dcTemp As New DataColumn
        dcTemp.DataType = System.Type.GetType("System.String")
        dcTemp.ColumnName = "CODE"
        objTableTemp.Columns.Add(dcTemp)
        dcTemp = New DataColumn
        dcTemp.DataType = System.Type.GetType("System.String")
        dcTemp.ColumnName = "LIBELLE2"
        objTableTemp.Columns.Add(dcTemp)


        Dim rnTemp As DataRow
        rnTemp = objTableTemp.NewRow
        rnTemp(0) = "0"
        rnTemp(1) = "- Sélectionnez un code -"
        objTableTemp.Rows.Add(rnTemp)

        Dim strSQL As String
        Dim dtTable As DataTable
        Dim dr As DataRow

        ' The label column comes back as "CODE - LIBELLE", matching the LIBELLE2 column declared
        ' above.
        strSQL = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE ORDER BY CODE;"
        dtTable = RecupererDonneesBase(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        rnTemp = objTableTemp.NewRow
        For Each dr In dtTable.Rows
            rnTemp = objTableTemp.NewRow
            rnTemp.Item("CODE") = dr("CODE")
            rnTemp.Item("LIBELLE2") = dr("LIBELLE2")
            objTableTemp.Rows.Add(rnTemp)
        Next

        If Not objTableTemp Is Nothing Then
            cboEco.DataSource = Nothing
            cboEco.DataSource = objTableTemp
            cboEco.DisplayMember = "LIBELLE2".ToUpper
            cboEco.ValueMember = "CODE".ToUpper
        End If


        ' objTableTemp is given a new table here, so cboEco keeps the first table as its data
        ' source.
        objTableTemp = New DataTable
        dcTemp = New DataColumn
        dcTemp.DataType = System.Type.GetType("System.String")
        dcTemp.ColumnName = "DEV_ISO_PAYS"
        objTableTemp.Columns.Add(dcTemp)
        dcTemp = New DataColumn
        dcTemp.DataType = System.Type.GetType("System.String")
        dcTemp.ColumnName = "DEV_INTITULE_PAYS"
        objTableTemp.Columns.Add(dcTemp)

        rnTemp = Nothing
        rnTemp = objTableTemp.NewRow
        rnTemp(0) = "0"
        rnTemp(1) = "- Sélectionnez un pays -"
        objTableTemp.Rows.Add(rnTemp)

        ' Rows whose ISO code is '**' are left out of the country list.
        strSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS WHERE DEV_ISO_PAYS <> '**' ORDER BY DEV_INTITULE_PAYS;"
        dtTable = Nothing
        dtTable = RecupererDonneesBase(strSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        rnTemp = Nothing
        rnTemp = objTableTemp.NewRow
        For Each dr In dtTable.Rows
            rnTemp = objTableTemp.NewRow
            rnTemp.Item("DEV_ISO_PAYS") = dr("DEV_ISO_PAYS")
            rnTemp.Item("DEV_INTITULE_PAYS") = dr("DEV_INTITULE_PAYS")
            objTableTemp.Rows.Add(rnTemp)
        Next

        If Not objTableTemp Is Nothing Then
            cboPaysBDF.DataSource = Nothing
            cboPaysBDF.DataSource = objTableTemp
            cboPaysBDF.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            cboPaysBDF.ValueMember = "DEV_ISO_PAYS".ToUpper
        End If

    End Sub

#End Region

End Class
