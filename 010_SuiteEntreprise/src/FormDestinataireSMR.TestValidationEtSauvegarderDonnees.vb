' Holds the recipient form's logic for collecting, validating, saving and clearing what the user
' typed. RecupererIban and RecupererQXBAN assemble account numbers from split text boxes.
' SauvegarderDonnees copies them with the other controls into the shared donnees array, and
' TestMajDomiciliation writes a changed agency name to the DOMICILIATION_DESTINATAIRE table and to
' the in-memory tables. The validation functions return 0 when input is valid; otherwise they
' focus the offending control and return a numeric code. Around programmatic combo changes,
' blnActiverEventCboSelectChanged is cleared and then restored. Afficher resizes the form from the
' current layout state before showing it.
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Native
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Reflection
Imports SuiteEntreprise.alerte
Imports TurboDLL.GestionDesFichiersIni

Partial Public Class FormDestinataireSMR
	Inherits DevExpress.XtraEditors.XtraForm

#Region "Evènement"

#End Region

#Region "Fonctions"

	''' <summary>
	''' Builds the raw IBAN by padding the first box with spaces up to its MaxLength before
	''' appending the nine other boxes, so later boxes stay at fixed positions even when the first
	''' is short. Callers trim the result, so an all-empty entry becomes "".
	''' </summary>
	Private Function RecupererIban() As String

		Return txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text

	End Function


	''' <summary>
	''' Sauvegarde les données d'un destinataire dans un tableau 
	''' </summary>
	''' <param name="blnBanque">Permet de ne sauvegarder que les données relatives au compte</param>
	Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False, Optional ByVal blnUltDbt As Boolean = False)
		' Both account numbers are trimmed before being stored, so trailing padding from the
		' fixed-width assembly never reaches donnees.
		Dim strIban As String = RecupererIban().Trim
		Dim strQXBAN As String = RecupererQXBAN().Trim

		' An account save implies a bank save: blnBanque is forced on, so the bank block below
		' also runs, and index 10 ends up holding the QXBAN value written after the bank name.
		If blnCompte Then
			donnees(7) = cbosCompte.Text
			donnees(10) = txtNomBanque.Text
			blnBanque = True
		End If

		' The bank-only path rewrites just indexes 8, 9, 10 and 12 and leaves before the array is
		' rebuilt, so the identity fields already in donnees are kept.
		If blnBanque Then

			donnees(8) = strIban
			donnees(9) = txtNomBanque.Text
			donnees(10) = strQXBAN
			donnees(12) = txtCodeBic.Text
			Exit Sub
		End If
		' The final-debtor fields are captured only when the module flag is 1 and the final-debtor
		' box is shown; otherwise the last five slots are empty strings.
		If General.gintUltimate = 1 And gbxUltimateDebtor.Visible Then
			If blnUltDbt Then

				donnees(12) = cbosCodeUltimateDebtorDest.Text
				donnees(13) = txtUltimateDebtorAdresse1.Text
				donnees(14) = txtUltimateDebtorAdresse2.Text
				donnees(15) = cboUltimateDebtorCodePays.SelectedValue
				donnees(16) = txtUltimateDebtorIdentification.Text
			End If
			' The rebuilt array always has 18 entries in a fixed order: recipient code, company
			' name, two address lines, country, identification, mail, account, IBAN, bank name,
			' QXBAN, bank country, BIC, then five final-debtor values.
			Dim tabInfosDest() As String
			tabInfosDest = {
			  cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text,
			  txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, strQXBAN, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, cbosCodeUltimateDebtorDest.Text, txtUltimateDebtorAdresse1.Text, txtUltimateDebtorAdresse2.Text, cboUltimateDebtorCodePays.SelectedValue, txtUltimateDebtorIdentification.Text
			}
			donnees = tabInfosDest
		Else
			' The same 18-slot layout is kept with blank final-debtor slots, so code reading
			' donnees by index works whether or not the final-debtor box is active.
			Dim tabInfosDest() As String
			tabInfosDest = {
			  cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, txtIdentification.Text,
			  txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, strQXBAN, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, "", "", "", "", ""
			}
			donnees = tabInfosDest

		End If

	End Sub

	''' <summary>
	''' La fonction Afficher est une procedure custom remplace la fonction show sur toutes les fenetre du logiciel pour pouvoir 
	''' comptablisés l'ouvertures des fenetre  
	''' </summary>
	Private Sub Afficher(Optional ByVal intAffichageGroupe As Integer = -1)

		' The default value -1 means no layout change. Only a value that differs from the current
		' state recomputes sizes, and the form is shown either way.
		Dim blnAfficherGbxGroupes As Boolean = False
		If intAffichageGroupe <> -1 AndAlso intEtatAffichageGroupe <> intAffichageGroupe Then
			intEtatAffichageGroupe = intAffichageGroupe
			blnAfficherGbxGroupes = True
		End If

		If blnAfficherGbxGroupes Then
			' Si l'utilisateur a redimensionnée la fenetre
			Dim dblRatio As Double = gbxDest.Size.Height / intHauteurGbxReference


			' The layout case comes from the sum of the group state and the bank state, compared
			' with the group constants. When the module flag is not 1, the final-debtor cases
			' change nothing.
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
					If General.gintUltimate = 1 Then
						btnMontrerUltimate.Visible = True
						btnMasquerUltimate.Visible = False
						gbxUltimateDebtor.Visible = False
						PanelSepardestinataireUltimate.Visible = False
						BoutonTooltip1.Visible = True

					End If

				Case GROUPE_MONTRER_ULTIMATE
					If General.gintUltimate = 1 Then
						btnMontrerUltimate.Visible = False
						btnMasquerUltimate.Visible = True
						gbxUltimateDebtor.Visible = True
						PanelSepardestinataireUltimate.Visible = True

						BoutonTooltip1.Visible = True

					End If

			End Select

			' The form and PanelControl1 heights both start from the scaled base. Each visible
			' section then adds its own height plus the height of its separator panel, so hiding a
			' section shrinks both by the same amount.
			If gbxGroupes.Visible Then
				If gbxUltimateDebtor.Visible Then
					Me.Height = CInt(intHauteurFormLocale * dblRatio)
					Me.Height += gbxGroupes.Height
					Me.Height += gbxUltimateDebtor.Height
					Me.Height += PanelSepardestinataireUltimate.Height
					Me.Height += PanelSeparComptesGroupes.Height
					PanelControl1.Height = CInt(intHauteurPanelControl1 * dblRatio)
					PanelControl1.Height += gbxGroupes.Height
					PanelControl1.Height += gbxUltimateDebtor.Height
					PanelControl1.Height += PanelSepardestinataireUltimate.Height
					PanelControl1.Height += PanelSeparComptesGroupes.Height

				Else
					Me.Height = CInt(intHauteurFormLocale * dblRatio)
					Me.Height += gbxGroupes.Height
					Me.Height += PanelSeparComptesGroupes.Height
					PanelControl1.Height = CInt(intHauteurPanelControl1 * dblRatio)
					PanelControl1.Height += gbxGroupes.Height
					PanelControl1.Height += PanelSeparComptesGroupes.Height
				End If
			Else
				If gbxUltimateDebtor.Visible Then
					Me.Height = CInt(intHauteurFormLocale * dblRatio)
					Me.Height += gbxUltimateDebtor.Height
					Me.Height += PanelSepardestinataireUltimate.Height
					PanelControl1.Height = CInt(intHauteurPanelControl1 * dblRatio)
					PanelControl1.Height += gbxUltimateDebtor.Height
					PanelControl1.Height += PanelSepardestinataireUltimate.Height

				Else
					Me.Height = CInt(intHauteurFormLocale * dblRatio)
					PanelControl1.Height = CInt(intHauteurPanelControl1 * dblRatio)


				End If
			End If
		End If
		General.GeneralAfficherForm(Me)
	End Sub

	''' <summary>
	''' Test si la domiciliation d'un destinataire a été modifiée
	''' </summary>
	''' <returns>True si la domiciliation à été mise à jour sinon False</returns>
	Private Function TestMajDomiciliation() As Boolean
		Try
			' With no account text there is nothing to write, and with no selected domiciliation
			' (-1) there is no row to update; in both cases the function reports success without
			' touching the database.
			If Not IsNothing(cbosCompte) Then
				If Not IsNothing(cbosCompte.Text) AndAlso cbosCompte.Text.ToString <> String.Empty Then
					If intDodCodeSelectionne = -1 Then
						Return True
					Else
						Dim strClause As String = $"DOD_CODE = {intDodCodeSelectionne}"

						Dim strDomiciliationTemp As String = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPAmailRUBIS.BDD(), "DOMICILIATION_DESTINATAIRE", "DOD_AGENCE", strClause, "", Nothing)

						' The comparison ignores case, so a change that only alters capitalisation
						' sends no UPDATE, but the local tables below are still given the new
						' text.
						Dim intComp As Integer = String.Compare(strDomiciliationTemp, cbosCompte.Text, True)
						If intComp <> 0 Then
							' Single quotes in the agency name are doubled so they stay inside the
							' SQL string literal.
							Dim strReqUpdateDomiciliation As String = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_AGENCE = '" & cbosCompte.Text.ToString.Replace("'", "''") & "' WHERE DOD_CODE = " & intDodCodeSelectionne.ToString

							Dim intResult As Integer = TurboDLL.BaseDeDonnees.ExecuterRequete(strReqUpdateDomiciliation, ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, True, -1, Nothing)
							' A result of 0 is taken to mean no row was updated, which is logged
							' and reported as a failure; the local tables are then left unchanged.
							If intResult = 0 Then
								TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de Destinataire SMR ")

								Return False
							End If
						End If
					End If
				Else
					Return True
				End If
			Else
				Return True
			End If

			' The first row of objTableTemp and the matching row of objTabledestinataire are
			' updated in memory so the screen agrees with the database without a reload.
			If Not IsNothing(objTableTemp) AndAlso objTableTemp.Rows.Count > 0 AndAlso objTableTemp.Columns.Contains("DOD_AGENCE") Then
				objTableTemp.Rows(0)("DOD_AGENCE") = cbosCompte.Text
			End If
			If Not IsNothing(objTabledestinataire) Then
				' Combo selection handling is suspended while the bound table changes and switched
				' back on afterwards.
				blnActiverEventCboSelectChanged = False
				Dim Lignes() As DataRow = objTabledestinataire.Select("DOD_CODE = " & intDodCodeSelectionne)
				If Not IsNothing(Lignes) AndAlso Lignes.Length > 0 Then
					Dim Index As Integer = objTabledestinataire.Rows.IndexOf(Lignes(0))
					If Not IsNothing(Index) AndAlso Index <> -1 Then
						objTabledestinataire.Rows(Index)("DOD_AGENCE") = cbosCompte.Text
					End If
				End If
				blnActiverEventCboSelectChanged = True
			End If
			Return True
		Catch ex As Exception
			' Any exception is logged with its stack trace and turned into False, so callers only
			' need to check the return value.
			TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de Destinataire  : " & ex.Message & ex.StackTrace)
			Return False
		End Try
	End Function

	'BUA 366
	''' <summary>
	''' Permet de vérifier si les champs de groupes ont été modifiés
	''' </summary>
	''' <returns>True si modifié sinon False</returns>
	Private Function TestModificationChampsGroupes() As Boolean
		Dim intCalLine As Integer = 0
		Dim intCalCol As Integer = 0
		Dim strDBCol As String = ""
		Dim strDTCol As String = ""
		' A different number of group rows means the groups changed, with no cell comparison
		' needed. With equal counts, rows are compared in position order.
		If objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> DataTableGroupe.Rows.Count Then
			Return True
		End If
		' parcours des lignes du DataTableGroupe
		For Each Ligne As DataRow In DataTableGroupe.Rows
			intCalCol = 0
			Do
				'replacer les données des champs montant
				If objDataTableDesGroupesDuCompteSelectionne.Rows(intCalLine)(intCalCol) Is DBNull.Value Then
					strDBCol = ""
				Else
					Select Case intCalCol
						' Column 1 goes through CDbl before being turned into text, so equal
						' amounts written differently compare equal, for example 10.50 and 10.5
						' both give the same string.
						Case 1
							strDBCol = CStr(CDbl(objDataTableDesGroupesDuCompteSelectionne.Rows(intCalLine)(intCalCol)))
						Case Else
							strDBCol = objDataTableDesGroupesDuCompteSelectionne.Rows(intCalLine)(intCalCol)
					End Select
				End If
				If DataTableGroupe.Rows(intCalLine)(intCalCol) Is DBNull.Value Then
					strDTCol = ""
				Else
					Select Case intCalCol
						Case 1
							strDTCol = CStr(CDbl(DataTableGroupe.Rows(intCalLine)(intCalCol)))
						Case Else
							strDTCol = DataTableGroupe.Rows(intCalLine)(intCalCol)
					End Select

				End If

				If strDBCol <> strDTCol Then
					Return True
				End If
				intCalCol += 1
			Loop While intCalCol <= 5
			intCalLine += 1
		Next
		Return False
	End Function

	Private Function TestSaisieGroupes(ByVal Ligne As DataRow) As Integer
		Dim intResult As Integer = 0

		' The three text fields are trimmed in the row itself, so the cleaned values are what
		' later gets saved, and a value made only of spaces counts as empty.
		Ligne("DEST_REPERE") = Trim(Ligne("DEST_REPERE").ToString)
		Ligne("DEST_REF_ID") = Trim(Ligne("DEST_REF_ID").ToString)
		Ligne("DEST_RI") = Trim(Ligne("DEST_RI").ToString)

		' The marker is checked before the amount, so a row missing both reports 5314. Before
		' returning, the group grid is opened in detail view and the empty cell is selected.
		If Ligne("DEST_REPERE").ToString = "" Then
			Afficher(GROUPE_DETAIL)
			' BUA-445
			Dim intLigneHandle As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
			SelectionnerLigneOuCellule(intLigneHandle, "DEST_REPERE")
			Return 5314

		ElseIf Ligne("DEST_MONTANT").ToString = "" Then
			Afficher(GROUPE_DETAIL)
			' BUA-445
			Dim intLigneHandle As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(Ligne))
			SelectionnerLigneOuCellule(intLigneHandle, "DEST_MONTANT")
			Return 5310
		End If


		Return intResult
	End Function

	Private Function TestValidationChamps() As Integer
		' Checks run in a fixed order and stop at the first failure, so the user sees one problem
		' at a time with the cursor on the matching field.
		If cbosCodeDest.Text = "" Then
			cbosCodeDest.Focus()
			Return 5301

		ElseIf txtRaisonSociale.Text = "" Then
			txtRaisonSociale.Focus()
			Return 5303

		ElseIf cboCodePays.Text = "" Then
			cboCodePays.Focus()
			Return 5318

		ElseIf cbosCompte.Text = "" Then
			cbosCompte.Focus()
			Return 5304

		ElseIf cboCodePaysBanque.Text = "" Then
			cboCodePaysBanque.Focus()
			Return 5320
		End If

		Dim strIban As String = RecupererIban().Trim
		' A trimmed IBAN of just two characters is treated as no IBAN, which skips both the
		' checksum and the length checks below.
		If strIban.Length = 2 Then
			strIban = Nothing
		End If

		If Not TurboDLL.General.IsEmpty(strIban, True) AndAlso strIban.Length > 2 Then
			' The IBAN is accepted only when the helper returns the string "97".
			Dim intResultat As String = TurboDLL.General.GeneralControlerIban(strIban)
			If intResultat <> "97" Then
				txtIban2.Focus()

				Return 5602
			End If

		End If

		Dim strQXBAN As String = RecupererQXBAN().Trim
		' The QXBAN goes through the same helper but fails with its own code and focuses the key
		' box instead of the IBAN boxes.
		If Not TurboDLL.General.IsEmpty(strQXBAN, True) AndAlso strQXBAN.Length > 2 Then
			Dim intResultat As String = TurboDLL.General.GeneralControlerIban(strQXBAN)
			If intResultat <> "97" Then
				txtQXBANCle.Focus()

				Return 56021
			End If
		End If

		If Not TurboDLL.General.IsEmpty(strIban, True) Then
			' The bank-country combo index is used directly as a row index into
			' objTableCodesPaysBanque, so the combo items must follow the table's row order.
			Dim lRow As DataRow = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)

			' The IBAN fails when the country's expected length is missing, or when it differs
			' from the trimmed length. For example, an expected length of 27 with a 25-character
			' entry returns 5306.
			If (Not lRow("FOR_LONGUEUR") Is DBNull.Value AndAlso (strIban.Length <> DirectCast(lRow("FOR_LONGUEUR"), Integer))) OrElse
				lRow("FOR_LONGUEUR") Is DBNull.Value Then
				txtIban2.Focus()
				Return 5306
			End If
		End If

		If Not General.GeneralControlerEMail(txtMail.Text) Then
			txtMail.Focus()
			Return 5612
		End If
		If General.gintUltimate = 1 And gbxUltimateDebtor.Visible Then

			' The final debtor fields are checked when a real final debtor is chosen, not the
			' placeholder text, or when an address or country is filled in.
			If (cbosCodeUltimateDebtorDest.Text <> "" _
			   AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" _
			   AndAlso cbosCodeUltimateDebtorDest.Text <> Nothing) _
			   OrElse txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" _
			   OrElse Not String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then

				' Further checks run only when an address or the country is filled; choosing a
				' final-debtor code on its own passes without them.
				If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Not String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then

					' The placeholder text counts as no selection, so an address without a real
					' final debtor returns 5354.
					If cbosCodeUltimateDebtorDest.Text <> "" _
					 AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" _
					 AndAlso cbosCodeUltimateDebtorDest.Text <> Nothing Then

						If String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then
							cboUltimateDebtorCodePays.Focus()
							Return 5355

						ElseIf txtUltimateDebtorIdentification.Text = "" Then
							txtUltimateDebtorIdentification.Focus()
							Return 5356
						End If
					Else

						cbosCodeUltimateDebtorDest.Focus()
						Return 5354

					End If
				End If
			End If
		End If

		'BUA-434 : si le paramètre EmpecherSaisieBicIncoherent du fichier Bpeuro.ini est à 1, entrave la saisie des BIC dans le module destinataire en cas d'incohérence entre le BIC et l'iban
		' recup du dossier de l'appli 
		Dim fichierIni As New GestionFichierIni(My.Application.Info.DirectoryPath + "\bpeuro.ini")
		Dim strErreurBic As String
		' The setting defaults to True when the key is missing, so the BIC/IBAN consistency check
		' runs unless the ini file turns it off.
		If CBool(fichierIni.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", CStr(True))) Then
			' Unlike RecupererIban, this IBAN is joined without padding or trimming before it is
			' passed to the BIC check.
			Dim strIbanComplet As String = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
			strErreurBic = General.GeneralControlerBicIban(strIbanComplet, txtCodeBic.Text, True)
			' A non-Nothing result is the message to display. It is shown here, and -1 is returned
			' instead of a message code because the alert has already been raised.
			If strErreurBic IsNot Nothing Then
				Alerte1.AlerteAfficherMessage(0, strErreurBic, "", "")
				Return -1
			End If
		End If

		Return 0
	End Function

	''' <summary>
	''' Vide les champs de la fenetre de destinataire
	''' </summary>
	''' <param name="blnViderCombo">Specifie si le combobox doit être vide</param>
	Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

		' A full clear also releases the connection elements held for the current user, forgets
		' the loaded recipient (intIdDest = -1) and clears the recipient selection with combo
		' handling suspended.
		If blnViderCombo Then
			TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True) '2023/03/03 RECUPERER LA Connexion Liberée si l'utilisation vide les champs (Fermeture par le bourreau)
			intIdDest = -1
			blnActiverEventCboSelectChanged = False
			cbosCodeDest.SelectedIndex = -1
			blnActiverEventCboSelectChanged = False
			cbosCodeDest.SelectedIndex = -1

			txtQXBANBIC.Text = ""
			txtQXBANCle.Text = ""
			txtQXBANIdentifiantInterneBIC.Text = ""
			txtCodeBic.Text = ""
			blnActiverEventCboSelectChanged = True
			cbosCodeDest.ResetText()
		End If

		txtRaisonSociale.Text = ""
		txtAdresse1.Text = ""
		txtAdresse2.Text = ""
		txtMail.Text = ""
		cboCodePays.SelectedIndex = -1
		cboCodePays.SelectedIndex = -1
		cboCodePays.ResetText()

		txtIdentification.Text = ""
		blnIsModif = False

		' The account fields are cleared and the account combo is unbound with selection handling
		' suspended, so no account of the previous recipient stays selectable.
		ViderChampsCompte(True, True)
		blnActiverEventCboSelectChanged = False
		cbosCompte.DataSource = Nothing
		blnActiverEventCboSelectChanged = True

		' The final-debtor fields are cleared only when the module is active and its box is
		' visible, the same condition SauvegarderDonnees and TestValidationChamps use.
		If General.gintUltimate = 1 And gbxUltimateDebtor.Visible Then
			cbosCodeUltimateDebtorDest.ResetText()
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
		' The delete button is disabled and the captions are reset to the new-recipient wording,
		' because after clearing no existing recipient is loaded.
		btnSupprimerDest.Enabled = False
		lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
		Me.Text = TurboDLL.General.Traduire("Nouveau Destinataire")
	End Sub

#End Region

End Class
