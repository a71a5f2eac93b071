' Part of the beneficiary form for SEPA credit transfers. It rebuilds the IBAN from its split
' input boxes, copies the form's fields into the shared donnees array, resizes the form when
' optional groups are shown or hidden, and checks input before saving. TestValidationChamps and
' TestSaisieGroupes return message codes, with 0 meaning the input passes, and put focus on the
' faulty control. TestMajDomiciliation writes an edited agency name back to the database and to
' the cached DataTables. TestModificationChampsGroupes compares the groups grid with the copy
' loaded for the selected account. RecupererIban feeds both the save and the validation, and
' TestSaisieGroupes calls Afficher to reveal the groups grid before it selects a cell.
Imports DevExpress.XtraGrid.Views.Card.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports TurboDLL.Dico
Imports DevExpress.XtraCharts
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Divers
Imports TurboDLL.XtraForms


Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedures/Fonctions"
    ''' <summary>
    ''' Joins the ten IBAN boxes into one string. Only the first box is padded with spaces up to its
    ''' MaxLength, so the second box always starts at a fixed position; e.g. with MaxLength 4 and
    ''' text "FR", "FR  " comes before the second box. Callers trim the result, which removes outer
    ''' spaces only.
    ''' </summary>
    Private Function RecupererIban() As String

        Dim strRetour As String

        strRetour = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length()) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
        Return strRetour

    End Function
    ''' <summary>
    ''' Fills donnees, whose slots are: 0 code, 1 company name, 2-3 address, 4 country, 5
    ''' identification, 6 mail, 7 account, 8 IBAN, 9 bank name, the GROUPE_DETAIL slot bank country,
    ''' 11 BIC, and 12-16 final beneficiary. With blnCompte or blnBanque, only the account and bank
    ''' slots are patched in place; otherwise the whole array is rebuilt from the controls.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False, Optional ByVal blnUltCdt As Boolean = False)

        Dim strIban = RecupererIban().Trim()

        If blnCompte = True Then
            donnees(7) = cbosCompte.Text
            donnees(9) = Me.txtNomBanque.Text
            ' Forcing the bank branch means an account change also refreshes the IBAN, bank
            ' country and BIC, and skips the full rebuild below.
            blnBanque = True
        End If

        If blnBanque = True Then
            donnees(8) = strIban
            donnees(9) = Me.txtNomBanque.Text
            donnees(GROUPE_DETAIL) = cboCodePaysBanque.SelectedValue
            donnees(11) = Me.txtCodeBic.Text

        Else
            ' The final beneficiary fields are kept only when the feature is enabled (gintUltimate
            ' = 1) and its group box is shown; otherwise the else branch blanks slots 12-16.
            If gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
                ' These writes go to the current array, and donnees is replaced by a new array at
                ' the end of this branch, so they remain only in the previous array object; the
                ' new array takes slots 12-16 from the same controls.
                If blnUltCdt = True Then
                    donnees(12) = cbosCodeUltimateCreditorBenef.Text
                    donnees(13) = txtUltimateCreditorAdresse1.Text
                    donnees(14) = txtUltimateCreditorAdresse2.Text
                    donnees(15) = cboUltimateCreditorCodePays.SelectedValue
                    donnees(16) = txtUltimateCreditorIdentification.Text
                End If
                ' Dim (16) gives 17 elements, indices 0 to 16, matching the slots listed above.
                Dim donneesTemp(16) As String
                donneesTemp(0) = cbosCodeBenef.Text
                donneesTemp(1) = Me.txtRaisonSociale.Text
                donneesTemp(2) = Me.txtAdresse1.Text
                donneesTemp(3) = Me.txtAdresse2.Text
                donneesTemp(4) = Me.cboCodePays.SelectedValue
                donneesTemp(5) = Me.txtIdentification.Text
                donneesTemp(6) = Me.txtMail.Text
                donneesTemp(7) = cbosCompte.Text
                donneesTemp(8) = strIban
                donneesTemp(9) = txtNomBanque.Text
                donneesTemp(GROUPE_DETAIL) = cboCodePaysBanque.SelectedValue
                donneesTemp(11) = txtCodeBic.Text
                donneesTemp(12) = cbosCodeUltimateCreditorBenef.Text
                donneesTemp(13) = Me.txtUltimateCreditorAdresse1.Text
                donneesTemp(14) = Me.txtUltimateCreditorAdresse2.Text
                donneesTemp(15) = Me.cboUltimateCreditorCodePays.SelectedValue
                donneesTemp(16) = txtUltimateCreditorIdentification.Text
                donnees = donneesTemp

            Else
                Dim donneesTemp(16) As String
                donneesTemp(0) = cbosCodeBenef.Text
                donneesTemp(1) = Me.txtRaisonSociale.Text
                donneesTemp(2) = Me.txtAdresse1.Text
                donneesTemp(3) = Me.txtAdresse2.Text
                donneesTemp(4) = Me.cboCodePays.SelectedValue
                donneesTemp(5) = Me.txtIdentification.Text
                donneesTemp(6) = Me.txtMail.Text
                donneesTemp(7) = cbosCompte.Text
                donneesTemp(8) = strIban
                donneesTemp(9) = txtNomBanque.Text
                donneesTemp(GROUPE_DETAIL) = cboCodePaysBanque.SelectedValue
                donneesTemp(11) = txtCodeBic.Text
                donneesTemp(12) = ""
                donneesTemp(13) = ""
                donneesTemp(14) = ""
                donneesTemp(15) = ""
                donneesTemp(16) = ""
                donnees = donneesTemp
            End If
        End If

    End Sub
    ''' <summary>
    ''' Switches the display state and resizes the form. Passing -1 (the default) or the current
    ''' state skips the relayout, but GeneralAfficherForm is called in every case.
    ''' </summary>
    Private Sub Afficher(Optional ByVal intAffichageGroupe As Integer = -1)

        'Note : Hauteur Form : 3132 pour avoir la banque et la domicialisation et les deux champs sur la meme ligne
        ' : 3332 Form : pour avoir la banque et la domicialisation et les deux champs pas sur la meme ligne

        Dim blnChangementEtatAffichage As Boolean = False
        Dim DblChangementEchelleHauteur As Double

        If intAffichageGroupe <> -1 Then
            If Me.intEtatAffichageGroupe <> intAffichageGroupe Then
                Me.intEtatAffichageGroupe = intAffichageGroupe
                blnChangementEtatAffichage = True
            End If
        End If

        If blnChangementEtatAffichage Then

            ' On affiche la fiche en mode normal, a moins qu'on ait déjà changé d'état (qu'on soit en affichage plan ou fiche) sans avoir réinitialisé la TableCurrent
            DblChangementEchelleHauteur = Me.gbxBenef.Size.Height / Me.intHauteurGbxReference
            ' The case value is the sum of the group state and the bank state, so each Case
            ' matches a combination of both. Each case toggles one optional block and leaves the
            ' other block's visibility unchanged; the height computation below then reads both.
            Select Case intEtatAffichageGroupe + intEtatAffichageBanque
                Case GROUPE_DEFAUT
                    btnMontrerDetail.Visible = True
                    btnMasquerDetail.Visible = False
                    gbxGroupes.Visible = False
                    BoutonTooltip1.Visible = True
                Case GROUPE_DETAIL
                    btnMontrerDetail.Visible = False
                    btnMasquerDetail.Visible = True
                    gbxGroupes.Visible = True
                    BoutonTooltip1.Visible = True
                Case GROUPE_MASQUER_ULTIMATE
                    ' Without the final beneficiary feature, these two states change nothing on
                    ' screen.
                    If gintUltimate = 1 Then
                        btnMontrerUltimate.Visible = True
                        btnMasquerUltimate.Visible = False
                        gbxUltimateCreditor.Visible = False
                        PanelSeparBeneficiaireUltimate.Visible = False
                        BoutonTooltip1.Visible = True
                    End If
                Case GROUPE_MONTRER_ULTIMATE
                    If gintUltimate = 1 Then
                        btnMontrerUltimate.Visible = False
                        btnMasquerUltimate.Visible = True
                        gbxUltimateCreditor.Visible = True
                        PanelSeparBeneficiaireUltimate.Visible = True
                        BoutonTooltip1.Visible = True
                    End If
            End Select

            ' Heights restart from the scaled base values and then add each visible optional block
            ' and its separator, so repeated calls do not accumulate; e.g. base 500 × 1.2 = 600,
            ' plus groups 150 and separator 5, gives 755. The Double product is rounded when it is
            ' stored in the integer Height.
            If gbxGroupes.Visible Then
                If gbxUltimateCreditor.Visible Then
                    Me.Height = intHauteurFormLocale * DblChangementEchelleHauteur
                    Me.Height = Me.Height + gbxGroupes.Height
                    Me.Height = Me.Height + gbxUltimateCreditor.Height
                    Me.Height = Me.Height + PanelSeparBeneficiaireUltimate.Height
                    Me.Height = Me.Height + PanelSeparComptesGroupes.Height
                    ' PanelControl1 grows by the same blocks as the form, so its contents stay in
                    ' step with it.
                    PanelControl1.Height = intHauteurPanelControl1 * DblChangementEchelleHauteur
                    PanelControl1.Height = PanelControl1.Height + gbxGroupes.Height
                    PanelControl1.Height = PanelControl1.Height + gbxUltimateCreditor.Height
                    PanelControl1.Height = PanelControl1.Height + PanelSeparBeneficiaireUltimate.Height
                    PanelControl1.Height = PanelControl1.Height + PanelSeparComptesGroupes.Height
                Else
                    Me.Height = intHauteurFormLocale * DblChangementEchelleHauteur
                    Me.Height = Me.Height + gbxGroupes.Height
                    Me.Height = Me.Height + PanelSeparComptesGroupes.Height
                    PanelControl1.Height = intHauteurPanelControl1 * DblChangementEchelleHauteur
                    PanelControl1.Height = PanelControl1.Height + gbxGroupes.Height
                    PanelControl1.Height = PanelControl1.Height + PanelSeparComptesGroupes.Height
                End If
            ElseIf gbxUltimateCreditor.Visible Then
                Me.Height = intHauteurFormLocale * DblChangementEchelleHauteur
                Me.Height = Me.Height + gbxUltimateCreditor.Height
                Me.Height = Me.Height + PanelSeparBeneficiaireUltimate.Height
                PanelControl1.Height = intHauteurPanelControl1 * DblChangementEchelleHauteur
                PanelControl1.Height = PanelControl1.Height + gbxUltimateCreditor.Height
                PanelControl1.Height = PanelControl1.Height + PanelSeparBeneficiaireUltimate.Height
            Else
                Me.Height = intHauteurFormLocale * DblChangementEchelleHauteur
                PanelControl1.Height = intHauteurPanelControl1 * DblChangementEchelleHauteur
            End If
        End If

        General.GeneralAfficherForm(Me)

    End Sub
    ''' <summary>
    ''' Returns False only when the database update fails or an exception occurs. When there is no
    ''' account text, or no domiciliation row is selected (intDodCodeSelectionne = -1), it does
    ''' nothing and returns True.
    ''' </summary>
    Private Function TestMajDomiciliation() As Boolean

        'permet de mettre à jour la domicialisation, si elle a été modifiée
        Try
            Dim strDomiciliationInitiale As String
            Dim strCritereWhere As String

            'test uniquement si l'on est en mode modification
            If IsNothing(cbosCompte) = False AndAlso IsNothing(cbosCompte.Text) = False AndAlso cbosCompte.Text.ToString() <> String.Empty Then

                If intDodCodeSelectionne <> -1 Then

                    'on lit la base pour récupérer la dernière valeur de la domicialisation
                    strCritereWhere = String.Format("DOB_CODE = {0}", intDodCodeSelectionne)
                    ' Reads the stored agency for the selected row, so the UPDATE runs only when
                    ' the text really differs.
                    strDomiciliationInitiale = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, "DOMICILIATION_BENEFICIAIRE", "DOB_AGENCE", strCritereWhere, "", Nothing)

                    ' The comparison ignores case, so an edit that changes only letter case is not
                    ' written to the database, though the cached tables below still receive the
                    ' new text.
                    If String.Compare(strDomiciliationInitiale, cbosCompte.Text, True) <> 0 Then

                        Dim strRequeteSql As String
                        ' Single quotes are doubled so that an agency name containing an
                        ' apostrophe stays a valid SQL literal.
                        strRequeteSql = "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_AGENCE = '" + cbosCompte.Text.ToString().Replace("'", "''") + "' WHERE DOB_CODE = " + intDodCodeSelectionne.ToString()

                        'la donnée a été modifiée, on met à jour la base par mesure de sécurité
                        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteSql, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, False, Nothing, True, -1, Nothing) = 0 Then
                            ' A result of 0 from ExecuterRequete is treated as a failure: it is
                            ' logged and reported as False, and the cached tables are left
                            ' untouched.
                            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de bénéficiaire SCT ")
                            Return False
                        End If

                    End If

                    'mise à jour des tables temporaires
                    If IsNothing(objTableTemp) = False AndAlso objTableTemp.Rows.Count > 0 Then

                        ' Only the first row of objTableTemp is updated, and only if it has a
                        ' DOB_AGENCE column.
                        If objTableTemp.Columns.Contains("DOB_AGENCE") Then
                            objTableTemp.Rows(0)("DOB_AGENCE") = cbosCompte.Text
                        End If

                    End If

                    If IsNothing(objTableBeneficiaire) = False Then

                        'on desactive le changement de index du combobox des noms pour ne pas relancer un chargement de la fiche
                        blnActiverEventCboSelectChanged = False

                        ' Select returns the rows matching DOB_CODE; only the first match is
                        ' updated, through its index in Rows.
                        Dim tabRow() As DataRow = objTableBeneficiaire.Select("DOB_CODE = " & intDodCodeSelectionne)

                        If IsNothing(tabRow) = False AndAlso tabRow.Length > 0 Then

                            Dim indexElement As Integer = objTableBeneficiaire.Rows.IndexOf(tabRow(0))
                            If IsNothing(indexElement) = False AndAlso indexElement <> -1 Then
                                objTableBeneficiaire.Rows(indexElement)("DOB_AGENCE") = cbosCompte.Text
                            End If

                        End If

                        'reactivation de l'event index changed du combobox des noms
                        blnActiverEventCboSelectChanged = True

                    End If

                End If

            End If

            Return True

        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de bénéficiaire SCT : " + ex.Message + ex.StackTrace)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Returns True as soon as the groups grid differs from the copy loaded for the selected
    ''' account, and False when both hold the same values. Rows are compared by position, so
    ''' reordering counts as a change, and only the first four columns (0 to 3) are compared.
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean

        Dim intIndexLigne As Integer = 0
        Dim intIndexColonne As Integer = 0
        Dim strValeurBase As String = ""
        Dim strValeurControle As String = ""

        'Si une ligne a été créée ou effacée depuis la derniere sauvegarde : on casse le test
        If objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> DataTableGroupe.Rows.Count Then Return True

        For Each Ligne As DataRow In DataTableGroupe.Rows

            intIndexColonne = 0

            Do
                'en base
                If objDataTableDesGroupesDuCompteSelectionne.Rows(intIndexLigne).Item(intIndexColonne) Is DBNull.Value Then
                    strValeurBase = ""
                Else
                    Select Case intIndexColonne
                        ' Column 1 goes through CDbl before it becomes text, so equal numbers with
                        ' different formatting match: a stored 12.50 and an on-screen 12.5 both
                        ' become "12.5".
                        Case 1
                            strValeurBase = CDbl(objDataTableDesGroupesDuCompteSelectionne.Rows(intIndexLigne).Item(intIndexColonne))
                        Case Else
                            strValeurBase = objDataTableDesGroupesDuCompteSelectionne.Rows(intIndexLigne).Item(intIndexColonne)
                    End Select
                End If
                'à l'écran
                If DataTableGroupe.Rows(intIndexLigne).Item(intIndexColonne) Is DBNull.Value Then
                    strValeurControle = ""
                Else
                    Select Case intIndexColonne
                        Case 1
                            strValeurControle = CDbl(DataTableGroupe.Rows(intIndexLigne).Item(intIndexColonne))
                        Case Else
                            strValeurControle = DataTableGroupe.Rows(intIndexLigne).Item(intIndexColonne)
                    End Select
                End If
                'si la valeur change : test positif
                If strValeurBase <> strValeurControle Then Return True

                intIndexColonne += 1

            Loop While intIndexColonne <= 3

            intIndexLigne += 1

        Next

        Return False

    End Function
    ''' <summary>
    ''' Trims the reference, ID and RI columns in place, so the row is modified even when it is
    ''' valid. Returns 5314 for an empty reference, 5310 for an empty amount, and 0 otherwise. An
    ''' unset amount (DBNull) gives "" from ToString and so also returns 5310.
    ''' </summary>
    Private Function TestSaisieGroupes(ByVal Ligne As DataRow) As Integer

        Dim intRowHandle As Integer = 0

        'On supprime les espaces superflus
        Ligne("BENEF_REPERE") = Trim(Ligne("BENEF_REPERE").ToString)
        Ligne("BENEF_REF_ID") = Trim(Ligne("BENEF_REF_ID").ToString)
        Ligne("BENEF_RI") = Trim(Ligne("BENEF_RI").ToString)

        If Ligne("BENEF_REPERE").ToString = "" Then
            ' The groups grid is shown first so the cell can be selected; the row handle is looked
            ' up from the row's position in DataTableGroupe.
            Afficher(GROUPE_DETAIL)
            intRowHandle = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCellule(intRowHandle, "BENEF_REPERE")
            Return 5314 'Vous devez obligatoirement saisir un repère avant de continuer
        ElseIf Ligne("BENEF_MONTANT").ToString = "" Then
            Afficher(GROUPE_DETAIL)
            intRowHandle = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCellule(intRowHandle, "BENEF_MONTANT")
            Return 5310
        End If

        Return 0

    End Function
    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, which focuses the control
    ''' (except for the address rule) and returns its message code. 0 means everything passed, and
    ''' -1 means a BIC/IBAN mismatch message was already shown.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        Dim objConfigClient As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim objLigneRecup As DataRow

        If cbosCodeBenef.Text = "" Then
            cbosCodeBenef.Focus()
            Return 5301
        End If

        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If

        If cboCodePays.Text = "" Then
            cboCodePays.Focus()
            Return 5318
        End If

        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If

        If txtCodeBic.Text = "" Then
            txtCodeBic.Focus()
            Return 5319
        End If

        If cboCodePaysBanque.Text = "" Then
            cboCodePaysBanque.Focus()
            Return 5320
        End If

        Dim strIban As String

        strIban = RecupererIban().Trim()

        Dim strIbanControle As String
        strIbanControle = TurboDLL.General.GeneralControlerIban(strIban)

        ' Any result other than "97" rejects the IBAN with 5602.
        If strIbanControle <> "97" Then
            txtIban2.Focus()
            Return 5602
        End If
        Dim strIbanControle2 As String
        strIbanControle2 = TurboDLL.General.GeneralControlerValiditeIBAN(strIban)

        ' An empty result passes. A message starting "Le code banque" blocks the save with 89804.
        ' One starting "Attention" only shows warning 1170 with IBAN characters 5 to 9 and then
        ' continues. Any other text is ignored.
        If strIbanControle2 = "" Then


        ElseIf strIbanControle2.ToString.StartsWith("Le code banque") Then
            txtIban2.Focus()
            Return 89804 ' blocage à la sauvegarde
        ElseIf strIbanControle2.ToString.StartsWith("Attention") Then
            Alerte1.AlerteAfficherMessage(1170, strIban.Substring(4, 5), "", "")


        End If

        ' The row is taken at the combo's SelectedIndex, so objTableCodesPaysBanque must list
        ' countries in the same order as the combo items.
        objLigneRecup = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)

        ' The IBAN length must equal FOR_LONGUEUR for that bank country, and a country without a
        ' length is rejected too; e.g. with 27, a 27-character IBAN passes and a 26-character one
        ' returns 5306. The length counts any spaces left inside by RecupererIban.
        If (objLigneRecup("FOR_LONGUEUR") IsNot DBNull.Value AndAlso strIban.Length <> DirectCast(objLigneRecup("FOR_LONGUEUR"), Integer)) OrElse objLigneRecup("FOR_LONGUEUR") Is DBNull.Value Then
            txtIban2.Focus()
            Return 5306
        End If

        'Les adresses sont obligatoires hors de l'Espace économique européen
        If TurboDLL.General.isPaysEEE(strIban.Substring(0, 2).ToString()) = False Then
            If (String.IsNullOrEmpty(txtAdresse1.Text.Trim()) OrElse String.IsNullOrEmpty(txtAdresse2.Text.Trim())) Then
                Return 53071
            End If
        End If

        If GeneralControlerBIC(txtCodeBic.Text) = False Then
            txtCodeBic.Focus()
            Return 5603
        End If

        If General.GeneralControlerEMail(txtMail.Text) = False Then
            txtMail.Focus()
            Return 5612
        End If

        If TurboDLL.General.isIdentifiantInvalide(Me.txtIdentification.Text) Then
            Me.txtIdentification.Focus()
            Return 5619
        End If
        ' The final beneficiary identification is checked even when its group is hidden.
        If TurboDLL.General.isIdentifiantInvalide(Me.txtUltimateCreditorIdentification.Text) Then
            Me.txtUltimateCreditorIdentification.Focus()
            Return 5619
        End If
        If gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            ' These rules apply only once a final beneficiary other than the placeholder is chosen
            ' and at least one of its address or country fields is filled; the country and
            ' identification then become required.
            If cbosCodeUltimateCreditorBenef.Text <> "" AndAlso cbosCodeUltimateCreditorBenef.Text <> "- Sélectionnez un Bénéficiaire final -" AndAlso cbosCodeUltimateCreditorBenef.Text <> Nothing Then
                If Me.txtUltimateCreditorAdresse1.Text <> "" OrElse Me.txtUltimateCreditorAdresse2.Text <> "" OrElse Convert.ToString(cboUltimateCreditorCodePays.SelectedValue) <> "" Then
                    If cbosCodeUltimateCreditorBenef.Text = "" OrElse cbosCodeUltimateCreditorBenef.Text = "- Sélectionnez un Bénéficiaire final -" OrElse cbosCodeUltimateCreditorBenef.Text = Nothing Then
                        cbosCodeUltimateCreditorBenef.Focus()
                        Return 5354
                    End If
                    If Convert.ToString(cboUltimateCreditorCodePays.SelectedValue) = "" Then
                        cboUltimateCreditorCodePays.Focus()
                        Return 5355
                    End If
                    If Me.txtUltimateCreditorIdentification.Text = "" Then
                        Me.txtUltimateCreditorIdentification.Focus()
                        Return 5356
                    End If
                End If
            End If
        End If

        ' This coherence check is switched by the EmpecherSaisieBicIncoherent key in the GENERAL
        ' section of an INI file in the application directory.
        objConfigClient = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
        If CType(objConfigClient.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", True), Boolean) = True Then
            Dim strMessageErreurBIC As String
            Dim strIbanTmp As String
            ' Only the first eight IBAN boxes are joined here, without the padding that
            ' RecupererIban adds after the first box.
            strIbanTmp = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text
            strMessageErreurBIC = General.GeneralControlerBicIban(strIbanTmp, txtCodeBic.Text, True)
            ' Any message other than Nothing means the BIC does not match the IBAN; it is shown as
            ' is, and -1 sets this case apart from the coded errors.
            If strMessageErreurBIC IsNot Nothing Then
                Alerte1.AlerteAfficherMessage(0, strMessageErreurBIC, "", "")
                Return -1
            End If
        End If

        Return 0

    End Function
#End Region

End Class
