' Validates, saves and clears the recipient form: its header fields, its bank account and IBAN
' boxes, and its group and mandate grids. SauvegarderDonnees copies the controls into the shared
' donnees array (indices 0 to 17, SIREN at 17) and keeps the previous BIC and IBAN in
' gstrAncienBIC and gstrAncienIBAN. TestValidationChamps checks the header, and TestSaisieGroupes
' and TestSaisieMandats check one grid row each. Each returns 0 when valid, or the code of the
' first failed check after focusing or selecting the offending field. The TestModificationChamps
' functions compare each grid table with its original copy. The clearing routines cascade from
' ViderChamps to ViderChampsCompte to ViderChampsBanque, with combo change events switched off by
' blnActiverEventCboSelectChanged while they work.
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports ControlUtil
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    ''' <summary>
    ''' Joins the ten IBAN boxes, padding the first box with spaces up to its MaxLength so the
    ''' second part always starts at the same offset. For example, MaxLength 2 and text "F" give "F
    ''' " followed by txtIban2. Callers trim the result, which removes only leading and trailing
    ''' spaces.
    ''' </summary>
    Private Function RecupererIban() As String
        Dim strIban As String
        strIban = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text _
            & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text _
            & txtIban9.Text & txtIban10.Text
        Return strIban
    End Function
    ''' <summary>
    ''' The three flags pick what is saved. The bank flag alone rewrites indices 8 to 11. The
    ''' account flag also sets index 7 and forces the bank branch. With neither flag, the whole
    ''' array is rebuilt. donnees must already hold at least 18 elements, because index 17 is
    ''' written before any rebuild.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False,
                                   Optional ByVal blnULTDBT As Boolean = False)
        'On sauvegarde les données du destinataire
        donnees(17) = txtSiren.Text
        ' Sauvegarder les données
        Dim strIban As String = RecupererIban()
        strIban = strIban.Trim
        Dim strDonnees() As String

        ' Sauvegarder les données
        If blnBanque Then
            If gblnpremierupdatebanque Then
                gblnpremierupdatebanque = False
                gstrAncienBIC = donnees(11)
                gstrAncienIBAN = donnees(8)
            End If
        Else
            ' A non-bank save re-arms the first-update flag and takes the old BIC and IBAN from
            ' what is currently on screen.
            gblnpremierupdatebanque = True
            gstrAncienBIC = txtCodeBic.Text
            gstrAncienIBAN = strIban
        End If

        If blnCompte Then
            donnees(7) = cbosCompte.Text
            donnees(9) = txtNomBanque.Text
            blnBanque = True
        End If

        ' This branch touches only the bank indices, leaving the header and ultimate debtor values
        ' already in donnees as they were.
        If blnBanque Then
            donnees(8) = strIban
            donnees(9) = txtNomBanque.Text
            donnees(10) = CStr(cboCodePaysBanque.SelectedValue)
            donnees(11) = txtCodeBic.Text
        Else
            If General.gintUltimate = 1 And gbxUltimateDebtor.Visible Then
                If blnULTDBT Then
                    donnees(12) = cbosCodeUltimateDebtorDEST.Text
                    donnees(13) = txtUltimateDebtorAdresse1.Text
                    donnees(14) = txtUltimateDebtorAdresse2.Text
                    donnees(15) = CStr(cboUltimateDebtorCodePays.SelectedValue)
                    donnees(16) = CStr(txtUltimateDebtorIdentification.Text)
                End If
                ' Rebuilds all 18 entries in index order: header 0 to 6, account 7, IBAN 8, bank 9
                ' to 11, ultimate debtor 12 to 16, SIREN 17. This replaces whatever the block
                ' above wrote.
                strDonnees = {cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text,
            CStr(cboCodePays.SelectedValue), txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban _
            , txtNomBanque.Text, CStr(cboCodePaysBanque.SelectedValue), txtCodeBic.Text, cbosCodeUltimateDebtorDEST.Text,
                  txtUltimateDebtorAdresse1.Text, txtUltimateDebtorAdresse2.Text, CStr(cboUltimateDebtorCodePays.SelectedValue), CStr(txtUltimateDebtorIdentification.Text), txtSiren.Text}
                donnees = strDonnees
            Else
                ' Without the ultimate debtor section, indices 12 to 16 become empty strings so
                ' the array keeps 18 entries and SIREN stays at index 17.
                strDonnees = {cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text,
                              CStr(cboCodePays.SelectedValue), txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban _
            , txtNomBanque.Text, CStr(cboCodePaysBanque.SelectedValue), txtCodeBic.Text, "",
                  "", "", "", "", txtSiren.Text}
                donnees = strDonnees
            End If
        End If

    End Sub
    ''' <summary>
    ''' A different row count counts as a change. Otherwise rows are compared by position over the
    ''' first six columns, so the same rows in a new order also count as a change. DBNull is read as
    ''' "".
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim strChampOriginal As String = ""
        Dim strChampActuel As String = ""

        If objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> DataTableGroupe.Rows.Count Then
            Return True
        End If

        For Each objvalue As DataRow In DataTableGroupe.Rows
            ' on parcours les éléments
            For j = 0 To 5
                If objDataTableDesGroupesDuCompteSelectionne.Rows(i).Item(j) Is DBNull.Value Then
                    strChampOriginal = ""
                Else
                    Select Case j
                        Case 1
                            ' Column 1 goes through Double before the implicit string conversion,
                            ' so both tables are formatted the same way. For example, a stored
                            ' 12.50 and a typed 12.5 both become "12.5".
                            strChampOriginal = CType(objDataTableDesGroupesDuCompteSelectionne.Rows(i).Item(j), Double)
                        Case Else
                            strChampOriginal = CType(objDataTableDesGroupesDuCompteSelectionne.Rows(i).Item(j), String)
                    End Select
                End If

                If DataTableGroupe.Rows(i).Item(j) Is DBNull.Value Then
                    strChampActuel = ""
                Else
                    Select Case j
                        Case 1
                            strChampActuel = CType(DataTableGroupe.Rows(i).Item(j), Double)
                        Case Else
                            strChampActuel = CType(DataTableGroupe.Rows(i).Item(j), String)
                    End Select
                End If

                If strChampOriginal <> strChampActuel Then
                    Return True
                End If
            Next
            i += 1
        Next

        Return False
    End Function
    ''' <summary>
    ''' Trims three text columns in place, so the row itself is modified. Required columns are then
    ''' tested in a fixed order and the first empty one decides the code. A DBNull value gives ""
    ''' through ToString, so it fails like an empty entry.
    ''' </summary>
    Private Function TestSaisieGroupes(Ligne As DataRow) As Integer

        Dim intResultatTest As Integer = 0

        Ligne("DEST_REPERE") = Strings.Trim(Ligne("DEST_REPERE").ToString)
        Ligne("DEST_REF_ID") = Strings.Trim(Ligne("DEST_REF_ID").ToString)
        Ligne("DEST_RI") = Strings.Trim(Ligne("DEST_RI").ToString)

        'Champs obligatores
        If Ligne("DEST_REPERE").ToString = "" Then
            ' Converts the row's index in the DataTable into a grid row handle, so the right cell
            ' is selected even when the view's order differs from the table's.
            Dim intLigne As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleGroupe(intLigne, "DEST_REPERE")
            Return 5314
        End If
        If Ligne("DEST_MONTANT").ToString = "" Then
            Dim intLigne As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleGroupe(intLigne, "DEST_MONTANT")
            Return 5310
        End If
        If Ligne("DEST_REF_ID").ToString = "" Then
            Dim intLigne As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleGroupe(intLigne, "DEST_REF_ID")
            Return 5327
        End If

        'Spécifique SEPA
        If Ligne("MANDAT_REF").ToString = "" Then
            Dim intLigne As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleGroupe(intLigne, "MANDAT_REF")
            Return 5386
        End If

        'Retourner le résultat
        Return 0

    End Function
    ''' <summary>
    ''' Works like the group comparison, but all six columns go through the VB string conversion
    ''' with no numeric step.
    ''' </summary>
    Private Function TestModificationChampsMandats() As Boolean
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim strChampOriginal As String = ""
        Dim strChampActuel As String = ""

        If objDataTableDesMandatsDuCompteSelectionne.Rows.Count <> DataTableMandat.Rows.Count Then
            Return True
        End If

        For Each objvalue As DataRow In DataTableMandat.Rows
            ' on parcours les éléments
            For j = 0 To 5
                If objDataTableDesMandatsDuCompteSelectionne.Rows(i).Item(j) Is DBNull.Value Then
                    strChampOriginal = ""
                Else
                    strChampOriginal = CType(objDataTableDesMandatsDuCompteSelectionne.Rows(i).Item(j), String)
                End If

                If DataTableMandat.Rows(i).Item(j) Is DBNull.Value Then
                    strChampActuel = ""
                Else
                    strChampActuel = CType(DataTableMandat.Rows(i).Item(j), String)
                End If

                If strChampOriginal <> strChampActuel Then
                    Return True
                End If
            Next
            i += 1
        Next
        Return False
    End Function
    ''' <summary>
    ''' MANDAT_REF is trimmed in the row before its checks. The reference and ICS must both be
    ''' filled before the reference's format is tested, so an empty reference reports its own code
    ''' and not the format code.
    ''' </summary>
    Private Function TestSaisieMandats(Ligne As DataRow) As Integer

        Dim intResultatTest As Integer = 0

        Ligne("MANDAT_REF") = Strings.Trim(Ligne("MANDAT_REF").ToString)

        'Champs obligatores
        If Ligne("MANDAT_REF").ToString = "" Then
            Dim intLigne As Integer = GridViewMandat.GetRowHandle(DataTableMandat.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleMandat(intLigne, "MANDAT_REF")
            Return 5383
        End If
        If Ligne("MANDAT_ICS").ToString = "" Then
            Dim intLigne As Integer = GridViewMandat.GetRowHandle(DataTableMandat.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCelluleMandat(intLigne, "MANDAT_ICS")
            Return 5388
        End If
        'Champs obligatores
        If Not IsDBNull(Ligne("MANDAT_REF")) Then
            ' The format rule is applied only to a non-empty, trimmed reference.
            If TurboDLL.General.isIdentifiantInvalide(Ligne("MANDAT_REF").ToString) Then
                Return 5619
            End If
        End If

        'Retourner le résultat
        Return 0
    End Function
    ''' <summary>
    ''' Checks run in a fixed order and the first failure decides the result. Most failures focus
    ''' their control. The non-EEE address check returns without focusing. -1 means a message box
    ''' has already been shown.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        '// Contrôler si tous les champs obligatores ont été saisies
        'Controler si le code destinataires a été saisie
        If cbosCodeDEST.Text = "" Then
            cbosCodeDEST.Focus()
            Return 5301
        End If
        'Controler si le raison sociale a été saisie
        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If
        'SIREN
        If Not TurboDLL.General.IsEmpty(txtSiren.Text, True) Then
            ' SIREN is optional, but once entered it must be exactly 9 characters after trimming.
            If Not txtSiren.Text.Trim.Length = 9 Then
                txtSiren.Focus()
                Return 5613
            End If
        End If
        'controler si le pays a été saisie
        If cboCodePays.Text = "" Then
            cboCodePays.Focus()
            Return 5318
        End If
        'Controler si le compte a été saisie
        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If
        'Controler si le code BIC a été saisie
        If txtCodeBic.Text = "" Then
            txtCodeBic.Focus()
            Return 5319
        End If

        If cboCodePaysBanque.Text = "" Then
            cboCodePaysBanque.Focus()
            Return 5320
        End If
        'Tester si l'iban est correct
        Dim strIban As String = RecupererIban()
        strIban = strIban.Trim
        Dim strIbanControle As String = TurboDLL.General.GeneralControlerIban(strIban)
        ' Only the result "97" from GeneralControlerIban is accepted.
        If strIbanControle <> "97" Then
            txtIban2.Focus()
            Return 5602
        End If

        Dim strCode = ""

        'PAYS autre que pays de l'EEE
        'si NON EEE et champs EBICS ATT ADR 1 ou 2 vides
        'Code pays de l'iban
        strCode = strIban.Substring(0, 2).ToString
        ' The IBAN's first two characters give its country. Outside the EEE, both address lines
        ' must be non-blank.
        If TurboDLL.General.isPaysEEE(strCode) = False Then
            If String.IsNullOrEmpty(txtAdresse1.Text.Trim) OrElse _
           String.IsNullOrEmpty(txtAdresse2.Text.Trim) Then
                Return 53071
            End If
        End If

        '201805 ajout identifiant --> 7 à 35 car a..z, A..Z, 0..9 et +,-,?,:,(,),.,',/
        If TurboDLL.General.isIdentifiantInvalide(txtIdentification.Text) Then
            txtIdentification.Focus()
            Return 5619
        End If

        If TurboDLL.General.isIdentifiantInvalide(txtUltimateDebtorIdentification.Text) Then
            txtUltimateDebtorIdentification.Focus()
            Return 5619
        End If

        'Controler si l'iban est correct
        Dim objRowBanque As DataRow = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)
        If (Not IsDBNull(objRowBanque("FOR_LONGUEUR")) AndAlso strIban.Length <> DirectCast(objRowBanque("FOR_LONGUEUR"), Integer)) _
            OrElse IsDBNull(objRowBanque("FOR_LONGUEUR")) Then
            txtIban2.Focus()
            Return 5306
        End If

        ' A message starting with "Le code banque" blocks the save. A message starting with
        ' "Attention" only warns, showing IBAN characters 5 to 9 (Substring(4, 5)), and validation
        ' continues. Any other non-empty text is ignored.
        Dim strRetourIban As String = TurboDLL.General.GeneralControlerValiditeIBAN(strIban)
        If strRetourIban <> "" Then
            If strRetourIban.ToString.StartsWith("Le code banque") Then
                txtIban2.Focus()
                Return 89804
            ElseIf strRetourIban.ToString.StartsWith("Attention") Then
                Alerte1.AlerteAfficherMessage(1170, strIban.Substring(4, 5), "", "")
            End If
        End If

        'Tester si le code BIC est correcte (s'il est saisie)
        If Not General.GeneralControlerBIC(txtCodeBic.Text) Then
            txtCodeBic.Focus()
            Return 5603
        End If

        'mail

        If Not General.GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        '/////////////////////////////////////// 13/02/2023
        'Rajout ULTIMATE DEBTOR
        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            If cbosCodeUltimateDebtorDEST.Text <> "" Then
                If cbosCodeUltimateDebtorDEST.Text <> "- Sélectionnez un Destinataire final -" _
                    AndAlso cbosCodeUltimateDebtorDEST.Text <> Nothing Then
                    If txtUltimateDebtorAdresse1.Text = "" AndAlso txtUltimateDebtorAdresse2.Text = "" AndAlso CStr(cboUltimateDebtorCodePays.SelectedValue) = "" Then


                    ElseIf cbosCodeUltimateDebtorDEST.Text = "" OrElse
                           cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un Destinataire final -" _
                           OrElse cbosCodeUltimateDebtorDEST.Text = Nothing Then
                        cbosCodeUltimateDebtorDEST.Focus()
                        Return 5354
                    Else
                        If CStr(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                            cboUltimateDebtorCodePays.Focus()
                            Return 5355
                        End If
                        If txtUltimateDebtorIdentification.Text = "" Then
                            txtUltimateDebtorIdentification.Focus()
                            Return 5356
                        End If
                    End If
                End If
            End If
        End If
        '/////////////////////////////////////// 13/02/2023

        'Controler la saisie si l'iban correspond au code bic saisie
        Dim oGestioDesFichiersIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        If CType(oGestioDesFichiersIni.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", True), Boolean) Then
            Dim strIbanCartouche As String =
                txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text _
                     & txtIban7.Text & txtIban8.Text
            Dim strControlerIbanBic = General.GeneralControlerBicIban(strIbanCartouche, txtCodeBic.Text, True)
            If strControlerIbanBic IsNot Nothing Then
                Alerte1.AlerteAfficherMessage(0, strControlerIbanBic, "", "")
                Return -1
            End If
        End If

        Return 0
    End Function
    ''' <summary>
    ''' Clearing the combo first releases this user's elements through ConnexionLiberrerElements and
    ''' resets intIdDEST to -1. Combo events are off while the selection is cleared and are switched
    ''' back on so later user choices still run their handlers.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        If blnViderCombo Then
            TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdDEST = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDEST.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDEST.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeDEST.ResetText()
        End If

        blnIsModif = False
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtMail.Text = ""
        txtNumTelephone.Text = ""
        cboVille.EditValue = Nothing
        txtCodePostal.Text = ""
        cboCodePays.SelectedIndex = -1
        txtIdentification.Text = ""
        txtSiren.Text = ""
        ' Clears the account and its bank data and refills both grids. Then the account list is
        ' detached with events off, so no handler runs against an empty source.
        ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        ' The ultimate debtor fields and strUltimateRs are cleared only when that section is
        ' active, matching the condition used when saving and validating.
        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            cbosCodeUltimateDebtorDEST.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            strUltimateRs = ""
        End If

        'bouton SupprimerDest (pas de DEST supprimables)
        btnSupprimerDEST.Enabled = False

        'LabelControl    Comptes
        lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")

        'Form.text "Nouveau"
        Me.Text = TurboDLL.General.Traduire("Nouveau Destinataire")
    End Sub
    ''' <summary>
    ''' Resets intIdCompte to -1. Clearing the combo also disables the group and mandate association
    ''' buttons, while keeping the selection enables them. The mandate and group grids are refilled
    ''' on every call, whatever the flags.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)

        intIdCompte = -1

        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
            btnAssocierGroupe.Enabled = False
            btnAssocierMandat.Enabled = False
        Else
            btnAssocierGroupe.Enabled = True
            btnAssocierMandat.Enabled = True
        End If

        If blnViderBanque Then
            ViderChampsBanque()
        End If

        PreremplirDataGridMandat()
        PreremplirDataGridGroupe()

        btnSupprimerCompte.Enabled = False

    End Sub
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)

        ' The bank element is unlocked with the current intIdBanque before the id is reset to -1,
        ' so this order must be kept.
        TurboDLL.BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SDD, TurboDLL.General.gintIdUtilisateur)
        intIdBanque = -1
        ' When blnViderCombo is False, the flag is still switched off on the next line and the BIC
        ' box is reset anyway, so the parameter changes almost nothing.
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            txtCodeBic.ResetText()
        End If
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtCodeBic.ResetText()
        ' After the reset, the BIC box is reconfigured for "SDD", the IBAN/BBAN panel is formatted
        ' and emptied with no country, and the BIC/IBAN check is run again on the now-empty values
        ' to refresh lblIban1 and ErrorProvider1.
        General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)

        cboCodePaysBanque.Enabled = True
        General.GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        General.GeneralViderChampsIbanBban(pnlIbanBban, "")
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
        txtIban1.ResetText()

        ' Leaves blnMajBanque set to True after every bank clear.
        blnMajBanque = True

    End Sub

#End Region

End Class
