' Clears and fills the fields of the form that attaches an international beneficiary and one of
' its bank accounts to a group. Clearing cascades from beneficiary to account to bank: ViderChamps
' calls ViderChampsCompte, which calls ViderChampsBanque and then reloads the account's repères
' and both grids. Filling runs the other way. RemplirChampsBenef loads the beneficiary rows into
' objTableBeneficiaire. RemplirChampsCompte reads one of those rows, calls RemplirChampsBanque,
' and then fills the IBAN/BBAN panel from the bank country that step selected. Programmatic combo
' changes are bracketed by lowering blnActiverEventCboSelectChanged and raising it again, and bank
' records go through the TurboDLL connection lock calls for the current user.
#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Windows.Forms
#End Region

Partial Public Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations des variables propres au formulaire"

#End Region

#Region "Contrôles du formulaire"

#End Region

#Region "Procédures propres au formulaire"
    ''' <summary>
    ''' Vider les champs du formulaire
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        ' Only the combo branch calls ConnexionLiberrerElements for the current user and forgets
        ' the beneficiary id, so a partial clear (False) keeps the current beneficiary selected.
        If blnViderCombo Then
            TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdBenef = -1
            blnActiverEventCboSelectChanged = False
            ' The index is set to -1 twice, each time with the flag lowered, and the flag is
            ' raised again only before ResetText clears any typed text.
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeBenef.ResetText()
        End If

        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtAdresse3.Text = ""
        txtnumTelephone.Text = ""
        txtMail.Text = ""
        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtIdentification.Text = ""


        ' Clears the account and bank fields and their combos. Because intIdCompte is -1 by then,
        ' the repères reload inside it queries with that id.
        ViderChampsCompte(True, True)


        ' The account list is emptied only after ViderChampsCompte, with the flag lowered while
        ' DataSource is detached.
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
    End Sub

    ''' <summary>
    ''' Vider Champs Compte
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        ' intIdCompte is reset even when the combo is kept, so the repères query below runs with
        ' account id -1.
        intIdCompte = -1
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
        End If
        ' Passing False keeps the bank fields, intIdBanque and its lock as they are.
        If blnViderBanque Then
            ViderChampsBanque(True)
        End If

        ' Reloads objTableGroupesCompteSelectionne for the current ids and rebuilds both grids,
        ' the group grid with no preselected row.
        RecupererReperesCompteSelectionne()
        PreremplirDataGridAutresGroupes()
        PreremplirDataGridGroupe(Nothing)

    End Sub

    ''' <summary>
    ''' Vider Champs Banque
    ''' </summary>
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        ' The unlock must run before intIdBanque becomes -1, since it is given that id to identify
        ' the bank.
        TurboDLL.BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, TurboDLL.General.gintIdUtilisateur)
        intIdBanque = -1
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosBanque.ResetText()
        End If
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtAdresseBanque1.ResetText()
        txtAdresseBanque2.ResetText()
        txtAdresseBanque3.ResetText()
        txtCodeBic.ResetText()
        ' Re-runs the BIC check on the now empty field so ErrorProvider1 reflects the cleared
        ' value.
        General.GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
        ' Re-enabled here because RemplirChampsBanque may have disabled it for a bank with linked
        ' beneficiaries.
        cboCodePaysBanque.Enabled = True
        ' The panel is formatted for an empty country before being emptied, and txtIban1 is then
        ' reset as well.
        General.GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        General.GeneralViderChampsIbanBban(pnlIbanBban, "")
        txtIban1.ResetText()
        blnMajBanque = True
    End Sub

    ''' <summary>
    ''' Renvoi True si la connexion à la base a pu être établie, sinon renvoie False
    ''' </summary>
    Private Function RecupererReperesCompteSelectionne() As Boolean
        Dim strSQL As String
        ' Both ids are integers concatenated into the text. The query reads the repères stored for
        ' the pair (intIdBenef, intIdCompte), sorted by repère, and RemplirChampsCompte later
        ' filters them on strGroupe.
        strSQL = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE, " & _
                " REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                " REPERE_BENEFICIAIRE.BENEF_DEVISE, " & _
                " REPERE_BENEFICIAIRE.BENEF_REF_OPE, " & _
                " REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, " & _
                " REPERE_BENEFICIAIRE.BENEF_ECO, " & _
                " REPERE_BENEFICIAIRE.BENEF_FRAIS, " & _
                " REPERE_BENEFICIAIRE.BENEF_MODE_REG, " & _
                " REPERE_BENEFICIAIRE.BENEF_MOTIF1, " & _
                " REPERE_BENEFICIAIRE.BENEF_MOTIF2, " & _
                " REPERE_BENEFICIAIRE.BENEF_MOTIF3, " & _
                " REPERE_BENEFICIAIRE.BENEF_MOTIF4, " & _
                " REPERE_BENEFICIAIRE.BENEF_PERIODICITE, " & _
                " REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, " & _
                " REPERE_BENEFICIAIRE.BENEF_NB_VIR, " & _
                " REPERE_BENEFICIAIRE.BENEF_FIN_VIR, " & _
                " REPERE_BENEFICIAIRE.BENEF_TOP_DATE, " & _
                " REPERE_BENEFICIAIRE.BENEF_NBDECIMALE, " & _
                " REPERE_BENEFICIAIRE.BENEF_AUTO " & _
                " FROM REPERE_BENEFICIAIRE " & _
                " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & _
                " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & _
                " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' Only a Nothing result counts as failure; an empty table still returns True.
        If objTableGroupesCompteSelectionne Is Nothing Then
            Return False
        End If
        Return True
    End Function

