' Fills and saves the debit-bank (RFT) account details of the account form, and keeps its RIB and
' IBAN boxes in step. RemplirChampsBanqueDebiter copies one row of objTableBanqueDebiter into the
' debit controls. MAJCompteRFT writes those controls back to COMPTE_RFT by deleting the account's
' row and inserting a new one when chkSwift is checked. Both use the same type codes: '1' for
' IBAN, '0' for free format, and BBAN otherwise ('2' when written). MajRib and MajIban convert
' between the six IBAN boxes and the four RIB boxes by cutting the joined text at fixed positions,
' while the other members map a module value to an application code or sender number, load
' NO_EMETTEUR rows into objTableTemp, and clear groups of controls while toggling
' blnActiverEventCboSelectChanged.
Imports ComponentFactory.Krypton
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports TurboDLL

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables et structures avec classes associées"

#End Region

#Region "Templates dynamiques"

    ''' <summary>
    ''' Loads the debit-bank row at intIndex of objTableBanqueDebiter into the debit controls; an
    ''' index of -1 or an empty or missing table only clears the BIC. Each column is copied only
    ''' when it is not DBNull, so a null leaves the control's previous value in place.
    ''' </summary>
    Private Sub RemplirChampsBanqueDebiter(ByVal intIndex As Integer)
        Dim intCodePaysEnCours As Integer
        Dim rowBanque As DataRow

        '1) Efface le champ BIC de la DO en cours
        txtCodeBicDebiter.ResetText()

        'Si un élément dans la liste est sélectionné
        If (Not objTableBanqueDebiter Is Nothing AndAlso objTableBanqueDebiter.Rows.Count > 0) And intIndex > -1 Then
            intCodePaysEnCours = 0

            rowBanque = objTableBanqueDebiter.Rows.Item(intIndex)

            If Not rowBanque Is Nothing Then

                If rowBanque.Item("DOS_BIC_RFT") IsNot DBNull.Value Then txtCodeBicDebiter.Text = rowBanque.Item("DOS_BIC_RFT")
                ' The check runs even when the BIC stayed empty, so ErrorProvider1 is updated for
                ' the value just loaded.
                General.GeneralTestCodeBic("INT", txtCodeBicDebiter, ErrorProvider1)

                If rowBanque.Item("DOS_CODEPAYS_RFT") IsNot DBNull.Value Then cboCodePaysDebiter.SelectedValue = rowBanque.Item("DOS_CODEPAYS")
                If rowBanque.Item("DOS_CODEPAYS_RFT") IsNot DBNull.Value Then cboCodePaysDebiter.SelectedValue = rowBanque.Item("DOS_CODEPAYS_RFT")

                If rowBanque.Item("DOS_DEVISE_RFT") IsNot DBNull.Value Then cboDeviseDebiter.SelectedValue = rowBanque.Item("DOS_DEVISE_RFT")

                ' The account-number section is entered only when the IBAN column holds text and
                ' the type column is set; otherwise the type radios and number boxes keep what
                ' they had.
                If rowBanque.Item("DOS_IBAN_RFT") IsNot DBNull.Value AndAlso CStr(rowBanque.Item("DOS_IBAN_RFT")).Length > 0 AndAlso rowBanque.Item("DOS_TYPE_RFT") IsNot DBNull.Value Then
                    If rowBanque.Item("DOS_TYPE_RFT").ToString = "1" Then
                        radIBANDebiter.Checked = True
                        ' The first IBAN box takes the country code from the combo, so the country
                        ' has to be set above before this line.
                        txtIbanDebiter1.Text = cboCodePaysDebiter.SelectedValue
                    ElseIf rowBanque.Item("DOS_TYPE_RFT").ToString = "0" Then
                        radLibreDebiter.Checked = True
                    Else
                        radBBANDebiter.Checked = True
                    End If

                    ' For type "0" the free-format button is checked above, so the BBAN/free
                    ' branch below is taken.
                    If radIBANDebiter.Checked Then
                        ' For IBAN the panel is laid out for the selected country: format, then
                        ' show, then prefill with the stored number, each step using the same
                        ' country value.
                        General.GeneralFormaterChampsIbanBban(pnlCompteDebiter, cboCodePaysDebiter.SelectedValue, "Debiter")
                        General.GeneralMontrerChampsIbanBban(pnlCompteDebiter, cboCodePaysDebiter.SelectedValue, rowBanque.Item("DOS_TYPE_RFT"), "Debiter")
                        General.GeneralPreremplirChampsIbanBban(pnlCompteDebiter, rowBanque.Item("DOS_IBAN_RFT"), rowBanque.Item("DOS_TYPE_RFT"), cboCodePaysDebiter.SelectedValue, "Debiter")
                    ElseIf radBBANDebiter.Checked OrElse radLibreDebiter.Checked Then
                        ' BBAN and free format use the "VIDE" layout instead of a country code, in
                        ' the same format, show, prefill order.
                        General.GeneralFormaterChampsIbanBban(pnlCompteDebiter, "VIDE", "Debiter")
                        General.GeneralMontrerChampsIbanBban(pnlCompteDebiter, "VIDE", rowBanque.Item("DOS_TYPE_RFT"), "Debiter")
                        General.GeneralPreremplirChampsIbanBban(pnlCompteDebiter, rowBanque.Item("DOS_IBAN_RFT"), rowBanque.Item("DOS_TYPE_RFT"), "VIDE", "Debiter")
                    End If

                End If

            End If

        End If

    End Sub

#End Region

#Region "Rib/Iban"

    ''' <summary>
    ''' Rebuilds the four RIB boxes from IBAN boxes 3 to 8 by cutting their joined text after
    ''' characters 5, 10 and 21. It works from the end, so each step shortens the string for the
    ''' next. For 23 characters, box 4 gets characters 22-23, box 3 gets 11-21, box 2 gets 6-10 and
    ''' box 1 gets 1-5. With 8 characters only boxes 1 and 2 are filled, because all four were
    ''' cleared first.
    ''' </summary>
    Private Sub MajRib()
        Dim strRib = txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text

        'Réinitialisations
        txtnumRib1.ResetText()
        txtnumRib2.ResetText()
        txtRib3.ResetText()
        txtnumRib4.ResetText()

        'Moulinette de décomposition
        If strRib.Length >= 22 Then
            ' Everything past the 21st character goes to the last box, with no upper length limit.
            txtnumRib4.Text = strRib.Substring(21)
            strRib = strRib.Substring(0, 21)
        End If

        If strRib.Length >= 11 Then
            txtRib3.Text = strRib.Substring(10)
            strRib = strRib.Substring(0, 10)
        End If

        If strRib.Length >= 6 Then
            txtnumRib2.Text = strRib.Substring(5)
            strRib = strRib.Substring(0, 5)
        End If

        If strRib.Length >= 1 Then
            txtnumRib1.Text = strRib.Substring(0)
        End If
    End Sub

    ''' <summary>
    ''' Does the inverse of MajRib: it joins the four RIB boxes and spreads them over IBAN boxes 3
    ''' to 8 in groups of four characters, last group first. For 23 characters, boxes 3 to 7 get
    ''' characters 1-4, 5-8, 9-12, 13-16 and 17-20, and box 8 gets 21-23.
    ''' </summary>
    Private Sub MajIban()
        Dim strIban As String = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        ' With all RIB boxes empty, the IBAN boxes, including the key in box 2, are left
        ' untouched.
        If strIban = "" Then Exit Sub

        'Réinitialisations
        txtIban3.ResetText()
        txtIban4.ResetText()
        txtIban5.ResetText()
        txtIban6.ResetText()
        txtIban7.ResetText()
        txtIban8.ResetText()

        'Moulinette de décomposition
        If strIban.Length >= 21 Then
            txtIban8.Text = strIban.Substring(20)
            strIban = strIban.Substring(0, 20)
        End If

        If strIban.Length >= 17 Then
            txtIban7.Text = strIban.Substring(16)
            strIban = strIban.Substring(0, 16)
        End If

        If strIban.Length >= 13 Then
            txtIban6.Text = strIban.Substring(12)
            strIban = strIban.Substring(0, 12)
        End If

        If strIban.Length >= 9 Then
            txtIban5.Text = strIban.Substring(8)
            strIban = strIban.Substring(0, 8)
        End If

        If strIban.Length >= 5 Then
            txtIban4.Text = strIban.Substring(4)
            strIban = strIban.Substring(0, 4)
        End If

        If strIban.Length >= 1 Then
            txtIban3.Text = strIban.Substring(0)
        End If

        ' Box 2 receives the key computed from the country code in box 1, "00" in the check-digit
        ' position, and the RIB text; the computation reads the RIB boxes directly, not the split
        ' IBAN boxes.
        txtIban2.Text = TurboDLL.General.CalculerClefIban(txtIban1.Text & "00" & txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text)

    End Sub

    ''' <summary>
    ''' Maps a module value to its application code. Select Case takes the first matching case, and
    ''' any module without a case returns the empty string set first. blnRFT matters for only two
    ''' modules: VIRINT gives "VIRINT" when it is False and "" when True, and MT101 gives "RFT" only
    ''' when it is True.
    ''' </summary>
    Private Function RecupererCodeAppli(ByVal strModule As String, Optional ByVal blnRFT As Boolean = False) As String
        RecupererCodeAppli = ""

        Select Case strModule
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule() : RecupererCodeAppli = "TPFW"
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule() : RecupererCodeAppli = "GTVW"
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule() : RecupererCodeAppli = "GTAW"
            Case TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule() : RecupererCodeAppli = "TRVW"
            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule() : RecupererCodeAppli = "VIREUR"
            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule()
                If blnRFT = True Then
                    ' Exit Function returns the empty string assigned at the start.
                    Exit Function
                Else
                    RecupererCodeAppli = "VIRINT"
                End If
            Case TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule()
                If blnRFT = True Then RecupererCodeAppli = "RFT"
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule() : RecupererCodeAppli = "SCT"
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule() : RecupererCodeAppli = "SDD"
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule() : RecupererCodeAppli = "B2B"
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule() : RecupererCodeAppli = "SMR"
        End Select
    End Function

    ''' <summary>
    ''' Returns the trimmed sender number typed for the module, following the same blnRFT rules as
    ''' RecupererCodeAppli, with txtSwift used for MT101. The Releve module has no case here, so it
    ''' returns "" even though RecupererCodeAppli gives it a code.
    ''' </summary>
    Private Function RecupererNumEmetteur(ByVal strModule As String, Optional ByVal blnRFT As Boolean = False) As String
        RecupererNumEmetteur = ""

        Select Case strModule
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule() : RecupererNumEmetteur = txtPortefeuille.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule() : RecupererNumEmetteur = txtVirements.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule() : RecupererNumEmetteur = txtPrelevements.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule() : RecupererNumEmetteur = txtVirEur.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule()
                If blnRFT = True Then
                    Exit Function
                Else
                    RecupererNumEmetteur = txtVirInt.Text.Trim
                End If
            Case TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule()
                If blnRFT = True Then RecupererNumEmetteur = txtSwift.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule() : RecupererNumEmetteur = txtSCT.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule() : RecupererNumEmetteur = txtSDD.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule() : RecupererNumEmetteur = txtSDDB2B.Text.Trim
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule() : RecupererNumEmetteur = txtSEPAmailICQX.Text.Trim
            Case Else
                RecupererNumEmetteur = ""
        End Select
    End Function

