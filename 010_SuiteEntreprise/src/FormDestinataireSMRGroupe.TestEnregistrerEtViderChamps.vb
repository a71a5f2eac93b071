' Validates the recipient entry form and decides how a save should proceed, then resets the form
' for the next entry. TestValidationChamps checks the fields in a fixed order and returns a
' message code. TestEnregistrerdestinataire, TestEnregistrerBanque, TestEnregistrerCompte and
' TestEnregistrerGroupes return 1 (save), 2 (insert), 3 (stop), 0 (nothing changed) or 4. They
' share intIdDest, intIdBanque and intIdCompte (-1 meaning new), the objTableTemp lookup table and
' the donnees snapshot, which they compare against current values by position. ViderChamps clears
' the recipient fields and calls ViderChampsCompte, which calls ViderChampsBanque and then reloads
' the selected account's reperes. blnActiverEventCboSelectChanged is set to False around
' programmatic combo changes.
Imports System.Data.SqlClient
Imports ControlUtil
Imports TurboDLL.AccesModules
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports DevExpress.XtraEditors

Partial Public Class FormDestinataireSMRGroupe
	Inherits XtraForm

#Region "Proprietes"

	''' <summary>
	''' Runs a new query on every read and overwrites the shared strRequeteSQL and DTResult fields.
	''' It returns True only when at least one REPERE_DESTINATAIRE row exists for intIdDest, and
	''' False when the fetch returns Nothing.
	''' </summary>
	ReadOnly Property Prop_DestinataireDansTableRepere() As Boolean
		Get
			strRequeteSQL = "SELECT ID_DEST FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & intIdDest
			DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPAmailRUBIS.BDD, True)
			If Not DTResult Is Nothing Then
				If DTResult.Rows.Count > 0 Then Return True
			End If
			Return False
		End Get
    End Property
#End Region

#Region "Fonctions privées"

	''' <summary>
	''' Tester si les données saisies pour l'enregistrement de la banque sont valides ou pas
	''' </summary>
	''' <returns>un entier pour selectionner le contrôle contenant l'erreur
	''' <list type="table">
	''' <listheader><description>résultat</description></listheader>
	''' <item><description>0 retour sans erreur</description></item>
	''' <item><description>code erreur positif retour avec code erreur</description></item>
	''' <item><description>-1 retour avec erreur sans affichage de message</description></item>
	''' </list>
	''' </returns>
	''' <remarks></remarks>
	Private Function TestValidationChamps() As Integer

		' Checks stop at the first failure: that control gets focus and its message code is
		' returned, so one call reports only one error.
		If cbosCodeDest.Text = "" Then cbosCodeDest.Focus() : Return 5301
		If txtRaisonSociale.Text = "" Then txtRaisonSociale.Focus() : Return 5303
		If cboCodePays.Text = "" Then cboCodePays.Focus() : Return 5318
		If cbosCompte.Text = "" Then cbosCompte.Focus() : Return 5304
		If cboCodePaysBanque.Text = "" Then cboCodePaysBanque.Focus() : Return 5320
        Dim retour97 As String

        ' contrôle tailles max selon pays Iban
        Dim strIban As String = RecupererIban().Trim
        ' The IBAN is only checked when more than two characters remain after trimming, so an
        ' empty or two-character value skips both the check-digit test and the length test.
        If TurboDLL.General.IsEmpty(strIban, True) = False AndAlso strIban.Length > 2 Then
            'Controle longueur et valeurs de correspondance iban BBAn
            '-----------------------------------------------------------
            Dim ctrlIBan As String
            ctrlIBan = TurboDLL.General.GeneralControlerIban(strIban)
            ' Any result from GeneralControlerIban other than "97" is treated as invalid and
            ' returns 5602.
            If ctrlIBan <> "97" Then
                txtIban2.Focus()
                Return 5602
            Else

                Dim drPaysBanque As DataRow
                ' The row is taken by combo position, so cboCodePaysBanque must list countries in
                ' the same order as objTableCodesPaysBanque rows.
                drPaysBanque = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)
                ' The check fails when the country has no FOR_LONGUEUR or when the lengths differ.
                ' For example, with FOR_LONGUEUR 27, a 25-character IBAN returns 5306.
                If ((drPaysBanque.Item("FOR_LONGUEUR") IsNot DBNull.Value) AndAlso (strIban.Length <> CInt(drPaysBanque.Item("FOR_LONGUEUR")))) OrElse (drPaysBanque.Item("FOR_LONGUEUR") Is DBNull.Value) Then
                    txtIban2.Focus()
                    Return 5306
                End If
            End If
        End If


        'Controle QXBan correspondance Clé8 
        '-----------------------------------------------------------
        Dim strQXBan As String = RecupererQxban().Trim
        ' QXBAN goes through the same check-digit routine but returns its own code 56021 and
        ' focuses the key field instead of the IBAN boxes.
        If TurboDLL.General.IsEmpty(strQXBan, True) = False AndAlso strQXBan.Length > 2 Then
            'Controle longueur et valeurs de correspondance iban BBAn
            '-----------------------------------------------------------
            retour97 = TurboDLL.General.GeneralControlerIban(strQXBan)
            If retour97 <> "97" Then
                txtQXBANCle.Focus()
                Return 56021
            End If
        End If


        ' The BIC is optional and is only validated when something was typed.
        If TurboDLL.General.IsEmpty(txtCodeBic.Text, True) = False AndAlso GeneralControlerBIC(txtCodeBic.Text) = False Then txtCodeBic.Focus() : Return 5603
        If txtReferenceGroupe.Text = "" Then txtReferenceGroupe.Focus() : Return 5327
        If GeneralControlerEMail(txtMail.Text) = False Then txtMail.Focus() : Return 5612
        If TurboDLL.General.TransformeCStr(txtReferenceGroupe.EditValue, False, True).Trim.Length = 0 Then txtReferenceGroupe.Focus() : Return 5327

        ' The expiry day count is required only when expiration is ticked.
        If chkExpiration.Checked = True AndAlso TurboDLL.General.IsEmpty(txtNombreJoursExpiration.EditValue, True) = True Then txtNombreJoursExpiration.Focus() : Return 5392

        ' The ini file is read from the application folder. The key defaults to True, so the
        ' BIC/IBAN coherence check runs when the key is absent.
        Dim clGIF As New GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")

        If CBool(clGIF.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", CStr(True))) = True Then
            Dim strMessageErreur As String
            Dim strIbanSaisi As String
            ' The IBAN here joins boxes 1 to 8 without trimming, while TestEnregistrerCompte joins
            ' boxes 1 to 9.
            strIbanSaisi = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text _
                            & txtIban7.Text & txtIban8.Text
            strMessageErreur = GeneralControlerBicIban(strIbanSaisi, txtCodeBic.Text, True)
            ' Nothing means coherent. Otherwise the message is shown here and -1 is returned so
            ' the caller displays nothing more.
            If strMessageErreur IsNot Nothing Then
				AlerteAfficherMessage(0, strMessageErreur)
				Return -1
			End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Tester si la banque a enregistrer ou a modifier est présente ou non dans la base
    ''' <list type="table">
    ''' <listheader><description>résultat</description></listheader>
    ''' <item><description>0 pas d'erreur</description></item>
    ''' <item><description>1 on peut enregistrer</description></item>
    ''' <item><description>2 faire insercond</description></item>
    ''' <item><description>3 quitter sans enregistrer</description></item>
    ''' </list>
    ''' </summary>
    ''' <returns>entier</returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerBanque() As Integer

        ' SMRTestPresenceBaseBanque fills objTableTemp. A False result shows 8124 and stops with
        ' 3, and an empty table returns 2 so the bank is inserted.
        If Not SMRTestPresenceBaseBanque(objTableTemp, intIdBanque, txtNomBanque.Text) Then AlerteAfficherMessage(8124) : Return 3
        If objTableTemp.Rows.Count = 0 Then Return 2
        ' For an existing bank, positions 9 to 11 (bank name, bank country, BIC) are compared with
        ' donnees. The first difference locks the bank and returns 1. If none differ, the loop
        ' ends and 0 is returned.
        If Not intIdBanque = -1 Then
            ' Sécurisation de la modification
            Dim strIban As String = RecupererIban().Trim
            Dim strQXBan As String = RecupererQxban().Trim
            Dim i As Integer
            ' Positions must match the layout of donnees. Only this array has a 16th entry, the
            ' QXBAN.
            Dim donneesnouvelles As String() = _
            {Me.cbosCodeDest.Text, Me.txtRaisonSociale.Text, Me.txtAdresse1.Text, Me.txtAdresse2.Text, _
             CStr(Me.cboCodePays.SelectedValue), Me.txtIdentification.Text, Me.txtMail.Text, _
               Me.cbosCompte.Text, strIban, txtNomBanque.Text, _
            CStr(Me.cboCodePaysBanque.SelectedValue), Me.txtCodeBic.Text, Me.txtMontant.getMontant, _
            Me.txtReferenceGroupe.Text, Me.txtMotif1.Text, strQXBan}
            '3/06/2008 Correction du bug de tabitem
            i = 0
            For i = 9 To 11
                If Not donnees(i) = donneesnouvelles(i) Then
                    ' A failed lock shows 8835 and returns 3, so the change is not saved.
                    If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_BANQUE"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SMR, 0, 1) Then
                        AlerteAfficherMessage(8835)
                        Return 3
                    Else
                        Return 1
                    End If

                End If
            Next
        Else
            ' A new entry matched an existing bank: its first row is locked and its ID_BANQUE is
            ' adopted, so the save updates that bank instead of inserting a duplicate.
            If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_BANQUE"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SMR, 0, 1) Then
                AlerteAfficherMessage(8835)
                Return 3
            Else
                intIdBanque = objTableTemp.Rows(0)("ID_BANQUE")
                Return 1
            End If
        End If
        Return 0
    End Function

    Private Function TestEnregistrerdestinataire() As Integer

		' Same pattern as the bank test, with objTableTemp filled by recipient code.
		If SMRTestPresenceBaseDestinataire(objTableTemp, intIdDest, cbosCodeDest.Text) = False Then AlerteAfficherMessage(8124) : Return 3
		If objTableTemp.Rows.Count = 0 Then Return 2

		If intIdDest <> -1 Then
			'Sécurisation de la modification
			Dim i As Integer
			Dim strIban As String = RecupererIban().Trim
			Dim donneesnouvelles As String() = {Me.cbosCodeDest.Text, Me.txtRaisonSociale.Text, Me.txtAdresse1.Text, Me.txtAdresse2.Text, _
			 CStr(Me.cboCodePays.SelectedValue), Me.txtIdentification.Text, Me.txtMail.Text, _
			 Me.cbosCompte.Text, strIban, txtNomBanque.Text, _
			CStr(Me.cboCodePaysBanque.SelectedValue), Me.txtCodeBic.Text, Me.txtMontant.getMontant, _
			Me.txtReferenceGroupe.Text, Me.txtMotif1.Text}
			'3/06/2008 Correction du bug de tabitem
			i = 0
			' Positions 0 to 6 are the recipient's own fields: code, name, two address lines,
			' country, identification and mail.
			For i = 0 To 6
				If Not donnees(i) = donneesnouvelles(i) Then
					' A refused confirmation stops with 3. Otherwise the first changed field
					' returns 1.
					If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then Return 3
					Return 1

				End If
			Next
		Else
			'  10 oct 7; rajout test lié à la création d'un destinataire existant deja avec autre soc_code
			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			Dim strFiltres As String = "SOC_CODE = " & gintSocieteSelectionne & ""
			Dim strTri As String = "SOC_CODE ASC"
			Dim drLignes() As DataRow
			' Keeps only rows of the currently selected company, to tell a duplicate in this
			' company from one that exists only elsewhere.
			drLignes = objTableTemp.Select(strFiltres, strTri, DataViewRowState.CurrentRows)
			If drLignes Is Nothing = False And drLignes.Length <> 0 Then
				Dim lResult As DialogResult
				' Answer to 7302: Yes reuses the existing recipient, No returns 4 and any other
				' answer returns 3.
				lResult = AlerteAfficherMessage(7302)
				Me.Refresh()
				Select Case lResult
					Case Windows.Forms.DialogResult.Yes
						' Reuse requires locking the recipient. On failure, 8832 is shown and 3 is
						' returned.
						If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, _
																gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST_SMR, 0, -1) Then
							If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then Return 3
							intIdDest = objTableTemp.Rows(0)("ID_DEST")
							Return 1
						Else
							AlerteAfficherMessage(8832)
							Return 3
						End If
					Case Windows.Forms.DialogResult.No
						Return 4
					Case Else
						Return 3
				End Select
			Else
				' 10 OCT 7 MODIF AUTRE SOUCIETE AVEC UN MESSAGE ADHOC

				Dim drRow As DataRow = objTableTemp.Rows(0)
				Dim strNomSoc As String = "(inconnue)"
				If drRow.Item("SOC_CODE") Is DBNull.Value = False Then
					Dim marequete As String = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & drRow.Item("SOC_CODE").ToString & ";"
					Dim L2 As DataTable = Nothing
					L2 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(marequete, ListeModule.ModuleSociete.BDD, True)
					If L2 Is Nothing = False AndAlso L2.Rows.Count <> 0 Then
						strNomSoc = L2.Rows(0).Item("SOC_NOM")
					End If
				End If
				Dim lresult2 As MsgBoxResult
				lresult2 = AlerteAfficherMessage(6512, strNomSoc)

				If lresult2 = MsgBoxResult.Yes Then
					If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, _
																gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST_SMR, 0, -1) Then
						If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then Return 3
						' The existing recipient's ID is adopted, and
						' blnAjouterDestASocieteSelectionnee is set only on this cross-company
						' path.
						intIdDest = objTableTemp.Rows(0)("ID_DEST")
						' A partir de la : il faut vérifier si la soc_code est la meme que gintsocieteselected et le cas échéant, ajouter le dest a la liste
						blnAjouterDestASocieteSelectionnee = True

						Return 1
					Else
						AlerteAfficherMessage(8832)
						Return 3
					End If
				Else
                    Return 3
                End If

            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' FIN RAJOUT 

        End If

        ' Reached when modifying a recipient whose positions 0 to 6 are unchanged.
        Return 0

    End Function

    Private Function TestEnregistrerCompte() As Integer

        ' This raw nine-box IBAN is what goes to the duplicate check. The trimmed RecupererIban
        ' value below is only used for the comparison.
        Dim strIban As String = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text _
                            & txtIban7.Text & txtIban8.Text & txtIban9.Text

        If Not intIdCompte = -1 Then
            Dim strIban1 As String
            Dim i As Integer
            strIban1 = RecupererIban().Trim
            Dim donneesnouvelles As String() = {Me.cbosCodeDest.Text, Me.txtRaisonSociale.Text, Me.txtAdresse1.Text, Me.txtAdresse2.Text, _
              CStr(Me.cboCodePays.SelectedValue), Me.txtIdentification.Text, Me.txtMail.Text, _
                Me.cbosCompte.Text, strIban1, txtNomBanque.Text, _
             CStr(Me.cboCodePaysBanque.SelectedValue), Me.txtCodeBic.Text, Me.txtMontant.getMontant, _
                Me.txtReferenceGroupe.Text, Me.txtMotif1.Text}

            '3/06/2008 Correction du bug de tabitem
            i = 0
            ' Positions 7 to 9 cover the account code, the IBAN and the bank name. A change there
            ' triggers confirmation and the duplicate-IBAN check before returning 1.
            For i = 7 To 9
                If Not donnees(i) = donneesnouvelles(i) Then
                    If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then Return 3

                    ' SMREnregistrerSiDoublonIban returning False stops the save with 3.
                    If Not SMREnregistrerSiDoublonIban(strIban, intIdCompte) Then Return 3
                    Return 1

                End If
            Next
        Else
            ' objTableTemp is not filled in this method, so it holds whatever the previous lookup
            ' left in it.
            If objTableTemp.Rows.Count <> 0 Then
                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then Return 3
                ' le compte a modifier a été trouvé dans la table

                Dim strFiltre As String
                Dim strTri As String
                ' Single quotes are doubled for the DataTable.Select expression. For example,
                ' O'Brien becomes 'O''Brien'.
                strFiltre = "DOD_AGENCE = '" + Me.cbosCompte.Text.Replace("'", "''") + "'"
                strTri = "DOD_AGENCE"
                Dim drLignes() As DataRow
                drLignes = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                If Not drLignes Is Nothing And Not drLignes.Length = 0 Then
                    'le compte est retrouvé  mais avec un dod_code différent
                    intIdCompte = CType(drLignes(0)("DOD_CODE"), Integer)
                    If SMREnregistrerSiDoublonIban(strIban, intIdCompte) Then Return 1 Else Return 3
                Else
                    If SMREnregistrerSiDoublonIban(strIban, intIdCompte) Then Return 2 Else Return 3
                End If
            Else
                If SMREnregistrerSiDoublonIban(strIban, intIdCompte) Then Return 2 Else Return 3
            End If
        End If
        Return 0
    End Function

    Private Function TestEnregistrerGroupes() As Integer
        ' Only asks for confirmation when rows exist. Otherwise, including when objTableTemp is
        ' Nothing, it returns 1.
        If Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count <> 0 Then
            If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then Return 3
        End If
        Return 1

    End Function

	''' <summary>
	''' Faire les tests lorsque l'utilisateur enregistre un destinataire en prélèvement
	''' </summary>
	''' <returns>un entier pour selectionner le contrôle contenant l'erreur</returns>
	''' <remarks></remarks>
	Private Function TestEnregistrerPrelevementAuto() As Integer
		' Unlike TestValidationChamps, 1 means success here and 0 means an error whose message is
		' already shown. An unticked automatic debit passes at once.
		If chkDemRegAuto.CheckState = CheckState.Unchecked Then Return 1

		'28/02/2008: tests inutiles puisque ces champs ont déja été testés dans le test général
		'SAUF en cas de réinitialisation de la Banque du Destinataire, car dans ce cas, 
		'les données du montant sont modifiables et donc NON testées!!
		If intNbReglements = -1 AndAlso radDureeNbTotalDemReg.CheckState = CheckState.Checked Then _
			txtnumNbPrel.Focus() : AlerteAfficherMessage(5316) : Return 0
		' intPeriodicite at -1 means no periodicity was entered.
		If intPeriodicite = -1 Then txtnumPeriodicite.Focus() : AlerteAfficherMessage(5385) : Return 0
		' The default Date value means no first collection date was set.
		If DatePremierReglement = #12:00:00 AM# Then AlerteAfficherMessage(8157) : Return 0
		' The last date is only compared with the first when the end-date duration mode is chosen.
		If radDureeDernierDemReg.CheckState = CheckState.Checked AndAlso CDate(dtpDernierPrel.EditValue) < CDate(dtpPremierDem.EditValue) Then AlerteAfficherMessage(8105) : Return 0

		Return 1
	End Function

    'Vider les champs et les listes pour ce formulaire 

    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        ' Passing False keeps the recipient combo, intIdDest and held elements, and only clears
        ' the other fields.
        If blnViderCombo = True Then

            ' Elements for the current user are released before intIdDest is reset to -1.
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdDest = -1
            ' Event handling is turned off while SelectedIndex changes and turned back on before
            ' ResetText, so the cleared selection does not reload a recipient.
            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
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

        ' Account and bank fields are cleared with their defaults. The account list is then
        ' emptied with events suppressed.
        ViderChampsCompte() 'Dans ViderChampsCompte(), on vide aussi les champs banque
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
    End Sub

    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        ' intIdCompte is reset first so the repere reload below queries with DOD_CODE -1.
        intIdCompte = -1
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False

            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cbosCompte.ResetText()
        End If
        If blnViderBanque = True Then
            ViderChampsBanque()
        End If
        ' Runs after the IDs are reset, so the repere table and the other-groups grid reflect the
        ' cleared selection.
        RecupererReperesCompteSelectionne()
        PreremplirDataGridAutresGroupes()
        txtMontant.init()
        txtReferenceGroupe.ResetText()
        txtMotif1.ResetText()
    End Sub

    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)
        ' The current bank is unlocked before intIdBanque is set to -1. This also runs when no
        ' bank was selected.
        BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SMR, gintIdUtilisateur)
        intIdBanque = -1
        If blnViderCombo = True Then
            txtCodeBic.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtCodeBic.ResetText()
        ' The BIC field is reinitialised after it is emptied.
        GeneraltextCodeBicSepable("SMR", txtCodeBic, Me.ErrorProvider1)

        cboCodePaysBanque.Enabled = True
        ' The IBAN/BBAN panel is re-formatted and emptied, the QXBAN boxes are cleared, and the
        ' BIC/IBAN check reruns on empty values to refresh ErrorProvider1.
        GeneralFormaterChampsIbanBban(pnlIbanBban)
        GeneralViderChampsIbanBban(pnlIbanBban)
        GeneralViderChampsQXBAN(gbxCompte)
        GeneralControlerBicIban(Me.lblIban1, txtCodeBic.Text, Me.RecupererIban(), Me.ErrorProvider1)

        txtIban1.ResetText()
        ' blnMajBanque is set to True after every clear.
        blnMajBanque = True
    End Sub

    Private Function RecupererReperesCompteSelectionne() As Boolean
        Dim strRequete As String
        ' Loads the EUR reperes of the current recipient and account, in repere order. Both IDs
        ' are concatenated into the SQL as numbers.
        strRequete _
            = " SELECT" _
            & " REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE, " _
            & " REPERE_DESTINATAIRE.DEST_MONTANT AS DEST_MONTANT, " _
            & " REPERE_DESTINATAIRE.DEST_REF_ID AS DEST_REF_ID, " _
            & " REPERE_DESTINATAIRE.DEST_RI AS DEST_RI, " _
            & " REPERE_DESTINATAIRE.DEST_AUTO AS DEST_AUTO, " _
            & " REPERE_DESTINATAIRE.MODIF_MONTANT_ACCEPTEE AS MODIF_MONTANT_ACCEPTEE, " _
            & " REPERE_DESTINATAIRE.PAIEMENT_IMMEDIAT AS PAIEMENT_IMMEDIAT, " _
            & " REPERE_DESTINATAIRE.NB_JOURS_AVANT_EXPIRATION AS NB_JOURS_AVANT_EXPIRATION, " _
            & " REPERE_DESTINATAIRE.PREFERENCE_IMMEDIATE AS PREFERENCE_IMMEDIATE " _
            & " FROM REPERE_DESTINATAIRE " _
            & " WHERE REPERE_DESTINATAIRE.ID_DEST = " & intIdDest _
            & " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte _
            & " AND REPERE_DESTINATAIRE.DEST_DEVISE = 'EUR' " _
            & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

        ' The table is reset first, so a failed fetch leaves Nothing and returns False. A fetch
        ' with zero rows still returns True.
        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = _
            TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPAmailRUBIS.BDD, True)
        If objTableGroupesCompteSelectionne Is Nothing Then
            Return False
        End If
        Return True
    End Function
#End Region

End Class
