' Manages bank transfers, their beneficiaries, bank accounts, named groups and remises, and writes
' remise files made of fixed-width records. Most public methods build SQL text with single quotes
' doubled. They run it through BaseDeDonnees against the transfer module's database, prompt the
' user through Alerte1.AlerteAfficherMessage and refresh the search panel afterwards. Deletions
' act on the rows selected in the grid returned by DataGrid1.DatagridRecupererView. Group
' membership lives in REPERE_BENEFICIAIRE, and the paths that remove a beneficiary, an account or
' a group member re-insert a placeholder row through VirementsAjouterGroupe when a group is
' emptied. Remise writing runs VirementsGestionRemise, then VirementsCreerRemise, then the header,
' detail and total writers in that order, sharing the file name in gstrNomFichierRemise and the
' running total in dblTotalRemise.
Imports TurboDLL.GestionDesFichiers
Imports TurboDLL.GestionLogs
Imports TurboDLL
Imports ComponentFactory
Imports DevExpress.XtraGrid.Views.Grid

Module Virements

	''' <summary>
	''' Sum of the formatted amounts written by VirementsCreerDetailRemise, read by
	''' VirementsCreerTotalRemise for the total record. It is reset to 0 after the total record is
	''' built and whenever VirementsCreerRemise fails, so each remise starts from zero.
	''' </summary>
	Private dblTotalRemise As Double = 0

	''' <summary>
	''' Clearing the shared file name makes the next VirementsGestionRemise call choose a name again
	''' from strDonneesSociete(0) and the transfer type; until then every remise reuses the last
	''' chosen name.
	''' </summary>
	Public Sub InitNomFichierRemiseVirement()
		gstrNomFichierRemise = Nothing
	End Sub

	''' <summary>
	''' Counts transfers not yet attached to a remise whose execution date is at most
	''' General.gintDelaiRappel days away, and when there is at least one, offers to print a preview
	''' of them. Nothing happens when the query fails or returns no row.
	''' </summary>
	Public Sub VirementsVirArriveExecution()
		Dim strSQL As String
		Dim datVirementsVirArriveExecution As System.Data.DataTable
		' DateDiff('d', Date(), VIR_EXECUTION) is the number of days from today to the execution
		' date, so past dates give negative values and are counted as long as the delay is not
		' negative. With a delay of 3, a transfer due in 2 days gives 2 <= 3 and is counted; one
		' due in 5 days is not.
		strSQL = " SELECT COUNT(Virement.VIR_NUM) AS NOMBRE " & _
		 "FROM Virement WHERE REV_NUM IS NULL " & _
		 "AND DateDiff('d', Date(), Virement.VIR_EXECUTION) <= " & General.gintDelaiRappel

		' When the user is limited to some companies, the count covers only transfers whose
		' SOC_CODE is in General.gstrListeSocietes, which is pasted in as a ready-made SQL list.
		If gblnRestreindreSociete Then
			strSQL = strSQL & " " & _
			"AND Virement.SOC_CODE IN (" & General.gstrListeSocietes & ") "


		End If

		datVirementsVirArriveExecution = New System.Data.DataTable
		datVirementsVirArriveExecution = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

		' A failed query yields Nothing, and a COUNT query returns one row, so these guards stop
		' only on error or on an unexpected empty result.
		If datVirementsVirArriveExecution Is Nothing Then Exit Sub
		If datVirementsVirArriveExecution.Rows.Count = 0 Then Exit Sub

		' The delay is passed as the message argument. Only a Yes answer leads to printing, and
		' printing is attempted only when TesterPresenceImprimante reports a printer; otherwise a
		' different message is shown instead.
		If DirectCast(datVirementsVirArriveExecution.Rows(0).Item("NOMBRE"), Integer) > 0 Then
			Dim reponse As Microsoft.VisualBasic.MsgBoxResult
			reponse = Alerte1.AlerteAfficherMessage(6101, General.gintDelaiRappel.ToString())
			If reponse = Microsoft.VisualBasic.MsgBoxResult.Yes Then
				' The main form is repainted after the dialog closes, before the preview for the
				' 'VirAExecution' report opens.
				gfrmMainForm.Refresh()
				If TesterPresenceImprimante() Then
					ImpressionApercu(True, "VirAExecution")
				Else
					Alerte1.AlerteAfficherMessage(8110)
				End If
			End If

		End If

	End Sub


	''' <summary>
	''' Writes the given label and reference into every row of the grid's underlying table, not only
	''' the selected ones; an empty argument leaves that column untouched. The reference goes to
	''' VIR_REF for the grouped transfers node of the transfer module and to VIR_REF_OPE for the
	''' grouped nodes of the VIREUR, VIRINT and MT101 modules; for any other node the reference is
	''' not written.
	''' </summary>
	Public Sub VirementChangerLibelleReferenceVirementsGroupes(Optional ByVal strLibelle As String = "", Optional ByVal strReference As String = "")
		Dim dv As New DataView
		Dim GridControl1 As DevExpress.XtraGrid.GridControl
		Dim gridview1 As GridView = DataGrid1.DatagridRecupererView()
		' Nothing changes when the grid has no rows. The grid's DataSource must be a DataView for
		' the DirectCast to succeed, and its Table is edited directly.
		If gridview1.RowCount > 0 Then
			GridControl1 = CType(gridview1.GridControl, DevExpress.XtraGrid.GridControl)
			dv = DirectCast(GridControl1.DataSource, DataView)
			Dim dr As DataRow
			' The first selected row is remembered as a data source index rather than a row
			' handle, so the same record can be found again after the bulk edit.
			Dim index As Integer = gridview1.GetDataSourceRowIndex(gridview1.GetSelectedRows()(0))
			' BeginLoadData turns off notifications, index maintenance and constraints while every
			' row is rewritten; EndLoadData turns them back on.
			dv.Table.BeginLoadData()
			For Each dr In dv.Table.Rows
				If strLibelle <> "" Then
					dr.Item("VIR_LIBELLE") = strLibelle
				End If

				If strReference <> "" Then
					Select Case gstrNoeudSelectionne

						Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
							dr.Item("VIR_REF") = strReference

						Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
							dr.Item("VIR_REF_OPE") = strReference

						Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES, _
								AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
							dr.Item("VIR_REF_OPE") = strReference

					End Select

				End If
			Next dr
			dv.Table.EndLoadData()
			' The remembered data source index is turned back into a row handle, so the same
			' record is selected again before the control is redrawn.
			gridview1.SelectRow(gridview1.GetRowHandle(index))
			GridControl1.Refresh()
		End If

	End Sub

	'**************************************************************************
	'								FICHE BENEFICIAIRE
	'**************************************************************************
	Public Function VirementsEnregistrerSiDoublonRib _
		(ByVal strCB As String, ByVal strCG As String, ByVal strCOMPTE As String, _
		 ByVal strCLE As String, ByVal intIdCompte As Integer) As Boolean
		' Checks whether the bank details being saved already belong to another account. Returns
		' False when the lookup fails, or when a duplicate exists and the user answers No; returns
		' True when there is no duplicate or the user accepts it.
		Dim tableVirements As System.Data.DataTable
		Dim strSQL As String
		Dim Reponse As Microsoft.VisualBasic.MsgBoxResult

		' The account is matched on all four bank fields (DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB).
		' The account whose DOB_CODE is intIdCompte is excluded, so re-saving an existing account
		' does not match itself. Single quotes are doubled to keep each value inside its SQL
		' literal.
		strSQL = "SELECT [BENEFICIAIRE].[BENEF_CODE] " & _
			" FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE " & _
			" WHERE BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
			" AND [DOMICILIATION_BENEFICIAIRE].[DOB_CB] = '" & _
			Replace(strCB, "'", "''") & "' AND [DOMICILIATION_BENEFICIAIRE].[DOB_CG] = '" & Replace(strCG, "'", "''") & _
			"' AND [DOMICILIATION_BENEFICIAIRE].[DOB_COMPTE] = '" & Replace(strCOMPTE, "'", "''") & _
			"' AND [DOMICILIATION_BENEFICIAIRE].[DOB_CLERIB] = '" & Replace(strCLE, "'", "''") & _
			"' AND DOMICILIATION_BENEFICIAIRE.DOB_CODE <> " & intIdCompte & _
			" ORDER BY [BENEFICIAIRE].[BENEF_CODE];"

		tableVirements = New System.Data.DataTable
		tableVirements = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

		If tableVirements Is Nothing Then Return False

		If tableVirements.Rows.Count <> 0 Then
			' Rows are ordered by BENEF_CODE, so the prompt names the lowest beneficiary code
			' holding the same bank details.
			Reponse = Alerte1.AlerteAfficherMessage(6532, CStr(tableVirements.Rows(0).Item(0)))
			If Reponse = Microsoft.VisualBasic.MsgBoxResult.No Then Return False
		End If

		Return True

	End Function

	''' <summary>
	''' Loads one beneficiary with its accounts into objTable. Returns False only when the query
	''' fails; a beneficiary that does not exist gives an empty table and True.
	''' </summary>
	Public Function VirementsRecupererDonneesBeneficiaire(ByVal intIdBeneficiaire As Integer, _
	ByRef objTable As System.Data.DataTable, Optional ByVal blnFiltre As Boolean = False, _
	Optional ByVal strRepere As String = "") As Boolean

		Dim strSQL As String

		' Filtered mode keeps only the accounts enrolled in group strRepere and adds the group's
		' label, reference and amount for each. The plain joins make this an inner match, so an
		' account outside the group yields no row. Joining SOCIETE_BENEFICIAIRE requires a company
		' link, and the GROUP BY collapses the copies that one row per linked company would
		' otherwise produce.
		If blnFiltre = True Then
			strSQL = "SELECT BENEFICIAIRE.ID_BENEF, " & _
				"BENEFICIAIRE.BENEF_CODE, " & _
				"BENEFICIAIRE.BENEF_RS , " & _
				" BENEFICIAIRE.BENEF_AD1, " & _
				"BENEFICIAIRE.BENEF_AD2, " & _
				"BENEFICIAIRE.BENEF_CP, " & _
				"BENEFICIAIRE.BENEF_VILLE, " & _
				" BENEFICIAIRE.BENEF_TEL, " & _
				"BENEFICIAIRE.BENEF_MAIL, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CB, " & _
				" DOMICILIATION_BENEFICIAIRE.DOB_CG, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_COMPTE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CLERIB, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
				" REPERE_BENEFICIAIRE.BENEF_LIBELLE, " & _
				"REPERE_BENEFICIAIRE.BENEF_REF, " & _
				"REPERE_BENEFICIAIRE.BENEF_MONTANT " & _
				" FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE " & _
				" WHERE BENEFICIAIRE.ID_BENEF= " & intIdBeneficiaire & _
				" AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & _
				"'  AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
				" AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE  " & _
				" AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
				" GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
				"BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CP, BENEFICIAIRE.BENEF_VILLE, " & _
				" BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CB, " & _
				" DOMICILIATION_BENEFICIAIRE.DOB_CG, DOMICILIATION_BENEFICIAIRE.DOB_COMPTE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CLERIB, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
				" DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
				"DOMICILIATION_BENEFICIAIRE.ID_BENEF, REPERE_BENEFICIAIRE.BENEF_LIBELLE, REPERE_BENEFICIAIRE.BENEF_REF, " & _
				"REPERE_BENEFICIAIRE.BENEF_MONTANT  ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
		Else

			' Unfiltered mode uses left joins, so a beneficiary without an account still returns
			' one row whose DOB_ columns are null; VirementsRemplirComboCompte relies on that
			' null. NB_SOCIETE counts the company links behind each account row.
			strSQL = "SELECT BENEFICIAIRE.ID_BENEF, " & _
				"BENEFICIAIRE.BENEF_CODE, " & _
				"BENEFICIAIRE.BENEF_RS , " & _
				" BENEFICIAIRE.BENEF_AD1, " & _
				"BENEFICIAIRE.BENEF_AD2, " & _
				"BENEFICIAIRE.BENEF_CP, " & _
				"BENEFICIAIRE.BENEF_VILLE, " & _
				" BENEFICIAIRE.BENEF_TEL, " & _
				"BENEFICIAIRE.BENEF_MAIL, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CB, " & _
				" DOMICILIATION_BENEFICIAIRE.DOB_CG, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_COMPTE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CLERIB, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
				" count(SOCIETE_BENEFICIAIRE.SOC_CODE) AS NB_SOCIETE " & _
				" FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE " & _
				"ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " & _
				" LEFT JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = " & _
				"BENEFICIAIRE.ID_BENEF " & _
				" WHERE BENEFICIAIRE.ID_BENEF= " & _
				intIdBeneficiaire & _
				" GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
				"BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CP, BENEFICIAIRE.BENEF_VILLE, " & _
				" BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CB, " & _
				" DOMICILIATION_BENEFICIAIRE.DOB_CG, DOMICILIATION_BENEFICIAIRE.DOB_COMPTE, " & _
				"DOMICILIATION_BENEFICIAIRE.DOB_CLERIB, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
				" DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
				"DOMICILIATION_BENEFICIAIRE.ID_BENEF  " & _
				" ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
		End If

		' objTable is cleared first, so on failure the caller is not left holding a previous
		' table.
		objTable = Nothing
		objTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If objTable Is Nothing Then Return False
		Return True
	End Function

	''' <summary>
	''' Fills a beneficiary combo with the selected company's beneficiaries, keyed by ID_BENEF and
	''' showing BENEF_CODE, and hands the loaded table back through objTableCodesBenef.
	''' </summary>
	Public Sub VirementsRemplirComboBenef(ByRef objTableCodesBenef As System.Data.DataTable, _
	ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, _
	Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "")
		Dim strSQL As String

		' The caller's flag is off while the combo is rebound, so its selection-changed handler
		' can ignore the events raised by binding. It is set back to True at the end on every
		' path, even when the query fails.
		blnActiverEventCboSelectChanged = False


		If blnFiltre = True Then

			' Filtered mode lists only beneficiaries of the selected company that have an account
			' enrolled in group strRepere; DISTINCT removes the repeats caused by several enrolled
			' accounts.
			strSQL = "SELECT DISTINCT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE " & _
				" FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " & _
				" WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & General.gintSocieteSelectionne & _
				" AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
				" AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
				" AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF  " & _
				" AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE  " & _
				" ORDER BY BENEFICIAIRE.BENEF_CODE ;"

		Else

			' The WHERE on SOCIETE_BENEFICIAIRE.SOC_CODE keeps only beneficiaries linked to the
			' selected company, whether or not they have an account.
			strSQL = _
				"SELECT DISTINCTROW [BENEFICIAIRE].[ID_BENEF], [BENEFICIAIRE].[BENEF_CODE] " & _
				" FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " & _
				" LEFT JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
				" WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & _
				General.gintSocieteSelectionne & " ORDER BY BENEFICIAIRE.BENEF_CODE ;"
		End If

		objTableCodesBenef = Nothing
		objTableCodesBenef = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If objTableCodesBenef Is Nothing = False Then
			If blnFiltre = False Then
				' In unfiltered mode a 'Nouveau.....' entry with ID 0 is appended after the sorted
				' rows, so it shows last. It is not added to an empty list, nor in filtered mode.
				If objTableCodesBenef.Rows.Count <> 0 Then

					Dim dr As DataRow = objTableCodesBenef.NewRow()
					dr("ID_BENEF") = "0"
					dr("BENEF_CODE") = "Nouveau....."
					objTableCodesBenef.Rows.Add(dr)
				End If
			End If

			' DataSource is cleared before ValueMember and DisplayMember are set and is rebound
			' afterwards, so the member names apply to the new table. When the query fails the
			' combo keeps its old content.
			combo.DataSource = Nothing
			combo.ValueMember = "ID_BENEF"
			combo.DisplayMember = "BENEF_CODE"
			combo.DataSource = objTableCodesBenef
		End If
		blnActiverEventCboSelectChanged = True

	End Sub

	''' <summary>
	''' Binds the account combo to the table from VirementsRecupererDonneesBeneficiaire, showing
	''' DOB_AGENCE and keyed by DOB_CODE, and may append a 'Nouveau.....' row to that same table.
	''' The caller's event flag is handled as in VirementsRemplirComboBenef.
	''' </summary>
	Public Sub VirementsRemplirComboCompte(ByRef objTableBeneficiaire As System.Data.DataTable, _
	ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, _
	Optional ByVal blnFiltre As Boolean = False)


		' Used as a 0/1 flag: it is 1 only for an unfiltered, non-empty table.
		Dim blnAjouterLigneNouveau As Integer
		blnActiverEventCboSelectChanged = False
		If objTableBeneficiaire IsNot Nothing Then
			With objTableBeneficiaire
				If Not .Rows.Count = 0 Then
					If Not blnFiltre = True Then
						blnAjouterLigneNouveau = 1
					Else
						blnAjouterLigneNouveau = 0
					End If
				Else
					blnAjouterLigneNouveau = 0
				End If

				' The 'Nouveau.....' row with DOB_CODE 0 is added only when the first row holds a
				' real account. A beneficiary without accounts comes back as a single row with a
				' null DOB_CODE and gets no such row.
				If blnAjouterLigneNouveau = 1 AndAlso objTableBeneficiaire.Rows(0).Item("DOB_CODE") IsNot DBNull.Value Then
					Dim dr As DataRow = objTableBeneficiaire.NewRow()
					dr("DOB_CODE") = "0"
					dr("DOB_AGENCE") = "Nouveau....."
					objTableBeneficiaire.Rows.Add(dr)
				End If

				combo.DataSource = Nothing
				' A table whose first row has a null DOB_CODE is not bound, which leaves the combo
				' empty because DataSource was cleared just before. An empty table is still bound.
				' For example, a beneficiary with two accounts gives three entries: the two
				' agencies and 'Nouveau.....'.
				If Not (.Rows.Count <> 0 AndAlso objTableBeneficiaire.Rows(0).Item("DOB_CODE") Is DBNull.Value) Then
					combo.DisplayMember = "DOB_AGENCE"
					combo.ValueMember = "DOB_CODE"
					combo.DataSource = objTableBeneficiaire
				End If

			End With
		End If

		blnActiverEventCboSelectChanged = True

	End Sub

	''' <summary>
	''' Looks up a beneficiary by ID when IdBenef is given, otherwise by BENEF_CODE, and returns one
	''' row per account and company link. The left joins keep a beneficiary with no account or no
	''' company as one row with nulls. Returns False only when the query fails, so the caller
	''' decides presence from the row count.
	''' </summary>
	Public Function VirementsTestPresenceBaseBeneficiaire _
	(ByRef objTable As System.Data.DataTable, Optional ByVal IdBenef As Integer = -1, _
	Optional ByVal strCodeBenef As String = Nothing) As Boolean

		Dim strSQL As String

		strSQL = "SELECT BENEFICIAIRE.ID_BENEF, " & _
		"DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
		"DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
		"SOCIETE_BENEFICIAIRE.SOC_CODE  " & _
		" FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE " & _
			"ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " & _
		" LEFT JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF "
		' -1 is the 'no ID' marker. Any other value, including 0, is searched as an ID, and
		' strCodeBenef is then ignored.
		If IdBenef = -1 Then
			strSQL = strSQL & " WHERE BENEFICIAIRE.BENEF_CODE  = '" & Replace(strCodeBenef, "'", "''") & "' "
		Else
			strSQL = strSQL & " WHERE BENEFICIAIRE.ID_BENEF  = " & IdBenef & " "
		End If
		strSQL = strSQL & " GROUP BY BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
		"DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, SOCIETE_BENEFICIAIRE.SOC_CODE ;"

		objTable = Nothing
		objTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If objTable Is Nothing Then Return False
		Return True

	End Function

	''' <summary>
	''' Creates a group by inserting a REPERE_BENEFICIAIRE row whose ID_BENEF and DOB_CODE are both
	''' -100, with a zero amount, currency 'E' and BENEF_AUTO 0. This placeholder keeps the group
	''' name in the table while no real account is enrolled. The deletion methods below call it when
	''' a group has just been emptied.
	''' </summary>
	Public Function VirementsAjouterGroupe(ByVal strNomGroupe As String) As Boolean
		Dim strSQL As String


		strSQL = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_MONNAIE, " & _
			"BENEF_LIBELLE, BENEF_REF, BENEF_AUTO, BENEF_PERIODICITE, BENEF_PREMIER_VIR, BENEF_NB_VIR, " & _
			"BENEF_FIN_VIR, BENEF_TOP_DATE ) " & _
			"VALUES ( " & -100 & ", " & -100 & ", '" & Replace(strNomGroupe, "'", "''") & "', '" & 0 & "', 'E', NULL, NULL, " & 0 & _
			", NULL, NULL, NULL, NULL, NULL );"

		' The result of ExecuterRequete is read as a row count here, so 0 inserted rows means
		' failure.
		If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD) = 0 Then Return False

		Return True

	End Function

	Public Function VirementsModifierGroupe(ByVal strNouveauGroupe As String, ByVal strAncienGroupe As String) As Boolean

		Dim strSQL As String

		' The rename is applied to the group rows first, then to the transfers carrying the group
		' name. A 0-row result on the group rows counts as failure.
		strSQL = "UPDATE REPERE_BENEFICIAIRE SET BENEF_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & _
			"' WHERE BENEF_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"
		If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD) = 0 Then Return False

		strSQL = "UPDATE VIREMENT SET VIR_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & _
			"' WHERE VIR_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"
		' Unlike the first update, only -1 counts as failure here, so renaming a group that has no
		' transfers still succeeds.
		If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD) = -1 Then Return False

		Return True


	End Function

	'MODIF le 15/05/2007 PB 382 du Dév... 
	Public Function VirementsSupprimerBeneficiaire(Optional ByVal IdBenefASupprimer As Integer = -1) As Boolean
		'---
		Dim BeneficiairesSelectionnes As New List(Of Integer)
		' The selected row handles of the grid drive the deletion; each handle is turned into an
		' ID_BENEF by reading its row.
		BeneficiairesSelectionnes = New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows)
		'---
		Dim dgvGridView As GridView = DataGrid1.DatagridRecupererView()

		'Traitement.
		Dim strSQL As String
		Dim table As New DataTable
		'---
		Dim intIdBenef As Integer = gintIdElementSelectionne

		' An explicit ID replaces the grid selection with a single -1 entry. The loops below then
		' keep intIdBenef as given instead of reading it from a grid row.
		If IdBenefASupprimer <> -1 Then
			intIdBenef = IdBenefASupprimer
			BeneficiairesSelectionnes = New List(Of Integer)
			BeneficiairesSelectionnes.Add(-1)
		End If
		' The pending-transfer check runs for every selected entry, and the confirmation is asked
		' once, for the first selected entry. The wording of the prompt depends on whether that
		' beneficiary belongs to a group.
		Dim blnConfirme As Boolean = False
		For Each Index As Integer In BeneficiairesSelectionnes
			'---
			Dim drv As DataRowView

			drv = DirectCast(dgvGridView.GetRow(Index), DataRowView)
			If Index <> -1 Then
				intIdBenef = CInt(drv.Row.Item("ID_BENEF"))
			End If

			' Any transfer of this beneficiary in the selected company that is not yet in a remise
			' (REV_NUM IS NULL) stops the whole operation before anything is deleted. This holds
			' even when only one of several selected beneficiaries has such a transfer.
			strSQL = "SELECT VIREMENT.VIR_NUM FROM VIREMENT" & _
			" WHERE VIREMENT.SOC_CODE = " & gintSocieteSelectionne & _
			" And VIREMENT.ID_BENEF = " & intIdBenef & _
			" And VIREMENT.REV_NUM IS NULL ;"

			table = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
			If table Is Nothing Then Return False
			If table.Rows.Count <> 0 Then
				Alerte1.AlerteAfficherMessage(8912)
				Return False
			End If
			' Once the user has confirmed, later iterations run only the pending-transfer check.
			If blnConfirme Then Continue For
			'13/05/2009 - 1981
			strSQL = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE" & _
			" FROM REPERE_BENEFICIAIRE" & _
			" WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & ";"

			Dim tabRepereBenef As New System.Data.DataTable
			tabRepereBenef = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
			If tabRepereBenef Is Nothing Then Return False
			' The message depends on whether the beneficiary is enrolled in at least one group and
			' on whether several rows are selected; the multi-row messages receive the count. Any
			' answer other than Yes returns False without deleting.
			If tabRepereBenef.Rows.Count <> 0 Then
				Dim strConcat As String = " - "
				If BeneficiairesSelectionnes.Count > 1 Then
					If Alerte1.AlerteAfficherMessage(64211) <> MsgBoxResult.Yes Then Return False
				Else
					If Alerte1.AlerteAfficherMessage(6421) <> MsgBoxResult.Yes Then Return False
				End If
				blnConfirme = True
			Else
				If BeneficiairesSelectionnes.Count > 1 Then
					If Alerte1.AlerteAfficherMessage(64071, CStr(BeneficiairesSelectionnes.Count)) <> MsgBoxResult.Yes Then Return False
				Else
					If Alerte1.AlerteAfficherMessage(6407) <> MsgBoxResult.Yes Then Return False
				End If
				blnConfirme = True
			End If
		Next

		' Second pass, reached only when every selected beneficiary passed the check and the user
		' confirmed. Each statement runs on its own, so a False return partway leaves the
		' beneficiaries already processed deleted.
		For Each Index As Integer In BeneficiairesSelectionnes
			'---
			Dim drv As DataRowView = DirectCast(dgvGridView.GetRow(Index), DataRowView)
			If Index <> -1 Then
				intIdBenef = CInt(drv.Row.Item("ID_BENEF"))
			End If

			'on recupere les repères du beneficiaire
			strSQL = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE" & _
			 " FROM REPERE_BENEFICIAIRE" & _
			 " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & ";"

			' The group names are read before any row is deleted, so groups that become empty can
			' be recreated afterwards.
			Dim tabRepereBenefASuprrimer As New System.Data.DataTable
			tabRepereBenefASuprrimer = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
			If tabRepereBenefASuprrimer Is Nothing Then Return False

			table = Nothing

			'Recherche du nombre de sociétés du bénéficiaire à supprimer.
			strSQL = "SELECT COUNT(SOC_CODE) as NOMBRE" & _
			" FROM SOCIETE_BENEFICIAIRE " & _
			" WHERE SOCIETE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & " ;"
			' NOMBRE is the number of companies this beneficiary is linked to. It decides between
			' deleting the beneficiary outright and only unlinking it from the selected company.
			table = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
			If table Is Nothing Then Return False


			Dim boolSupTousLesBenef As Boolean
			' The question about deleting from every company is asked only for a single selected
			' beneficiary linked to more than one company. With several selected rows, such a
			' beneficiary is only unlinked from the selected company. AndAlso makes the prompt
			' appear only when both earlier conditions hold.
			If DirectCast(table.Rows(0).Item("NOMBRE"), Integer) > 1 AndAlso BeneficiairesSelectionnes.Count = 1 AndAlso Alerte1.AlerteAfficherMessage(69687) = MsgBoxResult.Yes Then
				boolSupTousLesBenef = True
			Else
				boolSupTousLesBenef = False
			End If

			' Full deletion happens when the beneficiary belongs to this company only, or when the
			' user chose to delete it everywhere. With a count of 0, neither branch deletes it,
			' and only the company-link delete below runs.
			If DirectCast(table.Rows(0).Item("NOMBRE"), Integer) = 1 OrElse boolSupTousLesBenef = True Then

				strSQL = "DELETE * FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF = " & intIdBenef.ToString & ";"
				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

				' The log reads BENEF_CODE from BENEFICIAIRE, so it must run before the
				' BENEFICIAIRE row is deleted by the next statement.
				GestionLog.InsertLog(TurboDLL.General.Traduire("Virement"), CodeActionLog.SUPPRESSION_ELEMENT, TypeElementLog.BENEFICIAIRE, _
				"", True, Nothing, True, Nothing, Nothing, _
				TurboDLL.General.Traduire("Suppression du bénéficiaire") & " '" & TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleVirement.BDD, "BENEFICIAIRE", "BENEF_CODE", "ID_BENEF = " & intIdBenef), False, True) & "'", _
				True, Nothing, Nothing)

				strSQL = "DELETE * FROM BENEFICIAIRE WHERE ID_BENEF = " & intIdBenef.ToString & ";"
				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

				strSQL = "DELETE * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF = " & intIdBenef.ToString & ";"
				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

				'Suppression du virement groupé s'il a été vidé par la suppression du bénéficiaire.
				If tabRepereBenefASuprrimer.Rows.Count <> 0 Then
					' For each group the beneficiary was in, a remaining count of 0 means the
					' group was emptied, so a placeholder row is inserted again and the group name
					' stays available. Example: a group holding only this beneficiary's account
					' counts 0 after the delete and gets its placeholder back.
					For i As Integer = 0 To tabRepereBenefASuprrimer.Rows.Count - 1
						strSQL = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE WHERE BENEF_REPERE = '" & Replace(tabRepereBenefASuprrimer.Rows(i)("BENEF_REPERE").ToString, "'", "''") & "';"
						Dim tabListerepere As System.Data.DataTable = Nothing
						tabListerepere = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
						If tabListerepere Is Nothing Then
							Return False
						Else
							If tabListerepere.Rows.Count = 0 Then
								Return False
							Else
								If DirectCast(tabListerepere.Rows(0)(0), Integer) = 0 Then
									VirementsAjouterGroupe(CStr(tabRepereBenefASuprrimer.Rows(i)("BENEF_REPERE")))
								End If
							End If
						End If
					Next
				End If
			End If
			' With boolSupTousLesBenef, every company link of the beneficiary is removed;
			' otherwise only the link to the selected company is removed.
			strSQL = "DELETE * FROM SOCIETE_BENEFICIAIRE WHERE ID_BENEF = " & intIdBenef & _
			If(boolSupTousLesBenef = True, "", " AND SOC_CODE = " & General.gintSocieteSelectionne & ";")
			BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		Next

		'MAJ panel recherche
		Recherche.RechercheMAJPanelRecherche()

		Return True
	End Function
	'MODIF le 15/05/2007 PB 382 du Dév... 
	Public Function VirementsSupprimerbeneficiaireDuGroupe(ByVal intIdBenef As Integer, ByVal intIdCompte As Integer, ByVal strRepere As String, Optional ByVal blnSupprimerSansPerteContenu As Boolean = False) As Boolean
		'----
		Dim BeneficiairesSelectionnes As New List(Of Integer)
		' The grid selection drives the loop, and each selected row's ID_BENEF and DOB_CODE
		' override the intIdBenef and intIdCompte arguments. With no selected rows nothing is
		' deleted, yet the method still refreshes the panel and returns True.
		BeneficiairesSelectionnes = New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows)
		'---
		Dim dgvGridView As GridView = DataGrid1.DatagridRecupererView()
		'Traitement.
		Dim Rep As System.Windows.Forms.DialogResult
		Dim strSQL As String
		Dim table As New DataTable

		' The plural message receives the selection count.
		If BeneficiairesSelectionnes.Count > 1 Then
			Rep = Alerte1.AlerteAfficherMessage(64131, CStr(BeneficiairesSelectionnes.Count))
		Else
			Rep = Alerte1.AlerteAfficherMessage(6413)
		End If

		If Rep = Windows.Forms.DialogResult.Yes Then
			For Each Index As Integer In BeneficiairesSelectionnes
				'---
				Dim drv As DataRowView = DirectCast(dgvGridView.GetRow(Index), DataRowView)
				If Index <> -1 Then
					'---
					intIdBenef = CInt(drv.Row.Item("ID_BENEF"))
					intIdCompte = CInt(drv.Row.Item("DOB_CODE"))
				End If
				' Only the membership of this account in group strRepere is removed; the
				' beneficiary and the account themselves stay.
				strSQL = "DELETE * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF = " & intIdBenef.ToString & _
				" AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte.ToString & _
				" AND BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "';"
				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

				' After each removal the group is counted again, and a count of 0 recreates its
				' placeholder through VirementsAjouterGroupe, so removing the last member does not
				' remove the group.
				strSQL = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE WHERE BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "';"
				table = New DataTable
				table = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
				If table Is Nothing Then
					Return False
				Else

					If table.Rows.Count = 0 Then
						Return False
					Else
						If DirectCast(table.Rows(0)(0), Integer) = 0 Then
							VirementsAjouterGroupe(strRepere)
						End If
					End If
				End If
			Next
		Else
			Return False
		End If

		'MAJ panel recherche
		Recherche.RechercheMAJPanelRecherche()

		Return True

	End Function

	'MODIF le 15/05/2007 PB 382 du Dév... 
	Public Function VirementsSupprimerCompte(ByVal intIdCompte As Integer) As Boolean
		Dim strSQL As String
		Dim table As System.Data.DataTable

		' An account used by a transfer of the selected company that is not yet in a remise cannot
		' be deleted.
		strSQL = "SELECT VIREMENT.VIR_NUM FROM VIREMENT" & _
			" WHERE VIREMENT.SOC_CODE = " & _
			gintSocieteSelectionne & _
			" And VIREMENT.DOB_CODE = " & _
			intIdCompte & _
			" And VIREMENT.REV_NUM IS NULL ;"

		table = New System.Data.DataTable
		table = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If table Is Nothing Then Return False
		If table.Rows.Count <> 0 Then
			Alerte1.AlerteAfficherMessage(8952)
			Return False
		End If

		Dim Reponse As Integer = 0
		'13/05/2009 - 1981
		strSQL = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE" & _
				" FROM REPERE_BENEFICIAIRE" & _
				" WHERE REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & ";"

		Dim tabRepereBenef As New System.Data.DataTable
		tabRepereBenef = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If tabRepereBenef Is Nothing Then Return False
		' When the account is enrolled in groups, their names are joined into the prompt text;
		' groups A and B give ' - A - B - '. Only a Yes answer lets the deletion go on.
		If tabRepereBenef.Rows.Count <> 0 Then
			Dim strConcat As String = " - "
			For Each rowRepereBenef As DataRow In tabRepereBenef.Rows
				strConcat = strConcat & rowRepereBenef("BENEF_REPERE").ToString() & " - "
			Next
			Reponse = Alerte1.AlerteAfficherMessage(6423, strConcat)
			If Reponse <> MsgBoxResult.Yes Then Return False
		End If

		' The joined bank details and the beneficiary code are read before the account row is
		' deleted, because the log entry needs them afterwards. If the row is not found, nothing
		' is logged.
		Dim rowInfo As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOB_CB+DOB_CG+DOB_COMPTE+DOB_CLERIB AS RIB, BENEF_CODE FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF", AccesModules.ListeModule.ModuleVirement.BDD)

		strSQL = "DELETE * FROM DOMICILIATION_BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte & ";"
		BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

		If rowInfo IsNot Nothing Then
			GestionLog.InsertLog(TurboDLL.General.Traduire("Virement"), CodeActionLog.SUPPRESSION_ELEMENT, TypeElementLog.COMPTE_BANCAIRE, _
			"", True, Nothing, True, Nothing, Nothing, _
			TurboDLL.General.Traduire("Suppression du compte") & " '" & TurboDLL.General.TransformeCStr(rowInfo.Item(0), False, True) & "' " & TurboDLL.General.Traduire("du bénéficiaire") & " '" & TurboDLL.General.TransformeCStr(rowInfo.Item(1), False, True) & "'", _
			True, Nothing, Nothing)
		End If

		' The account's group memberships are deleted after the account itself. Every group it
		' belonged to is then counted again and recreated as a placeholder if it has become empty,
		' as in VirementsSupprimerBeneficiaire.
		strSQL = "DELETE * FROM REPERE_BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte & ";"
		BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If tabRepereBenef.Rows.Count <> 0 Then
			For i As Integer = 0 To tabRepereBenef.Rows.Count - 1
				strSQL = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE WHERE BENEF_REPERE = '" & Replace(tabRepereBenef.Rows(i)("BENEF_REPERE").ToString, "'", "''") & "';"
				Dim tabListerepere As System.Data.DataTable = Nothing
				tabListerepere = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
				If tabListerepere Is Nothing Then
					Return False
				Else

					If tabListerepere.Rows.Count = 0 Then
						Return False
					Else
						If DirectCast(tabListerepere.Rows(0)(0), Integer) = 0 Then
							VirementsAjouterGroupe(CStr(tabRepereBenef.Rows(i)("BENEF_REPERE")))
						End If
					End If
				End If
			Next
		End If


		Recherche.RechercheMAJPanelRecherche()
		Return True

	End Function

	Public Function VirementsSupprimerVirement() As Boolean

		Dim VirementSelectionnes As New List(Of Integer)
		' Deletes each selected transfer by its VIR_NUM after one confirmation; the multi-row
		' message receives the count. Any answer other than Yes returns False.
		VirementSelectionnes = New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows)
		'---
		Dim dgvGridView As GridView = DataGrid1.DatagridRecupererView()
		Dim intIdVir As Integer
		Dim reponse As Microsoft.VisualBasic.MsgBoxResult
		If VirementSelectionnes.Count > 1 Then
			reponse = Alerte1.AlerteAfficherMessage(64021, CStr(VirementSelectionnes.Count))
		Else
			reponse = Alerte1.AlerteAfficherMessage(6402)
		End If

		If reponse = Microsoft.VisualBasic.MsgBoxResult.Yes Then
			'Suppression du virement
			For Each Index As Integer In VirementSelectionnes
				'---
				Dim drv As DataRowView = DirectCast(dgvGridView.GetRow(Index), DataRowView)
				If Index <> -1 Then
					intIdVir = CInt(drv.Row.Item("VIR_NUM"))
				End If
				Dim strSQL As String
				strSQL = "DELETE * FROM VIREMENT WHERE VIR_NUM = " & intIdVir & ";"
				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
			Next
			' MAJ du panel recherche
			Recherche.RechercheMAJPanelRecherche()
		Else
			Return False
		End If

		Return True

	End Function

	''' <summary>
	''' Deletes every REPERE_BENEFICIAIRE row of the group currently chosen in the search panel, the
	''' placeholder row included, so the group disappears entirely. Transfers whose VIR_REPERE holds
	''' that name are not touched.
	''' </summary>
	Public Function VirementsSupprimerGroupe() As Boolean

		Dim reponse As Microsoft.VisualBasic.MsgBoxResult
		reponse = Alerte1.AlerteAfficherMessage(6425)
		If reponse = Microsoft.VisualBasic.MsgBoxResult.Yes Then
			Dim strSQL As String

			'13/05/2009 - 1981
			strSQL = "DELETE * FROM REPERE_BENEFICIAIRE" & _
			" WHERE BENEF_REPERE = '" & _
			Replace(Recherche.RechercheRecupererElementRecherche()(0).ToString, "'", "''") & "';"
			BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

			' MAJ du panel recherche
			Recherche.RechercheMAJPanelRecherche()

		Else
			Return False
		End If

		Return True

	End Function

	Public Function VirementsSupprimerRemise() As Boolean


		'---
		Dim RemisesSelectionnes As New List(Of Integer)
		' Deletes each selected remise after one confirmation: first its transfers, then its
		' REMISE_VIREMENT row, both keyed by REV_NUM.
		RemisesSelectionnes = New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows)
		'---
		Dim dgvGridView As GridView = DataGrid1.DatagridRecupererView()

		Dim intIdRem As Integer
		Dim reponse As Microsoft.VisualBasic.MsgBoxResult
		'---
		If RemisesSelectionnes.Count > 1 Then
			reponse = Alerte1.AlerteAfficherMessage(64401, CStr(RemisesSelectionnes.Count))
		Else
			reponse = Alerte1.AlerteAfficherMessage(6440)
		End If

		If reponse = Microsoft.VisualBasic.MsgBoxResult.Yes Then
			For Each Index As Integer In RemisesSelectionnes
				'---
				Dim drv As DataRowView = DirectCast(dgvGridView.GetRow(Index), DataRowView)
				If Index <> -1 Then
					intIdRem = CInt(drv.Row.Item("REV_NUM"))
				End If
				Dim strSQL As String
				strSQL = "DELETE * FROM VIREMENT WHERE REV_NUM = " & intIdRem & ";"
				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
				strSQL = "DELETE * FROM REMISE_VIREMENT WHERE REV_NUM = " & intIdRem & ";"

				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
			Next
			Recherche.RechercheMAJPanelRecherche()
		Else
			Return False
		End If

		Return True
	End Function

	''' <summary>
	''' Removes remises and their transfers, either for one account (intIdCompte &gt; 0, matched on
	''' DOS_CODE) or, by default, those older than TurboDLL.General.gintDureeHistorique days. A
	''' failed query ends the method silently.
	''' </summary>
	Public Sub VirementsPurgerHistorique(Optional ByVal intIdCompte As Integer = 0)
		Dim strSQL As String
		Dim table As System.Data.DataTable

		If intIdCompte > 0 Then
			strSQL = "SELECT REV_NUM FROM REMISE_VIREMENT WHERE DOS_CODE = " & intIdCompte & _
				";"
		Else
			' DateDiff('d', REV_DATE, Date()) is the remise's age in days and must exceed the
			' setting. With 90, a remise 91 days old is purged and one 90 days old is kept.
			strSQL = "SELECT REV_NUM FROM REMISE_VIREMENT WHERE DateDiff('d', REV_DATE, Date()) > " & _
				TurboDLL.General.gintDureeHistorique & ";"
		End If

		table = New System.Data.DataTable
		table = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If table Is Nothing Then Exit Sub

		If table.Rows.Count <> 0 Then
			Dim i As Integer
			' One DELETE per remise is prepared for each table. The transfer deletes run as one
			' transaction before the remise deletes run as another.
			Dim StrTabSqlRevo(table.Rows.Count - 1) As String
			Dim StrTabSqlRemise(table.Rows.Count - 1) As String
			For i = 0 To table.Rows.Count - 1
				StrTabSqlRevo(i) = "DELETE * FROM VIREMENT WHERE REV_NUM = " & table.Rows(i).Item("REV_NUM").ToString & ";"
				StrTabSqlRemise(i) = "DELETE * FROM REMISE_VIREMENT WHERE REV_NUM = " & table.Rows(i).Item("REV_NUM").ToString & ";"
			Next
			BaseDeDonnees.ExecuterTransaction(StrTabSqlRevo, AccesModules.ListeModule.ModuleVirement.BDD)
			BaseDeDonnees.ExecuterTransaction(StrTabSqlRemise, AccesModules.ListeModule.ModuleVirement.BDD)
		End If

	End Sub

	'-----------------------------
	Public Function VirementsPurgerBases() As Boolean

		Dim i As Integer
		Dim strSQL As String
		Dim tab As System.Data.DataTable

		' Detaches every beneficiary from the selected company and later deletes the company's
		' transfers. A -1 result from either statement stops with False, while 0 affected rows is
		' accepted.
		strSQL = "DELETE * FROM SOCIETE_BENEFICIAIRE WHERE SOC_CODE = " & General.gintSocieteSelectionne & ";"
		If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD) = -1 Then Return False

		'---
		strSQL = "SELECT DISTINCTROW BENEFICIAIRE.ID_BENEF " & _
				 "FROM BENEFICIAIRE LEFT JOIN SOCIETE_BENEFICIAIRE " & _
				 "ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " & _
				 "WHERE SOCIETE_BENEFICIAIRE.ID_BENEF Is Null;"

		' Beneficiaries with no company link left, including any orphaned earlier, are deleted
		' together with their accounts and group rows.
		tab = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		If tab Is Nothing Then Return False

		Dim strBenef As String()
		' ReDim to Count - 1 gives zero-length arrays when no beneficiary is orphaned.
		ReDim strBenef(tab.Rows.Count - 1)
		Dim strDom As String()

		ReDim strDom(tab.Rows.Count - 1)
		Dim strRepere As String()

		ReDim strRepere(tab.Rows.Count - 1)

		For i = 0 To tab.Rows.Count - 1
			strBenef(i) = "DELETE * FROM BENEFICIAIRE WHERE ID_BENEF = " & tab.Rows(i).Item("ID_BENEF").ToString() & ";"
			strDom(i) = "DELETE * FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF = " & tab.Rows(i).Item("ID_BENEF").ToString() & ";"
			strRepere(i) = "DELETE * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF = " & tab.Rows(i).Item("ID_BENEF").ToString() & ";"
		Next

		' Three separate transactions run in turn: beneficiaries, then accounts, then group
		' memberships. No placeholder is re-inserted here for groups this empties.
		BaseDeDonnees.ExecuterTransaction(strBenef, AccesModules.ListeModule.ModuleVirement.BDD)
		BaseDeDonnees.ExecuterTransaction(strDom, AccesModules.ListeModule.ModuleVirement.BDD)
		BaseDeDonnees.ExecuterTransaction(strRepere, AccesModules.ListeModule.ModuleVirement.BDD)

		strSQL = "DELETE * FROM VIREMENT WHERE SOC_CODE = " & General.gintSocieteSelectionne & ";"
		If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD) = -1 Then Return False

		Return True
	End Function
	'modif le 12 10 2003
	Public Function VirementsCorrigerRemise() As Boolean

		Dim reponse As Microsoft.VisualBasic.MsgBoxResult
		Dim strSQL As String
		Dim tableVirements As System.Data.DataTable

		' Undoes a remise: its transfers go back to the pending state and the REMISE_VIREMENT row
		' is deleted. Returns True when the user declines or the correction is refused, and False
		' only when the count query fails.
		reponse = Alerte1.AlerteAfficherMessage(6702)

		If reponse = Microsoft.VisualBasic.MsgBoxResult.Yes Then
			' The left join with IS NULL counts transfers of the remise whose account no longer
			' exists; any such transfer blocks the correction.
			strSQL = "Select count(VIREMENT.VIR_NUM) AS NOMBRE" & _
					" FROM VIREMENT LEFT JOIN DOMICILIATION_BENEFICIAIRE" & _
					" ON VIREMENT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE" & _
					" WHERE (DOMICILIATION_BENEFICIAIRE.DOB_CODE) Is Null" & _
					" AND VIREMENT.REV_NUM = " & gintIdElementSelectionne & ";"

			tableVirements = New System.Data.DataTable
			tableVirements = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

			If tableVirements Is Nothing Then Return False
			If tableVirements.Rows.Count = 0 Then Return False

			If DirectCast(tableVirements.Rows(0).Item("NOMBRE"), Integer) > 0 Then
				Alerte1.AlerteAfficherMessage(8822)
			Else
				' Detached transfers get REV_NUM NULL, which makes them pending again for the
				' REV_NUM IS NULL checks elsewhere in this module, and VIR_MAIL '0'. Transfers are
				' updated before the remise row is deleted.
				strSQL = "UPDATE virement SET REV_NUM = NULL, " & _
					" VIR_MAIL = '0' " & _
						" WHERE REV_NUM = " & gintIdElementSelectionne & ";"

				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
				strSQL = "DELETE * FROM REMISE_VIREMENT WHERE REV_NUM = " & gintIdElementSelectionne & ";"
				BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
				'MODIF CDC 2 4
				GestionLog.InsertLog(TurboDLL.General.Traduire("Virement"), CodeActionLog.MODIFICATION_ELEMENT, TypeElementLog.REMISE_VIREMENT, "", _
				True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Correction d'une remise de virement") & ".", _
				True, Nothing, Nothing)
				Recherche.RechercheMAJPanelRecherche()

			End If
		End If

		Return True
	End Function

	'----------------------------------
	'TEST DES VERROUS avant la remise
	Public Function VirementsTestAvantRemise() As Boolean
		' Checks that the transfers shown in the grid can go into a remise. It takes the lock for
		' creating a remise for the selected company, checks that none of the transfers is locked,
		' then checks that each row still matches the database and is not already in a remise. Any
		' failure shows a message and returns False.
		Dim objTableSaisie As New System.Data.DataTable
		Dim objTableBase As New System.Data.DataTable
		Dim blnVerrou As Boolean
		Dim strSQL As String


		Dim nNumVIR As Integer = 0
		Dim nResultTAB As Integer

		Dim vCreate(10) As Object
		Dim dview As DataView

		Dim i As Integer
		i = 0

		'PRENDRE LE VERROU BASE
		blnVerrou = True
		'Tableau des Virements (lignes du datagrid)

		objTableSaisie = DataGrid1.DataGridRecupererTable

		blnVerrou = BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, _
			0, gintSocieteSelectionne, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_REMISE_VIR_VIREMENT_EN_ATTENTE, -1)
		If blnVerrou = False Then
			Alerte1.AlerteAfficherMessage(8804)
			Return False
		End If

		blnVerrou = BaseDeDonnees.ConnexionVerifierVerrouillageElements(TurboDLL.General.ListeTypeElement.TYPE_VIR, _
		objTableSaisie, "VIR_NUM", gintSocieteSelectionne)

		If blnVerrou = False Then
			Alerte1.AlerteAfficherMessage(8807)
			Return False
		End If
		'gettableVirements
		strSQL = "SELECT VIR_NUM, BENEF_CODE, VIR_RS, VIR_MONTANT, VIR_EXECUTION, VIR_LIBELLE," & _
					 " VIR_REF, VIR_AGENCE, VIR_CG, VIR_COMPTE, VIR_CB, REV_NUM" & _
					 " FROM Virement WHERE SOC_CODE = " & gintSocieteSelectionne & ";"

		' All transfers of the company are loaded once and sorted on eleven columns, so
		' DataView.Find with an eleven-value key matches a row only when all eleven values are
		' equal.
		objTableBase = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		dview = New DataView(objTableBase)

		dview.Sort = "VIR_NUM, BENEF_CODE, VIR_RS, VIR_MONTANT, VIR_EXECUTION, VIR_LIBELLE, VIR_REF, VIR_AGENCE, VIR_CG, VIR_COMPTE, VIR_CB"

		' vCreate must list the grid values in the same order as the Sort columns, because Find
		' compares them position by position.
		For i = 0 To objTableSaisie.Rows.Count - 1
			vCreate(0) = objTableSaisie.Rows(i).Item("VIR_NUM")
			vCreate(1) = objTableSaisie.Rows(i).Item("BENEF_CODE")
			vCreate(2) = objTableSaisie.Rows(i).Item("VIR_RS")
			vCreate(3) = objTableSaisie.Rows(i).Item("VIR_MONTANT")
			vCreate(4) = objTableSaisie.Rows(i).Item("VIR_EXECUTION")
			vCreate(5) = objTableSaisie.Rows(i).Item("VIR_LIBELLE")
			vCreate(6) = objTableSaisie.Rows(i).Item("VIR_REF")
			vCreate(7) = objTableSaisie.Rows(i).Item("VIR_AGENCE")
			vCreate(8) = objTableSaisie.Rows(i).Item("VIR_CG")
			vCreate(9) = objTableSaisie.Rows(i).Item("VIR_COMPTE")
			vCreate(10) = objTableSaisie.Rows(i).Item("VIR_CB")
			nResultTAB = dview.Find(vCreate)

			' A row found with a REV_NUM is already in a remise. A row not found was deleted, or
			' had one of the eleven columns changed since the grid was loaded, such as an amount
			' edited elsewhere.
			If nResultTAB >= 0 Then
				If dview(nResultTAB).Item("REV_NUM") IsNot DBNull.Value Then
					Alerte1.AlerteAfficherMessage(8815)
					Return False
				End If
			Else
				Alerte1.AlerteAfficherMessage(8811)
				Return False
			End If

		Next

		Return True

	End Function
	''' <summary>
	''' Checks the grid of a grouped transfer before a remise: at least one row must have a nonzero
	''' amount, and every row must still be enrolled in its group.
	''' </summary>
	Public Function VirementsTestAvantRemiseVirGroupes() As Boolean
		Dim objTableSaisie As System.Data.DataTable
		Dim objTableBase As System.Data.DataTable
		Dim blnVerrou As Boolean
		Dim strSQL As String
		Dim nNumVIR As Integer = 0
		Dim dview As DataView
		Dim i As Integer
		Dim j As Integer
		Dim intDerniereLigne As Integer
		i = 0
		objTableSaisie = New DataTable
		objTableBase = New DataTable

		objTableSaisie = DataGrid1.DataGridRecupererTable

		Dim objTableVerif As DataTable
		' Zero amounts are removed from a copy, so the grid's own table keeps all its rows.
		objTableVerif = objTableSaisie.Copy
		intDerniereLigne = objTableVerif.Rows.Count - 1
		' The index steps back after each removal, and the loop stops once the index reaches the
		' last remaining row. With amounts 5, 0, 7, the 0 at index 1 is removed, the index goes
		' back to 0 and the last index to 1; index 1 then holds 7 and ends the loop with two rows
		' left.
		For i = 0 To intDerniereLigne
			If CDbl(objTableVerif.Rows(i).Item("VIR_MONTANT")) = 0 Then
				objTableVerif.Rows(i).Delete()
				objTableVerif.AcceptChanges()
				i = i - 1
				intDerniereLigne = intDerniereLigne - 1
			End If
			If intDerniereLigne = i Then Exit For
		Next i

		' A grid where every amount is 0 leaves no row, and the remise is stopped.
		If objTableVerif.Rows.Count <= 0 Then
			Alerte1.AlerteAfficherMessage(8416)
			Return False
		End If

		j = 0
		blnVerrou = True


		' Every group membership is loaded and sorted on beneficiary, account and group name, to
		' support Find with a three-part key.
		strSQL = "SELECT ID_BENEF, DOB_CODE, BENEF_REPERE FROM REPERE_BENEFICIAIRE;"

		objTableBase = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)
		dview = New DataView(objTableBase)
		dview.Sort = "ID_BENEF, DOB_CODE, BENEF_REPERE"

		Dim vCreateBis() As Object
		ReDim vCreateBis(2)

		' The key is read by column position (16, 22 and 7), which must hold the beneficiary ID,
		' account code and group name in that order for Find to match. All grid rows are checked,
		' zero amounts included.
		For i = 0 To objTableSaisie.Rows.Count - 1
			vCreateBis(0) = objTableSaisie.Rows(i).Item(16)
			vCreateBis(1) = objTableSaisie.Rows(i).Item(22)
			vCreateBis(2) = objTableSaisie.Rows(i).Item(7)
			j = dview.Find(vCreateBis)
			If j < 0 Then
				Alerte1.AlerteAfficherMessage(8123)
				Return False
			End If

		Next i

		Return True
	End Function
	'---------------------------
	' CREATION DE LA REMISE

	Public Function VirementsGestionRemise _
	(ByVal intIdCompte As Integer, ByVal TableATraiter As System.Data.DataTable, _
	ByVal strDonneesSociete() As String, ByVal strTypeVirement As String, ByVal strNumEmeteur _
	As String, ByVal DateDeRemise As Date, Optional ByVal strReferenceRemise As String = Nothing, _
	Optional ByVal blnPoserQuestion As Boolean = True, Optional ByVal blnAddPieceJointe As Boolean = False, Optional ByVal strPathPieceJointe As String = Nothing, Optional ByVal strCommentairePieceJointe As String = Nothing, Optional ByRef blnAnnulation As Boolean = False) As Boolean

		' Chooses the remise file name, settles any conflict with an existing file, then writes
		' the remise through VirementsCreerRemise. The attachment is added only when writing
		' succeeded. blnAnnulation is set to True only when the conflict form returns no choice.
		Dim TableNomFichiers As New System.Data.DataTable

		'variables qui récupèrent les nom des fichiers
		Dim strNomFichierRemise As String


		' strDonneesSociete must have exactly six elements. Index 0 names the file, and the header
		' uses indexes 1, 3, 4 and 5.
		If strDonneesSociete.Length <> 6 Then Return False

		'Choix de l'extension des fichiers de remise
		If gstrNomFichierRemise Is Nothing Then
			' A name is chosen only when none is kept from an earlier call. Type '76' takes the
			' extension from the 'ExtensionVirementTreso' setting, where the '-1' default for a
			' missing key gives '.VST'. 'ZZ' gives '.VFS' and is written as type '02'. Any other
			' type gives '.VIR'.
			Select Case strTypeVirement
				Case "76"
					Dim strExtension As String = General.GBPEuroIni.LireINI("GENERAL", "ExtensionVirementTreso", "-1")
					If strExtension = "-1" Then
						strNomFichierRemise = strDonneesSociete(0) & ".VST"
						gstrNomFichierRemise = strNomFichierRemise
					Else
						' A dot is added when the setting lacks one, so a first element 'SOC1'
						' with setting 'txt' yields 'SOC1.txt'.
						If strExtension.StartsWith(".") = False Then
							strExtension = "." & strExtension
						End If
						strNomFichierRemise = strDonneesSociete(0) & strExtension
						gstrNomFichierRemise = strNomFichierRemise
					End If
				Case "ZZ"
					strNomFichierRemise = strDonneesSociete(0) & ".VFS"
					gstrNomFichierRemise = strNomFichierRemise
					strTypeVirement = "02"
				Case Else
					strNomFichierRemise = strDonneesSociete(0) & ".VIR"
					gstrNomFichierRemise = strNomFichierRemise
			End Select
		End If

		Dim fichierRemise As TurboDLL.GestionDesFichiers.GestionFichier = _
		New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)

		Dim blnAjouter As Boolean = True

		' The toolbar path is updated before any file is written, so it points at the remise file
		' being produced.
		Toolbar1.gstrCheminFichierRemiseCreee = fichierRemise.RecupererCheminFichierRemise
		' An existing file with the chosen name leads to the conflict handling below; otherwise a
		' new file is created.
		If fichierRemise.TestFichierExist Then
			If blnPoserQuestion Then
				Dim strReponse As String = Nothing
				'Récupération de la réponse de l'utilisateur.
				Using Form As FormConflitCreationRemise = New FormConflitCreationRemise(gstrNomFichierRemise, True)
					' When Form.IsAuto is True the dialog is not shown and ChoixRemise is read
					' directly. A Nothing choice is treated as a cancel, 'ADD' appends, 'DELETE'
					' rewrites, and 'CREATE' writes under the new name the form supplies.
					If Form.IsAuto = False Then Form.ShowDialog()
					'Utilisation de la variable strReponse pour stocker la réponse de l'utilisateur (cf formConflit....).
					strReponse = Form.ChoixRemise
					If strReponse = "CREATE" Then gstrNomFichierRemise = Form.NouveauNomFichier
				End Using

				If strReponse Is Nothing Then
					blnAnnulation = True
					Return False
				ElseIf strReponse = "ADD" Then
					blnAjouter = True
				ElseIf strReponse = "DELETE" Then
					blnAjouter = False
				Else
					' For 'CREATE', gstrNomFichierRemise already holds the new name. A new file
					' object is built from it and the toolbar path is updated, because the header,
					' detail and total writers open the file by that shared name.
					fichierRemise = New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
					Toolbar1.gstrCheminFichierRemiseCreee = fichierRemise.RecupererCheminFichierRemise
					fichierRemise.CreerFichier()
					Dim ok As Boolean = VirementsCreerRemise(fichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypeVirement, strNumEmeteur, DateDeRemise, strReferenceRemise)
					If ok Then If blnAddPieceJointe Then TSS.AjoutPieceJointe(fichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
					Return ok
				End If
			Else
				' Without the question, an existing file is always appended to.
				blnAjouter = True
			End If

			If blnAjouter Then
				' Appending passes blnRemiseExistante as True, so on failure the file's backup is
				' restored instead of the file being deleted.
				Dim ok As Boolean = VirementsCreerRemise(fichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypeVirement, strNumEmeteur, DateDeRemise, strReferenceRemise, True)
				If ok Then
					If blnAddPieceJointe Then TSS.AjoutPieceJointe(fichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
				End If
				Return ok
			Else
				Dim ok As Boolean = VirementsCreerRemise(fichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypeVirement, strNumEmeteur, DateDeRemise, strReferenceRemise)
				If ok Then
					If blnAddPieceJointe Then TSS.AjoutPieceJointe(fichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
				End If
				Return ok
			End If
		Else
			' A new file is created here and the non-append path runs, so a failure deletes it.
			fichierRemise.CreerFichier()
			Dim ok As Boolean = VirementsCreerRemise(fichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypeVirement, strNumEmeteur, DateDeRemise, strReferenceRemise)
			If ok Then
				If blnAddPieceJointe Then TSS.AjoutPieceJointe(fichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
			End If
			Return ok
		End If

	End Function

	''' <summary>
	''' Runs header, detail and total writing in that order, each only if the previous step
	''' succeeded, and returns whether all three did. On failure or exception the running total is
	''' reset. The file is then either deleted when it was new or restored from its backup when it
	''' was appended to, with a message telling which outcome occurred.
	''' </summary>
	Private Function VirementsCreerRemise(ByRef FichierRemise As GestionFichier, _
	ByVal TableATraiter As System.Data.DataTable, ByVal strDonneesSociete() As String, _
	ByVal intIdCompte As Integer, ByVal strTypeVirement As String, ByVal strNumEmeteur _
	As String, ByVal DateDeRemise As Date, Optional ByVal strReferenceRemise As String = Nothing,
	Optional ByVal blnRemiseExistante As Boolean = False) As Boolean

		Dim strMessageErreur As String
		Dim blnBonDeroulementDeLaTransaction As Boolean = True

		strMessageErreur = ""

		' 'ZZ' is written as '02' in every record, even when VirementsGestionRemise kept an
		' earlier name and did not convert the type itself.
		If strTypeVirement = "ZZ" Then
			strTypeVirement = "02"
		End If

		Try

			'CREER LE FICHIER
			If Not blnRemiseExistante Then
				If FichierRemise.CreerFichier() = False Then Alerte1.AlerteAfficherMessage(8400, FichierRemise.RecupererCheminFichierRemise())
			End If

			If blnBonDeroulementDeLaTransaction Then _
			blnBonDeroulementDeLaTransaction = VirementsCreerEnteteRemise(strDonneesSociete, intIdCompte, strTypeVirement, strNumEmeteur, DateDeRemise, strReferenceRemise)
			If blnBonDeroulementDeLaTransaction Then _
			blnBonDeroulementDeLaTransaction = VirementsCreerDetailRemise(TableATraiter, strTypeVirement, strNumEmeteur)
			If blnBonDeroulementDeLaTransaction Then _
			blnBonDeroulementDeLaTransaction = VirementsCreerTotalRemise(strTypeVirement, strNumEmeteur)

		Catch e As Exception
			blnBonDeroulementDeLaTransaction = False
			strMessageErreur = e.Message
			' The exception text and stack trace are logged, and the message is passed on to the
			' user alerts raised in Finally.
			TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la création du fichier de remise : " & e.Message & e.StackTrace)
		Finally
			If blnBonDeroulementDeLaTransaction Then
			Else
				dblTotalRemise = 0
				'si on a créé le fichier
				'et qu'il y a eu une erreur avant que le fichier ne soit fermé, 
				'il faut le supprimer
				If Not blnRemiseExistante Then
					If FichierRemise.SupprimeFichier = False Then
						Alerte1.AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur)
					Else
						Alerte1.AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur)
					End If
				Else
					If FichierRemise.RestaurerSauvegardeFichier = False Then
						Alerte1.AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur)
					Else
						Alerte1.AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur)
					End If
				End If
			End If
		End Try
		Return blnBonDeroulementDeLaTransaction
	End Function

	''' <summary>
	''' Builds the '03' header record from fixed-width fields and appends it to the file named by
	''' gstrNomFichierRemise. With the two-character record code and a two-character type, the
	''' widths add up to 160 characters. Returns False when the write fails, and also when
	''' strDonneesSociete does not have six elements, since the function then ends without a Return.
	''' </summary>
	Private Function VirementsCreerEnteteRemise(ByVal strDonneesSociete() As String, _
	ByVal intIdCompte As Integer, ByVal strTypeVirement As String, ByVal strNumEmeteur As String, _
	ByVal DateDeRemise As Date, Optional ByVal strReferenceRemise As String = Nothing) As Boolean

		Dim FichierRemise As New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
		Dim strExpression As String = ""

		' The date field is ddMM followed by the last digit of the year, five characters in all.
		' The 24-character field carries element 1, and the later fields carry elements 4, 5
		' (filled with '0' to 11) and 3.
		If strDonneesSociete.Length = 6 Then

			'V02

			strExpression = strExpression & "03"
			'V92 
			strExpression = strExpression & strTypeVirement
			'V93 


			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 8)
			'V94 

			strExpression = strExpression & TurboDLL.General.ComblerString(strNumEmeteur, False, " ", 6)
			'V95 Espace * 1
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 1)
			'V96  Espace * 6
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 6)
			'V97 


			strExpression = strExpression & TurboDLL.General.ComblerString(Format(DateDeRemise, "ddMM") _
				& Microsoft.VisualBasic.Right(CStr(DateDeRemise.Year), 1), False, " ", 5)
			'V98 


			strExpression = strExpression & TurboDLL.General.ComblerString(strDonneesSociete(1), False, " ", 24)
			'V100 


			strExpression = strExpression & TurboDLL.General.ComblerString(strReferenceRemise, False, " ", 7)
			'V101 

			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 17)
			'V102 Espace * 2
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 2)
			'V103 
			strExpression = strExpression & "E"
			'V104 espace * 5
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 5)
			'V105 

			strExpression = strExpression & TurboDLL.General.ComblerString(strDonneesSociete(4), False, " ", 5)
			'V106 
			strExpression = strExpression & TurboDLL.General.ComblerString(strDonneesSociete(5), True, "0", 11)
			'V107 
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 16)
			'V108 
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 31)
			'V109 
			strExpression = strExpression & TurboDLL.General.ComblerString(strDonneesSociete(3), False, " ", 5)
			'V110 espace * 6
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 6)


			If FichierRemise.EcrireFichier(strExpression) = False Then Return False
			Return True
		End If
	End Function

	''' <summary>
	''' Writes one '06' record per row of TableATraiter and adds each formatted amount to
	''' dblTotalRemise. Null VIR_REF and VIR_LIBELLE values are replaced by empty strings in the
	''' caller's table itself. VIR_CG and VIR_CB are written as stored, without padding, so the
	''' record is 160 characters only when each of them is five characters long, matching the
	''' five-character blanks the total record leaves at those positions.
	''' </summary>
	Private Function VirementsCreerDetailRemise(ByVal TableATraiter As System.Data.DataTable, ByVal strTypeVirement As String, ByVal strNumEmeteur As String) As Boolean
		Dim row As System.Data.DataRow
		Dim strExpression As String
		Dim blnErreurEcritureFichier As Boolean

		Dim FichierRemise As New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)

		blnErreurEcritureFichier = False
		' A failed write does not stop the loop: every row is still written and summed, and False
		' is returned after the last one.
		For Each row In TableATraiter.Rows

			strExpression = Nothing
			'V02

			strExpression = strExpression & "06"
			'V92 
			strExpression = strExpression & strTypeVirement
			'V93 


			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 8)
			'V94 

			strExpression = strExpression & TurboDLL.General.ComblerString(strNumEmeteur, False, " ", 6)

			'V95 

			If row.Item("VIR_REF") Is DBNull.Value Then
				row.Item("VIR_REF") = ""
			End If
			strExpression = strExpression & TurboDLL.General.ComblerString(CStr(row.Item("VIR_REF")), False, " ", 12)
			'V96 


			strExpression = strExpression & TurboDLL.General.ComblerString(CStr(row.Item("VIR_RS")), False, " ", 24)

			'V97 

			strExpression = strExpression & TurboDLL.General.ComblerString(CStr(row.Item("VIR_AGENCE")), False, " ", 24)

			'V98 

			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 8)

			'V99 

			strExpression = strExpression & row.Item("VIR_CG").ToString

			'V100 

			strExpression = strExpression & TurboDLL.General.ComblerString(CStr(row.Item("VIR_COMPTE")), True, "0", 11)

			'V102 

			strExpression = strExpression & TurboDLL.General.ComblerString(CStr(FormaterMontantRemise(CDbl(CDec(row.Item("VIR_MONTANT"))), 2)), True, "0", 16)

			If row.Item("VIR_LIBELLE") Is DBNull.Value Then
				row.Item("VIR_LIBELLE") = ""
			End If
			strExpression = strExpression & TurboDLL.General.ComblerString(CStr(row.Item("VIR_LIBELLE")), False, " ", 31)

			'V107
			strExpression = strExpression & row.Item("VIR_CB").ToString

			'V110 
			strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 6)

			' The total adds each amount exactly as formatted for the record, so the total line
			' agrees with the sum of the detail lines.
			dblTotalRemise = dblTotalRemise + CDbl(FormaterMontantRemise(CDbl(CDec(row.Item("VIR_MONTANT"))), 2))

			If FichierRemise.EcrireFichier(strExpression) = False Then
				blnErreurEcritureFichier = True
			End If
		Next row

		If blnErreurEcritureFichier Then Return False
		Return True
	End Function

	''' <summary>
	''' Writes the '08' total record, which is blank except for the type, the issuer number and
	''' dblTotalRemise filled with '0' to 16 characters; its widths also add up to 160. The total is
	''' reset before the write, so the next remise starts from zero even if this write fails.
	''' </summary>
	Private Function VirementsCreerTotalRemise(ByVal strTypeVirement As String, ByVal strNumEmeteur As String) As Boolean
		Dim FichierRemise As New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)

		Dim strExpression As String
		strExpression = Nothing

		'V02

		strExpression = strExpression & "08"
		'V92 
		strExpression = strExpression & strTypeVirement
		'V93 


		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 8)
		'V94 
		strExpression = strExpression & TurboDLL.General.ComblerString(strNumEmeteur, False, " ", 6)
		'V95 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 12)
		'V96 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 24)
		'V97 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 24)
		'V98 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 8)
		'V99 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 5)

		'V100 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 11)

		'V102 
		strExpression = strExpression & TurboDLL.General.ComblerString(dblTotalRemise.ToString(), True, "0", 16)
		'V107 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 31)
		'V109 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 5)
		'V110 
		strExpression = strExpression & TurboDLL.General.ComblerString("", False, " ", 6)

		'on réinitialise dblTotalRemise
		dblTotalRemise = 0
		If FichierRemise.EcrireFichier(strExpression) = False Then Return False
		Return True
	End Function

	'------------------------------------------------------------------------------------
	'                      MAINTENANCE CHOISIE PAR L'UTILISATEUR
	'------------------------------------------------------------------------------------
	Public Sub MaintenanceVirement(ByVal lstRapport As System.Text.StringBuilder)

		'-------------------------------------------------------------------------
		'modif CDC le 06/03/2003
		'-------------------------------------------------------------------------
		lstRapport.AppendLine(Now.ToString & " - Maintenance des bases du Module de Virement")
		'519 modif le 13 10 2003
		Dim temp As System.Data.DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT BENEF_REPERE FROM REPERE_BENEFICIAIRE", AccesModules.ListeModule.ModuleVirement.BDD)
		' Group rows pointing to an account that no longer exists are deleted. The distinct group
		' names read just before let the code see which groups vanished as a result.
		Dim intNBSuppressions As Integer = BaseDeDonnees.ExecuterRequete("DELETE FROM REPERE_BENEFICIAIRE WHERE DOB_CODE NOT IN (SELECT DOB_CODE FROM DOMICILIATION_BENEFICIAIRE)", AccesModules.ListeModule.ModuleVirement.BDD)

		' The count is reported, with TurboDLL.General.Pluriel supplying the plural ending.
		If intNBSuppressions > 0 Then
			lstRapport.AppendLine(Now.ToString & " - Suppression de " & intNBSuppressions & " donnée" & TurboDLL.General.Pluriel(intNBSuppressions, False) & " périmée" & TurboDLL.General.Pluriel(intNBSuppressions, False))
		Else
			lstRapport.AppendLine(Now.ToString & " - Aucune suppression de données")
		End If

		' The names still present are read again into a view sorted on BENEF_REPERE, so Find can
		' look up each old name; Find returns -1 for a missing one.
		Dim viewRepereBenef As New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT BENEF_REPERE FROM REPERE_BENEFICIAIRE", AccesModules.ListeModule.ModuleVirement.BDD), "", "BENEF_REPERE", DataViewRowState.CurrentRows)
		Dim lstRequeteInsertion As New List(Of String)
		' Every group name that disappeared gets a placeholder row like the one
		' VirementsAjouterGroupe inserts, so emptied groups survive. For example, a group whose
		' only member's account was deleted loses its last row and gets a placeholder back. All
		' inserts run in one transaction.
		For Each objRow As DataRow In temp.Rows
			If viewRepereBenef.Find(objRow("BENEF_REPERE")) = -1 Then
				lstRequeteInsertion.Add("INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, " & _
					"BENEF_MONTANT, BENEF_MONNAIE, BENEF_LIBELLE, BENEF_REF, BENEF_AUTO, BENEF_PERIODICITE, " & _
					"BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE ) VALUES ( " & -100 & ", " & -100 & _
					", '" & TurboDLL.General.TransformeCStr(objRow("BENEF_REPERE"), False, True) & "', '" & 0 & "', 'E', NULL, NULL, " & 0 & _
					", NULL, NULL, NULL, NULL, NULL );")
			End If
		Next
		BaseDeDonnees.ExecuterTransaction(lstRequeteInsertion, AccesModules.ListeModule.ModuleVirement.BDD)
	End Sub

End Module
