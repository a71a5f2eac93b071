' Fills the payment request entry form from one of two sources: a DEMANDE_REGLEMENT row read by
' its number, or an in-memory clsDemandeReglementSMR object. It also fills the recipient fields
' from a recipient number. All three methods write to state shared with the rest of the partial
' class: intIdDest, intIdCompte, intIdBanque, intIdVir, the tables objTableTemp and
' objTableDestinataire, and the flag blnActiverEventCboSelectChanged, which is set around combo
' assignments. Order matters: recipient data is loaded before the account combo is built, and the
' bank country is set before the IBAN panel is formatted, because the IBAN helpers read
' cboCodePaysBanque.SelectedValue. An empty lookup result shows alert 8104, releases the user's
' connection elements and resets intIdDest and intIdVir to -1.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports TurboDLL


Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Permet de remplir la form avec une DRE prise en base de donnees
    ''' Utiliser si on appuie sur le bouton previous
    ''' </summary>
    ''' <returns>true si reussite false sinon</returns>
    Private Function PreRemplirChampsDemandeReglement() As Boolean

        ' Looks up the request by intIdVir, which must already hold the request number; the
        ' integer is concatenated directly into the SQL text.
        Dim strSQL = "SELECT * from DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.DRE_NUM = " & intIdVir & ";"
        ' If the read throws, the shared table is left as Nothing rather than still holding the
        ' previous request's rows.
        objTableTemp = Nothing

        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' A missing table and an empty result are handled alike. Both clear intIdDest and intIdVir
        ' to -1 and return False before any control has been touched.
        If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then

            Alerte1.AlerteAfficherMessage(8104, "", "", "")

            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdDest = -1
            intIdVir = -1

            Return False
        End If

        ' Each id is overwritten only when its column is not null. Otherwise the value left in the
        ' field from earlier use of the form is kept and used below.
        If objTableTemp.Rows(0).Item("DOD_CODE") IsNot DBNull.Value Then
            intIdCompte = CInt(objTableTemp.Rows(0).Item("DOD_CODE"))
        End If

        If objTableTemp.Rows(0).Item("ID_DEST") IsNot DBNull.Value Then
            intIdDest = CInt(objTableTemp.Rows(0).Item("ID_DEST"))
        End If

        If objTableTemp.Rows(0).Item("ID_BANQUE") IsNot DBNull.Value Then
            intIdBanque = CInt(objTableTemp.Rows(0).Item("ID_BANQUE"))
        End If

        ' The flag is cleared before the recipient combo is assigned; it is the same flag that is
        ' handed to SMRRemplirComboCompte below.
        blnActiverEventCboSelectChanged = False

        cbosCodeDest.SelectedValue = intIdDest

        ' Recipient data must be in objTableDestinataire before SMRRemplirComboCompte builds the
        ' account combo from that table. The Boolean result of this load is not checked here.
        SMRRecupererDonneesDestinataire(intIdDest, objTableDestinataire, chkFiltre.Checked, cboFiltre.SelectedItem)
        loadDomiciliations(intIdDest)

        SMRRemplirComboCompte(objTableDestinataire, cbosCompte, blnActiverEventCboSelectChanged, False)

        ' Cleared again after SMRRemplirComboCompte, which received the flag, so that the account
        ' selection below runs with the flag off.
        blnActiverEventCboSelectChanged = False
        cbosCompte.SelectedValue = intIdCompte

        ' Bank fields are filled from the id first; the stored row values below then overwrite
        ' individual fields.
        RemplirChampsBanque(intIdBanque)

        'remplir code destinaire
        If objTableTemp.Rows(0).Item("DEST_CODE") IsNot DBNull.Value Then
            ' The stored recipient code replaces the text shown by the SelectedValue assignment
            ' above, so the row's own code is what the user sees.
            cbosCodeDest.Text = CStr(objTableTemp.Rows(0).Item("DEST_CODE"))

        End If

        If objTableTemp.Rows(0).Item("DEST_CODE") IsNot DBNull.Value Then
            txtCodeDest.Text = CStr(objTableTemp.Rows(0).Item("DEST_CODE"))
        End If

        If objTableTemp.Rows(0).Item("DRE_RS") IsNot DBNull.Value Then
            txtRaisonSociale.Text = CStr(objTableTemp.Rows(0).Item("DRE_RS"))
        End If
        If objTableTemp.Rows(0).Item("DRE_AD1") IsNot DBNull.Value Then
            txtAdresse1.Text = CStr(objTableTemp.Rows(0).Item("DRE_AD1"))
        End If
        If objTableTemp.Rows(0).Item("DRE_AD2") IsNot DBNull.Value Then
            txtAdresse2.Text = CStr(objTableTemp.Rows(0).Item("DRE_AD2"))
        End If

        If objTableTemp.Rows(0).Item("DRE_DEST_CODEPAYS") IsNot DBNull.Value Then
            ' Country columns are passed as raw objects to SelectedValue, so they must match the
            ' value type used by the combo's entries.
            cboCodePays.SelectedValue = objTableTemp.Rows(0).Item("DRE_DEST_CODEPAYS")
        End If

        If objTableTemp.Rows(0).Item("DRE_DEST_REF") IsNot DBNull.Value Then
            txtReferenceDest.Text = objTableTemp.Rows(0).Item("DRE_DEST_REF")
        End If

        If objTableTemp.Rows(0).Item("DRE_DEST_MAIL") IsNot DBNull.Value Then
            txtMail.Text = objTableTemp.Rows(0).Item("DRE_DEST_MAIL")
        End If


        'compte pour debit - domiciliation
        If objTableTemp.Rows(0).Item("DRE_AGENCE") IsNot DBNull.Value Then
            ' The stored domiciliation text replaces whatever text the account selection above
            ' displayed.
            cbosCompte.Text = CStr(objTableTemp.Rows(0).Item("DRE_AGENCE"))
        End If
        If objTableTemp.Rows(0).Item("DRE_BQE_CODEPAYS") IsNot DBNull.Value Then
            cboCodePaysBanque.SelectedValue = objTableTemp.Rows(0).Item("DRE_BQE_CODEPAYS")
        End If

        If objTableTemp.Rows(0).Item("DRE_BQE_BIC") IsNot DBNull.Value Then
            txtCodeBic.Text = objTableTemp.Rows(0).Item("DRE_BQE_BIC")

        End If

        ''gestion du format BIC
        General.GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)



        If objTableTemp.Rows(0).Item("DRE_MONTANT") IsNot DBNull.Value Then
            ' The amount is formatted with the control's own integer-part length and decimal
            ' count.
            txtMontant.setMontantFormate(objTableTemp.Rows(0).Item("DRE_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        End If

        If objTableTemp.Rows(0).Item("DRE_REF_ID") IsNot DBNull.Value Then
            txtReferencePaiement.Text = CStr(objTableTemp.Rows(0).Item("DRE_REF_ID"))
        End If
        If objTableTemp.Rows(0).Item("DRE_RI") IsNot DBNull.Value Then
            txtMotif1.Text = objTableTemp.Rows(0).Item("DRE_RI")
        End If

        If objTableTemp.Rows(0).Item("DRE_EXECUTION") IsNot DBNull.Value Then
            ' A stored date also ticks its checkbox. A null date leaves both the picker and the
            ' checkbox as they were.
            dtpDateExecution.DateTime = CDate(objTableTemp.Rows(0).Item("DRE_EXECUTION"))
            chkDateExecution.Checked = True
        End If

        If objTableTemp.Rows(0).Item("DRE_EXPIRATION") IsNot DBNull.Value Then
            dtpDateExpiration.DateTime = CDate(objTableTemp.Rows(0).Item("DRE_EXPIRATION"))
            chkDateExpiration.Checked = True
        End If

        'Modification des zones formatees IBAN
        If objTableTemp.Rows(0).Item("DRE_IBAN") IsNot DBNull.Value Then
            ' An IBAN that is null or has zero length skips the formatting, showing and prefilling
            ' of the panel entirely.
            If CStr(objTableTemp.Rows(0).Item("DRE_IBAN")).Length > 0 Then
                'Formater les champs a masquer pour cacher les zones
                GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
                GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")

                'Preremplir les informations IBAN BBAN
                GeneralPreremplirChampsIbanBban(pnlIbanBban, CStr(objTableTemp.Rows(0).Item("DRE_IBAN")), 1, cboCodePaysBanque.SelectedValue, "")
            End If
        End If

        ' The BIC/IBAN cross-check runs even when no IBAN was stored, using whatever RecupererIban
        ' reads back from the panel.
        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        ' Chargement des données QXBAN concernant le bénéficiaire
        If TurboDLL.General.IsEmpty(objTableTemp.Rows(0).Item("DRE_QXBAN"), True) = False Then
            ' The QXBAN value is split into a key, a BIC and an internal identifier. The argument
            ' pairs (2,2), (4,11) and (15,19) follow one another: each first argument equals the
            ' previous first argument plus the previous second one.
            Dim qxban As String = objTableTemp.Rows(0).Item("DRE_QXBAN").ToString()

            Dim strQXBanCle As String = TurboDLL.General.CutString(qxban, 2, 2)
            Dim strQXBANBIC As String = TurboDLL.General.CutString(qxban, 4, 11)
            Dim strQXBANIdentifiantInterneBIC As String = TurboDLL.General.CutString(qxban, 15, 19)

            txtQXBANCle.Text = strQXBanCle
            txtQXBANBIC.Text = strQXBANBIC
            txtQXBANIdentifiantInterneBIC.Text = strQXBANIdentifiantInterneBIC
        End If

        ' The item count minus one is shown as the number of accounts. For example, 2 items give
        ' "(1 compte)", 4 items give "(3 comptes)", and 0 or 1 item give the bare label.
        If cbosCompte.Items.Count - 1 = 1 Then
            lblCompte.Text = Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & Traduire(" comptes") & ")"
        Else
            lblCompte.Text = Traduire("Domiciliation*")
        End If


        ' Null and empty economic codes are both skipped, leaving the current selection in place.
        If objTableTemp.Rows(0).Item("DRE_ECO") IsNot DBNull.Value AndAlso objTableTemp.Rows(0).Item("DRE_ECO").ToString() <> "" Then
            cboEco.SelectedValue = objTableTemp.Rows(0).Item("DRE_ECO")
        End If

        If objTableTemp.Rows(0).Item("DRE_CODEPAYS_BDF") IsNot DBNull.Value AndAlso objTableTemp.Rows(0).Item("DRE_CODEPAYS_BDF").ToString() <> "" Then

            cboPaysBDF.SelectedValue = objTableTemp.Rows(0).Item("DRE_CODEPAYS_BDF")
            ' When the stored country matches no entry, reading SelectedValue back yields an empty
            ' string, and the combo falls back to value 0.
            If TransformeCStr(cboPaysBDF.SelectedValue, False, True) = vbNullString Then
                cboPaysBDF.SelectedValue = 0
            End If
        End If

        ' The bank country combo is locked when SMRExistDestLiesALaBanque reports recipients tied
        ' to this bank, and unlocked otherwise.
        If SMRExistDestLiesALaBanque(intIdBanque) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If


        ' The ultimate combo is rebuilt for the current recipient only when gintUltimate equals 1.
        If gintUltimate = 1 Then
            SMRRemplirComboUltimateCreditorDest(objTableCodesUltimateDebtor, cbosUltimateCreditor, blnActiverEventCboSelectChanged, False, "", intIdDest)
            ' With a stored name, a combo of exactly 2 items selects index 1 whatever the stored
            ' value is; any other count matches the stored name by value. Without a name, index 0
            ' is selected.
            If objTableTemp.Rows(0).Item("ULTDBT_RS") IsNot DBNull.Value AndAlso objTableTemp.Rows(0).Item("ULTDBT_RS").ToString() <> "" Then

                ' CODES ULTIMATE DEBTOR
                If cbosUltimateCreditor.Items.Count = 2 Then
                    'Remplir(le premier compte automatiquement
                    cbosUltimateCreditor.SelectedIndex = 1
                Else
                    cbosUltimateCreditor.SelectedValue = objTableTemp.Rows(0).Item("ULTDBT_RS")
                End If
            Else
                cbosUltimateCreditor.SelectedIndex = 0
            End If
        End If

        '================================================================================================
        'OPTIONS DEMANDE INSTRUCTION
        ''================================================================================================
        If TurboDLL.General.IsEmpty(objTableTemp.Rows(0).Item("MODIF_MONTANT_ACCEPTEE"), True) = False Then
            ' Both option checkboxes are set with CBool only when IsEmpty reports a value;
            ' otherwise they keep their current state.
            chkModificationPaiementAcceptee.Checked = CBool(objTableTemp.Rows(0).Item("MODIF_MONTANT_ACCEPTEE"))
        End If


        '================================================================================================
        'OPTIONS DEMANDE PRIORITAIRE
        ''================================================================================================
        If TurboDLL.General.IsEmpty(objTableTemp.Rows(0).Item("PAIEMENT_IMMEDIAT"), True) = False Then
            chkPaiementImmediat.Checked = CBool(objTableTemp.Rows(0).Item("PAIEMENT_IMMEDIAT"))
        End If


        ' True means the row was found and applied; exceptions raised by individual controls are
        ' not caught here.
        Return True
    End Function

    ''' <summary>
    ''' Permet de remplir la form avec les données d'un objet
    ''' </summary>
    ''' <returns>true si reussite sinon false</returns>
    Private Function PreRemplirChampsDemandeReglement(ByVal demandeReglementSMR As clsDemandeReglementSMR, Optional ByVal blnEventCombo As Boolean = False) As Boolean

        ' Without an object, nothing is changed and False is returned.
        If demandeReglementSMR Is Nothing Then
            Return False
        End If

        ' Ids are copied from the object unconditionally, unlike the database overload, which
        ' keeps the old ids when columns are null.
        intIdCompte = demandeReglementSMR.intIdCompte
        intIdDest = demandeReglementSMR.intIdDest
        intIdBanque = demandeReglementSMR.intIdBanque
        blnActiverEventCboSelectChanged = blnEventCombo


        ' Recipient data and the account combo are not reloaded here, so both combos must already
        ' hold the matching entries for these assignments to select anything.
        cbosCodeDest.SelectedValue = intIdDest
        ' Reassigned before the account combo so that this assignment also runs with the caller's
        ' chosen flag value.
        blnActiverEventCboSelectChanged = blnEventCombo


        cbosCompte.SelectedValue = intIdCompte

        ' Bank fields are filled only for a non-negative bank id, so -1 skips them.
        If intIdBanque >= 0 Then
            RemplirChampsBanque(intIdBanque)
        End If


        'remplir code destinaire
        If demandeReglementSMR.strCodeDest IsNot DBNull.Value Then
            cbosCodeDest.Text = demandeReglementSMR.strCodeDest

        End If

        If demandeReglementSMR.strCodeDest IsNot DBNull.Value Then
            txtCodeDest.Text = demandeReglementSMR.strCodeDest
        End If

        If demandeReglementSMR.strRaisonSociale IsNot DBNull.Value Then
            txtRaisonSociale.Text = demandeReglementSMR.strRaisonSociale
        End If
        If demandeReglementSMR.strAdresse1 IsNot DBNull.Value Then
            txtAdresse1.Text = demandeReglementSMR.strAdresse1
        End If
        If demandeReglementSMR.strAdresse2 IsNot DBNull.Value Then
            txtAdresse2.Text = demandeReglementSMR.strAdresse2
        End If

        ' Country codes are also skipped when empty, so an empty string keeps the current
        ' selection.
        If demandeReglementSMR.strCodePaysDest IsNot DBNull.Value AndAlso demandeReglementSMR.strCodePaysDest <> "" Then
            cboCodePays.SelectedValue = demandeReglementSMR.strCodePaysDest
        End If

        If demandeReglementSMR.strIdentifiantDest IsNot DBNull.Value Then
            txtReferenceDest.Text = demandeReglementSMR.strIdentifiantDest
        End If

        If demandeReglementSMR.strEmail IsNot DBNull.Value Then
            txtMail.Text = demandeReglementSMR.strEmail
        End If


        'compte pour debit - domiciliation
        If demandeReglementSMR.strDomiciliation IsNot DBNull.Value Then
            cbosCompte.Text = demandeReglementSMR.strDomiciliation
        End If

        If demandeReglementSMR.strNomBanque IsNot DBNull.Value Then
            ' The bank name comes from the object here; the database overload gets it only through
            ' RemplirChampsBanque.
            txtNomBanque.Text = demandeReglementSMR.strNomBanque
        End If

        If demandeReglementSMR.strCodePaysBanque IsNot DBNull.Value AndAlso demandeReglementSMR.strCodePaysBanque <> "" Then
            cboCodePaysBanque.SelectedValue = demandeReglementSMR.strCodePaysBanque
        End If

        If demandeReglementSMR.strCodeBic IsNot DBNull.Value Then
            txtCodeBic.Text = demandeReglementSMR.strCodeBic
        End If


        ''gestion du format BIC
        General.GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)


        ' The amount has no null or presence check and is always written, including a default
        ' value.
        txtMontant.setMontantFormate(demandeReglementSMR.dblMontant, txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)

        If demandeReglementSMR.strReferenceDRE IsNot DBNull.Value Then
            txtReferencePaiement.Text = demandeReglementSMR.strReferenceDRE
        End If
        If demandeReglementSMR.strMotif IsNot DBNull.Value Then
            txtMotif1.Text = demandeReglementSMR.strMotif

        End If

        ' Unlike the database overload, a missing or empty code resets the BDF country combo to 0
        ' instead of keeping the current selection.
        If demandeReglementSMR.strCodePaysBDP IsNot DBNull.Value AndAlso demandeReglementSMR.strCodePaysBDP <> "" Then
            cboPaysBDF.SelectedValue = demandeReglementSMR.strCodePaysBDP
            If TransformeCStr(cboPaysBDF.SelectedValue, False, True) = vbNullString Then
                cboPaysBDF.SelectedValue = 0
            End If
        Else
            cboPaysBDF.SelectedValue = 0
        End If

        ' Boolean flags on the object decide whether each date is applied. When a flag is false,
        ' the picker and its checkbox keep their current state.
        If demandeReglementSMR.blnDateExecution Then
            dtpDateExecution.DateTime = demandeReglementSMR.dtDateExecution
            chkDateExecution.Checked = True
        End If

        If demandeReglementSMR.blnDateExpiration Then
            dtpDateExpiration.DateTime = demandeReglementSMR.dtDateExpiration
            chkDateExpiration.Checked = True
        End If

        'Modification des zones formatees IBAN
        If demandeReglementSMR.strIban IsNot DBNull.Value Then
            ' Same IBAN sequence as the database overload, driven by the bank country set above.
            ' No BIC/IBAN cross-check follows in this overload.
            If demandeReglementSMR.strIban.Length > 0 Then

                'Formater les champs a masquer pour cacher les zones
                GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")
                GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")

                'Preremplir les informations IBAN BBAN
                GeneralPreremplirChampsIbanBban(pnlIbanBban, demandeReglementSMR.strIban, 1, cboCodePaysBanque.SelectedValue, "")

            End If
        End If


        ' There is no else branch: with fewer than 2 items, the label keeps its previous text.
        If cbosCompte.Items.Count - 1 = 1 Then
            lblCompte.Text = Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & Traduire(" comptes") & ")"
        End If


        ' A code of "0" counts as no code and resets the economic combo to 0.
        If demandeReglementSMR.strCodeEco IsNot DBNull.Value AndAlso demandeReglementSMR.strCodeEco <> "0" Then
            cboEco.SelectedValue = demandeReglementSMR.strCodeEco
        Else
            cboEco.SelectedValue = 0
        End If

        If SMRExistDestLiesALaBanque(intIdBanque) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        Return True
    End Function


    ''' <summary>
    ''' Permet de remplir les champs Banque à partir d'un numéro de Dest
    ''' </summary>
    ''' <param name="iddestinataire">Numéro de destinataire</param>
    ''' <returns>Integer indiquant la réussite ou non:
    ''' 1:ok
    ''' 0: non ok
    ''' 2: le champ compte ne peut pas être rempli</returns>
    Private Function RemplirChampsDest(ByVal iddestinataire As Integer) As Integer
        ' Starts at 0, the "not ok" result.
        Dim intSuccess As Integer = 0
        Dim intCompte As Integer
        Dim row As DataRow


        ' When SMRRecupererDonneesDestinataire returns False, nothing is changed and 0 is
        ' returned.
        If SMRRecupererDonneesDestinataire(iddestinataire, objTableDestinataire, chkFiltre.Checked, cboFiltre.SelectedItem) Then 'Fonction dans SEPAmailModule (apres Appel procedure stockee UTIL_PERSONNEL_INFORMATIONS

            ' An empty result shows alert 8104, releases connection elements and resets both ids.
            ' It then returns False, which this Integer function returns as 0.
            If objTableDestinataire.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(8104, "", "", "")

                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdDest = -1
                intIdVir = -1
                Return False
            End If
            ' intIdDest is set only once the recipient is known to exist, and before
            ' loadDomiciliations uses it.
            intIdDest = iddestinataire
            '' All domiciliationcode and accountnumbers to the combo
            loadDomiciliations(intIdDest)
            row = objTableDestinataire.Rows(0)

            If row.Item("DEST_RS") IsNot DBNull.Value Then
                txtRaisonSociale.Text = CStr(row.Item("DEST_RS"))
            End If
            If row.Item("DEST_AD1") IsNot DBNull.Value Then
                txtAdresse1.Text = CStr(row.Item("DEST_AD1"))
            End If
            If row.Item("DEST_AD2") IsNot DBNull.Value Then
                txtAdresse2.Text = CStr(row.Item("DEST_AD2"))
            End If
            If row.Item("DEST_MAIL") IsNot DBNull.Value Then
                txtMail.Text = CStr(row.Item("DEST_MAIL"))
            End If
            If row.Item("DEST_REF") IsNot DBNull.Value Then
                txtReferenceDest.Text = CStr(row.Item("DEST_REF"))
            End If
            If row.Item("DEST_CODEPAYS") IsNot DBNull.Value Then
                cboCodePays.SelectedValue = row.Item("DEST_CODEPAYS")
            End If

            ' Unlike the database overload, the filter state is passed to SMRRemplirComboCompte.
            SMRRemplirComboCompte(objTableDestinataire, cbosCompte, blnActiverEventCboSelectChanged, chkFiltre.Checked)

            ' The account count is the item count, minus one only when the filter is off. For
            ' example, 3 items mean 2 accounts with the filter off and 3 accounts with it on.
            intCompte = cbosCompte.Items.Count

            If Not chkFiltre.Checked Then
                intCompte = intCompte - 1

            End If

            ' With exactly one account and a non-null DOD_CODE, index 0 is selected with the flag
            ' off, the account fields are filled, the flag is switched on and 1 is returned. Any
            ' other case, including one account with a null code, clears the account fields and
            ' returns 2.
            If intCompte = 1 And objTableDestinataire.Rows(0).Item("DOD_CODE") IsNot DBNull.Value Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                intSuccess = 1
            Else
                '' CODE pour cacher les champs Iban et Bic grace a cette fonction
                ViderChampsCompte(True, True)
                intSuccess = 2
            End If

            ' Same label rule as the other methods, but based on the filter-adjusted count instead
            ' of the raw item count.
            If intCompte = 1 Then
                lblCompte.Text = Traduire("Domiciliation* (1 compte)")
            ElseIf intCompte > 1 Then
                lblCompte.Text = Traduire("Domiciliation*") & " (" & intCompte & Traduire(" comptes") & ")"
            Else
                lblCompte.Text = Traduire("Domiciliation*")
            End If

            Return intSuccess

        End If

        Return 0
    End Function

End Class
