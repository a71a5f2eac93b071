' Edits how a company is linked to an external rating account and its risk-management settings,
' and handles the dialog's keyboard, help, load and closing events. On load, the combo and fields
' are filled while selection handling is switched off. On closing, the DialogResult picks the
' path. Abort unlinks the company after confirmation and clears its risk and forcing rows. OK
' validates, saves and reloads the account list. Yes only reloads. Two flags,
' blnActiverEventCboSelectChanged and blnActiverEventCboLeave, are shared by the key, load and
' combo handlers to decide when selection or leaving the combo may clear or fill the fields. The
' four percentage sliders keep the fourth inside bounds set by the first three.
Imports TurboDLL
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports ClassImpression

Partial Public Class FormAjoutModifAccesCoface
	Inherits DevExpress.XtraEditors.XtraForm

	' Modifie l'accès à Coface
	Private Sub ModifierSociete()
		' Works in a fixed order: forcing rows first (portfolio database), then the account id,
		' then a delete-and-reinsert of the risk row. After it, RISQUE holds one row per company
		' built from the current controls, or none when risk management is unchecked.
		Dim strSql As String
		Dim dtbData As DataTable
		Dim strListeRequete() As String

		' Supprimer tous les paramètres de forcage sur les effets de la société
		' si on désactive la gestion du risque
		If Not chkActiverGestionRisque.Checked Then
			' DISTINCTROW returns each effect number once even when it has several forcing rows,
			' so one DELETE per effect is enough.
			strSql = "SELECT DISTINCTROW EFFET.EFF_NUM FROM EFFET INNER JOIN CONTEXTE_FORCAGE ON " & _
				"EFFET.EFF_NUM = CONTEXTE_FORCAGE.EFF_NUM WHERE EFFET.SOC_CODE = " & intIdSociete & ";"
			dtbData = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

			If Not dtbData Is Nothing Then
				' Each effect number becomes its own DELETE statement, and all of them run in one
				' ExecuterTransaction call on the portfolio module's database rather than the
				' company module's.
				ReDim strListeRequete(dtbData.Rows().Count - 1)
				For i As Integer = 0 To dtbData.Rows().Count - 1
					strListeRequete(i) = "DELETE * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & dtbData.Rows(i).Item(0).ToString & ";"
				Next

				BaseDeDonnees.ExecuterTransaction(strListeRequete, AccesModules.ListeModule.ModulePortefeuille.BDD())
			End If
		End If

		' Ajouter l'id Coface
		strSql = "UPDATE SOCIETE SET ID_COFACE='" & intIdCoface.ToString() & "' WHERE SOC_CODE=" & intIdSociete & ";"
		' The account id is quoted as text in this UPDATE while intIdSociete is inserted bare as a
		' number.
		BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)


		' Supprimer les informations de risque
		strSql = "DELETE * FROM RISQUE WHERE SOC_CODE = " & intIdSociete & ";"
		' The delete is unconditional, so unchecking risk management leaves the company with no
		' RISQUE row; a new row is inserted below only when the box is checked.
		BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)

		' Ajout des paramètres de risque
		If chkActiverGestionRisque.Checked Then
			' Values follow the column order: sliders 1 to 4 fill the four percentage columns,
			' check boxes 1 to 4 the amount-entry flags, and the four amount boxes the amounts.
			' Booleans are concatenated through their string form, so the SQL text carries True or
			' False. RIS_ACTIVE is always True here because this branch runs only when the box is
			' checked.
			strSql = "INSERT INTO RISQUE (SOC_CODE, RIS_ACTIVE, RIS_POURC_1, RIS_POURC_2, " & _
				"RIS_POURC_3, RIS_POURC_FORT, RIS_SAISIE_MONTANT_1, RIS_SAISIE_MONTANT_2, " & _
				"RIS_SAISIE_MONTANT_3, RIS_SAISIE_MONTANT_FORT, RIS_MONTANT_1, RIS_MONTANT_2, " & _
				"RIS_MONTANT_3, RIS_MONTANT_FORT, RIS_COTE_MINI, RIS_FILTRER_NON_SCORE) VALUES (" & intIdSociete & _
					", " & chkActiverGestionRisque.Checked & _
					", " & TrackBar1.Value & _
					", " & TrackBar2.Value & _
					", " & TrackBar3.Value & _
					", " & TrackBar4.Value & _
					", " & CheckBox1.Checked & _
					", " & CheckBox2.Checked & _
					", " & CheckBox3.Checked & _
					", " & CheckBox4.Checked & _
					", " & TextboxMontant1.getMontant() & _
					", " & TextboxMontant2.getMontant() & _
					", " & TextboxMontant3.getMontant() & _
					", " & TextboxMontant4.getMontant() & _
					", "

			' Cote mini
			If General.gintIndicePondereCoface = 1 Then
				' The raw value of slider 5 is stored as the minimum rating only when
				' gintIndicePondereCoface equals 1; otherwise the column gets NULL. Example:
				' slider 5 at 450 stores 450, which the form displays as 4.5.
				strSql = strSql & TrackBar5.Value & ", "
			Else
				strSql = strSql & "NULL, "
			End If

			' filtrer le non score
			strSql = strSql & chkNonScore.Checked & ");"

			' chkNonScore closes the VALUES list. Sixteen columns match sixteen values, so adding
			' a column means adding a value at the same position.
			BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)
		End If
	End Sub

	' Modifie les données sur le compte Coface
	Private Sub ModifierCompteCoface()
		' Writes the same encrypted password into both MDP and ELLI_MDP. It also writes the
		' contract number with single quotes doubled for the SQL literal, and a fixed client
		' string, on the row matching the form's account id.
		Dim strSql As String

		strSql = "UPDATE COMPTE_COFACE SET MDP='" & TurboDLL.General.Crypter(txtMDPCoface.Text) & _
			"', ELLI_MDP='" & TurboDLL.General.Crypter(txtMDPCoface.Text) & _
			"', ELLI_NumContrat='" & txtNumContrat.Text.Replace("'", "''") & _
			"', ELLI_NumClient='DORVOTOR' WHERE ID_COFACE =" & intIdCoface & ";"
		BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)
	End Sub

	''' <summary>
	''' Largest of the first three percentages; slider 4 may not go below it. Example: 10, 25, 15
	''' gives 25.
	''' </summary>
	Private Function getMaxPourcentages() As Integer
		getMaxPourcentages = Math.Max(Math.Max(TrackBar1.Value, TrackBar2.Value), TrackBar3.Value)
	End Function

	''' <summary>
	''' Sum of the first three percentages; slider 4 is capped to it only when the sum is at most
	''' 100. Example: 10 + 25 + 15 gives 50.
	''' </summary>
	Private Function getSommePourcentages() As Integer
		getSommePourcentages = TrackBar1.Value + TrackBar2.Value + TrackBar3.Value
	End Function

	Private Sub FormAjoutModifAccesCoface_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' Keys.Enter and Keys.Return share the same value, so either test catches the key, which
		' is turned into a simulated Tab to move to the next control.
		If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
			SendKeys.Send("{TAB}")
		End If

		' Any other key pressed while the active control's direct base class is named ComboBox
		' arms the leave flag, so cbosLogin_leave will rework the fields when focus moves away.
		If Not e.KeyCode = Keys.Enter AndAlso Not e.KeyCode = Keys.Return Then
			'Activer un boolean utile pour la gestion du leave des comboBox
			If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
				blnActiverEventCboLeave = True
			End If
		End If
	End Sub

	Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		' Character code 3 is the Ctrl+C control character. KeyDown has just armed the leave flag
		' for that keystroke, so it is disarmed here and copying text does not count as typing.
		If Asc(e.KeyChar) = 3 AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
			'Gestion de la copie mais plus d'activation du leave d'une comboBox  
			blnActiverEventCboLeave = False
		End If
	End Sub

	Private Sub FormAjoutModifAccesCoface_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
		' Sets help parameters for the start-page module with a configuration anchor, then passes
		' the same event arguments to the main form's help handler.
		Aide.AideMajParametres(AccesModules.ListeModule.ModulePageDemarrage.ValeurModule(), "#Configuration", "TURBO@RATING")
		General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
	End Sub

	Private Sub FormAjoutModifAccesCoface_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Selection handling is off while the combo and fields are filled, so selections made by
		' code do not clear or refill fields. It is re-enabled only at the end. The fill order is
		' login combo, company fields, then current outstanding data.
		blnActiverEventCboSelectChanged = False
		'Remplir la liste déroulante avec les comptes COFACE
		RemplirComboLogin()
		RemplirChampsSociete()
		RemplirDonneesEncoursActuel()

		General.GeneralAfficherForm(Me)

		If Not General.gblnDroitsManagerRisque Then
			lblAvertissement.Visible = True
			chkNonScore.Visible = False
			' Without risk-manager rights the warning shows and the box is forced off. If the box
			' was checked, this raises CheckedChanged, which greys out the risk controls. The box
			' then stays disabled.
			chkActiverGestionRisque.Checked = False
			chkActiverGestionRisque.Enabled = False
		Else
			lblAvertissement.Visible = False
		End If

		blnActiverEventCboSelectChanged = True
		' Focus changes during loading must not count as typing, so the leave flag is reset after
		' filling.
		blnActiverEventCboLeave = False
		General.GeneralAfficherForm(Me)
	End Sub

	Private Sub FormAjoutModifAccesCoface_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' The DialogResult set before closing selects the branch; setting e.Cancel to True keeps
		' the dialog open.
		If Me.DialogResult = Windows.Forms.DialogResult.Abort Then
			Dim idx As Integer = 0
			' Alert 6434 asks for confirmation; any answer other than Yes cancels the closing.
			Dim rep As MsgBoxResult = Alerte1.AlerteAfficherMessage(6434, "", "", "")

			If rep = MsgBoxResult.Yes Then
				Dim dtbData As DataTable, dtbEffet As DataTable
				Dim strSql As String, strRequete As String
				Dim strListeRequete() As String, txrRequeteCFORCE As String

				' Lists each client of the company once with its SIREN. For each client, an
				' operation of type 2 is queued with the login, password and contract currently
				' entered and the fixed client string.
				strRequete = "SELECT DISTINCTROW CLIENT.ID_CLIENT, CLIENT.CLI_SIREN FROM CLIENT INNER " & _
					"JOIN SOCIETE_CLIENT ON CLIENT.ID_CLIENT = SOCIETE_CLIENT.ID_CLIENT WHERE " & _
					"SOCIETE_CLIENT.SOC_CODE = " & intIdSociete & ";"

				dtbData = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

				If Not dtbData Is Nothing Then
					If dtbData.Rows().Count > 0 Then
						ReDim strListeRequete(dtbData.Rows().Count - 1)

						For idx = 0 To dtbData.Rows().Count - 1
							ModuleEllisphere.EllisphereAjoutOperationListe(2, CStr(dtbData.Rows(idx).Item("CLI_SIREN")), intIdSociete, cbosLogin.Text, txtMDPCoface.Text, txtNumContrat.Text, "DORVOTOR")
						Next

						BaseDeDonnees.ExecuterTransaction(strListeRequete, AccesModules.ListeModule.ModulePortefeuille.BDD())
					End If
				End If

				' Retirer l'id Coface de la société dans la table SOCIETE
				strSql = "UPDATE SOCIETE SET ID_COFACE = NULL WHERE SOC_CODE = " & intIdSociete & ";"
				BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)

				' Supprimer les informations de risque
				strSql = "DELETE * FROM RISQUE WHERE SOC_CODE = " & intIdSociete & ";"
				BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)

				'Supprimer les effets en CFORCE des Utilisateurs dont on retire le compte
				txrRequeteCFORCE = "SELECT CONTEXTE_FORCAGE.EFF_NUM FROM CONTEXTE_FORCAGE LEFT JOIN " & _
				"EFFET ON CONTEXTE_FORCAGE.EFF_NUM = EFFET.EFF_NUM WHERE EFFET.SOC_CODE = " & intIdSociete & ";"

				dtbEffet = BaseDeDonnees.RecupererDonneesBase(txrRequeteCFORCE, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

				If Not dtbEffet Is Nothing Then
					ReDim strListeRequete(dtbEffet.Rows.Count - 1)

					For idx = 0 To dtbEffet.Rows.Count - 1
						strListeRequete(idx) = "DELETE * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & _
											dtbEffet.Rows(idx).Item(0).ToString & ";"
					Next

					BaseDeDonnees.ExecuterTransaction(strListeRequete, AccesModules.ListeModule.ModulePortefeuille.BDD())
				End If

				Me.DialogResult = Windows.Forms.DialogResult.OK
				Me.Close()
			Else
				e.Cancel = True
			End If
		ElseIf Me.DialogResult = Windows.Forms.DialogResult.OK Then
			' Failed validation or a failed Enregistrer keeps the dialog open. On success, a
			' completed migration sets the global flag, and that flag then picks which account
			' list is reloaded.
			If Not TestValidationChamps() Then
				e.Cancel = True
			Else
				' Ajout du compte à Coface
				If Enregistrer() Then
					If ModuleEllisphere.EllisphereMigrationEffectuee() Then General.gblnEllisphereFonctionnel = True

					' Recharger la liste des comptes
					If General.gblnEllisphereFonctionnel Then
						ModuleEllisphere.EllisphereRecupererListeComptesEllisphere()
					Else
						CofaceRating1.CofaceRatingRecupererListeComptesCoface()
					End If
				Else
					e.Cancel = True
				End If
			End If
		ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
		ElseIf Me.DialogResult = Windows.Forms.DialogResult.Yes Then
			' Recharger la liste des comptes
			If General.gblnEllisphereFonctionnel Then
				' Yes closes without saving but still reloads the account list from the source the
				' global flag selects.
				ModuleEllisphere.EllisphereRecupererListeComptesEllisphere()
			Else
				CofaceRating1.CofaceRatingRecupererListeComptesCoface()
			End If
		End If
	End Sub

	Private Sub btnNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
		' Clears every account field, login included, and puts the caret in the combo so a new
		' login can be typed.
		ViderChampsCoface(True)
		cbosLogin.Focus()
	End Sub

	Private Sub btnTesterCI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTesterCI.Click
		' Tests a connection with the values currently entered; nothing is saved.
		ModuleEllisphere.EllisphereTestConnexion(cbosLogin.Text, txtMDPCoface.Text, txtNumContrat.Text, "DORVOTOR")
	End Sub

	Private Sub cbosLogin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosLogin.SelectedIndexChanged
		'Selon l'indexe de l'objet vider
		If blnActiverEventCboSelectChanged Then
			' Runs only after loading has re-enabled selection handling. And binds tighter than
			' Or, so the test reads (at least two items And last item selected) Or nothing
			' selected. Example: with 3 items, index 2 clears the fields and index 1 fills them
			' from that account. The leave flag is disarmed so the next Leave does not undo the
			' fill.
			blnActiverEventCboLeave = False
			' Lorsque l'utilisateur choisit "Nouveau compte", on efface les champs
			If cbosLogin.Items().Count >= 2 And cbosLogin.SelectedIndex = cbosLogin.Items.Count - 1 Or cbosLogin.SelectedIndex = -1 Then
				ViderChampsCoface(True)
			Else ' Préremplir avec les champs de ce compte
				blnActiverEventCboLeave = False
				RemplirChampsCoface(cbosLogin.SelectedIndex, Nothing)
			End If

			' When the combo has focus, the caret moves to the end of the text.
			If cbosLogin.Focused Then cbosLogin.SelectionStart = cbosLogin.Text.Length
		End If
	End Sub

	Private Sub cbosLogin_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosLogin.Leave
		' Acts only when a keystroke armed the flag. Empty text clears everything with True;
		' otherwise the fields are cleared with False. Both flags are reset afterwards, which also
		' re-enables selection handling.
		If blnActiverEventCboLeave Then
			blnActiverEventCboLeave = False
			If cbosLogin.Text = "" Then
				ViderChampsCoface(True)
			Else
				ViderChampsCoface(False)
			End If
		End If
		blnActiverEventCboLeave = False
		blnActiverEventCboSelectChanged = True
	End Sub

	Private Sub chkActiverGestionRisque_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkActiverGestionRisque.CheckedChanged
		Dim response As DialogResult
		Dim frmMessage As FormMessageCoface
		Dim strMsg As String

		' Activation
		If blnActiverEventChanged AndAlso chkActiverGestionRisque.Checked Then
			strMsg = "Le panneau de ""gestion du risque"" vous permet de fixer certaines limites pour la " & _
				"gestion quotidienne de votre encours d'effets de commerce." & vbCrLf & "Cette fonctionnalité " & _
				"n'est pas un service Coface, elle n'engage cette dernière en aucune manière. L'utilisation de " & _
				"""l'indice pondéré"" de l'encours est une notion propre à " & TurboDLL.General.gstrNomProduit & _
				", ce n'est pas un outil de probabilité de défaillance. L'usage du panneau ""gestion du risque"" " & _
				"est optionnel, vous pouvez accepter de l'utiliser sous votre propre responsabilité ou le refuser."

			frmMessage = New FormMessageCoface(strMsg, "Activer la ""gestion du risque""")
			response = frmMessage.ShowDialog()
			frmMessage.Dispose()

			' On ferme le panneau
			If response = DialogResult.Cancel Then
				chkActiverGestionRisque.Checked = False
				Return
			End If
		End If

		If chkActiverGestionRisque.Checked Then
			Panel3.Enabled = True
			' Sliders 1 and 4 share the same colour. Each label pair below copies its slider's
			' back colour as its text colour.
			TrackBar1.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")
			TrackBar2.BackColor = System.Drawing.ColorTranslator.FromHtml("#FF553E")
			TrackBar3.BackColor = System.Drawing.ColorTranslator.FromHtml("#FF9271")
			TrackBar4.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")

			Label8.ForeColor = TrackBar1.BackColor
			Label14.ForeColor = TrackBar1.BackColor
			Label9.ForeColor = TrackBar2.BackColor
			Label15.ForeColor = TrackBar2.BackColor
			Label10.ForeColor = TrackBar3.BackColor
			Label16.ForeColor = TrackBar3.BackColor
			Label12.ForeColor = TrackBar4.BackColor
			Label17.ForeColor = TrackBar4.BackColor

			Label8.BackColor = Color.White
			Label14.BackColor = Color.White
			Label9.BackColor = Color.White
			Label15.BackColor = Color.White
			Label10.BackColor = Color.White
			Label16.BackColor = Color.White
			Label12.BackColor = Color.White
			Label17.BackColor = Color.White

			Label8.Enabled = True
			Label14.Enabled = True
			Label9.Enabled = True
			Label15.Enabled = True
			Label10.Enabled = True
			Label16.Enabled = True
			Label12.Enabled = True
			Label17.Enabled = True

			Label27.Enabled = True
			Label28.Enabled = True
			Label29.Enabled = True
			Label30.Enabled = True
			Label31.Enabled = True
			Label35.Enabled = True
			chkNonScore.Enabled = True

			' The weighted-index panel is enabled only when gintIndicePondereCoface is 1. Label20
			' shows slider 5 divided by 100, formatted to two decimals, then passed back through
			' Double, which drops trailing zeros: 450 shows as 4.5.
			If General.gintIndicePondereCoface = 1 Then
				pnlIndicePondere.Enabled = True
				Label20.BackColor = Color.White

				Label26.Enabled = True
				Label20.Text = CStr(CDbl(TurboDLL.General.FormaterMontant(CStr(TrackBar5.Value / 100), 2)))

				' The slider is coloured by band on its raw value: 0 to 399, 400 to 699, 700 to
				' 1000, with a fallback colour for anything else.
				Select Case TrackBar5.Value
					Case 0 To 399
						TrackBar5.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")

					Case 400 To 699
						TrackBar5.BackColor = System.Drawing.ColorTranslator.FromHtml("#94422A")

					Case 700 To 1000
						TrackBar5.BackColor = System.Drawing.ColorTranslator.FromHtml("#108C4D")

					Case Else
						TrackBar5.BackColor = System.Drawing.ColorTranslator.FromHtml("#000000")
				End Select

				' Label26 holds either "-" or a rating parsed in the current culture. The rating
				' is multiplied by 100 and banded the same way: 5.2 becomes 520, the middle band.
				If Not Label26.Text = "-" Then
					Select Case CInt(CDbl(Label26.Text) * 100)
						Case 0 To 399
							Label26.ForeColor = System.Drawing.ColorTranslator.FromHtml("#D61818")

						Case 400 To 699
							Label26.ForeColor = System.Drawing.ColorTranslator.FromHtml("#94422A")

						Case 700 To 1000
							Label26.ForeColor = System.Drawing.ColorTranslator.FromHtml("#108C4D")

						Case Else
							Label26.ForeColor = System.Drawing.ColorTranslator.FromHtml("#000000")
					End Select

				End If
			Else
				pnlIndicePondere.Enabled = False
				TrackBar5.BackColor = Color.Transparent
				Label20.BackColor = Color.Transparent

				Label26.Enabled = False
				Label26.ForeColor = System.Drawing.ColorTranslator.FromHtml("#000000")
				TrackBar5.BackColor = Color.Transparent
			End If
		Else
			' Unchecking reverses everything. The weighted-index panel is disabled here whatever
			' gintIndicePondereCoface holds.
			Panel3.Enabled = False
			TrackBar1.BackColor = Color.Transparent
			TrackBar2.BackColor = Color.Transparent
			TrackBar3.BackColor = Color.Transparent
			TrackBar4.BackColor = Color.Transparent

			Label8.BackColor = Color.Transparent
			Label14.BackColor = Color.Transparent
			Label9.BackColor = Color.Transparent
			Label15.BackColor = Color.Transparent
			Label10.BackColor = Color.Transparent
			Label16.BackColor = Color.Transparent
			Label12.BackColor = Color.Transparent
			Label17.BackColor = Color.Transparent

			Label8.ForeColor = Nothing
			Label14.ForeColor = Nothing
			Label9.ForeColor = Nothing
			Label15.ForeColor = Nothing
			Label10.ForeColor = Nothing
			Label16.ForeColor = Nothing
			Label12.ForeColor = Nothing
			Label17.ForeColor = Nothing

			Label8.Enabled = False
			Label14.Enabled = False
			Label9.Enabled = False
			Label15.Enabled = False
			Label10.Enabled = False
			Label16.Enabled = False
			Label12.Enabled = False
			Label17.Enabled = False

			Label27.Enabled = False
			Label28.Enabled = False
			Label29.Enabled = False
			Label30.Enabled = False
			Label31.Enabled = False
			Label35.Enabled = False
			chkNonScore.Enabled = False

			pnlIndicePondere.Enabled = False
			TrackBar5.BackColor = Color.Transparent
			Label20.BackColor = Color.Transparent

			Label26.Enabled = False
			Label26.ForeColor = System.Drawing.ColorTranslator.FromHtml("#000000")
			TrackBar5.BackColor = Color.Transparent
		End If
	End Sub

	Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
		' Pulls slider 4 into the range from the maximum to the sum of the first three, lower
		' bound first. The upper bound applies only when the sum is at most 100. Example: values
		' 10, 25, 15 with slider 4 at 80 give 50; with a sum of 120, only the lower bound applies.
		' Assigning TrackBar4.Value raises its own ValueChanged.
		Label8.Text = TrackBar1.Value

		If TrackBar4.Value < getMaxPourcentages() Then
			TrackBar4.Value = getMaxPourcentages()
		End If
		If TrackBar4.Value > getSommePourcentages() AndAlso getSommePourcentages() <= 100 Then
			TrackBar4.Value = getSommePourcentages()
		End If
	End Sub

	Private Sub TrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
		' Same clamp as slider 1, run after slider 2's label is updated.
		Label9.Text = TrackBar2.Value

		If TrackBar4.Value < getMaxPourcentages() Then
			TrackBar4.Value = getMaxPourcentages()
		End If
		If TrackBar4.Value > getSommePourcentages() AndAlso getSommePourcentages() <= 100 Then
			TrackBar4.Value = getSommePourcentages()
		End If
	End Sub

	Private Sub TrackBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
		' Same clamp as slider 1, run after slider 3's label is updated.
		Label10.Text = TrackBar3.Value

		If TrackBar4.Value < getMaxPourcentages() Then
			TrackBar4.Value = getMaxPourcentages()
		End If
		If TrackBar4.Value > getSommePourcentages() AndAlso getSommePourcentages() <= 100 Then
			TrackBar4.Value = getSommePourcentages()
		End If
	End Sub

	Private Sub TrackBar4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged
		' Slider 4 clamps itself too, so dragging cannot leave the range. An assignment here
		' re-enters this handler once with a value that is already in range.
		Label12.Text = TrackBar4.Value

		If TrackBar4.Value < getMaxPourcentages() Then
			TrackBar4.Value = getMaxPourcentages()
		End If
		If TrackBar4.Value > getSommePourcentages() AndAlso getSommePourcentages() <= 100 Then
			TrackBar4.Value = getSommePourcentages()
		End If
	End Sub
End Class
