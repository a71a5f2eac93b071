' Fills the direct-debit entry form's controls with one saved debit and its linked destination,
' account and bank. The data can come from a DEBIT_DIRECT row or from a ClsVirementSEPA object.
' The database used is chosen by blnIsB2b. Both PreRemplirChampsDebitDirect overloads set
' intIdDest, intIdCompte and intIdBanque before selecting combo values. They call
' RemplirChampsBanque first and then overwrite its bank fields with the debit's own stored values.
' RemplirChampsDest and RemplirChampsBanque fill the destination and bank controls by id. They
' share those ids and the blnActiverEventCboSelectChanged flag with the rest of the form.
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports TurboDLL.AccesModules
Imports ControlUtil
Imports TurboDLL
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions remplissage grilles"

#Region "Fonctions Générales"


#Region "Fonctions générales de remplissage des champs, des combos"


    ''' <summary>
    ''' Loads the DEBIT_DIRECT row whose DD_NUM equals intIdVir and copies it into the controls.
    ''' Returns False after showing alert 8104 when no row is found, otherwise True. The order of
    ''' the steps matters: combos are refilled before values are selected in them, and the bank
    ''' country is set before the IBAN panel is formatted for it.
    ''' </summary>
    Private Function PreRemplirChampsDebitDirect() As Boolean
        Dim strRequete As String
        objTableTemp = Nothing

        strRequete = "SELECT * from DEBIT_DIRECT WHERE DEBIT_DIRECT.DD_NUM = " & intIdVir & ";"

        ' A Nothing result and an empty table are both treated as a missing record.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD))


        If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then

            Alerte1.AlerteAfficherMessage(8104)

            ' On failure the elements held for the current user are released, and both ids are set
            ' to -1 so that no stale destination or debit stays selected.
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur)
            intIdDest = -1
            intIdVir = -1
            Return False
        Else

            ' Each id is assigned only when its column is not null; otherwise the value already
            ' held in the field is kept and used below.
            If objTableTemp.Rows(0)("DOD_CODE") IsNot DBNull.Value Then
                intIdCompte = CType(objTableTemp.Rows(0)("DOD_CODE"), Integer)
            End If
            If objTableTemp.Rows(0)("ID_DEST") IsNot DBNull.Value Then
                intIdDest = CType(objTableTemp.Rows(0)("ID_DEST"), Integer)
            End If
            If objTableTemp.Rows(0)("ID_BANQUE") IsNot DBNull.Value Then
                intIdBanque = CType(objTableTemp.Rows(0)("ID_BANQUE"), Integer)
            End If

            ' The flag is cleared before the destination selection changes. The combo-fill call
            ' below receives it, and it is cleared again after that call.
            blnActiverEventCboSelectChanged = False
            CType(cbosCodeDest, KryptonComboBox).SelectedValue = intIdDest
            DebitDirect.SDDRecupererDonneesDestinataire(intIdDest, objTableDESTINATAIRE, blnIsB2b, chkFiltre.Checked, CType(cboFiltre, KryptonComboBox).SelectedItem)

            ' The last argument is True only when intIdVir is -1. Here the row lookup has just
            ' succeeded for intIdVir.
            DebitDirect.SDDRemplirComboCompte(objTableDESTINATAIRE, cbosCompte, blnActiverEventCboSelectChanged, , intIdVir = -1)

            blnActiverEventCboSelectChanged = False

            ' The account can be selected only after SDDRemplirComboCompte has refilled the
            ' combo's items for this destination.
            CType(cbosCompte, KryptonComboBox).SelectedValue = intIdCompte

            ' Bank fields are loaded from the BANQUE table first. The stored DD_BQE_CODEPAYS and
            ' DD_BQE_BIC values later overwrite that country and BIC.
            If intIdBanque >= 0 Then
                RemplirChampsBanque(intIdBanque)
            End If

            ' DEST_CODE is copied both into the destination combo's text and into the code text
            ' box.
            If objTableTemp.Rows(0)("DEST_CODE") IsNot DBNull.Value Then
                CType(cbosCodeDest, KryptonComboBox).Text = CType(objTableTemp.Rows(0)("DEST_CODE"), String)
            End If

            If objTableTemp.Rows(0)("DEST_CODE") IsNot DBNull.Value Then
                CType(txtCodeDest, TextEdit).Text = CType(objTableTemp.Rows(0)("DEST_CODE"), String)
            End If
            If objTableTemp.Rows(0)("DD_RS") IsNot DBNull.Value Then
                CType(txtRaisonSociale, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_RS"), String)
            End If

            If objTableTemp.Rows(0)("DD_AD1") IsNot DBNull.Value Then
                CType(txtAdresse1, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_AD1"), String)
            End If

            If objTableTemp.Rows(0)("DD_AD2") IsNot DBNull.Value Then
                CType(txtAdresse2, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_AD2"), String)
            End If


            If objTableTemp.Rows(0)("DD_DEST_CODEPAYS") IsNot DBNull.Value Then
                CType(cboCodePays, KryptonComboBox).SelectedValue = objTableTemp.Rows(0)("DD_DEST_CODEPAYS")
            End If

            If objTableTemp.Rows(0)("DD_DEST_REF") IsNot DBNull.Value Then
                CType(txtReferenceDest, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_DEST_REF"), String)
            End If

            If objTableTemp.Rows(0)("DD_DEST_MAIL") IsNot DBNull.Value Then
                CType(txtMail, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_DEST_MAIL"), String)
            End If

            If objTableTemp.Rows(0)("DD_AGENCE") IsNot DBNull.Value Then
                ' DD_AGENCE replaces the account combo's displayed text after the account has been
                ' selected by value.
                CType(cbosCompte, KryptonComboBox).Text = CType(objTableTemp.Rows(0)("DD_AGENCE"), String)
            End If

            If objTableTemp.Rows(0)("DD_BQE_CODEPAYS") IsNot DBNull.Value Then

                CType(cboCodePaysBanque, KryptonComboBox).SelectedValue = objTableTemp.Rows(0)("DD_BQE_CODEPAYS")
            End If
            If objTableTemp.Rows(0)("DD_BQE_BIC") IsNot DBNull.Value Then
                CType(txtCodeBic, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_BQE_BIC"), String)
            End If
            ' The BIC check runs even when DD_BQE_BIC is null, so it applies to whatever BIC
            ' RemplirChampsBanque left in the box.
            GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)

            If objTableTemp.Rows(0)("DD_MONTANT") IsNot DBNull.Value Then
                ' The stored amount is passed as text and reformatted with the amount box's own
                ' integer-part length and decimal count.
                txtMontant.setMontantFormate(CType(objTableTemp.Rows(0)("DD_MONTANT"), String), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
            End If


            If objTableTemp.Rows(0)("DD_REF_ID") IsNot DBNull.Value Then
                CType(txtReferencePaiement, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_REF_ID"), String)
            End If

            If objTableTemp.Rows(0)("DD_RI") IsNot DBNull.Value Then
                CType(txtMotif1, TextEdit).Text = CType(objTableTemp.Rows(0)("DD_RI"), String)
            End If

            ' The date checkbox is ticked only when a date is stored; with no date, both controls
            ' keep their current state.
            If objTableTemp.Rows(0)("DD_EXECUTION") IsNot DBNull.Value Then

                CType(dtpDateExecution, DevExpress.XtraEditors.DateEdit).DateTime = CType(objTableTemp.Rows(0)("DD_EXECUTION"), Date)
                chkDateExecution.Checked = True

            End If


            ' The IBAN panel is set up in this order: format the fields for the bank's country,
            ' show them, then split the stored IBAN into them. It depends on cboCodePaysBanque
            ' having been set above.
            If objTableTemp.Rows(0)("DD_IBAN") IsNot DBNull.Value AndAlso CType(objTableTemp.Rows(0)("DD_IBAN"), String).Length > 0 Then

                GeneralFormaterChampsIbanBban(CType(pnlIbanBban, Control), CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, "")
                GeneralMontrerChampsIbanBban(CType(pnlIbanBban, Control), CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, 1, "")
                GeneralPreremplirChampsIbanBban(CType(pnlIbanBban, Control), CType(objTableTemp.Rows(0)("DD_IBAN"), String), 1, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue)

            End If

            ' The BIC/IBAN consistency check runs whether or not an IBAN was loaded.
            GeneralControlerBicIban(lblIBAN, CType(txtCodeBic, TextEdit).Text, RecupererIban, ErrorProvider1)

            ' The label counts one item fewer than the combo holds. For example, 3 items gives "(2
            ' comptes)", 2 items gives "(1 compte)", and 0 or 1 item gives the plain label.
            If CType(cbosCompte, KryptonComboBox).Items.Count - 1 = 1 Then
                lblCompte.Text = Traduire("Domiciliation* (1 compte)")
            ElseIf CType(cbosCompte, KryptonComboBox).Items.Count - 1 > 1 Then
                lblCompte.Text = Traduire("Domiciliation*") & " (" & CType(cbosCompte, KryptonComboBox).Items.Count - 1 & Traduire(" comptes") & ")"
            Else
                lblCompte.Text = Traduire("Domiciliation*")
            End If


            ' DD_ECO is applied only when it is non-null and non-empty; otherwise cboEco keeps its
            ' selection.
            If objTableTemp.Rows(0)("DD_ECO") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("DD_ECO").ToString <> "" Then

                CType(cboEco, KryptonComboBox).SelectedValue = objTableTemp.Rows(0)("DD_ECO")

            End If
            ' If the stored code is not among the combo's values, SelectedValue converts to
            ' Nothing, and the selection falls back to 0.
            If objTableTemp.Rows(0)("DD_CODEPAYS_BDF") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("DD_CODEPAYS_BDF").ToString <> "" Then
                CType(cboPaysBDF, KryptonComboBox).SelectedValue = objTableTemp.Rows(0)("DD_CODEPAYS_BDF")
                If TurboDLL.General.TransformeCStr(CType(cboPaysBDF, KryptonComboBox).SelectedValue) = Nothing Then
                    CType(cboPaysBDF, KryptonComboBox).SelectedValue = 0
                End If
            End If


            ' The bank country can be changed only when SDDExistDESTLiesALaBanque reports no
            ' destinations tied to this bank.
            If DebitDirect.SDDExistDESTLiesALaBanque(intIdBanque, blnIsB2b) Then
                CType(cboCodePaysBanque, KryptonComboBox).Enabled = False
            Else
                CType(cboCodePaysBanque, KryptonComboBox).Enabled = True
            End If

            ' The ultimate debtor combo is refilled and set only when gintUltimate is 1.
            If General.gintUltimate = 1 Then

                DebitDirect.SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtor, cbosUltimateDebtor, blnActiverEventCboSelectChanged, blnIsB2b, , , intIdDest)
                If Not objTableTemp.Rows(0)("ULTDBT_RS") Is DBNull.Value AndAlso objTableTemp.Rows(0)("ULTDBT_RS").ToString <> "" Then
                    ' With exactly two items, index 1 is the only one besides the first, so it is
                    ' picked directly. Otherwise the stored ULTDBT_RS is matched by value. A blank
                    ' or null ULTDBT_RS selects index 0.
                    If CType(cbosUltimateDebtor, KryptonComboBox).Items.Count = 2 Then
                        CType(cbosUltimateDebtor, KryptonComboBox).SelectedIndex = 1
                    Else
                        CType(cbosUltimateDebtor, KryptonComboBox).SelectedValue = objTableTemp.Rows(0)("ULTDBT_RS")
                    End If
                Else
                    CType(cbosUltimateDebtor, KryptonComboBox).SelectedIndex = 0
                End If

            End If

            ' The mandate lookup is filled before its value is set, so the stored DD_MANDAT_REF
            ' can match an entry.
            Call RemplirComboMandat()

            If objTableTemp.Rows(0)("DD_MANDAT_REF") IsNot DBNull.Value Then

                ' Both EditValue and Text are set to the reference, and Update redraws the editor
                ' at once.
                Me.LookUpEditMandat.EditValue = objTableTemp.Rows(0)("DD_MANDAT_REF")
                Me.LookUpEditMandat.Text = CType(objTableTemp.Rows(0)("DD_MANDAT_REF"), String)
                LookUpEditMandat.Update()

            End If

            If objTableTemp.Rows(0)("DD_ETAT_MANDAT") IsNot DBNull.Value Then

                Me.LookUpEditEtatMandat.EditValue = objTableTemp.Rows(0)("DD_ETAT_MANDAT")

            End If

            Return True
        End If

    End Function

    ''' <summary>
    ''' Fills the same controls from a ClsVirementSEPA object instead of the database and always
    ''' returns True. Unlike the row-based overload, it does not refill the destination or account
    ''' combos, the ultimate debtor or the mandate. It also does not run the BIC/IBAN consistency
    ''' check. blnEventCombo supplies the value given to blnActiverEventCboSelectChanged before each
    ''' selection.
    ''' </summary>
    Private Function PreRemplirChampsDebitDirect(virementSEPA As ClsVirementSEPA, Optional blnEventCombo As Boolean = False) As Boolean

        intIdCompte = virementSEPA.intIdCompte
        intIdDest = virementSEPA.intIdDest
        intIdBanque = virementSEPA.intIdBanque
        blnActiverEventCboSelectChanged = blnEventCombo

        ' The destination and account are selected by value in combos that this method does not
        ' refill, so their current items decide whether a match is found.
        CType(cbosCodeDest, KryptonComboBox).SelectedValue = intIdDest

        blnActiverEventCboSelectChanged = blnEventCombo

        CType(cbosCompte, KryptonComboBox).SelectedValue = intIdCompte

        ' The bank row is loaded first, so the object's bank name, country and BIC set below take
        ' precedence over it.
        If intIdBanque >= 0 Then
            Call RemplirChampsBanque(intIdBanque)
        End If

        If virementSEPA.strCodeDest IsNot DBNull.Value Then
            CType(cbosCodeDest, KryptonComboBox).Text = virementSEPA.strCodeDest
        End If

        If virementSEPA.strCodeDest IsNot DBNull.Value Then
            CType(txtCodeDest, TextEdit).Text = virementSEPA.strCodeDest
        End If
        If virementSEPA.strRaisonSociale IsNot DBNull.Value Then
            CType(txtRaisonSociale, TextEdit).Text = virementSEPA.strRaisonSociale
        End If

        If virementSEPA.strAdresse1 IsNot DBNull.Value Then
            CType(txtAdresse1, TextEdit).Text = virementSEPA.strAdresse1
        End If

        If virementSEPA.strAdresse2 IsNot DBNull.Value Then
            CType(txtAdresse2, TextEdit).Text = virementSEPA.strAdresse2
        End If


        ' An empty country code is ignored, so cboCodePays keeps its current selection.
        If virementSEPA.strCodePaysDest IsNot DBNull.Value AndAlso virementSEPA.strCodePaysDest <> "" Then
            CType(cboCodePays, KryptonComboBox).SelectedValue = virementSEPA.strCodePaysDest
        End If

        If virementSEPA.strIdentifiantDest IsNot DBNull.Value Then
            CType(txtReferenceDest, TextEdit).Text = virementSEPA.strIdentifiantDest
        End If

        If virementSEPA.strEmail IsNot DBNull.Value Then
            CType(txtMail, TextEdit).Text = virementSEPA.strEmail
        End If

        If virementSEPA.strDomiciliation IsNot DBNull.Value Then
            CType(cbosCompte, KryptonComboBox).Text = virementSEPA.strDomiciliation
        End If


        ' Only this overload writes the bank name box.
        If virementSEPA.strNomBanque IsNot DBNull.Value Then
            txtNomBanque.Text = (virementSEPA.strNomBanque)
        End If

        If virementSEPA.strCodePaysBanque IsNot DBNull.Value AndAlso virementSEPA.strCodePaysBanque <> "" Then

            CType(cboCodePaysBanque, KryptonComboBox).SelectedValue = virementSEPA.strCodePaysBanque
        End If
        If virementSEPA.strCodeBic IsNot DBNull.Value Then
            CType(txtCodeBic, TextEdit).Text = (virementSEPA.strCodeBic)
        End If
        ' The BIC is tested with "EUR" here, whereas the row-based overload uses the SDD check.
        GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

        ' The amount is passed as the object's numeric value and formatted with the amount box's
        ' own settings.
        txtMontant.setMontantFormate(virementSEPA.dblMontant, txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)

        If virementSEPA.strReferenceVirement IsNot DBNull.Value Then
            CType(txtReferencePaiement, TextEdit).Text = virementSEPA.strReferenceVirement
        End If

        If virementSEPA.strMotif IsNot DBNull.Value Then
            CType(txtMotif1, TextEdit).Text = virementSEPA.strMotif
        End If

        ' An empty code, or a code that is not among cboPaysBDF's values, leaves the selection at
        ' 0.
        If virementSEPA.strCodePaysBDP IsNot DBNull.Value AndAlso virementSEPA.strCodePaysBDP <> "" Then

            CType(cboPaysBDF, KryptonComboBox).SelectedValue = virementSEPA.strCodePaysBDP
            If TurboDLL.General.TransformeCStr(CType(cboPaysBDF, KryptonComboBox).SelectedValue) = Nothing Then

                CType(cboPaysBDF, KryptonComboBox).SelectedValue = 0
            End If
        Else

            CType(cboPaysBDF, KryptonComboBox).SelectedValue = 0
        End If

        ' blnDateExecution decides whether a date is applied; when it is False, the date and
        ' checkbox are left as they are.
        If virementSEPA.blnDateExecution Then

            CType(dtpDateExecution, DevExpress.XtraEditors.DateEdit).DateTime = virementSEPA.dtDateExecution
            chkDateExecution.Checked = True

        End If


        ' The IBAN panel is formatted and shown for the bank country chosen above before the IBAN
        ' is split into it.
        If virementSEPA.strIban IsNot DBNull.Value AndAlso virementSEPA.strIban.Length > 0 Then

            GeneralFormaterChampsIbanBban(CType(pnlIbanBban, Control), CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, "")
            GeneralMontrerChampsIbanBban(CType(pnlIbanBban, Control), CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, 1, "")
            GeneralPreremplirChampsIbanBban(CType(pnlIbanBban, Control), virementSEPA.strIban, 1, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue)

        End If


        ' This label uses the same count minus one as the row-based overload, but has no final
        ' branch. With 0 or 1 item, the label keeps its previous text.
        If CType(cbosCompte, KryptonComboBox).Items.Count - 1 = 1 Then
            lblCompte.Text = Traduire("Domiciliation* (1 compte)")
        ElseIf CType(cbosCompte, KryptonComboBox).Items.Count - 1 > 1 Then
            lblCompte.Text = Traduire("Domiciliation*") & " (" & CType(cbosCompte, KryptonComboBox).Items.Count - 1 & Traduire(" comptes") & ")"
        End If


        ' A code of "0" is treated like a missing one and selects 0.
        If virementSEPA.strCodeEco IsNot DBNull.Value AndAlso virementSEPA.strCodeEco <> "0" Then

            CType(cboEco, KryptonComboBox).SelectedValue = virementSEPA.strCodeEco
        Else

            CType(cboEco, KryptonComboBox).SelectedValue = 0

        End If

        ' The bank country combo is locked when destinations are linked to the bank, as in the
        ' row-based overload.
        If DebitDirect.SDDExistDESTLiesALaBanque(intIdBanque, blnIsB2b) Then
            CType(cboCodePaysBanque, KryptonComboBox).Enabled = False
        Else
            CType(cboCodePaysBanque, KryptonComboBox).Enabled = True
        End If

        Return True
    End Function


    ''' <summary>
    ''' Loads destination idDESTINATAIRE and copies its name, address, mail, reference and country
    ''' into the form, then refills the account combo. Returns 1 when its single account was filled
    ''' in and 2 when the account fields were cleared. Returns 0 when
    ''' SDDRecupererDonneesDestinataire returns False, and also when no row is found, since Return
    ''' Nothing in an Integer function yields 0.
    ''' </summary>
    Private Function RemplirChampsDest(idDESTINATAIRE As Integer) As Integer


        Dim intRetour As Integer = 0

        If DebitDirect.SDDRecupererDonneesDestinataire(idDESTINATAIRE, objTableDESTINATAIRE, blnIsB2b, chkFiltre.Checked, CType(cboFiltre, KryptonComboBox).SelectedItem) Then

            If objTableDESTINATAIRE.Rows.Count = 0 Then
                ' An empty result shows alert 8104, releases the user's held elements and resets
                ' intIdDest and intIdVir to -1, as the row-based prefill does.
                Alerte1.AlerteAfficherMessage(8104)

                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur)
                intIdDest = -1
                intIdVir = -1
                Return Nothing
            End If

            ' intIdDest is updated only after the destination row has been found.
            intIdDest = idDESTINATAIRE

            With objTableDESTINATAIRE.Rows(0)

                If .Item("DEST_RS") IsNot DBNull.Value Then
                    CType(txtRaisonSociale, TextEdit).Text = CType(.Item("DEST_RS"), String)
                End If

                If .Item("DEST_AD1") IsNot DBNull.Value Then
                    CType(txtAdresse1, TextEdit).Text = CType(.Item("DEST_AD1"), String)
                End If

                If .Item("DEST_AD2") IsNot DBNull.Value Then
                    CType(txtAdresse2, TextEdit).Text = CType(.Item("DEST_AD2"), String)
                End If

                If .Item("DEST_MAIL") IsNot DBNull.Value Then
                    CType(txtMail, TextEdit).Text = CType(.Item("DEST_MAIL"), String)
                End If

                If .Item("DEST_REF") IsNot DBNull.Value Then
                    CType(txtReferenceDest, TextEdit).Text = CType(.Item("DEST_REF"), String)
                End If

                If .Item("DEST_CODEPAYS") IsNot DBNull.Value Then
                    CType(cboCodePays, KryptonComboBox).SelectedValue = .Item("DEST_CODEPAYS")
                End If


                ' The account combo is refilled with the flag argument True and the current filter
                ' state.
                DebitDirect.SDDRemplirComboCompte(objTableDESTINATAIRE, cbosCompte, True, chkFiltre.Checked)

                If Not IsNothing(cbosCompte) AndAlso CType(cbosCompte, KryptonComboBox).Items.Count > 0 Then
                    CType(cbosCompte, KryptonComboBox).SelectedIndex = 0
                End If

                ' This count is the raw item count. The prefill methods subtract one, so the same
                ' combo can produce different label counts here and there.
                Dim intNbCompte As Integer = CType(cbosCompte, KryptonComboBox).Items.Count

                ' Exactly one item and a non-null DOD_CODE select that account and fill its fields
                ' with the flag cleared. The flag is then set back to True.
                If CType(cbosCompte, KryptonComboBox).Items.Count = 1 AndAlso Not IsDBNull(objTableDESTINATAIRE.Rows(0)("DOD_CODE")) Then

                    blnActiverEventCboSelectChanged = False
                    CType(cbosCompte, KryptonComboBox).SelectedIndex = 0
                    RemplirChampsCompte(0)
                    blnActiverEventCboSelectChanged = True

                    intRetour = 1

                Else

                    ' Any other case, including several accounts or a null DOD_CODE, empties the
                    ' account fields and returns 2.
                    ViderChampsCompte(True, True)
                    intRetour = 2

                End If

                ' For example, 4 items gives "Domiciliation* (4 comptes)", 1 item gives "(1
                ' compte)", and 0 items gives the plain label.
                If intNbCompte = 1 Then
                    lblCompte.Text = Traduire("Domiciliation* (1 compte)")
                ElseIf intNbCompte > 1 Then
                    lblCompte.Text = Traduire("Domiciliation*") & " (" & intNbCompte & Traduire(" comptes") & ")"
                Else
                    lblCompte.Text = Traduire("Domiciliation*")
                End If


            End With

        End If

        Return intRetour

    End Function

    ''' <summary>
    ''' Reads the BANQUE row for idBanque and fills the bank country and BIC. It checks the BIC and
    ''' the BIC/IBAN pair, sets whether the country can be edited, and marks the bank as updated.
    ''' Returns 1 on success. Returns 0 (Nothing as Integer) when no row is found, and then leaves
    ''' intIdBanque and the controls unchanged.
    ''' </summary>
    Private Function RemplirChampsBanque(idBanque As Integer) As Integer

        Dim strRequete As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        Dim drBanque As DataRow = BaseDeDonnees.RecupererDonneesDataRow(strRequete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD))
        If drBanque Is Nothing Then Return Nothing
        ' intIdBanque is updated only after the row has been found, and the
        ' SDDExistDESTLiesALaBanque check below uses it.
        intIdBanque = idBanque

        If drBanque("BQE_CODEPAYS") IsNot DBNull.Value Then
            ' The flag is set to True before the country is selected. Unlike the prefill paths,
            ' this bank country change runs with the flag on.
            blnActiverEventCboSelectChanged = True
            CType(cboCodePaysBanque, KryptonComboBox).SelectedValue = drBanque("BQE_CODEPAYS")
        End If

        If drBanque("BQE_BIC") IsNot DBNull.Value Then
            CType(txtCodeBic, TextEdit).Text = CType(drBanque("BQE_BIC"), String)
        End If
        ' The BIC is checked even when BQE_BIC is null, in which case the text box keeps its
        ' previous BIC.
        GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)

        GeneralControlerBicIban(lblIBAN, CType(txtCodeBic, TextEdit).Text, RecupererIban, ErrorProvider1)

        If DebitDirect.SDDExistDESTLiesALaBanque(intIdBanque, blnIsB2b) Then
            CType(cboCodePaysBanque, KryptonComboBox).Enabled = False
        Else
            CType(cboCodePaysBanque, KryptonComboBox).Enabled = True
        End If

        ' blnMajBanque is set on every successful load, whether or not any field actually changed.
        blnMajBanque = True

        Return 1

    End Function

#End Region

#End Region

#End Region

End Class
