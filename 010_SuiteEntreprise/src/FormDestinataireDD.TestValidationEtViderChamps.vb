' Edits a recipient together with its bank account, IBAN, groups grid and mandates grid.
' RecupererIban joins the IBAN boxes into one string, SauvegarderDonnees copies the form into the
' shared `donnees` array, and the TestModification functions compare the edited group and mandate
' tables against saved copies to detect changes. TestValidationChamps, TestSaisieGroupes and
' TestSaisieMandats return a message code, with 0 meaning the entry is accepted. Clearing cascades
' from ViderChamps to ViderChampsCompte to ViderChampsBanque. `blnActiverEventCboSelectChanged` is
' lowered while combos are changed in code and raised again afterward.
Imports ClassImpression
Imports System.Windows.Forms
Imports ControlUtil
Imports TurboDLL

Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedures Privees"

    ''' <summary>
    ''' The first box is padded with spaces up to its MaxLength, so the later segments keep fixed
    ''' positions. For example, with MaxLength 4 and text "FR7", the result starts "FR7 " and the
    ''' second box follows. Callers trim the result, which removes only leading and trailing
    ''' padding.
    ''' </summary>
    Private Function RecupererIban() As String

        Return txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text _
                        & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
    End Function

    ''' <summary>
    ''' `donnees` holds 17 slots: 0–6 recipient, 7 account, 8 IBAN, 9 bank name, 10 bank country, 11
    ''' BIC, 12–16 ultimate debtor.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False, Optional ByVal blnULTDBT As Boolean = False)
        'champs pas à pas
        Dim strIban As String = RecupererIban().Trim

        ' This test uses the caller's blnBanque before blnCompte forces it to True. An
        ' account-only save therefore takes the Else branch, re-arms the flag and records the
        ' current form values as the old BIC and IBAN.
        If blnBanque Then
            If gblnpremierupdatebanque Then
                gblnpremierupdatebanque = False
                gstrAncienBIC = donnees(11)
                gstrAncienIBAN = donnees(8)
            End If
        Else
            gblnpremierupdatebanque = True
            gstrAncienBIC = txtCodeBic.Text
            gstrAncienIBAN = strIban
        End If

        ' An account change also rewrites the bank fields, because the account and bank are saved
        ' together.
        If blnCompte Then
            donnees(7) = cbosCompte.Text
            donnees(9) = txtNomBanque.Text
            blnBanque = True
        End If

        If blnBanque Then
            donnees(8) = strIban
            donnees(9) = txtNomBanque.Text
            donnees(10) = CStr(cboCodePaysBanque.SelectedValue)
            donnees(11) = txtCodeBic.Text
        Else
            ' `And` evaluates both operands. The ultimate-debtor slots are filled only when the
            ' option is on and its group box is shown.
            If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
                If blnULTDBT Then
                    donnees(12) = cbosCodeUltimateDebtorDEST.Text
                    donnees(13) = txtUltimateDebtorAdresse1.Text
                    donnees(14) = txtUltimateDebtorAdresse2.Text
                    donnees(15) = CStr(cboUltimateDebtorCodePays.SelectedValue)
                    donnees(16) = txtUltimateDebtorIdentification.Text
                End If

                ' The whole 17-slot array is rebuilt from the controls, so every slot reflects the
                ' form, not only the bank slots.
                donnees = {cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, CStr(cboCodePays.SelectedValue), txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, CStr(cboCodePaysBanque.SelectedValue), _
                           txtCodeBic.Text, cbosCodeUltimateDebtorDEST.Text, txtUltimateDebtorAdresse1.Text, txtUltimateDebtorAdresse2.Text, CStr(cboUltimateDebtorCodePays.SelectedValue), txtUltimateDebtorIdentification.Text}
            Else
                ' Without the ultimate-debtor option, slots 12–16 are stored as empty strings so
                ' the array keeps its 17 slots.
                donnees = {cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, CStr(cboCodePays.SelectedValue), txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, CStr(cboCodePaysBanque.SelectedValue), _
                           txtCodeBic.Text, "", "", "", "", ""}
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as the edited groups differ from the saved copy. A different row count
    ''' is a difference. Otherwise rows are compared by position over columns 0–5, so both tables
    ''' need at least six columns.
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean

        Dim LigneT As Integer = 0
        Dim ColumnCurrentDataTableVBVM As Integer = 0
        Dim intValCurrentModifTab As String = ""
        Dim intValCurrentSauveTab As String = ""
        If objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> DataTableGroupe.Rows.Count Then
            TestModificationChampsGroupes = True
            Exit Function
        End If
        For Each Ligne As DataRow In DataTableGroupe.Rows
            ColumnCurrentDataTableVBVM = 0
            Do
                ' DBNull is compared as "", so a null cell and an empty string count as unchanged.
                If objDataTableDesGroupesDuCompteSelectionne.Rows(LigneT).Item(ColumnCurrentDataTableVBVM) Is System.DBNull.Value Then
                    intValCurrentModifTab = ""
                Else
                    Select Case ColumnCurrentDataTableVBVM
                        Case 1
                            ' Column 1 goes through Double before becoming a string. A stored
                            ' 12.50 and an edited 12.5 both become "12.5" and compare equal.
                            intValCurrentModifTab = CType(objDataTableDesGroupesDuCompteSelectionne.Rows(LigneT).Item(ColumnCurrentDataTableVBVM), Double)
                        Case Else
                            intValCurrentModifTab = CType(objDataTableDesGroupesDuCompteSelectionne.Rows(LigneT).Item(ColumnCurrentDataTableVBVM), String)
                    End Select
                End If
                If Ligne.Item(ColumnCurrentDataTableVBVM) Is System.DBNull.Value Then
                    intValCurrentSauveTab = ""
                Else
                    Select Case ColumnCurrentDataTableVBVM
                        Case 1
                            intValCurrentSauveTab = CType(Ligne.Item(ColumnCurrentDataTableVBVM), Double)
                        Case Else
                            intValCurrentSauveTab = CType(Ligne.Item(ColumnCurrentDataTableVBVM), String)
                    End Select
                End If
                If intValCurrentModifTab <> intValCurrentSauveTab Then
                    TestModificationChampsGroupes = True
                    Exit Function
                End If
                ColumnCurrentDataTableVBVM = ColumnCurrentDataTableVBVM + 1
            Loop Until ColumnCurrentDataTableVBVM > 5
            LigneT = LigneT + 1
        Next
        TestModificationChampsGroupes = False
    End Function

    ''' <summary>
    ''' Trims the three text fields in the row itself, then checks the required fields in the order
    ''' REPERE, MONTANT, REF_ID. The first missing field has its cell selected in the grid and its
    ''' code returned. If all are present, the result is 0.
    ''' </summary>
    Private Function TestSaisieGroupes(ByVal Ligne As DataRow) As Integer

        TestSaisieGroupes = 0
        Ligne.Item("DEST_REPERE") = Trim(Ligne.Item("DEST_REPERE").ToString)

        Ligne.Item("DEST_REF_ID") = Trim(Ligne.Item("DEST_REF_ID").ToString)
        Ligne.Item("DEST_RI") = Trim(Ligne.Item("DEST_RI").ToString)
        If Ligne.Item("DEST_REPERE").ToString = "" Then
            ' The grid's row handle is derived from the row's index in DataTableGroupe, so the
            ' cell that gets selected is the one for this row.
            Dim position As Integer = Me.GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleGroupe(position, "DEST_REPERE")
            Return 5314
        ElseIf Ligne.Item("DEST_MONTANT").ToString = "" Then
            Dim position As Integer = Me.GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleGroupe(position, "DEST_MONTANT")
            Return 5310
        ElseIf Ligne.Item("DEST_REF_ID").ToString = "" Then
            Dim position As Integer = Me.GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleGroupe(position, "DEST_REF_ID")
            Return 5327

        End If

    End Function

