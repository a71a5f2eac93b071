' Validates the rows of the direct-debit grid before a remittance is built, in three variants:
' plain, grouped by destination reference, and automatic generation. Each variant reads the grid
' through DataGrid1.DataGridRecupererTable and runs its checks in a fixed order. At the first
' failure it shows a numbered alert and returns False. Otherwise it finishes with
' SDDTestAvantRemiseMandats and returns that result. All three share the BIC check against
' LISTE_BIC_SEPA, read through BpBIcSEPA, and the bpeuro.ini flag AutoriserBanqueNonSepable, which
' turns BIC rejections into yes/no prompts. blnIsB2B picks ModuleSEPADebitDirectB2B or
' ModuleSEPADebitDirect as the database for debit and reference lookups.
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports System.Data.SqlClient
Imports TurboDLL.BaseDeDonnees.ListeBDD
Imports System.IO
Imports System.IO.File
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Xml.XPath
Imports TurboDLL.AccesModules.ListeModule

Partial Module DebitDirect

#Region "Fonctions"

	''' <summary>
	''' Checks the plain grid in four stages. It locks the pending remittance elements, runs the
	''' element lock check on the grid's DD_NUM values, applies the BIC checks to each row, and
	''' requires an identical row in DEBIT_DIRECT with no REDD_NUM. strICSUtilisePP is only
	''' forwarded to SDDTestAvantRemiseMandats; this method never reads or writes it.
	''' </summary>
	Public Function SDDTestAvantRemise(ByRef strICSUtilisePP As String, blnIsB2B As Boolean) As Boolean

		'=============================================================================
		' Paramètres fichiers  LPB Plein (0=NON, -1=OUI)
		'=============================================================================
		Dim Ini As GestionFichierIni
		Dim AutoriserBanqueNonSepable As Boolean
		'=============================================================================
		Dim RetVal As Boolean
		Dim I As Integer
		Dim j As Integer
		Dim nbColGrid As Integer = 0

		RetVal = True
		Dim rowIndex As Integer

		Dim dt As New DataTable
		Dim dtAux As New DataTable
		Dim dView As DataView
		Dim dViewAux As DataView
		Dim dViewBic As DataView
		Dim dtBic As DataTable
		Dim ListeStrings(9) As Object

		I = 0
		dt = DataGrid1.DataGridRecupererTable()
		' The lock is taken for the selected company before any other check. Only this variant
		' takes a lock; the grouped and automatic variants start directly with the grid data.
		RetVal = BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, General.gintSocieteSelectionne, -1, 0, ListeTypeElement.TYPE_REMISE_SDD_EN_ATTENTE)
		If RetVal = False Then
			'PROBLEME POUR VERROUILLER TOUS LES ELEMENTS DU DATAGRID
			Call AlerteAfficherMessage(8804)
			Return False
		End If
		'Vérifier que les écritures ne sont pas bloquées
		RetVal = BaseDeDonnees.ConnexionVerifierVerrouillageElements(ListeTypeElement.TYPE_SDD, dt, "DD_NUM", General.gintSocieteSelectionne)
		If RetVal = False Then
			Call AlerteAfficherMessage(88202)
			Return False
		End If
		'***************************************
		'Vérifier que les mandats sont valides
		'***************************************

		Dim strSql As String
		Dim dtBanque As DataTable


		' Loads every debit of the selected company whatever its REDD_NUM, so each grid row can be
		' matched and its REDD_NUM inspected.
		strSql = "SELECT DD_NUM, DEST_CODE, DD_RS, DD_MONTANT, DD_EXECUTION, DD_REF_ID, DD_AGENCE, DD_IBAN, DD_RI, REDD_NUM, DD_MANDAT_REF " & _
