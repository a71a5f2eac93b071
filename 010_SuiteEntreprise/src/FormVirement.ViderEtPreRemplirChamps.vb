' Clears, fills and checks the fields of a domestic transfer form. A transfer is loaded either
' from a ClsVirementDomestique instance or from its VIREMENT row (by intIdVir), and a
' beneficiary's details and accounts can be loaded on their own through RemplirChampsBenef. Every
' fill or clear lowers blnActiverEventCboSelectChanged before setting the beneficiary and account
' combos in code, then raises it again. Shared form fields (intIdBenef, intIdCompte, intIdVir,
' strCodePostalInitial, objTableTemp, objTableBeneficiaire) carry state between these methods.
' strTabDonneesInitialesForm keeps a snapshot of the field values.
Imports Newtonsoft
Imports TurboDLL
Imports TurboDLL.General
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports TurboDLL.AccesModules

Partial Public Class FormVirement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' mettre à jour la variable de type tableau qui contient les données initiales du formulaire,  si vrai, les données initiales sont bases sur la combo compte
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MAJstrTabDonneesInitialesForm(Optional ByVal blnCompte As Boolean = False)
        ' The RIB is stored as the plain concatenation of the four RIB text boxes, with no
        ' separator, the same way TestValidationChamps builds it.
        Dim strRibconcatene As String
        strRibconcatene = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
        ' With blnCompte only the account entries are refreshed, and the snapshot array must
        ' already exist. Indexes 5 and 6 match the positions of cbosCompte and the RIB in the full
        ' array built below.
        If blnCompte Then
            strTabDonneesInitialesForm(5) = cbosCompte.Text
            strTabDonneesInitialesForm(6) = strRibconcatene
        Else
            ' Rebuilds the whole snapshot as 19 strings (indexes 0 to 18). Check boxes are stored
            ' as "True"/"False" and the amount as returned by getMontant. Any reordering must keep
            ' indexes 5 and 6 on the account and RIB.
            strTabDonneesInitialesForm = New String() {chkFiltre.Checked.ToString, cboFiltre.Text, txtCodeBenef.Text, cbosCodeBenef.Text, txtRaisonSociale.Text, cbosCompte.Text, strRibconcatene, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, cboVilles.Text, txtnumTelephone.Text, txtMontant.getMontant, txtLibelle.Text, txtReference.Text, chkDateExecution.Checked.ToString, txtDateExecution.Text, dtpDateExecution.Text, txtVille.Text}
        End If
    End Sub
    ''' <summary>
    ''' tester la validité des champs avant l'enregistrement 
    ''' </summary>
    ''' <returns>estValide = 0 ; un message d'erreur = un nombre négatif ; un avertissement = un nombre positif  </returns>
    ''' <remarks></remarks>
    Private Function TestValidationChamps() As Integer
        Dim strRib As String
        Dim strResultatControlRib As String
        ' Checks run in a fixed order and stop at the first failure. Each failure moves focus to
        ' the offending control and returns its own nonzero code, so only one problem is reported
        ' per call.
        If [cbosCodeBenef].Text = "" Then
            [cbosCodeBenef].Focus()
            Return 5301
        End If
        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If
        If [cbosCompte].Text = "" Then
            [cbosCompte].Focus()
            Return 5304
        End If
        strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
        ' The four RIB parts together must be exactly 23 characters. For example, parts of 5, 5,
        ' 11 and 2 characters give 23 and go on to the key check, while one missing digit gives 22
        ' and returns 5305.
        If Not strRib.Length = 23 Then
            txtnumRib1.Focus()
            Return 5305
        Else
            strResultatControlRib = TurboDLL.General.GeneralControlerRib(strRib)
            ' The RIB check helper returns a string. Any result other than "97" is treated as an
            ' invalid RIB.
            If Not strResultatControlRib = "97" Then
                txtnumRib1.Focus()
                Return 5601
            End If
        End If
        ' Compared as text: only an amount that getMontant reports as exactly "0" is rejected
        ' here.
        If txtMontant.getMontant = "0" Then
            txtMontant.Focus()
            Return 5310
        End If
        ' 0 means every check passed.
        Return 0
    End Function

    ''' <summary>
    ''' vider les champs du formulaire
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        'vider le contenu des controles
        If blnViderCombo Then
            ' A full clear also drops the current beneficiary and transfer ids (to -1) after
            ' calling ConnexionLiberrerElements for the current user.
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            intIdVir = -1
            blnActiverEventCboSelectChanged = False
            ' The flag is held False while the beneficiary combo is cleared in code, and set back
            ' to True only before ResetText.
            [cbosCodeBenef].SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            [cbosCodeBenef].SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            [cbosCodeBenef].ResetText()
        End If
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtnumCodePostal.Text = ""
        ' The postal code baseline is reset together with the field, so both stay empty after a
        ' clear.
        strCodePostalInitial = txtnumCodePostal.Text
        txtVille.Text = ""
        cboVilles.DataSource = Nothing
        cboVilles.Visible = False
        txtnumTelephone.Text = ""
        ' Account combo, RIB boxes and intIdCompte are always cleared, even when blnViderCombo is
        ' False.
        ViderChampsCompte(True)
        blnActiverEventCboSelectChanged = False
        ' Unbinding the account combo removes its choices. A later fill must repopulate it before
        ' any SelectedValue is set.
        [cbosCompte].DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        lblCompte.Text = Traduire("Domiciliation*")
        'vider la date d'execution
        If Not Object.Equals(pnlDateExecution.BackColor, couleurVerr) Then
            dtpDateExecution.DateTime = Today
            chkDateExecution.Checked = False
        End If
        'vider le montant
        If Not Object.Equals(txtMontant.getTextbox.BackColor, couleurVerr) Then
            txtMontant.init()
        End If
        'vider le libelle 
        If Not Object.Equals(txtLibelle.BackColor, couleurVerr) Then
            txtLibelle.ResetText()
        End If
        If Not Object.Equals(txtReference.BackColor, couleurVerr) Then
            txtReference.ResetText()
        End If
    End Sub
    ''' <summary>
    ''' vider les controles du compte
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True)
        ' intIdCompte is reset even when the combo itself is left as is.
        intIdCompte = -1
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            [cbosCompte].SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            [cbosCompte].SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            [cbosCompte].ResetText()
        End If
        ''vider les champs RIB
        txtnumRib1.Text = ""
        txtnumRib2.Text = ""
        txtRib3.Text = ""
        txtnumRib4.Text = ""
        ' blnMajRIB is set after the RIB boxes are emptied.
        blnMajRIB = True
    End Sub
    ''' <summary>
    ''' Fills cboFiltre with the distinct BENEF_REPERE values for gintSocieteSelectionne, joined
    ''' through the beneficiary's domiciliations.
    ''' </summary>
    Private Sub RemplirComboGroupe()
        blnActiverEventCboSelectChanged = False
        'remplir la combo filtre avec la liste des groupe de beneficiaires des virements 
        Dim strSQL As String = _
        "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE " & _
        " FROM REPERE_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " & _
        " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & _
        " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " & _
        " AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE ;"

        objTableTemp = Nothing
        ' If the query returns Nothing, cboFiltre keeps its previous items and chkFiltre is left
        ' as is.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
        If Not objTableTemp Is Nothing Then
            cboFiltre.BeginUpdate()
            cboFiltre.Items.Clear()
            cboFiltre.EndUpdate()
            ' With no group for the company, the list stays empty and the filter check box is
            ' disabled so no filter can be chosen.
            If Not objTableTemp.Rows.Count = 0 Then
                Dim objRow As DataRow
                For Each objRow In objTableTemp.Rows
                    cboFiltre.Items.Add(objRow("BENEF_REPERE"))
                Next
            Else
                chkFiltre.Enabled = False
            End If
        End If
        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' preremplir les champs du virement a partir de la classe virementDomestique
    ''' </summary>
    ''' <param name="virementDomestique">La classe contenant les informations d'un virement</param>
    ''' <returns>True=succees;False=echec(le virement n'existe pas)</returns>
    ''' <remarks></remarks>
    Private Function PreRemplirChampsVirement(ByVal virementDomestique As ClsVirementDomestique, Optional ByVal blnEventCombo As Boolean = False) As Boolean

        ' Ids are stored before the combos are set, because selection is done by value
        ' (intIdBenef, intIdCompte).
        intIdCompte = virementDomestique.intIdCompte 'Enregistrer le code du compte du virement
        intIdBenef = virementDomestique.intIdBenef 'Enregistrer le code du beneficiaire du virement
        ' blnEventCombo decides the flag value during both combo selections. It is not restored to
        ' True here, so the caller gets it back as passed.
        blnActiverEventCboSelectChanged = blnEventCombo
        [cbosCodeBenef].SelectedValue = intIdBenef
        blnActiverEventCboSelectChanged = blnEventCombo
        'remplir les champs Code banque ,Code guichet,Nombre cchiffre du compte et le compte
        [cbosCompte].SelectedValue = intIdCompte
        ' The combo text is overwritten after SelectedValue, so the displayed code comes from the
        ' transfer data rather than the selected item.
        If Not virementDomestique.strCodeBenef Is DBNull.Value Then
            [cbosCodeBenef].Text = virementDomestique.strCodeBenef
        End If
        If Not virementDomestique.strCodeBenef Is DBNull.Value Then
            txtCodeBenef.Text = virementDomestique.strCodeBenef
        End If
        If Not virementDomestique.strRaisonSociale Is DBNull.Value Then
            txtRaisonSociale.Text = virementDomestique.strRaisonSociale
        End If
        If Not virementDomestique.strAdresse1 Is DBNull.Value Then
            txtAdresse1.Text = virementDomestique.strAdresse1
        End If
        If Not virementDomestique.strAdresse2 Is DBNull.Value Then
            txtAdresse2.Text = virementDomestique.strAdresse2
        End If
        If Not virementDomestique.strCodePostal Is DBNull.Value Then
            txtnumCodePostal.Text = virementDomestique.strCodePostal
        End If
        'reciperer la liste des villes s'il ya des villes pou ce code postal
        General.GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
        If Not virementDomestique.strVille Is DBNull.Value Then
            If cboVilles.Visible Then
                cboVilles.Text = virementDomestique.strVille
            End If
            txtVille.Text = virementDomestique.strVille
        End If
        If Not virementDomestique.strTelephone Is DBNull.Value Then
            txtnumTelephone.Text = virementDomestique.strTelephone
        End If
        If Not virementDomestique.strDomiciliation Is DBNull.Value Then
            [cbosCompte].Text = virementDomestique.strDomiciliation
        End If
        If Not virementDomestique.strRib1 Is DBNull.Value Then
            txtnumRib1.Text = virementDomestique.strRib1
        End If
        If Not virementDomestique.strRib2 Is DBNull.Value Then
            txtnumRib2.Text = virementDomestique.strRib2
        End If
        If Not virementDomestique.strRib3 Is DBNull.Value Then
            txtRib3.Text = virementDomestique.strRib3
        End If
        If Not virementDomestique.strRib4 Is DBNull.Value Then
            txtnumRib4.Text = virementDomestique.strRib4
        End If

        ' The amount is formatted to the control's own integer length and decimal count.
        txtMontant.setMontantFormate(virementDomestique.dblMontant, txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        If Not virementDomestique.strReferenceVirement Is DBNull.Value Then
            txtReference.Text = virementDomestique.strReferenceVirement
        End If
        If Not virementDomestique.strLibelleVirement Is DBNull.Value Then
            txtLibelle.Text = virementDomestique.strLibelleVirement
        End If
        ' The date is only applied when blnDateExecution is set. Otherwise the date picker and
        ' check box keep their current state.
        If virementDomestique.blnDateExecution Then
            dtpDateExecution.DateTime = virementDomestique.dtDateExecution
            chkDateExecution.Checked = True
        End If
        ' The postal code baseline is taken from the field after filling, not from the source
        ' data.
        strCodePostalInitial = txtnumCodePostal.Text
        ' The label count ignores one combo item. For example, 3 items give "(2 comptes)", 2 items
        ' give "(1 compte)", and with 1 item or fewer the label is left unchanged.
        If cbosCompte.Items.Count - 1 = 1 Then
            lblCompte.Text = Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & Traduire(" comptes") & ")"
        End If
        ' This overload has no failure path and returns True.
        Return True
    End Function

    ''' <summary>
    ''' preremplir les champs du virement
    ''' </summary>
    ''' <returns>True=succees;False=echec(le virement n'existe pas)</returns>
    ''' <remarks></remarks>
    Private Function PreRemplirChampsVirement() As Boolean
        Dim strSQL As String

        ' intIdVir is concatenated into the query, so it must hold the number of an existing
        ' transfer before the call.
        strSQL = _
        "SELECT * " & _
        "from VIREMENT " & _
        "WHERE VIREMENT.VIR_NUM = " & intIdVir & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
        ' A missing transfer (no table or no row) shows message 8104, calls
        ' ConnexionLiberrerElements for the current user, resets both ids to -1 and returns False
        ' without touching the fields.
        If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            intIdVir = -1
            Return False
        End If
        ' Only the first row is read, since VIR_NUM selects one transfer.
        intIdCompte = objTableTemp.Rows(0)("DOB_CODE") 'Enregistrer le code du compte du virement
        intIdBenef = objTableTemp.Rows(0)("ID_BENEF") 'Enregistrer le code du beneficiaire du virement

        ' Order matters: the beneficiary is selected, its data fetched into objTableBeneficiaire,
        ' the account combo filled from it, and only then is the account selected by DOB_CODE.
        blnActiverEventCboSelectChanged = False
        [cbosCodeBenef].SelectedValue = intIdBenef
        Virements.VirementsRecupererDonneesBeneficiaire(intIdBenef, objTableBeneficiaire, chkFiltre.Checked, [cboFiltre].SelectedItem)
        ' The flag passed here is False, set just above.
        Virements.VirementsRemplirComboCompte(objTableBeneficiaire, [cbosCompte], blnActiverEventCboSelectChanged, False)
        blnActiverEventCboSelectChanged = False
        [cbosCompte].SelectedValue = intIdCompte
        'remplir les champs Code banque ,Code guichet,Nombre cchiffre du compte et le compte
        If Not objTableTemp.Rows(0)("BENEF_CODE") Is DBNull.Value Then
            [cbosCodeBenef].Text = objTableTemp.Rows(0)("BENEF_CODE")
        End If

        If Not objTableTemp.Rows(0)("BENEF_CODE") Is DBNull.Value Then
            txtCodeBenef.Text = objTableTemp.Rows(0)("BENEF_CODE")
        End If
        If Not objTableTemp.Rows(0)("VIR_RS") Is DBNull.Value Then
            txtRaisonSociale.Text = objTableTemp.Rows(0)("VIR_RS")
        End If
        If Not objTableTemp.Rows(0)("VIR_AD1") Is DBNull.Value Then
            txtAdresse1.Text = objTableTemp.Rows(0)("VIR_AD1")
        End If
        If Not objTableTemp.Rows(0)("VIR_AD2") Is DBNull.Value Then
            txtAdresse2.Text = objTableTemp.Rows(0)("VIR_AD2")
        End If
        If Not objTableTemp.Rows(0)("VIR_CP") Is DBNull.Value Then
            txtnumCodePostal.Text = objTableTemp.Rows(0)("VIR_CP")
        End If
        'reciperer la liste des villes s'il ya des villes pou ce code postal
        General.GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
        If Not objTableTemp.Rows(0)("VIR_VILLE") Is DBNull.Value Then
            If cboVilles.Visible Then
                cboVilles.Text = objTableTemp.Rows(0)("VIR_VILLE")
            End If
            txtVille.Text = objTableTemp.Rows(0)("VIR_VILLE")
        End If
        If Not objTableTemp.Rows(0)("VIR_TEL") Is DBNull.Value Then
            txtnumTelephone.Text = objTableTemp.Rows(0)("VIR_TEL")
        End If
        If Not objTableTemp.Rows(0)("VIR_AGENCE") Is DBNull.Value Then
            ' Account text is set after SelectedValue, so VIR_AGENCE as saved on the transfer is
            ' what the user sees.
            [cbosCompte].Text = objTableTemp.Rows(0)("VIR_AGENCE")
        End If
        If Not objTableTemp.Rows(0)("VIR_CB") Is DBNull.Value Then
            txtnumRib1.Text = objTableTemp.Rows(0)("VIR_CB")
        End If
        If Not objTableTemp.Rows(0)("VIR_CG") Is DBNull.Value Then
            txtnumRib2.Text = objTableTemp.Rows(0)("VIR_CG")
        End If
        If Not objTableTemp.Rows(0)("VIR_COMPTE") Is DBNull.Value Then
            txtRib3.Text = objTableTemp.Rows(0)("VIR_COMPTE")
        End If
        If Not objTableTemp.Rows(0)("VIR_CLERIB") Is DBNull.Value Then
            txtnumRib4.Text = objTableTemp.Rows(0)("VIR_CLERIB")
        End If

        If Not objTableTemp.Rows(0)("VIR_MONTANT") Is DBNull.Value Then
            txtMontant.setMontantFormate(objTableTemp.Rows(0)("VIR_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        End If
        If Not objTableTemp.Rows(0)("VIR_REF") Is DBNull.Value Then
            txtReference.Text = objTableTemp.Rows(0)("VIR_REF")
        End If
        If Not objTableTemp.Rows(0)("VIR_LIBELLE") Is DBNull.Value Then
            txtLibelle.Text = objTableTemp.Rows(0)("VIR_LIBELLE")
        End If
        ' A non-null VIR_EXECUTION both sets the date and ticks the execution check box. A null
        ' one leaves both as they were.
        If Not objTableTemp.Rows(0)("VIR_EXECUTION") Is DBNull.Value Then
            dtpDateExecution.DateTime = objTableTemp.Rows(0)("VIR_EXECUTION")
            chkDateExecution.Checked = True
        End If
        strCodePostalInitial = txtnumCodePostal.Text

        ' Same label rule as the other overload: the displayed count is Items.Count minus one.
        If cbosCompte.Items.Count - 1 = 1 Then
            lblCompte.Text = Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & Traduire(" comptes") & ")"
        End If
        Return True

    End Function


    ''' <summary>
    ''' Returns 0 when beneficiary data could not be fetched or has no row, 1 when a single account
    ''' was selected automatically, and 2 when the account fields were cleared for the user to
    ''' choose.
    ''' </summary>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer
        RemplirChampsBenef = 0

        ' The beneficiary lookup honours the group filter: chkFiltre and the selected cboFiltre
        ' item are passed through.
        If Virements.VirementsRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, chkFiltre.Checked, [cboFiltre].SelectedItem) = True Then
            'Si le compte selectionné n'existe pas alors afficher le message d'alerte
            If objTableBeneficiaire.Rows.Count = 0 Then
                ' No row for this beneficiary resets the ids the same way as a missing transfer
                ' and returns 0.
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                intIdVir = -1
                Return 0
            End If
            ' intIdBenef changes only once the beneficiary is known to exist.
            intIdBenef = idBeneficiaire
            'remplir les champs raison sociale , adresse 1 , adresse 2 , telephone
            Dim dataRowTmpCodes As DataRow
            dataRowTmpCodes = objTableBeneficiaire.Rows(0)

            If Not dataRowTmpCodes("BENEF_RS") Is DBNull.Value Then
                txtRaisonSociale.Text = dataRowTmpCodes("BENEF_RS")
            End If
            If Not dataRowTmpCodes("BENEF_AD1") Is DBNull.Value Then
                txtAdresse1.Text = dataRowTmpCodes("BENEF_AD1")
            End If
            If Not dataRowTmpCodes("BENEF_AD2") Is DBNull.Value Then
                txtAdresse2.Text = dataRowTmpCodes("BENEF_AD2")
            End If
            If Not dataRowTmpCodes("BENEF_CP") Is DBNull.Value Then
                txtnumCodePostal.Text = dataRowTmpCodes("BENEF_CP")
            End If

            'reciperer la liste des villes s'il ya des villes pou ce code postal
            General.GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
            If Not dataRowTmpCodes("BENEF_VILLE") Is DBNull.Value Then
                If cboVilles.Visible Then
                    cboVilles.Text = dataRowTmpCodes("BENEF_VILLE")
                End If
                txtVille.Text = dataRowTmpCodes("BENEF_VILLE")
            End If

            If Not dataRowTmpCodes("BENEF_TEL") Is DBNull.Value Then
                txtnumTelephone.Text = dataRowTmpCodes("BENEF_TEL")
            End If
            ' The postal code baseline is taken from the filled field.
            strCodePostalInitial = txtnumCodePostal.Text

            Dim i As Integer
            ' The account combo is filled with the current flag value and the filter state.
            Virements.VirementsRemplirComboCompte(objTableBeneficiaire, [cbosCompte], blnActiverEventCboSelectChanged, chkFiltre.Checked)
            i = cbosCompte.Items.Count
            ' Without the filter the combo holds one item that is not an account, so it is left
            ' out of the count. For example, 2 items unfiltered give i = 1, while 2 items filtered
            ' give i = 2.
            If Not chkFiltre.Checked Then
                i -= 1
            End If
            ' With exactly one account and a non-null DOB_CODE in the first row, that account is
            ' selected and its fields filled with events held off, and the result is 1.
            If i = 1 And Not objTableBeneficiaire.Rows(0)("DOB_CODE") Is DBNull.Value Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                RemplirChampsBenef = 1
            Else
                ' Several accounts, none, or a null DOB_CODE clear the account fields and return
                ' 2.
                ViderChampsCompte(True)
                RemplirChampsBenef = 2
            End If

            ' The label shows the account count i: singular for 1, plural for more, and the bare
            ' caption for 0.
            If i = 1 Then
                lblCompte.Text = Traduire("Domiciliation* (1 compte)")
            ElseIf i > 1 Then
                lblCompte.Text = Traduire("Domiciliation*") & " (" & i & Traduire(" comptes") & ")"
            Else
                lblCompte.Text = Traduire("Domiciliation*")
            End If
        End If
    End Function

End Class
