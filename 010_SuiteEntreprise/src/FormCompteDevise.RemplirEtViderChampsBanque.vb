' Loads bank, fee-account and debit-account details from objTableBanque, objTableComptesFrais and
' objTableBanqueDebiter into the form's controls, and clears those controls again. It also maps a
' module value to an application code or issuer number, loads the NO_EMETTEUR rows of the current
' account into objTableTemp, and rewrites the account's COMPTE_RFT row. Code that changes combo
' selections clears the shared blnActiverEventCboSelectChanged flag first and sets it again
' afterward. The fee-account fill and clear read cboCodePaysBanque.SelectedValue, so the bank
' country should already be chosen through RemplirChampsBanque when they run.
Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports Microsoft.VisualBasic

Imports System.Drawing
Imports System.Drawing.Printing

Imports System.Windows.Forms
Imports System.Resources



Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Imports CustomDialog

Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm


    'Variables
    '---- Pour la saisie

#Region "Mise à jour des zones"
    ''' <summary>
    ''' Clears the address, fax and BIC boxes before the empty-table check, so a missing or empty
    ''' table still leaves them blank. A non-empty table must contain a row at intIndex, because the
    ''' index is not range-checked here.
    ''' </summary>
    Private Sub RemplirChampsBanque(intIndex As Integer)

        txtAdresse1.ResetText()
        txtAdresse2.ResetText()
        txtAdresse3.ResetText()

        txtnumFax.ResetText()
        txtBIC.ResetText()


        If objTableBanque Is Nothing OrElse objTableBanque.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim intColonne As Integer = 0

        Dim objRow As DataRow
        objRow = objTableBanque.Rows(intIndex)
        If objRow IsNot Nothing Then

            'adresses
            If objRow("DOS_AD1") IsNot DBNull.Value Then txtAdresse1.Text = objRow("DOS_AD1")

            If objRow("DOS_AD2") IsNot DBNull.Value Then txtAdresse2.Text = objRow("DOS_AD2")

            If objRow("DOS_AD3") IsNot DBNull.Value Then txtAdresse3.Text = objRow("DOS_AD3")

            If objRow("DOS_NUMFAX") IsNot DBNull.Value Then txtnumFax.Text = objRow("DOS_NUMFAX")

            'code BIC
            If objRow("DOS_BIC") IsNot DBNull.Value Then txtBIC.Text = objRow("DOS_BIC")
            ' Runs even when DOS_BIC is null, so the BIC check then sees the box that was just
            ' cleared.
            GeneralTestCodeBic("INT", txtBIC, ErrorProvider1)

            ' The single bank country code is copied into the bank, account and fee country combos
            ' so that all three agree.
            If objRow("DOS_CODEPAYS") IsNot DBNull.Value Then
                cboCodePaysBanque.SelectedValue = objRow("DOS_CODEPAYS")
                cboCodePays.SelectedValue = objRow("DOS_CODEPAYS")
                cboCodesPaysFrais.SelectedValue = objRow("DOS_CODEPAYS")

            End If

        End If


    End Sub

    ''' <summary>
    ''' Starts from a cleared fee section through ViderChampsCompteFrais, so any column that is null
    ''' in the row leaves its field empty rather than keeping the previous account's value.
    ''' </summary>
    Private Sub RemplirChampsCompteFrais(intIndex As Integer)

        ViderChampsCompteFrais()

        If objTableComptesFrais Is Nothing OrElse objTableComptesFrais.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim intColonne As Integer = 0

        Dim objRow As DataRow
        objRow = objTableComptesFrais.Rows(intIndex)
        If objRow IsNot Nothing Then
            ' Cleared for the whole fill and set again after both branches, so every combo change
            ' in between runs with the flag off.
            blnActiverEventCboSelectChanged = False


            If objRow("DOS_FRAIS_INTITULE") IsNot DBNull.Value Then

                cbosCompteFrais.SelectedValue = objRow("DOS_FRAIS_INTITULE")

                If objRow("DOS_FRAIS_DEVISE") IsNot DBNull.Value Then cboDeviseFrais.SelectedValue = objRow("DOS_FRAIS_DEVISE")

                ' The IBAN fields are filled only when both the stored number and its type are
                ' present. Type "1" means IBAN and any other value means BBAN; MAJCompteRFT writes
                ' the debit-side codes the same way.
                If objRow("DOS_FRAIS_IBAN") IsNot DBNull.Value Then
                    If objRow("DOS_FRAIS_TYPE") IsNot DBNull.Value Then
                        If objRow("DOS_FRAIS_TYPE").ToString = "1" Then
                            radIBANFrais.Checked = True
                            ' The first IBAN box holds the country prefix, taken from the bank
                            ' country combo and not from the row.
                            txtIbanFrais1.Text = cboCodePaysBanque.SelectedValue
                        Else
                            radBBANFrais.Checked = True
                        End If

                        ' Formats, then shows, then prefills the fee panel's IBAN/BBAN boxes, in
                        ' that order, all with the bank country and the "Frais" suffix.
                        GeneralFormaterChampsIbanBban(pnlCompteFrais, cboCodePaysBanque.SelectedValue, "Frais")
                        GeneralMontrerChampsIbanBban(pnlCompteFrais, cboCodePaysBanque.SelectedValue, objRow("DOS_FRAIS_TYPE"), "Frais")
                        GeneralPreremplirChampsIbanBban(pnlCompteFrais, objRow("DOS_FRAIS_IBAN"), objRow("DOS_FRAIS_TYPE"), cboCodePaysBanque.SelectedValue, "Frais")

                    End If

                End If

            Else
                ' With no fee account title in the row, both fee combos are left with no
                ' selection.
                blnActiverEventCboSelectChanged = False
                cbosCompteFrais.SelectedIndex = -1
                cboDeviseFrais.SelectedValue = -1
                blnActiverEventCboSelectChanged = True
            End If
            blnActiverEventCboSelectChanged = True

        End If



    End Sub


    ''' <summary>
    ''' Unlike the other fill methods, this one also returns early for a negative index, leaving
    ''' only the debit BIC box cleared.
    ''' </summary>
    Private Sub RemplirChampsBanqueDebiter(intIndex As Integer)

        txtBICDebiter.ResetText()
        If objTableBanqueDebiter Is Nothing OrElse objTableBanqueDebiter.Rows.Count = 0 OrElse intIndex <= -1 Then
            Exit Sub
        End If

        Dim intColonne As Integer = 0

        Dim objRow As DataRow
        objRow = objTableBanqueDebiter.Rows(intIndex)
        If objRow IsNot Nothing Then

            'code BIC
            If objRow("DOS_BIC_RFT") IsNot DBNull.Value Then txtBICDebiter.Text = objRow("DOS_BIC_RFT")

            ' Checks the debit BIC with the same "INT" code and ErrorProvider1 as the bank BIC.
            GeneralTestCodeBic("INT", txtBICDebiter, ErrorProvider1)

            If objRow("DOS_CODEPAYS_RFT") IsNot DBNull.Value Then
                cboCodePaysDebiter.SelectedValue = objRow("DOS_CODEPAYS")
            End If

            ' Uses the same test as the block above and overwrites its value, so the combo ends
            ' holding DOS_CODEPAYS_RFT.
            If objRow("DOS_CODEPAYS_RFT") IsNot DBNull.Value Then cboCodePaysDebiter.SelectedValue = objRow("DOS_CODEPAYS_RFT")

            If objRow("DOS_DEVISE_RFT") IsNot DBNull.Value Then cboDeviseDebiter.SelectedValue = objRow("DOS_DEVISE_RFT")

            ' An empty stored number is handled like a null one, and the account-type radios and
            ' panel are left untouched.
            If objRow("DOS_IBAN_RFT") IsNot DBNull.Value AndAlso CStr(objRow("DOS_IBAN_RFT")).Length > 0 Then
                If objRow("DOS_TYPE_RFT") IsNot DBNull.Value Then
                    ' "1" selects IBAN and "0" selects the free format. Any other code selects
                    ' BBAN, which matches the '1', '0' and '2' codes that MAJCompteRFT writes.
                    If objRow("DOS_TYPE_RFT").ToString = "1" Then
                        radIBANDebiter.Checked = True
                        txtIbanDebiter1.Text = cboCodePaysDebiter.SelectedValue
                    ElseIf objRow("DOS_TYPE_RFT").ToString = "0" Then
                        radLibreDebiter.Checked = True
                    Else
                        radBBANDebiter.Checked = True
                    End If

                    GeneralFormaterChampsIbanBban(pnlCompteDebiter, cboCodePaysDebiter.SelectedValue, "Debiter")
                    GeneralMontrerChampsIbanBban(pnlCompteDebiter, cboCodePaysDebiter.SelectedValue, objRow("DOS_TYPE_RFT"), "Debiter")
                    GeneralPreremplirChampsIbanBban(pnlCompteDebiter, objRow("DOS_IBAN_RFT"), objRow("DOS_TYPE_RFT"), cboCodePaysDebiter.SelectedValue, "Debiter")
                End If

            End If


        End If

    End Sub

#End Region

#Region "Procs"
    ''' <summary>
    ''' Returns a fixed application code for each known module value and an empty string for any
    ''' other value.
    ''' </summary>
    Private Function RecupererCodeAppli(strModule As String, Optional blnRFT As Boolean = False) As String

        RecupererCodeAppli = ""

        Select Case strModule

            Case ModuleReleve.ValeurModule
                RecupererCodeAppli = "TRVW"

            Case ModuleVIRINT.ValeurModule
                RecupererCodeAppli = "VIRINT"

            Case ModuleMT101.ValeurModule
                RecupererCodeAppli = "RFT"

            Case ModuleSEPACreditTransfert.ValeurModule
                RecupererCodeAppli = "SCT"

            Case ModuleSEPADebitDirect.ValeurModule
                RecupererCodeAppli = "SDD"

            Case ModuleSEPADebitDirectB2B.ValeurModule
                RecupererCodeAppli = "B2B"

            Case ModuleSEPAmailRUBIS.ValeurModule
                RecupererCodeAppli = "SMR"

        End Select

    End Function

    ''' <summary>
    ''' Reads the issuer number from the text box of the matching module. The statement module has
    ''' no case here, so it gets an empty string, the same as unknown modules.
    ''' </summary>
    Private Function RecupererNumEmetteur(strModule As String, Optional blnRFT As Boolean = False) As String

        RecupererNumEmetteur = ""

        Select Case strModule

            Case ModuleVIRINT.ValeurModule
                RecupererNumEmetteur = txtVirInt.Text

            Case ModuleMT101.ValeurModule
                RecupererNumEmetteur = txtSwift.Text

            Case ModuleSEPACreditTransfert.ValeurModule
                RecupererNumEmetteur = txtSCT.Text

            Case ModuleSEPADebitDirect.ValeurModule
                RecupererNumEmetteur = txtSDD.Text

            Case ModuleSEPADebitDirectB2B.ValeurModule
                RecupererNumEmetteur = txtSDDB2B.Text

            Case ModuleSEPAmailRUBIS.ValeurModule
                RecupererNumEmetteur = txtSEPAmailICQX.Text

            Case Else
                RecupererNumEmetteur = ""
        End Select

    End Function

    ''' <summary>
    ''' Returns False only when RecupererDonneesBase gives Nothing. A query that finds no rows still
    ''' returns True, and the caller then reads objTableTemp.
    ''' </summary>
    Private Function RecupererDonneesAppli() As Boolean
        Dim strRequete As String

        strRequete = "SELECT * " _
            & "from NO_EMETTEUR " _
            & "WHERE DOS_CODE = " & intIdCompte & ";"

        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' With blnViderCombo False, the bank selector keeps its selection and only the detail fields
    ''' are cleared. Each ResetText runs after the flag is set back to True.
    ''' </summary>
    Private Sub ViderChampsBanque(Optional blnViderCombo As Boolean = True)
        If blnViderCombo = True Then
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


        txtAdresse1.ResetText()
        txtAdresse2.ResetText()
        txtAdresse3.ResetText()

        txtBIC.ResetText()

        GeneralTestCodeBic("INT", txtBIC, ErrorProvider1)

        ' Set on every call, whether or not the bank combo itself was cleared.
        blnMajBanque = True

    End Sub

    Private Sub ViderChampsCompteFrais(Optional blnViderCombo As Boolean = True)
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosCompteFrais.SelectedIndex = -1


            blnActiverEventCboSelectChanged = False
            cbosCompteFrais.SelectedIndex = -1

            blnActiverEventCboSelectChanged = True
            cbosCompteFrais.ResetText()
        End If

        ' These currency combo changes run without touching blnActiverEventCboSelectChanged,
        ' unlike the other combos cleared in this file.
        cboDeviseFrais.SelectedIndex = -1
        cboDeviseFrais.SelectedIndex = -1
        cboDeviseFrais.ResetText()

        GeneralViderChampsIbanBban(pnlCompteFrais, "Frais")

        ' After the boxes are cleared, IBAN mode gets its country prefix back from the bank
        ' country combo.
        If radIBANFrais.Checked = True Then
            txtIbanFrais1.Text = cboCodePaysBanque.SelectedValue
        End If

    End Sub

    ''' <summary>
    ''' Clears the debit bank, country and currency combos, each with the flag lowered, then clears
    ''' the BIC and checks it again. It ends by setting blnMajBanqueDebiter.
    ''' </summary>
    Private Sub ViderChampsBanqueDebiter(Optional blnViderCombo As Boolean = True)
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosBanqueDebiter.SelectedIndex = -1

            blnActiverEventCboSelectChanged = False
            cbosBanqueDebiter.SelectedIndex = -1

            blnActiverEventCboSelectChanged = True
            cbosBanqueDebiter.ResetText()
        End If


        blnActiverEventCboSelectChanged = False
        cboCodePaysDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysDebiter.ResetText()

        blnActiverEventCboSelectChanged = False
        cboDeviseDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboDeviseDebiter.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboDeviseDebiter.ResetText()

        txtBICDebiter.ResetText()

        GeneralTestCodeBic("INT", txtBICDebiter, ErrorProvider1)

        blnMajBanqueDebiter = True

    End Sub


    ''' <summary>
    ''' Always deletes the account's COMPTE_RFT row first. It inserts a new row only when chkSwift
    ''' is checked, so saving with the box unchecked just removes the row and returns True.
    ''' </summary>
    Private Function MAJCompteRFT() As Boolean
        Dim strRequete As String
        Dim lngResultat As Integer
        Dim strIban As String
        Dim intNBDecimales As Integer

        Dim objControl As Control
        Dim objBbanBoite As ControlUtil.TextboxUtil
        Dim intNumChamp As Integer
        Dim strBban As String

        'Suppression de la table COMPTE_RFT
        strRequete = "DELETE FROM COMPTE_RFT" _
            & " WHERE DOS_CODE = " & intIdCompte & ";"

        lngResultat = ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing)
        If lngResultat = -1 Then
            Return False
        End If


        'insertion dans la table COMPTE_RFT
        If chkSwift.Checked = True Then

            strIban = RecupererIbanBbanDebiter()

            ' Takes the decimal count from the objTableDevises row at the debit currency combo's
            ' SelectedIndex. This relies on the combo listing those rows in the same order and on
            ' a currency being selected, because an index of -1 is not a valid row.
            intNBDecimales = objTableDevises.Rows(cboDeviseDebiter.SelectedIndex).Item("DEV_DECIMALE")

            ' Text values are quoted with single quotes doubled, so "O'Neil" is stored through the
            ' literal 'O''Neil'.
            strRequete = "INSERT INTO COMPTE_RFT ( " & _
                                "DOS_CODE, " & _
                                "DOS_BANQUE_RFT, " & _
                                "DOS_BIC_RFT, " & _
                                "DOS_CODEPAYS_RFT, " & _
                                "DOS_DEVISE_RFT, " & _
                                "DOS_NBDECIMALE_RFT, " & _
                                "DOS_IBAN_RFT, " & _
                                "DOS_TYPE_RFT" & _
                            " ) VALUES ( '" & intIdCompte.ToString & "', '" & Replace(cbosBanqueDebiter.Text, "'", "''") & _
                                    "', '" & Replace(txtBICDebiter.Text, "'", "''") & _
                                    "', '" & TransformeCStr(cboCodePaysDebiter.SelectedValue, False, True) & _
                                    "', '" & TransformeCStr(cboDeviseDebiter.SelectedValue, False, True) & _
                                    "', " & intNBDecimales & _
                                    ", "

            ' The IBAN/BBAN string from RecupererIbanBbanDebiter is used for IBAN, and for BBAN or
            ' free format when the unknown-BBAN panel is enabled. Otherwise the number is built
            ' from the known-BBAN boxes.
            If radIBANDebiter.Checked Or (radBBANDebiter.Checked And pnlBbanInconnuDebiter.Enabled = True) Or (radLibreDebiter.Checked And pnlBbanInconnuDebiter.Enabled = True) Then
                strRequete = strRequete & "'" & Replace(strIban, "'", "''") & "', "
            Else
                objControl = Nothing
                objBbanBoite = Nothing
                intNumChamp = 0
                strBban = ""

                ' Walks boxes 1 to 4 in order and pads each enabled box with spaces to its
                ' MaxLength; disabled boxes add nothing. With maximums 5, 5, 11 and 2 and texts
                ' "12345", "678", "ABC" and "", the trimmed result is "12345678  ABC".
                For intNumChamp = 1 To 4

                    For Each objControl In pnlBbanConnuDebiter.Controls

                        If objControl.Name = "txtBbanDebiter" & intNumChamp AndAlso objControl.Enabled = True Then

                            objBbanBoite = CType(objControl, ControlUtil.TextboxUtil)

                            If objBbanBoite.Text.Length < objBbanBoite.Properties.MaxLength Then
                                strBban = strBban & objBbanBoite.Text & Space(objBbanBoite.Properties.MaxLength - objBbanBoite.Text.Length)
                            Else
                                strBban = strBban & objBbanBoite.Text
                            End If

                        End If

                    Next

                Next
                ' Only the trailing padding is removed, so the spaces inside the number keep each
                ' part at its position.
                strBban = strBban.TrimEnd
                strRequete = strRequete & "'" & Replace(strBban, "'", "''") & "', "
            End If

            ' Type codes: '1' for IBAN, '0' for free format and '2' for anything else, which is
            ' read back as BBAN.
            If radIBANDebiter.Checked = True Then
                strRequete = strRequete & "'1' "
            ElseIf radLibreDebiter.Checked = True Then
                strRequete = strRequete & "'0' "
            Else
                strRequete = strRequete & "'2' "
            End If
            strRequete = strRequete & ");"

            lngResultat = ExecuterRequete(strRequete, ModuleSociete.BDD, True, Nothing, True, -1, Nothing)
            ' The insert counts as failed when it returns -1 or affects no row.
            If lngResultat = -1 OrElse lngResultat = 0 Then
                Return False
            End If

        End If


        'Enregistrement OK ici
        Return True


    End Function


#End Region

End Class