#End Region

#Region "Fonctions et sub relatives à la BDD"

    ''' <summary>
    ''' Loads every NO_EMETTEUR row of the current account into the shared objTableTemp for later
    ''' readers. It returns False only when the call yields Nothing, so a table with no rows still
    ''' counts as success.
    ''' </summary>
    Private Function RecupererDonneesAppli() As Boolean
        Dim strRequete As String

        strRequete = "SELECT * from NO_EMETTEUR WHERE DOS_CODE = " & intIdCompte & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True)

        If objTableTemp Is Nothing Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Clears fee-account IBAN boxes 2 to 8; pass False to keep the fee-account combo's selection
    ''' and text.
    ''' </summary>
    Private Sub ViderChampsCompteFrais(Optional ByVal blnViderCombo As Boolean = True)
        'Gestion Compte frais
        If blnViderCombo Then
            ' blnActiverEventCboSelectChanged is held False while the selection is reset and set
            ' back to True before the text is reset, so the flag ends True.
            blnActiverEventCboSelectChanged = False
            cbosCompteFrais.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompteFrais.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompteFrais.ResetText()
        End If

        txtIbanFrais2.ResetText()
        txtIbanFrais3.ResetText()
        txtIbanFrais4.ResetText()
        txtIbanFrais5.ResetText()
        txtIbanFrais6.ResetText()
        txtIbanFrais7.ResetText()
        txtIbanFrais8.ResetText()
    End Sub

    ''' <summary>
    ''' Clears the debit-bank selection, country, currency and BIC; pass False to keep the bank
    ''' combo. The emptied BIC goes through the same check as in RemplirChampsBanqueDebiter, and
    ''' blnMajBanqueDebiter is set True at the end.
    ''' </summary>
    Private Sub ViderChampsBanqueDebiter(Optional ByVal blnViderCombo As Boolean = True)
        'Bban/Iban/Swift Debiter
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosBanqueDebiter.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosBanqueDebiter.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosBanqueDebiter.ResetText()
        End If


        ' Each combo is reset with blnActiverEventCboSelectChanged toggled around it; the flag is
        ' True once the method returns.
        blnActiverEventCboSelectChanged = False
        cboCodePaysDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysDebiter.ResetText()
        blnActiverEventCboSelectChanged = False
        cboDeviseDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboDeviseDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboDeviseDebiter.ResetText()

        txtCodeBicDebiter.ResetText()
        General.GeneralTestCodeBic("INT", txtCodeBicDebiter, ErrorProvider1)
        blnMajBanqueDebiter = True
    End Sub

    ''' <summary>
    ''' Replaces the account's COMPTE_RFT row. It always deletes, then inserts again only when
    ''' chkSwift is checked, so unchecking the box removes the row and still returns True. It
    ''' returns False when the delete reports -1 or the insert affects no row.
    ''' </summary>
    Private Function MAJCompteRFT() As Boolean
        Dim strRequete As String
        Dim lngResultat As Long
        Dim intDevise As New Integer
        Dim strIbanBban As String
        Dim ctrTemp As Control = Nothing
        Dim UfTextIban As TextboxUtil = Nothing
        Dim intIncremCt As Integer = 0
        Dim strBbanDebiter As String = ""

        'Suppression de la ligne 
        strRequete = "DELETE FROM COMPTE_RFT WHERE DOS_CODE = " & intIdCompte & ";"
        lngResultat = BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True)

        If lngResultat = -1 Then Return False

        'Ajout de la ligne si compte RFT
        If chkSwift.Checked Then

            ' For IBAN, or for BBAN or free format with the unknown-BBAN panel enabled, the stored
            ' number is the one RecupererIbanBbanDebiter returns. Text values are quoted with
            ' single quotes doubled, and the decimal count goes in unquoted.
            strIbanBban = RecupererIbanBbanDebiter()
            ' The decimal count is read from the objTableDevises row at the currency combo's
            ' index, so a currency must be selected and the table rows must be in the combo's
            ' order.
            intDevise = objTableDevises.Rows(cboDeviseDebiter.SelectedIndex).Item("DEV_DECIMALE")

            'Requête default
            strRequete = "INSERT INTO COMPTE_RFT ( DOS_CODE, DOS_BANQUE_RFT, DOS_BIC_RFT, DOS_CODEPAYS_RFT, DOS_DEVISE_RFT, DOS_NBDECIMALE_RFT, DOS_IBAN_RFT, DOS_TYPE_RFT ) " &
                         "VALUES ( '" & intIdCompte.ToString _
                                & "', '" & cbosBanqueDebiter.Text.Replace("'", "''") _
                                & "', '" & txtCodeBicDebiter.Text.Replace("'", "''") _
                                & "', '" & TurboDLL.General.TransformeCStr(cboCodePaysDebiter.SelectedValue, False, True) _
                                & "', '" & TurboDLL.General.TransformeCStr(cboDeviseDebiter.SelectedValue, False, True) _
                                & "', " & intDevise.ToString & ", "

            ' Otherwise the number is rebuilt from the known-BBAN boxes below.
            If radIBANDebiter.Checked = True Or (radBBANDebiter.Checked = True And pnlBbanInconnuDebiter.Enabled = True) _
            Or (radLibreDebiter.Checked = True And pnlBbanInconnuDebiter.Enabled = True) Then
                strRequete &= "'" & strIbanBban.Replace("'", "''") & "', "
            Else

                ' The outer loop fixes the order txtBbanDebiter1 to 4, whatever the order of the
                ' panel's Controls, and disabled boxes are skipped. Each box is padded with spaces
                ' to its MaxLength so later parts keep fixed positions, then trailing spaces are
                ' trimmed. With lengths 5, 5, 11, 2 and texts "123", "45678", "ABC", "", the
                ' result is "123  45678ABC".
                For intIncremCt = 1 To 4

                    For Each ctrTemp In pnlBbanConnuDebiter.Controls
                        If ctrTemp.Name = "txtBbanDebiter" & intIncremCt _
                        AndAlso ctrTemp.Enabled = True Then
                            UfTextIban = ctrTemp

                            ' Text already at MaxLength is appended as is, with no padding.
                            If UfTextIban.Text.Length < UfTextIban.Properties.MaxLength Then
                                strBbanDebiter &= UfTextIban.Text & Space(UfTextIban.Properties.MaxLength - UfTextIban.Text.Length)
                            Else
                                strBbanDebiter = strBbanDebiter & UfTextIban.Text
                            End If

                        End If
                    Next

                Next

                strBbanDebiter = strBbanDebiter.TrimEnd
                strRequete &= "'" & strBbanDebiter.Replace("'", "''") & "', "
            End If

            'Type IBAN ou BBAN
            If radIBANDebiter.Checked = True Then
                strRequete &= "'1' "
            ElseIf radLibreDebiter.Checked = True Then
                strRequete &= "'0' "
            Else
                strRequete &= "'2' "
            End If

            strRequete &= ");"
            ' The insert counts as failed when it affects zero rows or returns a negative value;
            ' the delete above stays applied in that case.
            If BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True) <= 0 Then Return False

        End If

        Return True

    End Function

#End Region

End Class