#Region "Méthodes propres aux formulaires de type Beneficiaire"
    ''' <summary>
    ''' Remplir les champs Beneficiaire à partir de l'id_beneficiaire passé en paramètre
    ''' </summary>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer, Optional ByVal idCompte As Integer = -1) As Integer
        ' Returns 1 when a single account was selected automatically and 2 when the account side
        ' was cleared for a manual choice. It returns 0 otherwise, including after a failed fetch,
        ' an empty result, or an explicit idCompte.
        RemplirChampsBenef = 0
        ' If the fetch itself reports failure, the function returns 0 with no alert and the fields
        ' untouched.
        If VirementsInternationaux.VirementsInternationauxRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, False, "") Then
            If objTableBeneficiaire.Rows.Count = 0 Then
                'Alerte
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                ' An empty result shows alert 8104, releases the user's locks and forgets the
                ' beneficiary, as the combo branch of ViderChamps does.
                TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                Return 0
            Else
                intIdBenef = idBeneficiaire
                Me.Text = TurboDLL.General.Traduire("Ajout d'un bénéficiaire international au groupe")
                With objTableBeneficiaire.Rows(0)
                    If Not .Item("BENEF_RS") Is System.DBNull.Value Then txtRaisonSociale.Text = .Item("BENEF_RS")
                    If Not .Item("BENEF_AD1") Is System.DBNull.Value Then txtAdresse1.Text = .Item("BENEF_AD1")
                    If Not .Item("BENEF_AD2") Is System.DBNull.Value Then txtAdresse2.Text = .Item("BENEF_AD2")
                    If Not .Item("BENEF_AD3") Is System.DBNull.Value Then txtAdresse3.Text = .Item("BENEF_AD3")
                    If Not .Item("BENEF_TEL") Is System.DBNull.Value Then txtnumTelephone.Text = .Item("BENEF_TEL")
                    If Not .Item("BENEF_MAIL") Is System.DBNull.Value Then txtMail.Text = .Item("BENEF_MAIL")
                    If Not .Item("BENEF_IDNAT") Is System.DBNull.Value Then txtIdentification.Text = .Item("BENEF_IDNAT")
                    If Not .Item("BENEF_CODEPAYS") Is System.DBNull.Value Then cboCodePays.SelectedValue = .Item("BENEF_CODEPAYS")
                End With
                ' RemplirChampsCompte later uses a combo index as a row index into this same
                ' table.
                VirementsInternationaux.VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, False)
                If idCompte = -1 Then
                    ' A two-row table whose first row has a DOB_CODE is treated as a single
                    ' account: index 0 is selected and filled without the 5803 alert, returning 1.
                    ' Any other shape clears the account side and returns 2.
                    If objTableBeneficiaire.Rows.Count = 2 And Not (objTableBeneficiaire.Rows(0).Item("DOB_CODE") Is System.DBNull.Value) Then
                        blnActiverEventCboSelectChanged = False
                        'Il n'y a qu'un seul compte : on le sélectionne
                        cbosCompte.SelectedIndex = 0
                        RemplirChampsCompte(0, True)
                        blnActiverEventCboSelectChanged = True
                        RemplirChampsBenef = 1
                    Else
                        ViderChampsCompte(True, True)
                        RemplirChampsBenef = 2
                    End If
                Else
                    ' With an explicit account, selection is made by value and the resulting combo
                    ' index is passed on, again without the alert.
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedValue = idCompte
                    RemplirChampsCompte(cbosCompte.SelectedIndex, False)
                    blnActiverEventCboSelectChanged = True
                End If

                ' The combo's item count minus one is shown as the account count. For example, 3
                ' items give "(2 comptes)", 2 items give the singular label, and 1 or 0 items give
                ' the bare label.
                If cbosCompte.Items.Count - 1 = 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
                ElseIf cbosCompte.Items.Count - 1 > 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & TurboDLL.General.Traduire("comptes") & ")"
                Else
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Remplir les champs Banque à partir de l'id_banque passé en paramètre
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        'Renvoi : 1 si le remplissage s'est bien déroulé
        'Renvoi 0 si erreur (ex: élément sélectionné de la combo supprimé par un autre utilisateur...)
        RemplirChampsBanque = 0
        Dim strSQL As String

        ' idBanque is an integer, so it is concatenated directly into the query.
        strSQL = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' A missing table or an empty one shows alert 8104 and returns 0, leaving intIdBanque
        ' unchanged.
        If objTableTemp Is Nothing OrElse (Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            'Alerte
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Return 0 'False
        Else
            intIdBanque = idBanque
            With objTableTemp.Rows(0)
                'Aller chercher de quel pays il s'agit (identifiant/libellé)
                If Not .Item("BQE_CODEPAYS") Is System.DBNull.Value Then
                    ' Unlike the other combo assignments in this file, the flag is raised before
                    ' the bank country is set, and it stays True after this function returns.
                    blnActiverEventCboSelectChanged = True
                    cboCodePaysBanque.SelectedValue = .Item("BQE_CODEPAYS")
                End If

                If Not .Item("BQE_AD1") Is System.DBNull.Value Then txtAdresseBanque1.Text = .Item("BQE_AD1")
                If Not .Item("BQE_AD2") Is System.DBNull.Value Then txtAdresseBanque2.Text = .Item("BQE_AD2")
                If Not .Item("BQE_AD3") Is System.DBNull.Value Then txtAdresseBanque3.Text = .Item("BQE_AD3")
                If Not .Item("BQE_BIC") Is System.DBNull.Value Then txtCodeBic.Text = .Item("BQE_BIC")
                General.GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)

                ' The bank country is made read-only when the bank already has linked
                ' beneficiaries, and editable otherwise.
                If VirementsInternationaux.VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) Then
                    cboCodePaysBanque.Enabled = False
                Else
                    cboCodePaysBanque.Enabled = True
                End If

                ' Success sets blnMajBanque and leaves straight away with 1.
                RemplirChampsBanque = 1
                blnMajBanque = True
                Exit Function
            End With
        End If

        Return RemplirChampsBanque
    End Function
#End Region

    ''' <summary>
    ''' Renseigner les champs Compte à partir de l'Index passé en paramètre
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1, Optional ByVal blnAfficherMessage As Boolean = True)
        ' intIndex must be a valid row index of objTableBeneficiaire; the Try below covers only
        ' the reading of DOB_CODE.
        Dim objRow As DataRow = objTableBeneficiaire.Rows(intIndex)
        Try
            ' A DOB_CODE that cannot be converted to Integer, such as a null, ends the method with
            ' alert 8104 before any bank or grid work.
            intIdCompte = objRow.Item("DOB_CODE")
        Catch ex As Exception
            'Alerte
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try
        Dim strwhere As String

        If Not objRow.Item("ID_BANQUE") Is System.DBNull.Value Then
            blnActiverEventCboSelectChanged = False
            ' A pending intIdBanqueTampon replaces intIdBanque once and is then consumed, so it
            ' becomes the previous bank passed to the lock call.
            If intIdBanqueTampon <> -1 Then
                intIdBanque = intIdBanqueTampon
            End If
            intIdBanqueTampon = -1
            ' The lock call receives the row's bank and the previous intIdBanque. Its result in
            ' blnModifAutorisee decides whether the bank is shown or refused.
            blnModifAutorisee = TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, objRow.Item("ID_BANQUE"), intIdBanque, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)
            If blnModifAutorisee Then
                cbosBanque.SelectedValue = objRow.Item("ID_BANQUE")
                ' The bank is filled from the combo's SelectedValue, and RemplirChampsBanque
                ' leaves the flag raised.
                RemplirChampsBanque(cbosBanque.SelectedValue)
            Else
                'Alerte
                Alerte1.AlerteAfficherMessage(8608, "", "", "")
                ' On refusal, the bank combo is cleared and ViderChampsBanque also runs its unlock
                ' on the current intIdBanque before focus moves to the bank combo.
                cbosBanque.SelectedValue = -1
                blnActiverEventCboSelectChanged = False
                cbosBanque.SelectedValue = -1
                cbosBanque.ResetText()
                ViderChampsBanque(True)
                cbosBanque.Focus()
            End If
            blnActiverEventCboSelectChanged = True
        End If

        ' Single quotes are doubled for the DataTable.Select filter, so a repère A'B becomes
        ' BENEF_REPERE='A''B'.
        strwhere = "BENEF_REPERE='" & Replace(strGroupe, "'", "''") & "'"
        ' If the repères fetch returns Nothing, both grids are left as they were.
        If RecupererReperesCompteSelectionne() Then
            Dim objRowTri() As DataRow
            objRowTri = objTableGroupesCompteSelectionne.Select(strwhere)
            ' A match means this account already carries the group's repère. The title switches to
            ' modification and the group grid is prefilled from the first match; alert 5803 shows
            ' only when blnAfficherMessage is True.
            If objRowTri.Length <> 0 Then
                If blnAfficherMessage Then
                    'Alerte
                    Alerte1.AlerteAfficherMessage(5803, "", "", "")
                End If
                Me.Text = TurboDLL.General.Traduire("Modification d'un bénéficiaire international du groupe")
                PreremplirDataGridGroupe(objRowTri(0))
            Else
                PreremplirDataGridGroupe(Nothing)
            End If
            PreremplirDataGridAutresGroupes()
        End If

        ' The IBAN/BBAN panel depends on cboCodePaysBanque, which the bank step above set. An
        ' empty or null DOB_IBAN clears the panel instead.
        If Not objRow.Item("DOB_IBAN") Is System.DBNull.Value AndAlso objRow.Item("DOB_IBAN").ToString.Length > 0 Then
            If Not objRow.Item("DOB_TYPE") Is System.DBNull.Value Then
                ' DOB_TYPE "1" selects the IBAN layout and seeds txtIban1 with the bank country
                ' code; any other non-null value selects BBAN.
                If objRow.Item("DOB_TYPE").ToString = "1" Then
                    'Le CheckEdit de l'IBAN
                    radIBAN.Checked = True
                    txtIban1.Text = cboCodePaysBanque.SelectedValue
                Else
                    radBBAN.Checked = True
                    'Le CheckEdit du RIB
                End If
                'Formater le champ
                General.GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
                'Montrer la saisie dans le formulaire
                General.GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, objRow.Item("DOB_TYPE"), "")
                'Préremplir le champ
                General.GeneralPreremplirChampsIbanBban(pnlIbanBban, objRow.Item("DOB_IBAN"), objRow.Item("DOB_TYPE"), cboCodePaysBanque.SelectedValue, "")
            Else
                'Vider le contenu du formulaire
                General.GeneralViderChampsIbanBban(pnlIbanBban, "")
                ' With no DOB_TYPE, the panel is cleared; in IBAN mode with a country chosen, the
                ' country code is put back as the IBAN prefix.
                If radIBAN.Checked AndAlso cboCodePaysBanque.SelectedIndex <> -1 Then txtIban1.Text = cboCodePaysBanque.SelectedValue
            End If
        Else
            General.GeneralViderChampsIbanBban(pnlIbanBban, "")
            If radIBAN.Checked AndAlso cboCodePaysBanque.SelectedIndex <> -1 Then txtIban1.Text = cboCodePaysBanque.SelectedValue
        End If
    End Sub
#End Region

End Class
