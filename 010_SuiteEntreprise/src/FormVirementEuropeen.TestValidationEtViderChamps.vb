' Supports a European transfer form. SauvegarderDonnees copies the screen into the shared donnees
' array, either whole or only its account and bank slots. TestValidationChamps checks the fields
' in a fixed order and returns a message code, or 0 when all checks pass. ViderChamps clears the
' form in a cascade through ViderChampsCompte to ViderChampsBanque, and
' blnActiverEventCboSelectChanged is held False while combo selections are reset. The Remplir
' methods load the filter and information combos from database queries, and ViderChamps later uses
' their codes as defaults.
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The layout of donnees is fixed by index: 0 to 7 hold beneficiary fields, 8 the account, 9 to
    ''' 15 the bank and IBAN, 16 to 21 the amount, reference and reasons, 22 and 23 the country and
    ''' economic code, and 24 and 25 the execution date and its checkbox. The partial updates write
    ''' into an existing array, so a full save must have run first.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)

        ' The IBAN is typed across nine boxes. It is stored and validated as one string joined in
        ' box order.
        Dim strIban As String = Me.txtIban1.Text & Me.txtIban2.Text & Me.txtIban3.Text & Me.txtIban4.Text & Me.txtIban5.Text & Me.txtIban6.Text & Me.txtIban7.Text & Me.txtIban8.Text & Me.txtIban9.Text

        ' An account change also implies a bank change, so blnBanque is forced True. For example,
        ' SauvegarderDonnees(True) writes slot 8 and then slots 9 to 15.
        If blnCompte = True Then
            donnees(8) = Me.cbosCompte.Text
            blnBanque = True
        End If

        If blnBanque = True Then
            donnees(9) = strIban
            donnees(10) = Me.cbosBanque.Text
            donnees(11) = CStr(Me.cboCodePaysBanque.SelectedValue)
            donnees(12) = Me.txtAdresseBanque1.Text
            donnees(13) = Me.txtAdresseBanque2.Text
            donnees(14) = Me.txtAdresseBanque3.Text
            donnees(15) = Me.txtCodeBic.Text
        Else

            ' New String(25) gives 26 slots, indices 0 to 25, which match the layout above.
            donnees = New String(25) {Me.cbosCodeBenef.Text,
                Me.txtRaisonSociale.Text,
                Me.txtAdresse1.Text,
                Me.txtAdresse2.Text,
                Me.txtAdresse3.Text,
                CStr(Me.cboCodePays.SelectedValue),
                Me.txtIdentification.Text,
                Me.txtnumTelephone.Text,
                Me.cbosCompte.Text,
                strIban,
                Me.cbosBanque.Text,
                CStr(Me.cboCodePaysBanque.SelectedValue),
                Me.txtAdresseBanque1.Text,
                Me.txtAdresseBanque2.Text,
                Me.txtAdresseBanque3.Text,
                Me.txtCodeBic.Text,
                Me.txtMontant.getMontant,
                Me.txtReference.Text,
                Me.txtMotif1.Text,
                Me.txtMotif2.Text,
                Me.txtMotif3.Text,
                Me.txtMotif4.Text,
                Me.cboPaysBDF.Text,
                CStr(Me.cboEco.SelectedValue),
                CStr(Me.dtpDateExecution.DateTime),
                CStr(Me.chkDateExecution.Checked)
            }
        End If

    End Sub

    ''' <summary>
    ''' Returns the first failing code and puts the focus on the control at fault, so the order of
    ''' the checks decides which message appears. It returns 0 only when every check passes.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        Dim objRowPays As DataRow
        Dim strIban As String
        Dim strControlecle As String

        If Me.cbosCodeBenef.Text = "" Then
            Me.cbosCodeBenef.Focus()
            Return 5301 'Code bénéficiaire obligatoire
        End If

        If Me.txtRaisonSociale.Text = "" Then
            Me.txtRaisonSociale.Focus()
            Return 5303 'Raison sociale obligatoire
        End If

        If Me.cboCodePays.Text = "" Then
            Me.cboCodePays.Focus()
            Return 5318 'Code pays client obligatoire
        End If

        If Me.cbosCompte.Text = "" Then
            Me.cbosCompte.Focus()
            Return 5304 'Domiciliation obligatoire
        End If

        If Me.cbosBanque.Text = "" Then
            Me.cbosBanque.Focus()
            Return 5319 'Banque obligatoire
        End If

        If Me.cboCodePaysBanque.Text = "" Then
            Me.cboCodePaysBanque.Focus()
            Return 5320 'Code pays banque obligatoire
        End If

        strIban = Me.txtIban1.Text & Me.txtIban2.Text & Me.txtIban3.Text & Me.txtIban4.Text & Me.txtIban5.Text & Me.txtIban6.Text & Me.txtIban7.Text & Me.txtIban8.Text & Me.txtIban9.Text

        ' The row is taken by the combo's SelectedIndex, so objTableCodesPaysBanque must list the
        ' countries in the same order as the combo.
        objRowPays = objTableCodesPaysBanque.Rows(Me.cboCodePaysBanque.SelectedIndex)
        ' The IBAN fails if the country has no FOR_LONGUEUR value or if the joined length differs
        ' from it. For example, a FOR_LONGUEUR of 27 with 26 typed characters returns 5306.
        If (objRowPays.Item("FOR_LONGUEUR") IsNot DBNull.Value AndAlso strIban.Length <> CInt(objRowPays.Item("FOR_LONGUEUR"))) Or objRowPays.Item("FOR_LONGUEUR") Is DBNull.Value Then
            Me.txtIban2.Focus()
            Return 5306 'La longueur du format de l'iban est incorrecte
        End If

        ' The amount is compared as a string, so only the exact text "0" is rejected here.
        If Me.txtMontant.getMontant = "0" Then
            Me.txtMontant.Focus()
            Return 5310 'Montant obligatoire
        End If

        If Me.txtMotif1.Text = "" Then
            Me.txtMotif1.Focus()
            Return 5322 'Joindre une pièce au règlement
        End If

        If Me.txtReference.Text = "" Then
            Me.txtReference.Focus()
            Return 5327 'Référence obligatoire
        End If

        'test bic
        If General.GeneralControlerBIC(Me.txtCodeBic.Text) = False Then
            Me.txtCodeBic.Focus()
            Return 5603 'Ce type de code bic n'existe pas
        End If

        ' GeneralControlerIban returns a string, and the key passes only when that string is "97".
        strControlecle = GeneralControlerIban(strIban)
        If strControlecle <> "97" Then
            Me.txtIban2.Focus()
            Return 5602 'La clé de controle de l'iban est incorrecte
        End If

        Return 0
    End Function

    ''' <summary>
    ''' When blnViderCombo is True, the method also releases the user's connection elements and
    ''' forgets the current beneficiary and transfer ids (-1). With False, the beneficiary code
    ''' stays as it is.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        If blnViderCombo = True Then
            Call ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            intIdVir = -1
            ' The flag is held False while the selection is reset, then set back to True before
            ' ResetText clears the displayed text.
            blnActiverEventCboSelectChanged = False
            Me.cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cbosCodeBenef.ResetText()
        End If

        Me.txtRaisonSociale.Text = ""
        Me.txtAdresse1.ResetText()
        Me.txtAdresse2.ResetText()
        Me.txtAdresse3.ResetText()

        Me.cboCodePays.SelectedIndex = -1
        Me.cboCodePays.SelectedIndex = -1
        Me.cboCodePays.ResetText()

        Me.txtIdentification.ResetText()
        Me.txtnumTelephone.ResetText()
        Me.lblCompte.Text = Traduire("Domiciliation*")

        ' Called with its defaults, so the account combo and all the bank fields are cleared as
        ' well.
        Call ViderChampsCompte()

        blnActiverEventCboSelectChanged = False
        ' Detaching the DataSource empties the account list, since the accounts belong to the
        ' beneficiary that was just cleared.
        Me.cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True

        ' A control whose back colour equals couleurVerr is treated as locked and keeps its value.
        ' The same test guards each of the blocks below.
        If Me.pnlDateExecution.BackColor.Equals(Me.couleurVerr) = False Then
            Me.dtpDateExecution.DateTime = Today
            Me.chkDateExecution.Checked = False
        End If

        If Me.txtMontant.getTextbox.BackColor.Equals(Me.couleurVerr) = False Then
            Call Me.txtMontant.init()
        End If

        If Me.txtReference.BackColor.Equals(Me.couleurVerr) = False Then
            Me.txtReference.ResetText()
        End If

        If Me.txtMotif1.BackColor.Equals(Me.couleurVerr) = False Then
            Me.txtMotif1.ResetText()
            Me.txtMotif2.ResetText()
            Me.txtMotif3.ResetText()
            Me.txtMotif4.ResetText()
        End If

        If Me.chkCodePaysBDF.BackColor.Equals(Me.couleurVerr) = False Then
            Me.chkCodePaysBDF.Checked = False
            Me.cboPaysBDF.SelectedIndex = -1
            Me.cboPaysBDF.SelectedIndex = -1
            Me.cboPaysBDF.ResetText()
        End If

        If Me.cboEco.BackColor.Equals(Me.couleurVerr) = False Then
            ' A default economic code is also written to donneesBase(23), the slot that holds the
            ' economic code in the donnees layout. With no default, the first item is selected.
            If gstrCodeEco <> "" Then
                Me.cboEco.SelectedValue = gstrCodeEco
                Me.donneesBase(23) = gstrCodeEco
            Else
                Me.cboEco.SelectedIndex = 0
            End If
        End If

        ' These values come from the CODE column loaded by RemplirCombosInfosComplementaires, so
        ' that method must have filled the combos first.
        Me.cboFrais.SelectedValue = "14" 'frais partagés
        Me.cboModeReg.SelectedValue = "0"

    End Sub

    ''' <summary>
    ''' Always clears intIdCompte. The two flags choose whether the account combo is reset and
    ''' whether the bank fields are cleared too.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        intIdCompte = -1
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            Me.cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cbosCompte.ResetText()

        End If

        If blnViderBanque = True Then
            Call Me.ViderChampsBanque()
        End If

    End Sub

    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        ' The bank element is unlocked before intIdBanque is reset to -1. After the reset, the id
        ' needed to unlock it is gone.
        Call ConnexionDeverrouillerElement(intIdBanque, ListeTypeElement.TYPE_BANQUEINT, gintIdUtilisateur)
        intIdBanque = -1
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            Me.cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cbosBanque.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        Me.cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        Me.cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        Me.cboCodePaysBanque.ResetText()

        Me.txtAdresseBanque1.ResetText()
        Me.txtAdresseBanque2.ResetText()
        Me.txtAdresseBanque3.ResetText()
        Me.txtCodeBic.ResetText()

        ' Re-runs the BIC check on the now empty field, against the EUR currency and
        ' ErrorProvider1.
        Call GeneralTestCodeBic("EUR", Me.txtCodeBic, Me.ErrorProvider1)

        Me.cboCodePaysBanque.Enabled = True

        ' Resets the IBAN panel to the empty format and then empties its boxes. txtIban1 is
        ' cleared separately afterwards.
        Call GeneralFormaterChampsIbanBban(Me.pnlIbanBban, "", "")
        Call GeneralViderChampsIbanBban(Me.pnlIbanBban, "")

        Me.txtIban1.ResetText()

        ' Sets blnMajBanque so the bank data is marked as changed after a clear.
        blnMajBanque = True

    End Sub

    Private Sub RemplirComboGroupe()

        Dim strRequete As String
        Dim objRow As DataRow

        blnActiverEventCboSelectChanged = False

        ' Lists the distinct BENEF_REPERE values for the selected company, only for EUR
        ' beneficiaries whose DOB_CODE matches a beneficiary domiciliation.
        strRequete = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE " &
                " FROM REPERE_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " &
                " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne &
                " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " &
                " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " &
                " AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE ;"


        objTableTemp = Nothing

        objTableTemp = RecupererDonneesBase(strRequete, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A Nothing result leaves the combo untouched. An empty result clears the combo and
        ' disables chkFiltre, and nothing here enables it again when rows come back later.
        If objTableTemp IsNot Nothing Then
            Me.cboFiltre.BeginUpdate()
            Me.cboFiltre.Items.Clear()
            Me.cboFiltre.EndUpdate()
            If objTableTemp.Rows.Count <> 0 Then
                For Each objRow In objTableTemp.Rows
                    Me.cboFiltre.Items.Add(objRow.Item("BENEF_REPERE"))
                Next
            Else
                Me.chkFiltre.Enabled = False
            End If
        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub RemplirCombosInfosComplementaires()
        Dim strRequete As String


        ' Each query returns CODE and LIBELLE2 for the shared helper. For economic codes, LIBELLE2
        ' joins the code and the label with " - ".
        strRequete = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE ORDER BY CODE;"

        VirementsInternationauxRemplirComboInfosComp(strRequete, cboEco)

        strRequete = "SELECT CODE, LIBELLE AS LIBELLE2  FROM CODE_FRAIS ORDER BY CODE;"

        VirementsInternationauxRemplirComboInfosComp(strRequete, cboFrais)

        strRequete = "SELECT CODE, LIBELLE AS LIBELLE2  FROM CODE_REGLEMENT ORDER BY CODE;"

        VirementsInternationauxRemplirComboInfosComp(strRequete, cboModeReg)

    End Sub

End Class