#Region "FONCTIONNALITES PROPRES AUX MANDATS SDD"

    ''' <summary>
    ''' Same positional comparison as for groups, over columns 0–5. Every column is compared as a
    ''' string here, with no numeric conversion.
    ''' </summary>
    Private Function TestModificationChampsMandats() As Boolean

        Dim LigneT As Integer = 0
        Dim ColumnCurrentDataTableVBVM As Integer = 0
        Dim intValCurrentModifTab As String = ""
        Dim intValCurrentSauveTab As String = ""
        If objDataTableDesMandatsDuCompteSelectionne.Rows.Count <> DataTableMandat.Rows.Count Then
            TestModificationChampsMandats = True
            Exit Function
        End If
        For Each Ligne As DataRow In DataTableMandat.Rows
            ColumnCurrentDataTableVBVM = 0
            Do
                If objDataTableDesMandatsDuCompteSelectionne.Rows(LigneT).Item(ColumnCurrentDataTableVBVM) Is System.DBNull.Value Then
                    intValCurrentModifTab = ""
                Else
                    intValCurrentModifTab = CType(objDataTableDesMandatsDuCompteSelectionne.Rows(LigneT).Item(ColumnCurrentDataTableVBVM), String)
                End If
                If Ligne.Item(ColumnCurrentDataTableVBVM) Is System.DBNull.Value Then
                    intValCurrentSauveTab = ""
                Else
                    intValCurrentSauveTab = CType(Ligne.Item(ColumnCurrentDataTableVBVM), String)
                End If
                If intValCurrentModifTab <> intValCurrentSauveTab Then
                    TestModificationChampsMandats = True
                    Exit Function
                End If
                ColumnCurrentDataTableVBVM = ColumnCurrentDataTableVBVM + 1
            Loop Until ColumnCurrentDataTableVBVM > 5
            LigneT = LigneT + 1
        Next
        TestModificationChampsMandats = False

    End Function

    ''' <summary>
    ''' Checks MANDAT_REF, then MANDAT_ICS, and checks the identifier format only when both are
    ''' filled.
    ''' </summary>
    Private Function TestSaisieMandats(ByVal Ligne As DataRow) As Integer
        TestSaisieMandats = 0
        Ligne.Item("MANDAT_REF") = Trim(Ligne.Item("MANDAT_REF").ToString)


        If Ligne.Item("MANDAT_REF").ToString = "" Then
            Dim position As Integer = Me.GridViewMandat.GetRowHandle(DataTableMandat.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleMandat(position, "MANDAT_REF")
            Return 5383
        ElseIf Ligne.Item("MANDAT_ICS").ToString = "" Then
            Dim position As Integer = Me.GridViewMandat.GetRowHandle(DataTableMandat.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleMandat(position, "MANDAT_ICS")
            Return 5388
        ElseIf Not IsDBNull(Ligne.Item("MANDAT_REF")) Then
            If isIdentifiantInvalide(Ligne.Item("MANDAT_REF").ToString) Then
                ' Unlike the two earlier failures, this one returns without selecting a cell.
                Return 5619
            End If
        End If

    End Function

#End Region

    ''' <summary>
    ''' Runs checks in a fixed order. The first failure focuses its control and returns a message
    ''' code, 0 means valid, and -1 means a BIC/IBAN mismatch message has already been shown.
    ''' Required fields come first, so the IBAN checks below run only once the BIC and bank country
    ''' are filled.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        Dim objDataRow As DataRow

        'verification saisie dest
        If cbosCodeDEST.Text = "" Then
            cbosCodeDEST.Focus()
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

        'controle iban format et avertissement
        Dim strIban As String = RecupererIban().Trim
        Dim strCleIban As String = GeneralControlerIban(strIban)
        Dim strCodePays As String
        Dim strIbanRefusable As String


        ' The value returned by GeneralControlerIban must be "97". Anything else is rejected with
        ' 5602.
        If Not strCleIban = "97" Then
            txtIban2.Focus()
            Return 5602
        End If

        strCodePays = strIban.Substring(0, 2).ToString


        ' Outside the countries that isPaysEEE accepts, both address lines are required. This
        ' failure returns 53071 without moving focus.
        If Not isPaysEEE(strCodePays) Then
            If String.IsNullOrEmpty(txtAdresse1.Text.Trim) OrElse String.IsNullOrEmpty(txtAdresse2.Text.Trim) Then
                Return 53071
            End If
        End If

        ' The length rule is looked up by the combo's SelectedIndex, which relies on the combo
        ' listing the table's rows in the same order.
        objDataRow = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)

        ' AndAlso binds tighter than OrElse, so the IBAN is rejected when no length is configured
        ' or when its length differs. For example, with FOR_LONGUEUR 27 and a 26-character IBAN,
        ' the result is 5306.
        If Not objDataRow("FOR_LONGUEUR") Is DBNull.Value AndAlso strIban.Length <> DirectCast(objDataRow("FOR_LONGUEUR"), Integer) OrElse objDataRow("FOR_LONGUEUR") Is DBNull.Value Then
            txtIban2.Focus()
            Return 5306
        End If

        strIbanRefusable = GeneralControlerValiditeIBAN(strIban)
        ' The prefix of the returned text decides the outcome. "Le code banque" blocks with 89804.
        ' "Attention" only shows warning 1170 with the five characters after the country code and
        ' check digits, and validation continues.
        If strIbanRefusable <> "" Then
            If strIbanRefusable.ToString.StartsWith("Le code banque") Then
                txtIban2.Focus()
                Return 89804
            ElseIf strIbanRefusable.ToString.StartsWith("Attention") Then
                Alerte1.AlerteAfficherMessage(1170, strIban.Substring(4, 5), "", "")
            End If
        End If

        If Not General.GeneralControlerBIC(txtCodeBic.Text) Then
            txtCodeBic.Focus()
            Return 5603
        End If


        If Not GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        ' Both identifiers are checked even when the ultimate-debtor group is hidden.
        If isIdentifiantInvalide(txtIdentification.Text) Then
            txtIdentification.Focus()
            Return 5619
        End If

        If isIdentifiantInvalide(txtUltimateDebtorIdentification.Text) Then
            txtUltimateDebtorIdentification.Focus()
            Return 5619
        End If

        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            ' The ultimate-debtor rules apply only when a real code is chosen rather than empty
            ' text or the placeholder. If the two addresses and the country are all empty, nothing
            ' more is required; otherwise the country and then the identification are required.
            If cbosCodeUltimateDebtorDEST.Text <> "" AndAlso cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un Destinataire final -" AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" AndAlso txtUltimateDebtorAdresse2.Text = "" AndAlso CStr(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                Else
                    If cbosCodeUltimateDebtorDEST.Text = "" OrElse cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un Destinataire final -" OrElse cbosCodeUltimateDebtorDEST.Text = Nothing Then
                        cbosCodeUltimateDebtorDEST.Focus()
                        Return 5354
                    ElseIf CStr(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                        cboUltimateDebtorCodePays.Focus()
                        Return 5355
                    ElseIf txtUltimateDebtorIdentification.Text = "" Then
                        txtUltimateDebtorIdentification.Focus()
                        Return 5356
                    End If

                End If
            End If
        End If

        ' The settings file is read from the application directory. When the key is absent, the
        ' default passed is True, so the BIC/IBAN consistency check runs.
        Dim objGestionFichier As New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        If CBool(objGestionFichier.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", CStr(True))) Then
            ' This joins only the first eight IBAN boxes, with no padding, unlike RecupererIban.
            Dim strIbanComplet = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text
            Dim strTestBicCorrespondantIban = GeneralControlerBicIban(strIbanComplet, txtCodeBic.Text, True)
            ' Any non-Nothing text is shown as the message, and -1 tells the caller the message
            ' has already been displayed.
            If strTestBicCorrespondantIban IsNot Nothing Then
                Alerte1.AlerteAfficherMessage(0, strTestBicCorrespondantIban, "", "")
                Return -1
            End If
        End If

        Return 0

    End Function

    ''' <summary>
    ''' With blnViderCombo, the user's connection locks are released and intIdDEST is reset to -1
    ''' before the recipient combo is cleared. Without it, the recipient selection is kept and only
    ''' the detail fields are cleared.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        If blnViderCombo Then
            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdDEST = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDEST.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDEST.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeDEST.ResetText()
        End If
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtMail.Text = ""
        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtIdentification.Text = ""
        blnIsModif = False
        ' Uses the defaults, so the account selection and the bank fields are cleared too.
        ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        ' Detaching the account list while the flag is lowered leaves the account combo empty for
        ' the next recipient.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True

        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            cbosCodeUltimateDebtorDEST.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            strUltimateRs = ""
        End If

        ' With no recipient loaded, delete is disabled and the captions return to their
        ' new-recipient text.
        btnSupprimerDEST.Enabled = False
        lbcCompte.Text = Traduire("Comptes bancaires associés")
        Me.Text = Traduire("Nouveau Destinataire")

    End Sub

    ''' <summary>
    ''' Sets intIdCompte to -1. When blnViderCombo is False, the account selection is kept and the
    ''' group and mandate buttons stay enabled; when True, the selection is cleared and those
    ''' buttons are disabled. The grids are then refilled in either case.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)


        intIdCompte = -1

        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
            btnAssocierGroupe.Enabled = False
            btnAssocierMandat.Enabled = False
        Else
            btnAssocierGroupe.Enabled = True
            btnAssocierMandat.Enabled = True
        End If

        If blnViderBanque Then ViderChampsBanque()


        PreremplirDataGridMandat()
        PreremplirDataGridGroupe()

        btnSupprimerCompte.Enabled = False
    End Sub

    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        ' Unlocks the bank while intIdBanque still holds its id. After the reset to -1, there
        ' would be nothing to unlock.
        ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SDD, gintIdUtilisateur)
        intIdBanque = -1
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            txtCodeBic.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtCodeBic.ResetText()

        ' Reapplies the SDD state of the BIC box and its ErrorProvider after the box is cleared.
        GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)

        cboCodePaysBanque.Enabled = True
        ' Reformats and empties the IBAN/BBAN panel, then reruns the BIC/IBAN check on the empty
        ' values so the IBAN label and error indicators match the cleared fields.
        GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        GeneralViderChampsIbanBban(pnlIbanBban, "")
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban, ErrorProvider1)
        txtIban1.ResetText()

        ' Marks the bank as needing an update.
        blnMajBanque = True
    End Sub

#End Region

End Class
