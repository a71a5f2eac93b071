' Reloads an existing international transfer, selected by intIdVir, into the form so it can be
' edited. It reads the VIREMENT row and copies its columns into the form's combos, text boxes and
' check boxes. It also fills the strDonneesVirInt array with the extra data, and sets the form
' fields intIdCompte, intIdBenef and intIdBanque. While the combos are filled,
' blnActiverEventCboSelectChanged is kept False, and it is raised only around the currency
' selection. The order matters: the beneficiary is loaded before the account combo is filled, and
' the bank country is set before the IBAN/BBAN fields are built from it.
Imports System.Data.SqlClient
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL

Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables Globales"
#End Region

#Region "Pré remplissage"
    ''' <summary>
    ''' PreRemplissage du virement initiale a partir d un numéro de Virement intId
    ''' </summary>
    ''' <returns>Booleen True ou False</returns>
    ''' <remarks></remarks>
    Private Function PreRemplirChampsVirement() As Boolean

        ' charger les informations du virement intId et de son beneficiaire associe dans une table Temp
        Dim strConditionPreremplissage As String = "SELECT * from VIREMENT WHERE VIREMENT.VIR_NUM = " & intIdVir & ";"
        ' Cleared first so that, if the query throws, the form is not left holding the table of a
        ' previously loaded transfer.
        objTableTemp = Nothing
        ' charger la table des données a partir de la requete ( toutes les infos du bénéf dans une table temp )
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strConditionPreremplissage, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        ''table vide 
        If (objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0) Then
            'Aucune données trouvées
            Alerte1.AlerteAfficherMessage(AlerteId.VirementdemandeModificationnonTraite, "", "", "")
            ' Failure path: the connection elements held for the current user are released, since
            ' no data will be used.
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            ' Both ids are reset to -1 so the rest of the form sees no current beneficiary or
            ' transfer after a failed load.
            intIdBenef = -1
            intIdVir = -1
            ' False tells the caller that nothing was pre-filled and the alert has already been
            ' shown.
            Return False
        Else

            ''Recuperer les informations de du virement initiale
            ' DOB_CODE
            If (objTableTemp.Rows(0)("DOB_CODE") IsNot DBNull.Value) Then intIdCompte = CInt(objTableTemp.Rows(0)("DOB_CODE"))

            'ID_BENEFIC
            If (objTableTemp.Rows(0)("ID_BENEF") IsNot DBNull.Value) Then intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
            'ID_BANQUE
            If (objTableTemp.Rows(0)("ID_BANQUE") IsNot DBNull.Value) Then intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))

            ' Preremplissage des Combo et Textbox du virement 
            blnActiverEventCboSelectChanged = False

            ' The beneficiary is selected while the event flag is False, and its data is loaded
            ' into objTableBeneficiaire on the next line.
            cbosCodeBenef.SelectedValue = intIdBenef
            '' REMPLISSAGE DES INFORMATIONS DE BENEFICIAIRE 
            Call VirementsInternationauxRecupererDonneesBeneficiaire(intIdBenef, objTableBeneficiaire, chkFiltre.Checked, cboFiltre.SelectedItem)

            'Remplissage du combo de compte du tableau des beneficiaires
            Call VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, False)
            ' The flag is passed into the account-combo fill just above, so it is set back to
            ' False before the stored account and bank are selected.
            blnActiverEventCboSelectChanged = False
            ' The account and bank can only be selected after the account combo has been filled
            ' from the beneficiary table; an id with no matching item leaves nothing selected.
            cbosCompte.SelectedValue = intIdCompte
            cbosBanque.SelectedValue = intIdBanque

            'BENEF_CODE

            If (objTableTemp.Rows(0)("BENEF_CODE") IsNot DBNull.Value) Then cbosCodeBenef.Text = objTableTemp.Rows(0)("BENEF_CODE")
            ' The same stored code goes both into the combo text set just above and into this text
            ' box.
            If (objTableTemp.Rows(0)("BENEF_CODE") IsNot DBNull.Value) Then txtCodeBenef.Text = objTableTemp.Rows(0)("BENEF_CODE")
            'VIR_RS
            If (objTableTemp.Rows(0)("VIR_RS") IsNot DBNull.Value) Then txtRaisonSociale.Text = objTableTemp.Rows(0)("VIR_RS")
            'VIR_AD1
            If (objTableTemp.Rows(0)("VIR_AD1") IsNot DBNull.Value) Then txtAdresse1.Text = objTableTemp.Rows(0)("VIR_AD1")
            'VIR_AD2
            If (objTableTemp.Rows(0)("VIR_AD2") IsNot DBNull.Value) Then txtAdresse2.Text = objTableTemp.Rows(0)("VIR_AD2")
            'VIR_AD3
            If (objTableTemp.Rows(0)("VIR_AD3") IsNot DBNull.Value) Then txtAdresse3.Text = objTableTemp.Rows(0)("VIR_AD3")
            'VIR_BENEF_CODEPAYS
            If (objTableTemp.Rows(0)("VIR_BENEF_CODEPAYS") IsNot DBNull.Value) Then cboCodePays.SelectedValue = objTableTemp.Rows(0)("VIR_BENEF_CODEPAYS")
            'VIR_IDNAT
            If (objTableTemp.Rows(0)("VIR_IDNAT") IsNot DBNull.Value) Then txtIdentification.Text = objTableTemp.Rows(0)("VIR_IDNAT")
            'VIR_TEL
            If (objTableTemp.Rows(0)("VIR_TEL") IsNot DBNull.Value) Then txtnumTelephone.Text = objTableTemp.Rows(0)("VIR_TEL")
            'VIR_AGENCE
            If (objTableTemp.Rows(0)("VIR_AGENCE") IsNot DBNull.Value) Then cbosCompte.Text = objTableTemp.Rows(0)("VIR_AGENCE")
            'VIR_BQE_CODEPAYS
            If (objTableTemp.Rows(0)("VIR_BQE_CODEPAYS") IsNot DBNull.Value) Then cboCodePaysBanque.SelectedValue = objTableTemp.Rows(0)("VIR_BQE_CODEPAYS")
            'VIR_BQE_AD1
            If (objTableTemp.Rows(0)("VIR_BQE_AD1") IsNot DBNull.Value) Then txtAdresseBanque1.Text = objTableTemp.Rows(0)("VIR_BQE_AD1")
            'VIR_BQE_AD2
            If (objTableTemp.Rows(0)("VIR_BQE_AD2") IsNot DBNull.Value) Then txtAdresseBanque2.Text = objTableTemp.Rows(0)("VIR_BQE_AD2")
            'VIR_BQE_AD3
            If (objTableTemp.Rows(0)("VIR_BQE_AD3") IsNot DBNull.Value) Then txtAdresseBanque3.Text = objTableTemp.Rows(0)("VIR_BQE_AD3")
            'VIR_BQE_BIC
            If (objTableTemp.Rows(0)("VIR_BQE_BIC") IsNot DBNull.Value) Then txtCodeBic.Text = objTableTemp.Rows(0)("VIR_BQE_BIC")
            ' Runs the BIC check with "INT" right after loading, so ErrorProvider1's state on
            ' txtCodeBic matches the stored BIC.
            Call GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)

            'VIR_NbDECIMALES
            strNbDecimalesGroupe = "0"
            If (objTableTemp.Rows(0)("VIR_NBDECIMALE") IsNot DBNull.Value) Then strNbDecimalesGroupe = CInt(CStr(objTableTemp.Rows(0)("VIR_NBDECIMALE")))
            'VIR_DEVISE
            If (objTableTemp.Rows(0)("VIR_DEVISE") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("VIR_DEVISE").ToString() <> "") Then
                ' The currency is cleared first so the stored value counts as a new selection even
                ' if the combo already showed it.
                cboDevise.SelectedValue = -1
                ' The event flag is True only around this one assignment; the reset to -1 above
                ' and the other combo selections happen with it off.
                blnActiverEventCboSelectChanged = True
                cboDevise.SelectedValue = objTableTemp.Rows(0)("VIR_DEVISE")
                blnActiverEventCboSelectChanged = False
            Else
                ' An empty or null currency leaves no currency selected.
                cboDevise.SelectedValue = -1
            End If
            'VIR_MONTANT
            If (objTableTemp.Rows(0)("VIR_MONTANT") IsNot DBNull.Value) Then txtMontant.setMontantFormate(objTableTemp.Rows(0)("VIR_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
            'VIR_REF_OPE
            strNbDecimalesGroupe = "0"
            If (objTableTemp.Rows(0)("VIR_REF_OPE") IsNot DBNull.Value) Then txtReference.Text = objTableTemp.Rows(0)("VIR_REF_OPE")
            'VIR_MOTIF1
            If (objTableTemp.Rows(0)("VIR_MOTIF1") IsNot DBNull.Value) Then txtMotif1.Text = objTableTemp.Rows(0)("VIR_MOTIF1")
            'VIR_MOTIF2
            If (objTableTemp.Rows(0)("VIR_MOTIF2") IsNot DBNull.Value) Then txtMotif2.Text = objTableTemp.Rows(0)("VIR_MOTIF2")
            'VIR_MOTIF3
            If (objTableTemp.Rows(0)("VIR_MOTIF3") IsNot DBNull.Value) Then txtMotif3.Text = objTableTemp.Rows(0)("VIR_MOTIF3")
            'VIR_MOTIF4
            If (objTableTemp.Rows(0)("VIR_MOTIF4") IsNot DBNull.Value) Then txtMotif4.Text = objTableTemp.Rows(0)("VIR_MOTIF4")
            'VIR_CODEPAYS_BDF
            If (objTableTemp.Rows(0)("VIR_CODEPAYS_BDF") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("VIR_CODEPAYS_BDF").ToString() <> "") Then
                ' The box is checked first and only kept checked if the combo accepts the stored
                ' code.
                chkCodePaysBDF.Checked = True
                cboPaysBDF.SelectedValue = objTableTemp.Rows(0)("VIR_CODEPAYS_BDF")
                ' If the stored code matches no item, the selection converts to Nothing or "",
                ' which VB's string comparison treats as equal to Nothing, so the BDF country is
                ' switched off again.
                If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then
                    chkCodePaysBDF.Checked = False
                    cboPaysBDF.SelectedValue = -1
                End If
            Else
                ' A null or empty BDF code always leaves the box unchecked and nothing selected.
                chkCodePaysBDF.Checked = False
                cboPaysBDF.SelectedValue = -1
            End If
            'VIR_EXECUTION
            If (objTableTemp.Rows(0)("VIR_EXECUTION") IsNot DBNull.Value) Then
                ' A null execution date leaves both the date picker and its check box as they
                ' were.
                dtpDateExecution.DateTime = objTableTemp.Rows(0)("VIR_EXECUTION")
                chkDateExecution.Checked = True
            End If
            'VIR_IBAN
            If ((objTableTemp.Rows(0)("VIR_IBAN") IsNot DBNull.Value) AndAlso (objTableTemp.Rows(0)("VIR_TYPE") IsNot DBNull.Value) AndAlso (objTableTemp.Rows(0)("VIR_IBAN").ToString() <> "") AndAlso (objTableTemp.Rows(0)("VIR_TYPE").ToString() <> "")) Then
                'Determiner le type d iban ou de bban dans objTableTemp.Rows(0)("VIR_TYPE")
                ' Remplir les champs
                If objTableTemp.Rows(0)("VIR_TYPE").ToString() = "1" Then
                    ' VIR_TYPE "1" selects IBAN; any other non-empty value is treated as BBAN.
                    radIBAN.Checked = True
                    ' The bank country code, already set from VIR_BQE_CODEPAYS above, becomes the
                    ' first IBAN part.
                    txtIban1.Text = cboCodePaysBanque.SelectedValue
                Else
                    radBBAN.Checked = True
                End If
                ' Three steps in a fixed order: shape the panel's fields for the bank country,
                ' show the IBAN or BBAN set chosen by VIR_TYPE, then split the stored VIR_IBAN
                ' into those fields. VIR_TYPE must be numeric here, because CInt is applied to it.
                Call GeneralFormaterChampsIbanBban(pnlIbanBban, Me.cboCodePaysBanque.SelectedValue, "")
                Call GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, CInt(objTableTemp.Rows(0)("VIR_TYPE")), "")
                Call GeneralPreremplirChampsIbanBban(pnlIbanBban, objTableTemp.Rows(0)("VIR_IBAN"), CInt(objTableTemp.Rows(0)("VIR_TYPE")), Me.cboCodePaysBanque.SelectedValue, "")
            End If
            'VIR_FRAIS
            If (objTableTemp.Rows(0)("VIR_FRAIS") IsNot DBNull.Value) Then cboFrais.SelectedValue = objTableTemp.Rows(0)("VIR_FRAIS")
            'VIR_ECO
            If (objTableTemp.Rows(0)("VIR_ECO") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("VIR_ECO").ToString() <> "") Then
                ' A null or empty economic code falls back to gstrCodeEco.
                cboEco.SelectedValue = objTableTemp.Rows(0)("VIR_ECO")
            Else
                cboEco.SelectedValue = gstrCodeEco
            End If
            'VIR_MODE_REG
            If (objTableTemp.Rows(0)("VIR_MODE_REG") IsNot DBNull.Value) Then cboModeReg.SelectedValue = objTableTemp.Rows(0)("VIR_MODE_REG")

            ''DONNEES COMPLEMENTAIRES

            'VIR_RC1
            If (objTableTemp.Rows(0)("VIR_RC1") IsNot DBNull.Value) Then strDonneesVirInt(0) = objTableTemp.Rows(0)("VIR_RC1")
            'VIR_RC2
            If (objTableTemp.Rows(0)("VIR_RC2") IsNot DBNull.Value) Then strDonneesVirInt(1) = objTableTemp.Rows(0)("VIR_RC2")
            'VIR_RC3
            If (objTableTemp.Rows(0)("VIR_RC3") IsNot DBNull.Value) Then strDonneesVirInt(2) = objTableTemp.Rows(0)("VIR_RC3")
            'VIR_REF_CONTRAT
            If (objTableTemp.Rows(0)("VIR_REF_CONTRAT") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("VIR_REF_CONTRAT").ToString() <> "") Then
                ' strDonneesVirInt layout: 0–2 hold RC1–RC3, 3 flags contract data, 4–6 hold
                ' contract reference, purchase date and rate, 7 flags an intermediary bank, and
                ' 8–13 hold its name, country, three address lines and BIC. Here the flag is only
                ' ever set, never cleared, so when the column is empty the slot keeps whatever it
                ' held before this call.
                strDonneesVirInt(3) = True
            End If
            ' Contract reference, date and rate are copied only when slot 3 is truthy; otherwise
            ' slots 4–6 are left untouched.
            If strDonneesVirInt(3) Then
                'VIR_REF_CONTRAT
                If (objTableTemp.Rows(0)("VIR_REF_CONTRAT") IsNot DBNull.Value) Then strDonneesVirInt(4) = objTableTemp.Rows(0)("VIR_REF_CONTRAT")
                'VIR_DATE_ACHAT
                If (objTableTemp.Rows(0)("VIR_DATE_ACHAT") IsNot DBNull.Value) Then strDonneesVirInt(5) = objTableTemp.Rows(0)("VIR_DATE_ACHAT")
                'VIR_TAUX
                If (objTableTemp.Rows(0)("VIR_TAUX") IsNot DBNull.Value) Then strDonneesVirInt(6) = objTableTemp.Rows(0)("VIR_TAUX")
            End If
            'VIR_BQEINTERMEDIAIRE_NOM
            If (objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_NOM") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_NOM").ToString() <> "") Then
                ' The intermediary-bank flag is set only when its name is non-empty.
                strDonneesVirInt(7) = True
            End If
            ' Slots 8–13 are loaded only while slot 7 is truthy, with the same keep-previous
            ' behaviour as the contract block.
            If strDonneesVirInt(7) Then
                'VIR_BQEINTERMEDIAIRE_NOM
                If (objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_NOM") IsNot DBNull.Value) Then strDonneesVirInt(8) = objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_NOM")
                'VIR_BQEINTERMEDIAIRE_PAYS
                If (objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_PAYS") IsNot DBNull.Value) Then strDonneesVirInt(9) = objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_PAYS")
                'VIR_BQEINTERMEDIAIRE_AD1
                If (objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_AD1") IsNot DBNull.Value) Then strDonneesVirInt(10) = objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_AD1")
                'VIR_BQEINTERMEDIAIRE_AD2
                If (objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_AD2") IsNot DBNull.Value) Then strDonneesVirInt(11) = objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_AD2")
                'VIR_BQEINTERMEDIAIRE_AD3
                If (objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_AD3") IsNot DBNull.Value) Then strDonneesVirInt(12) = objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_AD3")
                'VIR_BQEINTERMEDIAIRE_BIC
                If (objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_BIC") IsNot DBNull.Value) Then strDonneesVirInt(13) = objTableTemp.Rows(0)("VIR_BQEINTERMEDIAIRE_BIC")
            End If

            ' When the shared check reports beneficiaries linked to this bank, the bank country
            ' combo is locked; otherwise it stays editable.
            If VirementsInternationaux.VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) Then
                cboCodePaysBanque.Enabled = False
            Else
                cboCodePaysBanque.Enabled = True
            End If
            'VIR_QUALIFIANT_MONTANT_ORDRE
            If (objTableTemp.Rows(0)("VIR_QUALIFIANT_MONTANT_ORDRE") IsNot DBNull.Value) Then
                ' Only "D" checks the debit-account-currency box, and the handler is then also
                ' called directly. Any other non-null value unchecks it without that call, and a
                ' null column leaves the box unchanged.
                If objTableTemp.Rows(0)("VIR_QUALIFIANT_MONTANT_ORDRE").ToString = "D" Then
                    chkDeviseCompteDebiter.Checked = True
                    Call chkDeviseCompteDebiter_CheckedChanged(chkDeviseCompteDebiter, New System.EventArgs)
                Else
                    chkDeviseCompteDebiter.Checked = False
                End If
            End If
            ' Refreshed last so the mandatory-field markers reflect every value loaded above.
            Call MAJAsterisquesDesChampsObligatoires()
            ' True means the form now holds the stored transfer.
            Return True ''Pre remplissage d un virement initiale reussis
        End If
    End Function
#End Region

End Class
