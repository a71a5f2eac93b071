' Backs the destination payment request form with field capture, validation and reset logic.
' SauvegarderDonnees packs the on-screen values into the positional array donnees;
' TestValidationChamps checks the same controls in a fixed order and returns a message code, 0
' when everything passes. The ViderChamps, ViderChampsCompte and ViderChampsBanque methods cascade
' from the whole form down to the bank block, releasing element locks and resetting ids to -1. The
' two Remplir methods load combo data from separate databases. Throughout,
' blnActiverEventCboSelectChanged is set False around programmatic combo changes and back to True
' afterwards.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Microsoft.Win32.TaskScheduler
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees

Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Fonctions"
    ''' <summary>
    ''' Builds the IBAN from the ten boxes. The first box is right-padded to its MaxLength so the
    ''' country part keeps a fixed width. For example, with MaxLength 4 and "FR", it becomes "FR"
    ''' followed by two spaces.
    ''' </summary>
    Private Function RecupererIban() As String
        Return txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
    End Function
    ''' <summary>
    ''' The "QX" prefix is always present, so if all three boxes are empty the result is exactly
    ''' "QX" (length 2). That is why callers treat length 2 as empty.
    ''' </summary>
    Private Function RecupererQXBAN() As String
        Return "QX" & txtQXBANCle.Text & txtQXBANBIC.Text & txtQXBANIdentifiantInterneBIC.Text
    End Function
    ''' <summary>
    ''' donnees is positional, with 23 slots (0 to 22). With blnCompte or blnBanque only slots 7 to
    ''' 12 or 8 to 12 are overwritten, so a full call must already have sized the array.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)

        Dim strIban = RecupererIban().Trim
        Dim strQXBAN = RecupererQXBAN().Trim
        ' Saving the account also forces the bank fields to be saved, since they belong to the
        ' chosen account.
        If blnCompte Then
            donnees(7) = cbosCompte.Text
            blnBanque = True
        End If

        If blnBanque Then
            donnees(8) = strIban
            donnees(9) = txtNomBanque.Text
            donnees(10) = strQXBAN
            donnees(11) = cboCodePaysBanque.SelectedValue
            donnees(12) = txtCodeBic.Text

        Else
            ' Slot order is the contract with readers of donnees: 13 holds the amount, 16 to 19
            ' the dates with their check states, and 20 to 22 the BDF country, economic code and
            ' ultimate creditor.
            donnees = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtMail.Text, txtReferenceDest.Text, cbosCompte.Text, _
                         strIban, txtNomBanque.Text, strQXBAN, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, txtMontant.getMontant, txtReferencePaiement.Text, txtMotif1.Text, dtpDateExecution.DateTime, chkDateExecution.Checked, dtpDateExpiration.DateTime, chkDateExpiration.Checked, cboPaysBDF.SelectedValue, cboEco.SelectedValue, cbosUltimateCreditor.Text}

        End If

    End Sub
    ''' <summary>
    ''' Checks run top to bottom and the first failure wins. It focuses the offending control and
    ''' returns its message code, so reordering the checks changes which error the user sees first.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        If cbosCodeDest.Text = "" Then
            cbosCodeDest.Focus()
            Return 5302
        End If

        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If

        If cboCodePays.Text = "" Then
            cboCodePays.Focus()
            Return 53181
        End If

        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If

        Dim strIban = RecupererIban().Trim
        Dim strQXBAN = RecupererQXBAN().Trim

        ' An IBAN holding only its two-character prefix counts as empty, as does a bare "QX". At
        ' least one of the two identifiers must carry more than that.
        If (IsEmpty(strIban, True) OrElse strIban.Length = 2) AndAlso (IsEmpty(strQXBAN, True) OrElse strQXBAN.Length = 2) Then
            txtQXBANCle.Focus()
            Return 56021
        End If


        If IsEmpty(strIban, True) = False AndAlso strIban.Length > 2 Then
            Dim strTemp As String = GeneralControlerIban(strIban)
            ' Any result from GeneralControlerIban other than the string "97" rejects the IBAN.
            If strTemp <> "97" Then
                txtIban2.Focus()
                Return 5602

            End If
        End If

        If IsEmpty(strQXBAN, True) = False AndAlso strQXBAN.Length > 2 Then
            Dim strTemp As String = GeneralControlerIban(strQXBAN)
            If strTemp <> "97" Then
                txtQXBANBIC.Focus()
                Return 56021
            End If
        End If

        ' Skipped when the second IBAN box or the bank country is empty. SelectedIndex is used as
        ' the row index into objTableCodesPaysBanque, so the combo's item order must match that
        ' table's rows.
        If Not (txtIban2.Text = String.Empty OrElse IsEmpty(cboCodePaysBanque.Text, True)) Then
            Dim drPays As DataRow = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)
            ' Fails when FOR_LONGUEUR is null or differs from the trimmed IBAN length. For
            ' example, a country with length 27 rejects a 26-character IBAN.
            If Not (drPays!FOR_LONGUEUR IsNot DBNull.Value AndAlso strIban.Length = CDbl(drPays!FOR_LONGUEUR.ToString)) Then

                txtIban2.Focus()
                Return 5306
            End If
        End If

        ' A lone "-" (length 1) is not caught here. "-5" returns 5618.
        If txtMontant.getMontant.Length > 1 AndAlso txtMontant.getMontant.StartsWith("-") Then
            txtMontant.Focus()
            Return 5618
        End If

        ' This is an exact string match against "0".
        If txtMontant.getMontant = "0" Then
            txtMontant.Focus()
            Return 5310
        End If


        If txtReferencePaiement.Text = "" Then
            txtReferencePaiement.Focus()
            Return 5327
        End If

        ' Only applies when expiration is checked. Equal dates pass, and only an expiration
        ' strictly before execution fails.
        If Me.chkDateExpiration.Checked = True AndAlso CDate(dtpDateExpiration.EditValue) < CDate(dtpDateExecution.EditValue) Then
            dtpDateExecution.Focus()
            Return 89787
        End If

        ' The e-mail check runs even when the field is empty; GeneralControlerEMail alone decides
        ' the outcome.
        If GeneralControlerEMail(txtMail.Text) = False Then

            txtMail.Focus()
            Return 5612
        End If

        Return 0

    End Function
    ''' <summary>
    ''' blnViderCombo = False keeps the current destination selection, its locks and ids, and clears
    ''' only the dependent fields.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        If blnViderCombo Then

            ' Locks held by the user are released before the ids are reset, while the form still
            ' refers to the selected destination.
            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdDest = -1
            intIdVir = -1

            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cbosCodeDest.ResetText()
        End If

        blnIsModif = False

        txtRaisonSociale.Text = ""

        txtAdresse1.ResetText()

        txtAdresse2.ResetText()

        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1

        cboCodePays.ResetText()

        txtReferenceDest.ResetText()

        txtMail.ResetText()

        lblCompte.Text = Traduire("Domiciliation*")
        ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True


        ' A control painted couleurVerr keeps its value, so locked fields survive a reset.
        If Not Equals(pnlDateExecution.BackColor, couleurVerr) Then
            dtpDateExecution.DateTime = Today.AddDays(1)
            chkDateExecution.Checked = False
        End If

        If Not Equals(pnlDateExpiration.BackColor, couleurVerr) Then
            dtpDateExpiration.DateTime = Today.AddDays(1)
            chkDateExpiration.Checked = False
        End If
        If Not Equals(txtMontant.getTextbox.BackColor, couleurVerr) Then
            txtMontant.init()

        End If

        If Not Equals(txtReferencePaiement.BackColor, couleurVerr) Then
            txtReferencePaiement.ResetText()
        End If

        If Not Equals(txtMotif1.BackColor, couleurVerr) Then
            txtMotif1.ResetText()
        End If

        If Not Equals(cboPaysBDF.BackColor, couleurVerr) Then
            cboPaysBDF.SelectedIndex = 0
        End If

        ' Index 0 is the "- Sélectionnez un code -" placeholder row built in
        ' RemplirCombosDeclarationBDF, whose CODE is "0".
        If Not Equals(cboEco.BackColor, couleurVerr) Then
            If gstrCodeEco <> "" Then
                cboEco.SelectedValue = 0
            Else
                cboEco.SelectedIndex = 0
            End If

        End If

        ' This resets the attachment area to its "no file" state: the preview and delete buttons
        ' are hidden and the add image is shown again.
        drPieceJointe = Nothing
        lblTaille_Value.Text = ""
        sbSupprimer.Visible = False
        sbVisualiser.Visible = False
        lblMsg.Text = "Veuillez sélectionner une pièce jointe"
        peImagePJ.Image = My.Resources.ajouter_mandat_demat
        lblMsg.Visible = True
        peImagePJ.Visible = True

        WebBrowserVisu.Visible = False
        strSelectedFile = Nothing


    End Sub

    ''' <summary>
    ''' The QXBAN boxes are cleared only together with the account combo. The bank block is cleared
    ''' by default.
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
            txtQXBANBIC.Text = ""
            txtQXBANCle.Text = ""
            txtQXBANIdentifiantInterneBIC.Text = ""
        End If
        If blnViderBanque Then

            ViderChampsBanque()

        End If

    End Sub
    ''' <summary>
    ''' The bank is unlocked using the current intIdBanque before it is set to -1; reversing these
    ''' lines would pass -1 to ConnexionDeverrouillerElement.
    ''' </summary>
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)


        ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SMR, gintIdUtilisateur)
        intIdBanque = -1

        If blnViderCombo Then
            txtCodeBic.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True

        cboCodePaysBanque.ResetText()

        txtCodeBic.ResetText()
        GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
        cboCodePaysBanque.Enabled = True
        ' The IBAN/BBAN panel is reformatted and emptied with blank parameters before
        ' GeneralControlerBicIban runs, so that call sees the cleared BIC and IBAN.
        GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        GeneralViderChampsIbanBban(pnlIbanBban, "")

        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        txtIban1.ResetText()

        ' Marks the bank data as needing an update.
        blnMajBanque = True
    End Sub


    ''' <summary>
    ''' Fills cboFiltre with distinct DEST_REPERE values for destinations of gintSocieteSelectionne
    ''' that have a domiciliation. The items are cleared only when the query returned a table; an
    ''' empty result disables chkFiltre.
    ''' </summary>
    Private Sub RemplirComboGroupe()
        blnActiverEventCboSelectChanged = False
        Dim strRequeteSQL As String
        strRequeteSQL = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE  FROM REPERE_DESTINATAIRE, SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
        " AND DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " & _
        " AND REPERE_DESTINATAIRE.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE ;"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
        If Not objTableTemp Is Nothing Then
            cboFiltre.BeginUpdate()
            cboFiltre.Items.Clear()
            cboFiltre.EndUpdate()
            If objTableTemp.Rows.Count <> 0 Then
                Dim row As DataRow
                For Each row In objTableTemp.Rows
                    cboFiltre.Items.Add(row.Item("DEST_REPERE"))

                Next

            Else
                chkFiltre.Enabled = False
            End If
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Each combo gets a locally built two-column table whose row 0 is a placeholder with value
    ''' "0". The query rows are appended after it, so index 0 is always the placeholder. The
    ''' economic codes come from BPEURO and the countries from PAYSDEVISE.
    ''' </summary>
    Private Sub RemplirCombosDeclarationBDF()

        'REMPLIR COMBO ECO

        objTableTemp = New DataTable


        Dim column As DataColumn = New DataColumn()
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "CODE"
        objTableTemp.Columns.Add(column)

        Dim column2 As DataColumn = New DataColumn()
        column2.DataType = Type.GetType("System.String")
        column2.ColumnName = "LIBELLE2"
        objTableTemp.Columns.Add(column2)

        Dim drTemp As DataRow = objTableTemp.NewRow()
        drTemp(0) = "0"
        drTemp(1) = "- Sélectionnez un code -"
        objTableTemp.Rows.Add(drTemp)

        Dim strRequeteSQL As String
        ' LIBELLE2 concatenates the code and label with " - " for display, so the display text
        ' reads as code, then " - ", then label.
        strRequeteSQL = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE ORDER BY CODE;"
        Dim objTableTemp2 As DataTable
        objTableTemp2 = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        Dim dr As DataRow = objTableTemp.NewRow()

        For Each drTemp2 As DataRow In objTableTemp2.Rows

            dr = objTableTemp.NewRow()
            dr("CODE") = drTemp2("CODE")
            dr("LIBELLE2") = drTemp2("LIBELLE2")
            objTableTemp.Rows.Add(dr)

        Next
        If Not objTableTemp Is Nothing Then
            ' DataSource is cleared before rebinding so the combo drops its previous table.
            cboEco.DataSource = Nothing
            cboEco.DataSource = objTableTemp
            cboEco.DisplayMember = "LIBELLE2".ToUpper
            cboEco.ValueMember = "CODE".ToUpper
        End If

        'REMPLIR COMBO PAYS BDF
        objTableTemp = New DataTable

        column = New DataColumn()
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "DEV_ISO_PAYS"
        objTableTemp.Columns.Add(column)

        column2 = New DataColumn()
        column2.DataType = Type.GetType("System.String")
        column2.ColumnName = "DEV_INTITULE_PAYS"
        objTableTemp.Columns.Add(column2)

        drTemp = Nothing
        drTemp = objTableTemp.NewRow()
        drTemp(0) = "0"
        drTemp(1) = "- Sélectionnez un pays -"
        objTableTemp.Rows.Add(drTemp)

        ' Countries whose ISO code is '**' are excluded. The rest are sorted by name, so they
        ' follow the placeholder alphabetically.
        strRequeteSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS WHERE DEV_ISO_PAYS <> '**' ORDER BY DEV_INTITULE_PAYS;"
        objTableTemp2 = Nothing
        objTableTemp2 = RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        dr = Nothing

        dr = objTableTemp.NewRow()

        For Each drTemp2 As DataRow In objTableTemp2.Rows

            dr = objTableTemp.NewRow()
            dr("DEV_ISO_PAYS") = drTemp2("DEV_ISO_PAYS")
            dr("DEV_INTITULE_PAYS") = drTemp2("DEV_INTITULE_PAYS")
            objTableTemp.Rows.Add(dr)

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