"FROM DEBIT_DIRECT WHERE SOC_CODE = " & gintSocieteSelectionne & ";"

		dtAux = BaseDeDonnees.RecupererDonneesBase(strSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))
		dViewAux = New DataView(dtAux)
		' The sort must list the same ten columns, in the same order, as ListeStrings below,
		' because DataView.Find matches an object array position by position against the Sort
		' columns. REDD_NUM stays out of the key so it can be read from the matched row.
		dViewAux.Sort = "DD_NUM, DEST_CODE, DD_RS, DD_MONTANT, DD_EXECUTION, DD_REF_ID, DD_AGENCE, DD_IBAN, DD_RI, DD_MANDAT_REF"

		' Keeps only LISTE_BIC_SEPA entries whose SCHEME equals the Crypter form of SDD and whose
		' DATE_VALIDITE is today or earlier, since the day difference to NOW must be zero or
		' positive. The lookups below likewise compare CODE_BIC with Crypter of the grid BIC.
		strSql = "SELECT * FROM LISTE_BIC_SEPA WHERE SCHEME ='" & TurboDLL.General.Crypter("SDD") & "' AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
		dtBic = New DataTable
		dtBic = BaseDeDonnees.RecupererDonneesBase(strSql, BpBIcSEPA)
		dViewBic = Nothing
		' When the query returns Nothing, the view stays Nothing and the directory check in the
		' loop is skipped for every row. Only the format check through GeneralControlerBIC still
		' applies.
		If dtBic IsNot Nothing Then
			dViewBic = New DataView(dtBic)
			dViewBic.Sort = "CODE_BIC"
		End If


		Ini = New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

		AutoriserBanqueNonSepable = False
		' The key is read twice with a default of False, which gives the same result as reading it
		' once. When True, BIC failures become prompts (6937, 6938) where answering No aborts,
		' instead of blocking alerts (8843, 8844).
		If CBool(Ini.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False))) Then
			AutoriserBanqueNonSepable = CBool(Ini.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False)))
		End If

		For I = 0 To dt.Rows.Count - 1
			' The format check runs before the directory lookup, so a badly formed BIC is reported
			' with 8843 or prompted with 6937 first.
			If General.GeneralControlerBIC(dt.Rows(I)("DD_BQE_BIC")) = False Then

				If AutoriserBanqueNonSepable = False Then
					Call AlerteAfficherMessage(8843, Traduire("Destinataire") & " : " & dt.Rows(I)("DD_RS").ToString & " - " & _
																		   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dt.Rows(I)("DD_MONTANT"), 2) & " EUR")
					Return False
				Else
					If AlerteAfficherMessage(6937, Traduire("Destinataire") & " : " & dt.Rows(I)("DD_RS").ToString & " - " & _
																   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dt.Rows(I)("DD_MONTANT"), 2) & " EUR") = DialogResult.No Then
						Return False
					End If
				End If
			End If


			' An unlisted BIC is flagged when it has 8 characters, or 11 characters whose first 8
			' are also unlisted; any other length is not flagged here. Example: an 11-character
			' BIC absent from the list passes when its 8-character prefix is listed, and fails
			' when that prefix is missing too.
			If dViewBic IsNot Nothing Then
				'Si le BIC ne se trouve pas dans la liste, alors on regarde les 8 premiers caractères
				If Not dViewBic.Find(TurboDLL.General.Crypter(dt.Rows(I)("DD_BQE_BIC"))) >= 0 Then
					'Si le BIC fait 8 caractères, alors on vérifie dans la liste
					'Si le BIC fait 11 caractères, alors on vérifie que les 8 premiers caractères sont dans la liste
					If Len(dt.Rows(I)("DD_BQE_BIC")) = 8 OrElse (Len(dt.Rows(I)("DD_BQE_BIC")) = 11 AndAlso dViewBic.Find(TurboDLL.General.Crypter(General.GeneralSubstring(dt.Rows(I)("DD_BQE_BIC"), 0, 8))) < 0) Then

						If AutoriserBanqueNonSepable = False Then
							Call AlerteAfficherMessage(8844, Traduire("Destinataire") & " : " & dt.Rows(I)("DD_RS").ToString & " - " & _
																		   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dt.Rows(I)("DD_MONTANT"), 2) & " EUR")
							Return False
						Else
							'Avertir
							If AlerteAfficherMessage(6938, Traduire("Destinataire") & " : " & dt.Rows(I)("DD_RS").ToString & " - " & _
																		  Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dt.Rows(I)("DD_MONTANT"), 2) & " EUR") = DialogResult.No Then
								Return False
							End If
						End If
					End If
				End If
			End If

			' Fills the key in the exact column order of dViewAux.Sort. A grid value that differs
			' from the stored row in any of the ten columns, such as a changed amount, makes Find
			' return -1 and leads to 88204.
			ListeStrings(0) = dt.Rows(I)("DD_NUM")
			ListeStrings(1) = dt.Rows(I)("DEST_CODE")
			ListeStrings(2) = dt.Rows(I)("DD_RS")
			ListeStrings(3) = dt.Rows(I)("DD_MONTANT")
			ListeStrings(4) = dt.Rows(I)("DD_EXECUTION")
			ListeStrings(5) = dt.Rows(I)("DD_REF_ID")
			ListeStrings(6) = dt.Rows(I)("DD_AGENCE")
			ListeStrings(7) = dt.Rows(I)("DD_IBAN")
			ListeStrings(8) = dt.Rows(I)("DD_RI")
			ListeStrings(9) = dt.Rows(I)("DD_MANDAT_REF")

			rowIndex = dViewAux.Find(ListeStrings)
			' A matching row that already carries a REDD_NUM stops the check with 88203, and a
			' missing match stops it with 88204.
			If rowIndex >= 0 Then
				'Il existe dans la table debit_direct
				If dViewAux.Item(rowIndex).Item("REDD_NUM") IsNot DBNull.Value Then
					Call AlerteAfficherMessage(88203)
					Return False
				End If
			Else
				Call AlerteAfficherMessage(88204)
				Return False
			End If
		Next

		' Mandate checks run only after every row passed the tests above, and here they receive
		' the full grid table. The other two variants pass a copy without zero amounts instead.
		If SDDTestAvantRemiseMandats(dt, strICSUtilisePP, blnIsB2B) = False Then Return False


		Return (True)
	End Function

	''' <summary>
	''' Checks the grouped grid in order. It drops zero-amount rows from a copy, requires an address
	''' where the bank country fails isPaysEEE, and rejects an empty result. It then checks
	''' DD_REF_ID and the BIC of each remaining row, confirms each grid row's destination reference
	''' exists in REPERE_DESTINATAIRE, and runs the mandate checks on the copy.
	''' </summary>
	Public Function SDDTestAvantRemiseSDDGroupes(ByRef strICSUtilisePP As String, blnIsB2B As Boolean) As Boolean

		'=============================================================================
		' Paramètres fichiers  LPB Plein (0=NON, -1=OUI)
		'=============================================================================
		Dim Ini As GestionFichierIni
		Dim AutoriserBanqueNonSepable As Boolean
		'=============================================================================
		Dim RetVal As Boolean
		Dim i As Integer
		Dim j As Integer
		Dim nbColGrid As Integer = 0

		RetVal = True
		Dim rowIndex As Integer
		Dim dRow As DataRow
		Dim dt As New DataTable
		Dim dtCopy As New DataTable
		Dim dtAux As New DataTable
		Dim dView As DataView
		Dim dViewRepereDest As DataView


		j = 0
		dt = DataGrid1.DataGridRecupererTable()
		' Removing zero-amount rows from a copy leaves the table read from the grid untouched. The
		' reference lookup further down still walks the original dt, zero amounts included.
		dtCopy = dt.Copy
		j = dtCopy.Rows.Count - 1
		' VB evaluates the For bound once, so lowering j does not shorten the loop; the Exit For
		' on j = i ends it instead. After a delete, i steps back so the row that slid into that
		' index is tested next. Trace with amounts 0, 5, 0: row 0 is deleted (i -1, j 1), then 5
		' is kept at i 0. At i 1 the last 0 is deleted (i 0, j 0) and the loop exits with one row
		' left. An empty table skips the loop because j starts at -1.
		For i = 0 To j
			If CDbl(dtCopy.Rows(i)("DD_MONTANT")) = 0 Then
				dtCopy.Rows(i).Delete()
				' AcceptChanges removes the row marked Deleted, so later indexes and Rows.Count
				' see only live rows.
				dtCopy.AcceptChanges()
				i = i - 1
				j = j - 1
			End If
			If j = i Then Exit For
		Next

		Dim bRetVal As Boolean

		' Test des rib des destinataires non EEE
		Dim sAdresse1 As String = ""
		Dim sAdresse2 As String = ""
		For Each dRow In dtCopy.Rows

			' Where isPaysEEE rejects the bank country, at least one of DD_AD1 or DD_AD2 must be
			' non-blank after trimming, and DBNull counts as blank. Otherwise 53072 names the
			' debtor by DD_RS.
			If isPaysEEE(dRow.Item("DD_BQE_CODEPAYS")) = False Then
				sAdresse1 = ""
				sAdresse2 = ""
				If IsDBNull(dRow.Item("DD_AD1")) = False Then
					sAdresse1 = dRow("DD_AD1")
				End If
				If IsDBNull(dRow.Item("DD_AD2")) = False Then
					sAdresse2 = dRow("DD_AD2")
				End If
				If IsEmpty(sAdresse1.Trim, True) AndAlso IsEmpty(sAdresse2.Trim, True) Then
					Call AlerteAfficherMessage(53072, dRow("DD_RS"))
					Return False
				End If
			End If
		Next


		' Emptiness is tested after the address loop, which only walked dtCopy, so when every
		' amount is zero the user sees 8428 and no address message.
		If dtCopy.Rows.Count <= 0 Then
			Call AlerteAfficherMessage(8428)
			Return False
		End If
		'***************************************
		'Vérifier que les mandats sont valides
		'***************************************

		'at this point, we'll treat the grid with no notion of group
		' Test des BIC

		Dim strSql As String
		Dim dtBanque As DataTable


		strSql = "SELECT * FROM LISTE_BIC_SEPA WHERE SCHEME ='" & TurboDLL.General.Crypter("SDD") & "' AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
		dtBanque = New DataTable
		dtBanque = BaseDeDonnees.RecupererDonneesBase(strSql, BpBIcSEPA)
		Dim dViewBanque As DataView = Nothing
		If dtBanque IsNot Nothing Then
			dViewBanque = New DataView(dtBanque)
			dViewBanque.Sort = "CODE_BIC"
		End If


		Ini = New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))


		AutoriserBanqueNonSepable = False
		If CBool(Ini.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False))) Then
			AutoriserBanqueNonSepable = CBool(Ini.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False)))
		End If

		Dim strMessage As String
		Dim resultatDialogue As Windows.Forms.DialogResult

		For j = 0 To dtCopy.Rows.Count - 1
			' A missing or blank DD_REF_ID is rejected with 88205 before that row's BIC is
			' checked.
			If dtCopy.Rows(j)("DD_REF_ID") Is DBNull.Value OrElse dtCopy.Rows(j)("DD_REF_ID").ToString.Trim = "" Then
				Call AlerteAfficherMessage(88205)
				Return False
			End If


			If General.GeneralControlerBIC(dtCopy.Rows(j)("DD_BQE_BIC")) = False Then

				If AutoriserBanqueNonSepable = False Then
					Call AlerteAfficherMessage(8843, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																		   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR")
					Return False
				Else
					If AlerteAfficherMessage(6937, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR") = DialogResult.No Then
						Return False
					End If
				End If
			End If


			If dViewBanque IsNot Nothing Then
				'Si le BIC ne se trouve pas dans la liste, alors on regarde les 8 premiers caractères
				If Not dViewBanque.Find(TurboDLL.General.Crypter(dtCopy.Rows(j)("DD_BQE_BIC"))) >= 0 Then
					'Si le BIC fait 8 caractères, alors on vérifie dans la liste
					'Si le BIC fait 11 caractères, alors on vérifie que les 8 premiers caractères sont dans la liste
					If Len(dtCopy.Rows(j)("DD_BQE_BIC")) = 8 OrElse (Len(dtCopy.Rows(j)("DD_BQE_BIC")) = 11 AndAlso dViewBanque.Find(TurboDLL.General.Crypter(General.GeneralSubstring(dtCopy.Rows(j)("DD_BQE_BIC"), 0, 8))) < 0) Then

						If AutoriserBanqueNonSepable = False Then
							Call AlerteAfficherMessage(8844, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																		   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR")
							Return False
						Else
							'Avertir
							If AlerteAfficherMessage(6938, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																		  Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR") = DialogResult.No Then
								Return False
							End If
						End If
					End If
				End If
			End If
		Next j

		'at this point, we'll treat the group grid
		'ATTENTION aux noms des colonnes qui ne sont pas les mêmes
		Dim ListeSTRingsGrp(2) As Object
		i = 0
		bRetVal = True
		' Loads all destination references, not filtered by company, sorted on the three columns
		' that ListeSTRingsGrp fills in the same order.
		strSql = "SELECT ID_DEST, DOD_CODE, DEST_REPERE FROM REPERE_DESTINATAIRE;"
		dtAux = BaseDeDonnees.RecupererDonneesBase(strSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))
		dView = New DataView(dtAux)
		dView.Sort = "ID_DEST, DOD_CODE, DEST_REPERE"
		' Walks dt rather than dtCopy, so zero-amount rows also need a matching reference or 8123
		' stops the remittance.
		For j = 0 To dt.Rows.Count - 1
			ListeSTRingsGrp(0) = dt.Rows(j)("ID_DEST")
			ListeSTRingsGrp(1) = dt.Rows(j)("DOD_CODE")
			ListeSTRingsGrp(2) = dt.Rows(j)("DD_REPERE")
			i = dView.Find(ListeSTRingsGrp)
			If i < 0 Then
				Call AlerteAfficherMessage(8123)
				Return False
			End If
		Next
		' Passing dtCopy means the mandate checks ignore zero-amount rows.
		If SDDTestAvantRemiseMandats(dtCopy, strICSUtilisePP, blnIsB2B) = False Then Return False


		Return (True)
	End Function

	''' <summary>
	''' Checks the grid built by automatic generation with the grouped variant's steps, with two
	''' differences. The address test covers all grid rows, zero amounts included. Instead of the
	''' REPERE_DESTINATAIRE lookup by DataView, each row's reference must be marked DEST_AUTO = -1
	''' and have no top date on or after its execution date.
	''' </summary>
	Public Function SDDTestAvantRemiseSDDGenerationAutomatique(ByRef strICSUtilisePP As String, blnIsB2B As Boolean) As Boolean

		'=============================================================================
		' Paramètres fichiers  LPB Plein (0=NON, -1=OUI)
		'=============================================================================
		Dim Ini As GestionFichierIni
		Dim AutoriserBanqueNonSepable As Boolean
		'=============================================================================
		Dim I As Integer
		Dim j As Integer
		Dim nbRepereTopDateDest As Integer
		Dim rowIndex As Integer
		Dim dRow As DataRow
		Dim dt As New DataTable
		Dim dtCopy As New DataTable
		Dim dView As DataView
		Dim sql As String
		I = 0
		dt = DataGrid1.DataGridRecupererTable()
		' Committing pending changes first drops rows already marked Deleted, which would throw if
		' their fields were read, and leaves every copied row Unchanged.
		dt.AcceptChanges()
		dtCopy = dt.Copy
		j = dtCopy.Rows.Count - 1
		' Uses the same zero-amount removal as the grouped variant and relies on the Exit For,
		' because the For bound is fixed at the start.
		For I = 0 To j
			If CDbl(dtCopy.Rows(I)("DD_MONTANT")) = 0 Then
				dtCopy.Rows(I).Delete()
				dtCopy.AcceptChanges()
				I = I - 1
				j = j - 1
			End If
			If j = I Then Exit For
		Next

		Dim bRetVal As Boolean

		' Test des rib des destinataires non EEE
		Dim sAdresse1 As String = ""
		Dim sAdresse2 As String = ""
		' Iterates dt, not dtCopy, so zero-amount rows also need an address. This message can
		' therefore appear before the 8417 check even when every amount is zero.
		For Each dRow In dt.Rows

			If isPaysEEE(dRow.Item("DD_BQE_CODEPAYS")) = False Then
				sAdresse1 = ""
				sAdresse2 = ""
				If IsDBNull(dRow.Item("DD_AD1")) = False Then
					sAdresse1 = dRow("DD_AD1")
				End If
				If IsDBNull(dRow.Item("DD_AD2")) = False Then
					sAdresse2 = dRow("DD_AD2")
				End If
				If IsEmpty(sAdresse1.Trim, True) AndAlso IsEmpty(sAdresse2.Trim, True) Then
					Call AlerteAfficherMessage(53072, dRow("DD_RS"))
					Return False
				End If
			End If
		Next

		If dtCopy.Rows.Count <= 0 Then
			Call AlerteAfficherMessage(8417)
			Return False
		End If
		'***************************************
		'Vérifier que les mandats sont valides
		'***************************************

		' Test des BIC

		Dim strSql As String
		Dim dtBanque As DataTable


		strSql = "SELECT * FROM LISTE_BIC_SEPA WHERE SCHEME ='" & TurboDLL.General.Crypter("SDD") & "' AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
		dtBanque = New DataTable
		dtBanque = BaseDeDonnees.RecupererDonneesBase(strSql, BpBIcSEPA)
		Dim dViewBanque As DataView = Nothing
		If dtBanque IsNot Nothing Then
			dViewBanque = New DataView(dtBanque)
			dViewBanque.Sort = "CODE_BIC"
		End If


		Ini = New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

		AutoriserBanqueNonSepable = False
		If CBool(Ini.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False))) Then
			AutoriserBanqueNonSepable = CBool(Ini.LireINI("GENERAL", "AutoriserBanqueNonSepable", CStr(False)))
		End If


		Dim strMessage As String
		Dim resultatDialogue As Windows.Forms.DialogResult

		For j = 0 To dtCopy.Rows.Count - 1
			If dtCopy.Rows(j)("DD_REF_ID") Is DBNull.Value OrElse dtCopy.Rows(j)("DD_REF_ID").ToString.Trim = "" Then
				Call AlerteAfficherMessage(88205)
				Return False
			End If


			If General.GeneralControlerBIC(dtCopy.Rows(j)("DD_BQE_BIC")) = False Then

				If AutoriserBanqueNonSepable = False Then
					Call AlerteAfficherMessage(8843, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																		   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR")
					Return False
				Else
					If AlerteAfficherMessage(6937, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR") = DialogResult.No Then
						Return False
					End If
				End If
			End If


			If dViewBanque IsNot Nothing Then
				'Si le BIC ne se trouve pas dans la liste, alors on regarde les 8 premiers caractères
				If Not dViewBanque.Find(TurboDLL.General.Crypter(dtCopy.Rows(j)("DD_BQE_BIC"))) >= 0 Then
					'Si le BIC fait 8 caractères, alors on vérifie dans la liste
					'Si le BIC fait 11 caractères, alors on vérifie que les 8 premiers caractères sont dans la liste
					If Len(dtCopy.Rows(j)("DD_BQE_BIC")) = 8 OrElse (Len(dtCopy.Rows(j)("DD_BQE_BIC")) = 11 AndAlso dViewBanque.Find(TurboDLL.General.Crypter(General.GeneralSubstring(dtCopy.Rows(j)("DD_BQE_BIC"), 0, 8))) < 0) Then

						If AutoriserBanqueNonSepable = False Then
							Call AlerteAfficherMessage(8844, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																		   Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR")
							Return False
						Else
							'Avertir
							If AlerteAfficherMessage(6938, Traduire("Destinataire") & " : " & dtCopy.Rows(j)("DD_RS").ToString & " - " & _
																		  Traduire("Montant") & " : " & TurboDLL.General.FormaterMontant(dtCopy.Rows(j)("DD_MONTANT"), 2) & " EUR") = DialogResult.No Then
								Return False
							End If
						End If
					End If
				End If
			End If
		Next j

		' Test de la date de traitement du destinataire dans la remise

		j = 0
		bRetVal = True
		Dim dtTmp As New DataTable

		sql = "SELECT COUNT(ID_DEST) AS NOMBRE from REPERE_DESTINATAIRE WHERE (ID_DEST = "
		For I = 0 To dtCopy.Rows.Count - 1
			' Doubles single quotes in DD_REPERE so it stays a single SQL string literal, while
			' ID_DEST and DOD_CODE go in as bare values. The -1 of DEST_AUTO follows the file's
			' convention that -1 means yes.
			sql = "SELECT DEST_TOP_DATE from REPERE_DESTINATAIRE  WHERE ID_DEST = " & dtCopy.Rows(I)("ID_DEST").ToString & " AND DOD_CODE = " & _
			dtCopy.Rows(I)("DOD_CODE").ToString & "  AND DEST_REPERE = '" & _
			dtCopy.Rows(I)("DD_REPERE").ToString.Replace("'", "''") & "'  AND DEST_AUTO = -1 ;"
			dtTmp = Nothing
			dtTmp = BaseDeDonnees.RecupererDonneesBase(sql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))

			' A row whose destination, DOD_CODE and DD_REPERE have no reference marked DEST_AUTO
			' gives 8104. When several references match, only the first returned row's top date is
			' compared.
			If dtTmp.Rows.Count = 0 Then
				Call AlerteAfficherMessage(8104)
				Return False
			Else

				' A null top date skips the check. A top date on or after the execution date
				' shows 8814 and stops the remittance.
				If dtTmp.Rows(0)("DEST_TOP_DATE") IsNot DBNull.Value Then
					' Example: a top date on day 10 with execution on day 9 or day 10 stops with
					' 8814, while execution on day 11 passes.
					If CDate(dtTmp.Rows(0)("DEST_TOP_DATE")) >= CDate(dtCopy.Rows(I)("DD_EXECUTION")) Then
						Call AlerteAfficherMessage(8814)
						Return False
					End If
				End If

			End If
		Next
		' Reached only when every row passed the top-date test; the mandate checks then run on the
		' copy without zero amounts.
		If SDDTestAvantRemiseMandats(dtCopy, strICSUtilisePP, blnIsB2B) = False Then Return False

		Return (True)

	End Function

#End Region

End Module
