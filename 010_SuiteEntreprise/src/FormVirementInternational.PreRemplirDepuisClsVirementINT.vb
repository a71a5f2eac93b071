' Loads a saved international transfer, or a beneficiary or bank chosen by id, into the controls
' of the international transfer form. PreRemplirChampsVirement copies each non-DBNull field of a
' ClsVirementINT into its text box, combo or check box. Around combo assignments it sets
' blnActiverEventCboSelectChanged, which gates the selection-changed handlers. RemplirChampsBenef,
' RemplirChampsBanque and RemplirChampsBanqueInterm each load one database row by id and copy its
' columns into the matching fields. They share the form-level fields intIdBenef, intIdBanque and
' objTableTemp with the rest of the form, so the order of calls decides which table objTableTemp
' holds when it is searched.
Imports DevExpress.XtraEditors
Imports ControlUtil
Imports TurboDLL

Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    'Couleur pour les controles verrouillés

    Private Function PreRemplirChampsVirement(ByVal virementInternational As ClsVirementINT, Optional blnEventCombo As Boolean = False) As Boolean

        ' The ids go into form fields before anything else: the combos below are selected by them,
        ' and the bank-country lock near the end reads intIdBanque.
        intIdCompte = virementInternational.intIdCompte
        intIdBenef = virementInternational.intIdBenef
        intIdBanque = virementInternational.intIdBanque

        ' The handler flag is set before each combo assignment. It is set again before the account
        ' combo so a value left in it by the beneficiary selection does not carry over.
        blnActiverEventCboSelectChanged = blnEventCombo
        Me.cbosCodeBenef.SelectedValue = intIdBenef
        blnActiverEventCboSelectChanged = blnEventCombo
        Me.cbosCompte.SelectedValue = intIdCompte
        Me.cbosBanque.SelectedValue = intIdBanque
        ' Text is written after SelectedValue, so the saved code is what the combo shows whatever
        ' the id selection produced.
        If virementInternational.strCodeBenef IsNot DBNull.Value Then
            Me.cbosCodeBenef.Text = virementInternational.strCodeBenef
        End If

        If virementInternational.strCodeBenef IsNot DBNull.Value Then
            Me.txtCodeBenef.Text = virementInternational.strCodeBenef
        End If

        If virementInternational.strRaisonSociale IsNot DBNull.Value Then
            Me.txtRaisonSociale.Text = virementInternational.strRaisonSociale
        End If

        If virementInternational.strAdresse1 IsNot DBNull.Value Then
            Me.txtAdresse1.Text = virementInternational.strAdresse1
        End If

        If virementInternational.strAdresse2 IsNot DBNull.Value Then
            Me.txtAdresse2.Text = virementInternational.strAdresse2
        End If

        If virementInternational.strAdresse3 IsNot DBNull.Value Then
            Me.txtAdresse3.Text = virementInternational.strAdresse3
        End If

        ' Country codes also skip empty strings, so an empty saved code leaves the combo's current
        ' selection as it is instead of looking up "".
        If virementInternational.strCodePaysBenef IsNot DBNull.Value AndAlso virementInternational.strCodePaysBenef <> "" Then
            Me.cboCodePays.SelectedValue = virementInternational.strCodePaysBenef
        End If

        If virementInternational.strIdentifiantBenef IsNot DBNull.Value Then
            Me.txtIdentification.Text = virementInternational.strIdentifiantBenef
        End If
        If virementInternational.strTelephone IsNot DBNull.Value Then
            Me.txtnumTelephone.Text = virementInternational.strTelephone
        End If

        If virementInternational.strDomiciliation IsNot DBNull.Value Then
            ' Domiciliation and bank name overwrite the displayed text of the account and bank
            ' combos selected from the ids above.
            Me.cbosCompte.Text = virementInternational.strDomiciliation
        End If
        If virementInternational.strNomBanque IsNot DBNull.Value Then
            Me.cbosBanque.Text = virementInternational.strNomBanque
        End If

        If virementInternational.strCodePaysBanque IsNot DBNull.Value AndAlso virementInternational.strCodePaysBanque <> "" Then
            Me.cboCodePaysBanque.SelectedValue = virementInternational.strCodePaysBanque
        End If

        If virementInternational.strAdresse1Banque IsNot DBNull.Value Then
            Me.txtAdresseBanque1.Text = virementInternational.strAdresse1Banque
        End If

        If virementInternational.strAdresse2Banque IsNot DBNull.Value Then
            Me.txtAdresseBanque2.Text = virementInternational.strAdresse2Banque
        End If

        If virementInternational.strAdresse3Banque IsNot DBNull.Value Then
            Me.txtAdresseBanque3.Text = virementInternational.strAdresse3Banque
        End If

        If virementInternational.strCodeBic IsNot DBNull.Value Then
            Me.txtCodeBic.Text = virementInternational.strCodeBic
        End If

        ' The BIC is checked as soon as it is loaded, with ErrorProvider1 passed so the outcome
        ' appears on the form.
        General.GeneralTestCodeBic("INT", Me.txtCodeBic, Me.ErrorProvider1)

        'Montant & devise
        strNbDecimalesGroupe = CStr(virementInternational.intNbDecimales)
        ' strNbDecimalesGroupe, set just above from the saved decimal count, stays set through the
        ' currency selection and the amount formatting, and is put back to "0" afterwards.
        If virementInternational.strDevise IsNot DBNull.Value AndAlso virementInternational.strDevise <> "" Then

            ' The currency combo is cleared and set to the saved currency only when it does not
            ' have the locked colour, so a locked currency keeps its value.
            If Not Object.Equals(cboDevise.BackColor, couleurVerr) Then
                Me.cboDevise.SelectedValue = -1
            End If
            ' The flag is forced to True for the currency assignment whatever blnEventCombo is, so
            ' currency selection handlers run. It is then restored to blnEventCombo.
            blnActiverEventCboSelectChanged = True
            If Not Object.Equals(cboDevise.BackColor, couleurVerr) Then Me.cboDevise.SelectedValue = virementInternational.strDevise
            blnActiverEventCboSelectChanged = blnEventCombo
        Else
            ' With no saved currency the combo is cleared even when it carries the locked colour.
            Me.cboDevise.SelectedValue = -1
        End If

        ' The amount is formatted with txtMontant's own integer length and decimal count, read
        ' only after the currency has been set.
        Me.txtMontant.setMontantFormate(virementInternational.dblMontant, Me.txtMontant.longueurPartieEntiereDuMontant, Me.txtMontant.NbDecimales)
        strNbDecimalesGroupe = "0" ' valeur remise à "0" car sinon, après recalcul du montant en € pour les voirs de devises, les -c.t ne s'affichent plus dans les visulation 

        'Référence & motifs
        If virementInternational.strReferenceVirement IsNot DBNull.Value Then
            Me.txtReference.Text = virementInternational.strReferenceVirement
        End If

        If virementInternational.strMotif1 IsNot DBNull.Value Then
            Me.txtMotif1.Text = virementInternational.strMotif1
        End If
        If virementInternational.strMotif2 IsNot DBNull.Value Then
            Me.txtMotif2.Text = virementInternational.strMotif2
        End If
        If virementInternational.strMotif3 IsNot DBNull.Value Then
            Me.txtMotif3.Text = virementInternational.strMotif3
        End If
        If virementInternational.strMotif4 IsNot DBNull.Value Then
            Me.txtMotif4.Text = virementInternational.strMotif4
        End If

        'BDF
        If virementInternational.strCodePaysBDF IsNot DBNull.Value AndAlso virementInternational.strCodePaysBDF <> "" Then


            ' The BDF box is ticked and the saved country selected. If that code is not in
            ' cboPaysBDF's list, SelectedValue stays empty, TransformeCStr gives Nothing, and both
            ' are reverted below.
            chkCodePaysBDF.Checked = True
            cboPaysBDF.SelectedValue = virementInternational.strCodePaysBDF
            If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then

                chkCodePaysBDF.Checked = False
                Me.cboPaysBDF.SelectedValue = -1
            End If
        Else
            chkCodePaysBDF.Checked = False
            Me.cboPaysBDF.SelectedValue = -1
        End If

        'Date
        If virementInternational.blnDateExecution = True Then
            ' The date and its check box change only when the flag is True. Otherwise they keep
            ' whatever the form already shows.
            Me.dtpDateExecution.DateTime = virementInternational.dtDateExecution
            Me.chkDateExecution.Checked = True
        End If


        'IBAN
        If virementInternational.strIban IsNot DBNull.Value AndAlso virementInternational.strTypeIban IsNot DBNull.Value AndAlso virementInternational.strIban <> "" AndAlso virementInternational.strTypeIban <> "" Then
            ' Type "1" selects IBAN and puts the bank country into the first IBAN box. Any other
            ' non-empty type selects BBAN. The three General calls then format, show and fill
            ' pnlIbanBban from the bank country, which is why cboCodePaysBanque is set earlier.
            If virementInternational.strTypeIban = "1" Then
                Me.radIBAN.Checked = True
                Me.txtIban1.Text = Me.cboCodePaysBanque.SelectedValue
            Else
                Me.radBBAN.Checked = True
            End If
            General.GeneralFormaterChampsIbanBban(Me.pnlIbanBban, Me.cboCodePaysBanque.SelectedValue, "")
            General.GeneralMontrerChampsIbanBban(Me.pnlIbanBban, Me.cboCodePaysBanque.SelectedValue, virementInternational.strTypeIban, "")
            General.GeneralPreremplirChampsIbanBban(Me.pnlIbanBban, virementInternational.strIban, virementInternational.strTypeIban, Me.cboCodePaysBanque.SelectedValue, "")
        End If


        'Frais
        If virementInternational.strCodeFrais IsNot DBNull.Value Then
            Me.cboFrais.SelectedValue = virementInternational.strCodeFrais
        End If

        'Éco
        If (virementInternational.strCodeEco IsNot DBNull.Value AndAlso virementInternational.strCodeEco <> "") Then
            ' A null or empty economic code falls back to the global default gstrCodeEco.
            Me.cboEco.SelectedValue = virementInternational.strCodeEco
        Else
            Me.cboEco.SelectedValue = gstrCodeEco
        End If

        'Mode de reglement
        If virementInternational.strModeReglement IsNot DBNull.Value Then
            Me.cboModeReg.SelectedValue = virementInternational.strModeReglement
        End If

        ' Renseignements, currency-purchase details and the intermediary bank are loaded only when
        ' blnRemplirCombo is False.
        If blnRemplirCombo = False Then
            If virementInternational.strRenseignements1 IsNot DBNull.Value Then
                Me.txtRC1.Text = virementInternational.strRenseignements1
            End If

            If virementInternational.strRenseignements2 IsNot DBNull.Value Then
                Me.txtRC2.Text = virementInternational.strRenseignements2
            End If

            If virementInternational.strRenseignements3 IsNot DBNull.Value Then
                Me.txtRC3.Text = virementInternational.strRenseignements3
            End If


            If virementInternational.blnAchatDevise = True Then

                If virementInternational.strRefContrat IsNot DBNull.Value Then
                    Me.txtRefContrat.Text = virementInternational.strRefContrat
                End If
                ' #12:00:00 AM# is the default Date value, so a purchase date that was never set
                ' leaves dtpDateAchat unchanged.
                If virementInternational.dtDateAchat <> #12:00:00 AM# Then
                    Me.dtpDateAchat.DateTime = virementInternational.dtDateAchat
                End If

                If virementInternational.strCoursChange IsNot DBNull.Value Then
                    Me.txtCoursChange.Text = virementInternational.strCoursChange
                End If
            End If


            'Banque int
            If virementInternational.blnBanqueInterm = True Then
                chkBanqueInterm.Checked = True

                ' An intermediary bank with an empty or null name is handled by the Else branch,
                ' which clears both intermediary combos.
                If virementInternational.strBanqueIntermNom IsNot DBNull.Value AndAlso virementInternational.strBanqueIntermNom <> "" Then

                    Dim filter As String
                    Dim sort As String
                    ' Single quotes are doubled for DataTable.Select filter syntax: a name ab'c
                    ' becomes 'ab''c'. objTableTemp is the form-level table that
                    ' RemplirChampsBanque and RemplirChampsBanqueInterm also replace, so the match
                    ' is made against whatever it holds at this point.
                    filter = "BQE_NOM = '" & Replace(virementInternational.strBanqueIntermNom, "'", "''") & "'"
                    sort = "BQE_NOM ASC"
                    Dim rowsBanq As DataRow() = objTableTemp.Select(filter, sort, DataViewRowState.CurrentRows)

                    'Trouvé banque dans BDD => on sélectionne
                    If rowsBanq IsNot Nothing AndAlso rowsBanq.Length <> 0 Then
                        ' The first matching row's ID_BANQUE selects the intermediary bank in the
                        ' combo.
                        Me.cbosBanqueInterm.SelectedValue = rowsBanq(0)("ID_BANQUE")
                        'Banque non trouvée
                    Else
                        ' Si banque pas enregistrée
                        Me.cbosBanqueInterm.SelectedIndex = -1
                        Me.cbosBanqueInterm.SelectedIndex = -1
                        ' When the name is not found, the selection is cleared and the saved name
                        ' is shown as free text in the combo.
                        Me.cbosBanqueInterm.Text = virementInternational.strBanqueIntermNom
                    End If

                    ' Country, addresses and BIC of the intermediary bank come straight from the
                    ' saved object, whether or not the name was found in the table.
                    Me.cboPaysBanqueInterm.SelectedValue = virementInternational.strBanqueIntermCodePays

                    Me.txtAdresse1BanqueInterm.Text = virementInternational.strBanqueIntermAdresse1
                    Me.txtAdresse2BanqueInterm.Text = virementInternational.strBanqueIntermAdresse2
                    Me.txtAdresse3BanqueInterm.Text = virementInternational.strBanqueIntermAdresse3
                    Me.txtCodeBICBanqueInterm.Text = virementInternational.strBanqueIntermCodeBic

                Else
                    ' The intermediary combos are emptied here, but chkBanqueInterm stays ticked
                    ' and the address and BIC boxes keep their text.
                    Me.cbosBanqueInterm.SelectedIndex = -1
                    Me.cbosBanqueInterm.SelectedIndex = -1
                    Me.cbosBanqueInterm.ResetText()
                    Me.cboPaysBanqueInterm.SelectedIndex = -1
                    Me.cboPaysBanqueInterm.SelectedIndex = -1
                    Me.cboPaysBanqueInterm.ResetText()
                End If

            Else
                ' For a transfer without an intermediary bank, both intermediary combos are
                ' emptied. chkBanqueInterm and the address boxes are not touched here.
                Me.cbosBanqueInterm.SelectedIndex = -1
                Me.cbosBanqueInterm.SelectedIndex = -1
                Me.cbosBanqueInterm.ResetText()
                Me.cboPaysBanqueInterm.SelectedIndex = -1
                Me.cboPaysBanqueInterm.SelectedIndex = -1
                Me.cboPaysBanqueInterm.ResetText()
            End If

        End If

        ' The bank country combo is disabled when the check on intIdBanque returns True, and
        ' enabled otherwise. RemplirChampsBanque applies the same rule.
        If VirementsInternationaux.VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) = True Then
            'Desactivation du pays associé à la banque
            Me.cboCodePaysBanque.Enabled = False
        Else
            Me.cboCodePaysBanque.Enabled = True
        End If

        ' The check box follows the saved flag both ways, so a previous state never remains.
        If virementInternational.blnDeviseCompteDebiter = True Then
            chkDeviseCompteDebiter.Checked = True
        Else
            chkDeviseCompteDebiter.Checked = False
        End If

        ' Mandatory-field markers are refreshed once every field is filled. The function returns
        ' True on every path that reaches its end.
        MAJAsterisquesDesChampsObligatoires()
        Return True
    End Function


    ''' <summary>
    ''' Returns 0 when the lookup returns False or finds no row, 1 when a single account was filled
    ''' automatically, and 2 when the account fields were cleared for the user to choose.
    ''' </summary>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer
        Dim intNbCompteTrouvés As Integer = 0

        ' The lookup fills objTableBeneficiaire, passing the filter check box and the selected
        ' filter item.
        If VirementsInternationaux.VirementsInternationauxRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, Me.chkFiltre.Checked, cboFiltre.SelectedItem) = True Then
            If objTableBeneficiaire.Rows.Count = 0 Then
                ' With no row, an alert is shown and the connection elements of the current user
                ' are released. intIdBenef and intIdVir are set to -1, and 0 is returned.
                Alerte1.AlerteAfficherMessage(8104, "", "", "")

                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                intIdVir = -1
                'Alerte : table bénéficiaire inconnue pour le numéro de bénéficiaire passé en paramètre
                Return 0
            End If

            ' intIdBenef is recorded only after a row has been found.
            intIdBenef = idBeneficiaire
            With objTableBeneficiaire.Rows(0)
                If .Item("BENEF_RS") IsNot DBNull.Value Then
                    Me.txtRaisonSociale.Text = .Item("BENEF_RS")
                End If
                If .Item("BENEF_AD1") IsNot DBNull.Value Then
                    Me.txtAdresse1.Text = .Item("BENEF_AD1")
                End If
                If .Item("BENEF_AD2") IsNot DBNull.Value Then
                    Me.txtAdresse2.Text = .Item("BENEF_AD2")
                End If
                If .Item("BENEF_AD3") IsNot DBNull.Value Then
                    Me.txtAdresse3.Text = .Item("BENEF_AD3")
                End If

                If .Item("BENEF_TEL") IsNot DBNull.Value Then
                    Me.txtnumTelephone.Text = .Item("BENEF_TEL")
                End If

                If .Item("BENEF_IDNAT") IsNot DBNull.Value Then
                    Me.txtIdentification.Text = .Item("BENEF_IDNAT")
                End If

                If .Item("BENEF_CODEPAYS") IsNot DBNull.Value Then
                    Me.cboCodePays.SelectedValue = .Item("BENEF_CODEPAYS")
                End If

                ' The account combo is refilled from the beneficiary table, passing the current
                ' handler flag and the filter state.
                VirementsInternationaux.VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, Me.chkFiltre.Checked)

                Dim intNbItemsComboCompte = Me.cbosCompte.Items.Count

                ' With the filter unchecked, one combo item is not counted: for example, 2 items
                ' count as 1. Auto-fill also needs a non-null DOB_CODE on the first row. With And,
                ' both conditions are always evaluated.
                If chkFiltre.Checked = False Then intNbItemsComboCompte -= 1

                'S'il n'y en a qu'un, pas de action utilisateur => On remplit
                If intNbItemsComboCompte = 1 And objTableBeneficiaire.Rows(0)("DOB_CODE") IsNot DBNull.Value Then
                    ' Handlers are off while index 0 is selected and RemplirChampsCompte(0) fills
                    ' the account. The flag is then set to True, whatever it held before.
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                    blnActiverEventCboSelectChanged = True
                    intNbCompteTrouvés = 1
                Else
                    'Sinon on efface compte
                    ViderChampsCompte(True, True)
                    ' 2 is also returned when there is one account but its DOB_CODE is null, or
                    ' when there are no accounts.
                    intNbCompteTrouvés = 2
                End If

                MAJAsterisquesDesChampsObligatoires()
            End With

        End If
        Return intNbCompteTrouvés
    End Function

    ''' <summary>
    ''' Returns 1 when the bank row was loaded into the bank fields and 0 when the query gave no
    ''' row.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        Dim intRetour As Integer = 0


        'Remplissage des champs ACTIF obligatoires de la banque selection, si non vide
        Dim strSQL As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        ' objTableTemp is replaced by this single-row result, which PreRemplirChampsVirement later
        ' searches for intermediary bank names.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        ' On no result an alert is shown and 0 is returned, leaving intIdBanque and the bank
        ' fields unchanged.
        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")

            Return 0

        End If

        ' intIdBanque is updated only once the bank is known to exist, because the lock check
        ' below reads it.
        intIdBanque = idBanque


        With objTableTemp.Rows(0)

            If .Item("BQE_CODEPAYS") IsNot DBNull.Value Then
                ' The flag is set to True before the country is selected so its selection handler
                ' runs. It stays True afterwards.
                blnActiverEventCboSelectChanged = True
                Me.cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")

            End If
            If .Item("BQE_AD1") IsNot DBNull.Value Then
                Me.txtAdresseBanque1.Text = .Item("BQE_AD1")
            End If
            If .Item("BQE_AD2") IsNot DBNull.Value Then
                Me.txtAdresseBanque2.Text = .Item("BQE_AD2")
            End If
            If .Item("BQE_AD3") IsNot DBNull.Value Then
                Me.txtAdresseBanque3.Text = .Item("BQE_AD3")
            End If
            If .Item("BQE_BIC") IsNot DBNull.Value Then
                Me.txtCodeBic.Text = .Item("BQE_BIC")
            End If

            ' The loaded BIC is checked right away, just as when a saved transfer is loaded.
            General.GeneralTestCodeBic("INT", Me.txtCodeBic, Me.ErrorProvider1)


            ' The bank country combo is disabled when the check on the new intIdBanque returns
            ' True.
            If VirementsInternationaux.VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) = True Then
                'Desactivation du pays associé à la banque
                Me.cboCodePaysBanque.Enabled = False
            Else
                Me.cboCodePaysBanque.Enabled = True
            End If

            intRetour = 1

            ' blnMajBanque marks that the bank fields were refreshed from the database.
            Me.blnMajBanque = True
        End With

        Return intRetour
    End Function


    ''' <summary>
    ''' Works like RemplirChampsBanque but fills the intermediary bank fields. It sets neither
    ''' intIdBanque nor blnMajBanque and does not check the BIC. Returns 1 when a row was found and
    ''' 0 otherwise.
    ''' </summary>
    Private Function RemplirChampsBanqueInterm(ByVal idBanque As Integer) As Integer
        Dim intRetour As Integer = 0

        'Remplissage des champs ACTIF obligatoires de la banque selection, si non vide
        Dim strSQL As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        ' objTableTemp is overwritten here as well, with the single row for this id.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing OrElse (objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            ' On no result an alert is shown and 0 is returned, with the intermediary fields
            ' unchanged.
            Alerte1.AlerteAfficherMessage(8104, "", "", "")

            Return 0

        End If

        With objTableTemp.Rows(0)

            If .Item("BQE_CODEPAYS") IsNot DBNull.Value Then
                ' The flag is set to True before the intermediary country is selected and is left
                ' True afterwards.
                blnActiverEventCboSelectChanged = True
                Me.cboPaysBanqueInterm.SelectedValue = .Item("BQE_CODEPAYS")
            End If
            If .Item("BQE_AD1") IsNot DBNull.Value Then
                Me.txtAdresse1BanqueInterm.Text = .Item("BQE_AD1")
            End If
            If .Item("BQE_AD2") IsNot DBNull.Value Then
                Me.txtAdresse2BanqueInterm.Text = .Item("BQE_AD2")
            End If
            If .Item("BQE_AD3") IsNot DBNull.Value Then
                Me.txtAdresse3BanqueInterm.Text = .Item("BQE_AD3")
            End If
            If .Item("BQE_BIC") IsNot DBNull.Value Then
                Me.txtCodeBICBanqueInterm.Text = .Item("BQE_BIC")
            End If
            ' 1 is returned once every non-null column has been copied. Null columns leave their
            ' fields as they were.
            intRetour = 1

        End With

        Return intRetour
    End Function

End Class
