' Fills the credit-transfer form, either from a stored CREDIT_TRANSFERT row or from a
' ClsVirementSEPA object, and fills beneficiary and bank details from their own tables. Both
' prefill overloads first set intIdCompte, intIdBenef and intIdBanque, then select the beneficiary
' and account combos and call RemplirChampsBanque, and only then copy the transfer's own values.
' Those later values therefore overwrite what the bank lookup wrote. The methods share the form's
' id fields, objTableTemp, objTableBeneficiaire, the blnActiverEventCboSelectChanged flag and
' blnMajBanque. The bank country must be selected before the IBAN panel is built, because the
' panel helpers take cboCodePaysBanque.SelectedValue.
Imports ControlUtil
Imports TurboDLL

Partial Public Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions de remplissage des champs"
    ''' <summary>
    ''' Module de pré-remplissage des champs du formulaire avec des réultats déjà existants
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history> 
    ''' Crée le 03/06/08
    ''' </history> 
    ''' 
    Private Function PreRemplirChampsCreditTransfert() As Boolean

        'Récupération des données pré-remplies
        Dim strRequete As String = "SELECT * from CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.CT_NUM = " & intIdVir & ";"

        ' The transfer row is looked up by intIdVir, which is concatenated straight into the query
        ' text, in the SEPA credit transfer module's database.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' With no table or no row, the method shows message 8104, releases the current user's
        ' connection elements, resets both ids to -1 and returns False. No field is changed on
        ' this path.
        If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then
            AlerteAfficherMessage(8104, "", "", "")
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            intIdVir = -1
            Return False
        End If
        ' Each column is copied only when it is not DBNull, so a null column leaves the field's
        ' previous value in place.
        If objTableTemp.Rows(0)("DOB_CODE") IsNot DBNull.Value Then
            intIdCompte = objTableTemp.Rows(0)("DOB_CODE")
        End If
        If objTableTemp.Rows(0)("ID_BENEF") IsNot DBNull.Value Then
            intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
        End If
        If objTableTemp.Rows(0)("ID_BANQUE") IsNot DBNull.Value Then
            intIdBanque = objTableTemp.Rows(0)("ID_BANQUE")
        End If

        ' The flag is set to False immediately before the beneficiary combo is selected
        ' programmatically. The beneficiary data is then reloaded with the current filter checkbox
        ' and item, because the account combo at the next step is built from objTableBeneficiaire.
        blnActiverEventCboSelectChanged = False
        cbosCodeBenef.SelectedValue = intIdBenef
        SCTRecupererDonneesBeneficiaire(intIdBenef, objTableBeneficiaire, chkFiltre.Checked, cboFiltre.SelectedItem)

        SCTRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, False)

        ' The flag is cleared again before the account is selected. The selection has to come
        ' after SCTRemplirComboCompte, since the combo's items only exist once it has been filled.
        blnActiverEventCboSelectChanged = False
        cbosCompte.SelectedValue = intIdCompte
        ' Bank name, country and BIC come from the BANQUE table here. The CT_BQE_* columns read
        ' below replace them when they are not null.
        RemplirChampsBanque(intIdBanque)

        ' BENEF_CODE goes both into the combo's text and into the separate text box.
        If objTableTemp.Rows(0)("BENEF_CODE") IsNot DBNull.Value Then
            cbosCodeBenef.Text = CStr(objTableTemp.Rows(0)("BENEF_CODE"))
        End If

        If objTableTemp.Rows(0)("BENEF_CODE") IsNot DBNull.Value Then
            txtCodeBenef.Text = CStr(objTableTemp.Rows(0)("BENEF_CODE"))
        End If

        If objTableTemp.Rows(0)("CT_RS") IsNot DBNull.Value Then
            txtRaisonSociale.Text = CStr(objTableTemp.Rows(0)("CT_RS"))
        End If
        If objTableTemp.Rows(0)("CT_AD1") IsNot DBNull.Value Then
            txtAdresse1.Text = CStr(objTableTemp.Rows(0)("CT_AD1"))
        End If
        If objTableTemp.Rows(0)("CT_AD2") IsNot DBNull.Value Then
            txtAdresse2.Text = CStr(objTableTemp.Rows(0)("CT_AD2"))
        End If

        If objTableTemp.Rows(0)("CT_BENEF_CODEPAYS") IsNot DBNull.Value Then
            cboCodePays.SelectedValue = objTableTemp.Rows(0)("CT_BENEF_CODEPAYS")
        End If
        If objTableTemp.Rows(0)("CT_BENEF_REF") IsNot DBNull.Value Then
            txtReferenceBenef.Text = CStr(objTableTemp.Rows(0)("CT_BENEF_REF"))
        End If
        If objTableTemp.Rows(0)("CT_BENEF_MAIL") IsNot DBNull.Value Then
            txtMail.Text = CStr(objTableTemp.Rows(0)("CT_BENEF_MAIL"))
        End If

        ' CT_AGENCE replaces the account combo's text after the account has been selected by
        ' value.
        If objTableTemp.Rows(0)("CT_AGENCE") IsNot DBNull.Value Then
            cbosCompte.Text = CStr(objTableTemp.Rows(0)("CT_AGENCE"))
        End If
        If objTableTemp.Rows(0)("CT_BQE_CODEPAYS") IsNot DBNull.Value Then
            cboCodePaysBanque.SelectedValue = objTableTemp.Rows(0)("CT_BQE_CODEPAYS")
        End If
        If objTableTemp.Rows(0)("CT_BQE_BIC") IsNot DBNull.Value Then
            txtCodeBic.Text = CStr(objTableTemp.Rows(0)("CT_BQE_BIC"))
        End If
        ' The BIC is checked in "SCT" mode only after the stored BIC has been written, so the
        ' check sees the transfer's BIC and not the bank's.
        GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)

        If objTableTemp.Rows(0)("CT_MONTANT") IsNot DBNull.Value Then
            ' The amount is formatted using the text box's own integer-part length and decimal
            ' count.
            txtMontant.setMontantFormate(objTableTemp.Rows(0)("CT_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        End If
        If objTableTemp.Rows(0)("CT_REF_ID") IsNot DBNull.Value Then
            txtReferencePaiement.Text = CStr(objTableTemp.Rows(0)("CT_REF_ID"))
        End If
        If objTableTemp.Rows(0)("CT_RI") IsNot DBNull.Value Then
            txtMotif1.Text = CStr(objTableTemp.Rows(0)("CT_RI"))
        End If

        ' A stored execution date also ticks chkDateExecution. A null date leaves both controls
        ' unchanged.
        If objTableTemp.Rows(0)("CT_EXECUTION") IsNot DBNull.Value Then
            dtpDateExecution.DateTime = objTableTemp.Rows(0)("CT_EXECUTION")
            chkDateExecution.Checked = True
        End If

        ' The IBAN panel is formatted, shown and prefilled, in that order, only for a non-empty
        ' IBAN. All three steps use the bank country selected above and mode 1.
        If objTableTemp.Rows(0)("CT_IBAN") IsNot DBNull.Value AndAlso CStr(objTableTemp.Rows(0)("CT_IBAN")).Length > 0 Then
            GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
            GeneralPreremplirChampsIbanBban(pnlIbanBban, objTableTemp.Rows(0)("CT_IBAN"), 1, cboCodePaysBanque.SelectedValue, "")
        End If

        ' The combined BIC/IBAN check runs after the IBAN prefill, so RecupererIban reads the
        ' values just written to the panel.
        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban, ErrorProvider1)

        'Mise à jour du nombre de compte
        If cbosCompte.Items.Count - 1 = 1 Then
            ' The count shown leaves out one combo item. With 2 items the label reads
            ' "Domiciliation* (1 compte)", with 4 items it reads "(3 comptes)", and with fewer
            ' than 2 items it is the plain label.
            lblCompte.Text = Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & Traduire(" comptes") & ")"
        Else
            lblCompte.Text = Traduire("Domiciliation*")
        End If

        ' The economic code is applied only when it is neither null nor an empty string.
        If objTableTemp.Rows(0)("CT_ECO") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("CT_ECO").ToString <> "" Then
            cboEco.SelectedValue = objTableTemp.Rows(0)("CT_ECO")
        End If


        ' If the selected BDF country converts to an empty string or Nothing, the selection is set
        ' to 0. VB's = treats both as equal to Nothing, which covers a stored code that leaves no
        ' value selected.
        If objTableTemp.Rows(0)("CT_CODEPAYS_BDF") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("CT_CODEPAYS_BDF").ToString <> "" Then
            cboPaysBDF.SelectedValue = objTableTemp.Rows(0)("CT_CODEPAYS_BDF")

            If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then
                cboPaysBDF.SelectedValue = 0
            End If
        End If

        ' The bank country combo is locked whenever SCTExistBenefLiesALaBanque returns True for
        ' the current bank.
        If SCTExistBenefLiesALaBanque(intIdBanque) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        ' The ultimate creditor block runs only when gintUltimate is 1. The combo is first filled
        ' for the beneficiary. With a non-empty ULTCDT_RS and exactly 2 items, index 1 is chosen
        ' without matching the value; otherwise the value is matched. With no stored ULTCDT_RS,
        ' index 0 is selected.
        If gintUltimate = 1 Then
            SCTRemplirComboUltimateCreditorBenef(objTableCodesUltimateCreditor, cbosUltimateCreditor, blnActiverEventCboSelectChanged, False, "", intIdBenef)
            If objTableTemp.Rows(0)("ULTCDT_RS") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("ULTCDT_RS").ToString <> "" Then
                If cbosUltimateCreditor.Items.Count = 2 Then
                    cbosUltimateCreditor.SelectedIndex = 1
                Else
                    cbosUltimateCreditor.SelectedValue = objTableTemp.Rows(0)("ULTCDT_RS")
                End If
            Else
                cbosUltimateCreditor.SelectedIndex = 0
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Module de pré-remplissage des champs du formulaire avec des réultats déjà existants
    ''' </summary>
    ''' <param name="virementSEPA">objet contenant les résultats qui permettent de remplir les champs du formulaire</param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' Cree le 1/10/19
    ''' </history> 
    ''' 
    Private Function PreRemplirChampsCreditTransfert(ByVal virementSEPA As ClsVirementSEPA, Optional blnEventCombo As Boolean = False) As Boolean

        ' Ids are taken straight from the object, with no database read, so this overload has no
        ' failure path and always returns True.
        intIdCompte = virementSEPA.intIdCompte
        intIdBenef = virementSEPA.intIdBenef
        intIdBanque = virementSEPA.intIdBanque

        ' blnEventCombo, False by default, is the flag value during both combo selections, so the
        ' caller decides it.
        blnActiverEventCboSelectChanged = blnEventCombo

        cbosCodeBenef.SelectedValue = intIdBenef

        blnActiverEventCboSelectChanged = blnEventCombo

        cbosCompte.SelectedValue = intIdCompte

        ' Bank fields are loaded only for a non-negative bank id. A -1 id skips
        ' RemplirChampsBanque and leaves the bank fields as they were.
        If intIdBanque >= 0 Then
            RemplirChampsBanque(intIdBanque)
        End If

        If virementSEPA.strCodeBenef IsNot DBNull.Value Then
            cbosCodeBenef.Text = CStr(virementSEPA.strCodeBenef)
        End If

        If virementSEPA.strCodeBenef IsNot DBNull.Value Then
            txtCodeBenef.Text = virementSEPA.strCodeBenef
        End If

        If virementSEPA.strRaisonSociale IsNot DBNull.Value Then
            txtRaisonSociale.Text = virementSEPA.strRaisonSociale
        End If
        If virementSEPA.strAdresse1 IsNot DBNull.Value Then
            txtAdresse1.Text = virementSEPA.strAdresse1
        End If
        If virementSEPA.strAdresse2 IsNot DBNull.Value Then
            txtAdresse2.Text = virementSEPA.strAdresse2
        End If

        ' Empty country codes are skipped as well as DBNull, so an empty string never replaces the
        ' current selection.
        If virementSEPA.strCodePaysBenef IsNot DBNull.Value AndAlso virementSEPA.strCodePaysBenef <> "" Then
            cboCodePays.SelectedValue = virementSEPA.strCodePaysBenef
        End If
        If virementSEPA.strIdentifiantBenef IsNot DBNull.Value Then
            txtReferenceBenef.Text = virementSEPA.strIdentifiantBenef
        End If
        If virementSEPA.strEmail IsNot DBNull.Value Then
            txtMail.Text = virementSEPA.strEmail
        End If

        If virementSEPA.strDomiciliation IsNot DBNull.Value Then
            cbosCompte.Text = virementSEPA.strDomiciliation
        End If
        ' Unlike the table-based overload, this one writes the bank name from the object, after
        ' RemplirChampsBanque has run.
        If virementSEPA.strNomBanque IsNot DBNull.Value Then
            txtNomBanque.Text = virementSEPA.strNomBanque
        End If

        If virementSEPA.strCodePaysBanque IsNot DBNull.Value AndAlso virementSEPA.strCodePaysBanque <> "" Then
            cboCodePaysBanque.SelectedValue = virementSEPA.strCodePaysBanque
        End If

        If virementSEPA.strCodeBic IsNot DBNull.Value Then
            txtCodeBic.Text = virementSEPA.strCodeBic
        End If
        ' The BIC is checked here with GeneralTestCodeBic in "EUR" mode, not with the "SCT" check
        ' the other overload uses.
        GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

        ' The amount is written unconditionally, so a zero dblMontant is displayed as a formatted
        ' zero.
        txtMontant.setMontantFormate(virementSEPA.dblMontant, txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)

        If virementSEPA.strReferenceVirement IsNot DBNull.Value Then
            txtReferencePaiement.Text = virementSEPA.strReferenceVirement
        End If
        If virementSEPA.strMotif IsNot DBNull.Value Then
            txtMotif1.Text = virementSEPA.strMotif
        End If

        ' An absent or empty BDF country resets the combo to 0, whereas the table-based overload
        ' leaves it untouched in that case.
        If virementSEPA.strCodePaysBDP IsNot DBNull.Value AndAlso virementSEPA.strCodePaysBDP <> "" Then
            cboPaysBDF.SelectedValue = virementSEPA.strCodePaysBDP

            If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then
                cboPaysBDF.SelectedValue = 0
            End If
        Else
            cboPaysBDF.SelectedValue = 0
        End If

        ' blnDateExecution, not the date value, decides whether the date is applied and the
        ' checkbox ticked.
        If virementSEPA.blnDateExecution Then
            dtpDateExecution.DateTime = virementSEPA.dtDateExecution
            chkDateExecution.Checked = True
        End If

        If virementSEPA.strIban IsNot DBNull.Value AndAlso virementSEPA.strIban.Length > 0 Then
            GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
            GeneralPreremplirChampsIbanBban(pnlIbanBban, virementSEPA.strIban, 1, cboCodePaysBanque.SelectedValue, "")
        End If

        'Mise à jour du nombre de compte
        If cbosCompte.Items.Count - 1 = 1 Then
            ' Here there is no plain-label branch, so with fewer than 2 items the label keeps its
            ' previous text.
            lblCompte.Text = Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & Traduire(" comptes") & ")"
        End If

        ' A code of "0" or a DBNull code selects 0. Any other string is matched by value.
        If virementSEPA.strCodeEco IsNot DBNull.Value AndAlso virementSEPA.strCodeEco <> "0" Then
            cboEco.SelectedValue = virementSEPA.strCodeEco
        Else
            cboEco.SelectedValue = 0
        End If

        If SCTExistBenefLiesALaBanque(intIdBanque) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        Return True
    End Function

    ''' <summary>
    ''' Module de remplissage des champs relatifs à un bénéficiaire
    ''' </summary>
    ''' <param name="idBeneficiaire">identifiant du bénéficiaire sélectionné</param>
    ''' <returns>retourne 1 si OK, 0 si KO, 2 si on vide les champs</returns>
    ''' <remarks></remarks>
    ''' <history> 
    ''' Cree le 03/6/08
    ''' Modifié le 2/10/19 : le remplissage du combo des comptes liés au bénéf
    ''' </history> 
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer

        ' The result is 0 when the beneficiary fetch returns False or finds no row, 1 when a
        ' single account was auto-selected, and 2 when the account fields were cleared. A False
        ' fetch returns 0 without any message.
        Dim intCpt As Integer = 0


        If SCTRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, chkFiltre.Checked, _
            cboFiltre.SelectedItem) Then

            ' An empty result shows message 8104, releases the user's connection elements and
            ' resets intIdBenef and intIdVir to -1.
            If objTableBeneficiaire.Rows.Count = 0 Then
                AlerteAfficherMessage(8104, "", "", "")
                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                intIdVir = -1
                Return 0
            End If

            ' intIdBenef is updated only once a row has been found.
            intIdBenef = idBeneficiaire

            Dim intNbComptes As Integer

            ' Text fields are converted with TransformeCStr and uppercased. The country is
            ' selected by its raw value.
            With objTableBeneficiaire.Rows(0)
                If Not .Item("BENEF_RS") Is DBNull.Value Then
                    txtRaisonSociale.Text = TransformeCStr(.Item("BENEF_RS"), False, True).ToUpper
                End If
                If Not .Item("BENEF_AD1") Is DBNull.Value Then
                    txtAdresse1.Text = TransformeCStr(.Item("BENEF_AD1"), False, True).ToUpper
                End If
                If Not .Item("BENEF_AD2") Is DBNull.Value Then
                    txtAdresse2.Text = TransformeCStr(.Item("BENEF_AD2"), False, True).ToUpper
                End If
                If Not .Item("BENEF_MAIL") Is DBNull.Value Then
                    txtMail.Text = TransformeCStr(.Item("BENEF_MAIL"), False, True).ToUpper
                End If
                If Not .Item("BENEF_REF") Is DBNull.Value Then
                    txtReferenceBenef.Text = TransformeCStr(.Item("BENEF_REF"), False, True).ToUpper
                End If
                If Not .Item("BENEF_CODEPAYS") Is DBNull.Value Then
                    cboCodePays.SelectedValue = .Item("BENEF_CODEPAYS")
                End If
            End With

            'Traitement de l'affichage du combo comptes
            SCTRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, chkFiltre.Checked)

            ' The account count includes every item when the filter is checked and drops one when
            ' it is not. For example, 3 items unchecked count as 2, while 3 items checked count as
            ' 3.
            intNbComptes = cbosCompte.Items.Count
            If chkFiltre.Checked = False Then
                intNbComptes = intNbComptes - 1
            End If

            'Traitement du cas où le bénéf est exclusif d'un compte
            If (intNbComptes = 1) And (Not objTableBeneficiaire.Rows(0)("DOB_CODE") Is System.DBNull.Value) Then
                ' With exactly one account and a non-null DOB_CODE, item 0 is selected and its
                ' fields are filled with the flag held False. The flag is left True afterwards.
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                intCpt = 1

            Else
                'On supprime les données sur le compte doiv renseigner un nouveau compte donc plus login user, adresse...
                ViderChampsCompte(True, True)
                ' Every other case, including one account without a DOB_CODE, clears the account
                ' fields and returns 2.
                intCpt = 2

            End If

            'Mise à jour du nombre de comptes
            If intNbComptes = 1 Then
                ' The label uses the same filtered count as the auto-selection. A count of 0 shows
                ' the plain label.
                lblCompte.Text = Traduire("Domiciliation* (1 compte)")
            ElseIf intNbComptes > 1 Then
                lblCompte.Text = Traduire("Domiciliation*") & " (" & intNbComptes & Traduire(" comptes") & ")"
            Else
                lblCompte.Text = Traduire("Domiciliation*")
            End If

        End If

        Return intCpt

    End Function

    ''' <summary>
    ''' Module de selection d'une banque existante pour acceletare la saisie
    ''' Remplit les champs correspondants a Nom, Code Pays, BIC et IBAN de la banque
    ''' </summary>
    ''' <param name="idBanque">identifiant de la banque selectionnée associée à la domiciliation du bénéf</param>
    ''' <returns>intCptResultat : 1 si OK, 0 si KO</returns>
    ''' <remarks></remarks>
    ''' <history> 
    ''' Cree le le 14/5/19
    ''' </history> 
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        ' The result stays 0 when the BANQUE row is not found. In that case intIdBanque and
        ' blnMajBanque are left unchanged.
        Dim intCptResultat As Integer = 0

        Dim strRequete As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        Dim tableBanque As DataRow

        tableBanque = BaseDeDonnees.RecupererDonneesDataRow(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), Nothing, True, -1, Nothing, Nothing)
        If tableBanque Is Nothing Then
            Return 0
        Else
            ' intIdBanque is updated only after the row exists.
            intIdBanque = idBanque

            If tableBanque.Item("BQE_CODEPAYS") IsNot DBNull.Value Then
                ' Unlike the prefill methods, the flag is set to True before this country
                ' selection.
                blnActiverEventCboSelectChanged = True
                cboCodePaysBanque.SelectedValue = tableBanque.Item("BQE_CODEPAYS")
            End If
            If tableBanque.Item("BQE_BIC") IsNot DBNull.Value Then
                txtCodeBic.Text = CStr(tableBanque.Item("BQE_BIC"))
            End If
            txtNomBanque.Text = tableBanque.Item("BQE_NOM")

            'Verifie si le BIC est valide
            GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)

            'Verifie si l'IBAN est valide
            GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban, ErrorProvider1)

            ' The country combo lock follows the same rule as in the prefill methods, checked
            ' against the bank just loaded.
            If SCTExistBenefLiesALaBanque(intIdBanque) Then
                cboCodePaysBanque.Enabled = False

            Else
                cboCodePaysBanque.Enabled = True

            End If

            ' Success returns 1 and sets blnMajBanque to True.
            intCptResultat = 1
            blnMajBanque = True
        End If

        Return intCptResultat
    End Function


#End Region


End Class
