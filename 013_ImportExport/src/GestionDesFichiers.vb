''' <summary>
''' Reads, checks, backs up and writes import source files through GestionFichier, which pairs a
''' directory with a file name and opens the file again on each call. fct_Import_Verif_csv_valid
''' reads the first record through LireFichierParLigne_v2 and compares its semicolon-separated
''' headers with the expected field list. LireFichierParLigne_v2 does most of the work. The caller
''' keeps a byte offset between calls, and the method seeks to it, reads one logical record and
''' reshapes it according to gstrExtFichierSource and gstrModuleImp. It then moves the offset past
''' what it consumed. State carried from one call to the next lives in that offset, in the shared
''' execution date and in the per-instance saved 03 record.
''' </summary>
Module GestionDesFichiers


	''' <summary>
	''' Checks the header record at lngOffset and returns True only when the read succeeds, the
	''' field count equals gintNbreChampsFichierTotal and every trimmed name matches the expected
	''' list in order. On False, strMessageErreur holds the reason. lngOffset is passed by
	''' reference, so after a successful CSV read it points past the header line.
	''' </summary>
	Public Function fct_Import_Verif_csv_valid(ByVal fFichierSource As GestionFichier, ByRef lngOffset As Long, ByRef strMessageErreur As String) As Boolean
		Dim intErr As Integer
		Dim strLigneTmp As String
		Dim str() As String

		strLigneTmp = fFichierSource.LireFichierParLigne_v2(lngOffset, intErr)
		' Read errors come back as text ("LireFichierParLigne_v2 : " plus the exception message),
		' so the system message for a file that cannot be accessed is recognised by its wording
		' before intErr is examined.
		If strLigneTmp.Contains("Le processus ne peut pas accéder au fichier") Then
			strMessageErreur = strLigneTmp
			fct_Import_Verif_csv_valid = False
		Else
			If intErr = 1 Then
				strMessageErreur = MessageErreur(1012, strLigneTmp, "")
				fct_Import_Verif_csv_valid = False
			Else
				str = strLigneTmp.Split(";")
				' Example: with gintNbreChampsFichierTotal = 5, "a;b;c;d" splits into 4 parts and
				' fails here, and "a;b;c;d;e;" splits into 6 parts (the last one empty) and fails
				' too.
				If str.Length <> gintNbreChampsFichierTotal Then
					strMessageErreur = "Les entêtes du fichier source sont incorrects."
					fct_Import_Verif_csv_valid = False
				Else
					' A value of -1 in gintNbreChampsBaseRem selects gstrChampsFichier as the
					' reference list, and any other value selects gstrChampsFichierRem. Both lists
					' must hold at least gintNbreChampsFichierTotal entries.
					If gintNbreChampsBaseRem <> -1 Then
						For i As Integer = 0 To gintNbreChampsFichierTotal - 1
							' Only spaces are trimmed, so a tab or a difference in letter case
							' counts as a mismatch. The check stops at the first differing column.
							If str(i).Trim(" ") <> gstrChampsFichierRem(i).Trim(" ") Then
								strMessageErreur = MessageErreur(1006, strLigneTmp, "Champ attendu en colonne " & i & " = " & str(i).Trim(" ") & vbCrLf & "Champ trouvé dans le fichier = " & gstrChampsFichierRem(i).Trim(" "))
								Return False
							End If
						Next
					Else
						For i As Integer = 0 To gintNbreChampsFichierTotal - 1
							If str(i).Trim(" ") <> gstrChampsFichier(i).Trim(" ") Then
								strMessageErreur = MessageErreur(1006, strLigneTmp, "Champ attendu en colonne " & i & " = " & str(i).Trim(" ") & vbCrLf & "Champ trouvé dans le fichier = " & gstrChampsFichier(i).Trim(" "))
								Return False
							End If
						Next
					End If

					fct_Import_Verif_csv_valid = True
				End If
			End If
		End If

	End Function
	''' <summary>
	''' Wraps one file named by a directory and a file name. Every member rebuilds the full path
	''' itself, and no file handle is kept open between calls.
	''' </summary>
	Public Class GestionFichier

		''' <summary>
		''' Shared by every instance: the execution date taken from the last 03 record read in an
		''' AVP or VIR file, reused for each following 06 record, including in later calls.
		''' </summary>
		Private Shared strDateExecution As String = String.Empty
		Private strFichier As String
		Private strRepertoireFichier As String
		Sub New(ByVal strRepertoireFichierPP As String, ByVal strNomFichierPP As String)
			strFichier = strNomFichierPP
			strRepertoireFichier = strRepertoireFichierPP
		End Sub
		Function RecupererCheminFichierRemise() As String
			' Joins directory and name with a literal backslash, whereas LireFichierParLigne_v2
			' uses Path.Combine.
			RecupererCheminFichierRemise = strRepertoireFichier & "\" & strFichier
		End Function
		Function TestFichierExist() As String

			If System.IO.File.Exists(strRepertoireFichier & "\" & strFichier) Then
				TestFichierExist = True
			Else
				TestFichierExist = False
			End If

		End Function
		''' <summary>
		''' Gets the length in bytes by opening the file for reading. A missing file, an unreadable
		''' file and an empty file all give 0, so callers cannot tell them apart.
		''' </summary>
		Function TailleFichier() As Long

			If System.IO.File.Exists(strRepertoireFichier & "\" & strFichier) Then
				Try

					Dim stream As New System.IO.FileStream(strRepertoireFichier & "\" & strFichier, IO.FileMode.Open, IO.FileAccess.Read)
					Dim fileLength As Long = Long.Parse(stream.Length)
					stream.Close()
					TailleFichier = fileLength

				Catch ex As Exception
					TailleFichier = 0
				End Try
			Else
				TailleFichier = 0
			End If

		End Function
		''' <summary>
		''' Copies the file into the same directory under a name made of the last three characters
		''' of the file name followed by "SAV". For "REMISE.CSV", Substring(10 - 3) gives "CSV", so
		''' the copy is "CSVSAV". Any earlier copy is overwritten, and the result is False when the
		''' source is missing or the copy throws.
		''' </summary>
		Function SauvegardeFichier() As String

			If System.IO.File.Exists(strRepertoireFichier & "\" & strFichier) Then
				Try
					Call System.IO.File.Copy(strRepertoireFichier & "\" & strFichier, strRepertoireFichier & "\" & strFichier.Substring(strFichier.Length - 3) + "SAV", True)
				Catch ex As Exception
					Return False
				End Try
				Return True
			Else
				Return False
			End If

		End Function
		''' <summary>
		''' Reverse of SauvegardeFichier: builds the same backup name and copies it back over the
		''' file, overwriting it. The result is False when no backup exists or the copy throws.
		''' </summary>
		Function RestaurerSauvegardeFichier() As String

			If System.IO.File.Exists(strRepertoireFichier & "\" & strFichier.Substring(strFichier.Length - 3) + "SAV") Then
				Try
					Call System.IO.File.Copy(strRepertoireFichier & "\" & strFichier.Substring(strFichier.Length - 3) + "SAV", strRepertoireFichier & "\" & strFichier, True)
				Catch ex As Exception
					Return False
				End Try
				Return True
			Else
				Return False
			End If

		End Function
		''' <summary>
		''' FileMode.Create makes an empty file, or truncates an existing one to zero length. The
		''' writer is closed straight away, so nothing is written, and any IO error gives False.
		''' </summary>
		Function CreerFichier() As Boolean
			Dim objFile As System.IO.FileStream
			Dim objWriter As System.IO.StreamWriter

			Try
				objFile = New System.IO.FileStream(strRepertoireFichier + "\" & strFichier, IO.FileMode.Create, IO.FileAccess.Write)
				objWriter = New System.IO.StreamWriter(objFile, System.Text.Encoding.Default)
				objWriter.Close()
			Catch ex As Exception
				Return False
			End Try

			Return True
		End Function
		''' <summary>
		''' Returns the whole text decoded with the system default code page. A missing file or any
		''' read error gives "", which looks the same as an empty file.
		''' </summary>
		Function LireFichierComplet() As String
			Dim objFile As System.IO.FileStream
			Dim objReader As System.IO.StreamReader
			Dim strLigneComplete As String

			If System.IO.File.Exists(strRepertoireFichier & "\" & strFichier) Then
				Try
					objFile = New System.IO.FileStream(strRepertoireFichier & "\" & strFichier, IO.FileMode.Open, IO.FileAccess.Read)
					objReader = New System.IO.StreamReader(objFile, System.Text.Encoding.Default)
					strLigneComplete = objReader.ReadToEnd
					objReader.Close()
					objFile.Close()

					Return strLigneComplete

				Catch ex As Exception
					If objFile IsNot Nothing Then objFile.Close()
					Return ""
				End Try
			Else
				Return ""
			End If

		End Function


		''' <summary>
		''' Last 03 record seen by the ETR branch. It is kept on the instance so that a later call
		''' meeting an 04 record with no 03 of its own can reuse it, which means the whole ETR file
		''' must be read through the same GestionFichier instance.
		''' </summary>
		Private ligne03backup As String = String.Empty

		''' <summary>
		''' Reads the next logical record starting at byte lngOffset and returns it reformatted.
		''' Because the file is opened, sought and closed on every call, lngOffset is the only
		''' cursor: each branch adds the bytes it consumed, and a line that is read but not counted
		''' is read again on the next call. Failures set intErr to 1 and return the error text; the
		''' other special returns are "FIN", "05MANQUANT" and False.
		''' </summary>
		Function LireFichierParLigne_v2(ByRef lngOffset As Long, ByRef intErr As Integer, Optional ByRef intNumLigne As Integer = 0, Optional ByRef form As Form = Nothing, Optional ByVal objConn As OleDbConnection = Nothing) As String

			Dim strLigne As String
			Dim objFile As System.IO.FileStream = Nothing
			Dim objReader As System.IO.StreamReader = Nothing

			Try

				If Not System.IO.File.Exists(System.IO.Path.Combine(strRepertoireFichier, strFichier)) Then
					Throw New Exception(MessageErreur(1012, strRepertoireFichier & " \ " & strFichier, ""))
				Else
					' Lecture du fichier ( ligne par ligne)
					strLigne = "" : objFile = New System.IO.FileStream( _
									   System.IO.Path.Combine(strRepertoireFichier, strFichier), _
									   IO.FileMode.Open, IO.FileAccess.Read)

					' The reader starts at the sought position. Because it buffers ahead, the
					' stream position means nothing after a read; only the arithmetic on lngOffset
					' carries the position forward.
					objFile.Seek(lngOffset, IO.SeekOrigin.Begin)
					objReader = New System.IO.StreamReader(objFile, System.Text.Encoding.Default)

					Dim lcrCredit As String
					Dim finBoucle As Boolean = False

					If UCase(gstrExtFichierSource) = ".CSV" Then
						strLigne = objReader.ReadLine
						' Example: a header "NOM;PRENOM" of 10 characters read at offset 0 leaves
						' lngOffset at 12, where the 2 stands for a CR LF line end. The character
						' count is used as the byte count.
						lngOffset = lngOffset + Long.Parse(strLigne.Length) + 2
					ElseIf UCase(gstrExtFichierSource) = ".ETR" Then

						' traitement spécifique pour le fichier étranger
						Dim ligne02 As String = String.Empty
						Dim ligne03 As String = String.Empty
						Dim ligne04 As String = String.Empty
						Dim ligne05 As String = String.Empty
						Dim ligne07 As String = String.Empty

						' ETR records are fixed 320-character lines identified by their first two
						' characters. One call gathers an 03 header, an 04, an 05 and optional 06
						' and 07 records into a single VirementInternational. Each read sits in
						' its own Try, so a failed read leaves that record empty instead of ending
						' the call.
						Try

							Dim tmpLigne As String = String.Empty
							tmpLigne = objReader.ReadLine
							If tmpLigne.Length = 0 Then
								tmpLigne = objReader.ReadLine
								lngOffset = lngOffset + 320
							End If
							' Skips lines until it finds a 320-character record starting with 03
							' or 04, adding 320 to the offset for each skipped line. At end of
							' file ReadLine returns Nothing, the resulting exception leaves this
							' block, and ligne03 stays empty.
							Do Until ((tmpLigne.Substring(0, 2) = "03" AndAlso tmpLigne.Length = 320) OrElse (tmpLigne.Substring(0, 2) = "04" AndAlso tmpLigne.Length = 320))
								tmpLigne = objReader.ReadLine
								lngOffset = lngOffset + 320
							Loop
							ligne03 = tmpLigne
							If ligne03.Length > 2 Then
								' An 04 with no 03 before it belongs to the group whose 03 was
								' read in an earlier call, so the saved ligne03backup becomes the
								' header.
								If ligne03.Substring(0, 2) = "04" Then
									ligne04 = ligne03
									ligne03 = Me.ligne03backup
								ElseIf ligne03.Substring(0, 2) <> "03" Then
									Throw New Exception("Erreur lors de la récupération des valeurs des enregistrements de la ligne 03")
								Else
									lngOffset = lngOffset + 320
								End If
							End If

						Catch ex As Exception

						End Try
						' Saved after every call. When an 04 was found first, ligne03 already
						' holds the backup, so the saved value is unchanged.
						Me.ligne03backup = ligne03


						' Only read when the scan above did not already land on the 04 record.
						If ligne04 = String.Empty Then
							Try
								ligne04 = objReader.ReadLine
								If ligne04.Length > 2 Then
									If ligne04.Substring(0, 2) <> "04" Then
										Throw New Exception("Erreur lors de la récupération des valeurs des enregistrements de la ligne 04")
									Else
										lngOffset = lngOffset + 320
									End If
								End If
							Catch ex As NullReferenceException
							End Try
						End If

						' The record after the 04 must be an 05. Any other two-character prefix
						' ends the call with "05MANQUANT" and no line is built.
						Try
							ligne05 = objReader.ReadLine
							lngOffset = lngOffset + 320
							If ligne05.Length > 2 Then
								If ligne05.Substring(0, 2) <> "05" Then
									Return "05MANQUANT"
								End If
							End If
						Catch ex As Exception

						End Try


						' Accès à la ligne 06 et 07

						If Not finBoucle Then
							' The next record may be an 06 or may already be the 07. A line that
							' is not an 06 is moved into ligne07 and ligne02 is cleared, so
							' ligne02 only ever holds an 06 record.
							Try
								ligne02 = objReader.ReadLine
								lngOffset = lngOffset + 320
								If ligne02.Length > 2 Then
									If ligne02.Substring(0, 2) <> "06" Then
										ligne07 = ligne02
										ligne02 = String.Empty
									End If
								End If
							Catch ex As Exception
							End Try

						End If

						Try
							' When no 07 has been found yet, one more line is read. If that line
							' is not an 07 either, ligne07 takes ligne02's value (the 06 line, or
							' empty) and ligne02 is cleared.
							If ligne07 = String.Empty Then
								ligne07 = objReader.ReadLine
								If ligne07.Length > 2 Then
									If ligne07.Substring(0, 2) <> "07" Then
										ligne07 = ligne02
										ligne02 = String.Empty
									End If
								End If
							End If
						Catch ex As Exception
						End Try

						Dim objVirInternational As VirementInternational = New VirementInternational(ligne03, ligne04, ligne05, ligne02, ligne07)

						Dim libelleBen, libelleBenCourt As String

						libelleBen = String.Empty
						' An empty beneficiary name is how the end of the ETR data is reported to
						' the caller.
						If objVirInternational.O4_NOM_BENEFICIAIRE = "" Then
							Return "FIN"
						End If

						libelleBenCourt = String.Empty

						Try
							' Short label: the first 15 characters of the name, trimmed. A
							' 20-character name keeps characters 0 to 14, and a shorter name is
							' only trimmed.
							If objVirInternational.O4_NOM_BENEFICIAIRE.Length > 15 Then
								libelleBenCourt = objVirInternational.O4_NOM_BENEFICIAIRE.Substring(0, 15).Trim
							Else
								libelleBenCourt = objVirInternational.O4_NOM_BENEFICIAIRE.Trim
							End If

						Catch ex As Exception

						End Try

						' When the first address line is empty, the short label also fills the
						' third column.
						If objVirInternational.O4_ADRESSE_BENEFICIAIRE_1 = String.Empty Then
							libelleBen = libelleBenCourt & ";" & libelleBenCourt & ";" & libelleBenCourt & ";"
						Else
							libelleBen = libelleBenCourt & ";" & libelleBenCourt & ";" & objVirInternational.O4_ADRESSE_BENEFICIAIRE_1 & ";"
						End If

						Try
							libelleBen = libelleBen & objVirInternational.O4_ADRESSE_BENEFICIAIRE_2 & ";" & objVirInternational.O4_ADRESSE_BENEFICIAIRE_3 & ";" & objVirInternational.O4_CODE_PAYS_BENEFICIAIRE & ";" & objVirInternational.O4_IDENTIFICATION_NATIONALE_BENEFICIAIRE & ";" & ";" & objVirInternational.O4_IDENTIFIANT_COMPTE_BENEFICIAIRE & ";" & objVirInternational.O4_TYPE_IDENTIFIANT_COMPTE_BENEFICIAIRE & ";"
						Catch ex As Exception

						End Try

						Dim motifVir As String
						Try
							' O3_INDICE_TYPE_DE_REMISES equal to 1 or 3 takes the currency from
							' the 03 record; any other value takes it from the 04 record.
							If objVirInternational.O3_INDICE_TYPE_DE_REMISES = 1 Or objVirInternational.O3_INDICE_TYPE_DE_REMISES = 3 Then
								motifVir = objVirInternational.O3_CODE_DEVISE_ORDRES_DE_PAIEMENT
							Else
								motifVir = objVirInternational.O4_CODE_DEVISE_TRANSFERT_BENEFICIAIRE
							End If
						Catch ex As Exception

						End Try

						Try
							' If either number fails to parse, the amount column is left empty.
							Dim strMontant As String = String.Empty
							Try
								' A failed Double or Integer parse here only blanks the amount;
								' the rest of the line is still built.
								strMontant = General.LireMontant(Double.Parse(objVirInternational.O4_MONTANT_ORDRE), Integer.Parse(objVirInternational.O4_NOMBRE_DECIMALES))
							Catch ex As Exception
							End Try
							' Column order: short label, then the 05 fields for BIC, bank name,
							' three location lines and country, then amount, debit account
							' currency, operation reference and BDF country code.
							libelleBen = libelleBen & libelleBenCourt & ";" & objVirInternational.O5_CODE_BIC_BANQUE_BENEFICIAIRE & ";" & objVirInternational.O5_NOM_BANQUE_BENEFICIAIRE & ";" & objVirInternational.O5_LOCALISATION_AGENCE_BENEFICIAIRE_1 & ";" & objVirInternational.O5_LOCALISATION_AGENCE_BENEFICIAIRE_2 & ";" & objVirInternational.O5_LOCALISATION_AGENCE_BENEFICIAIRE_3 & ";" & objVirInternational.O5_CODE_PAYS_BANQUE_BENEFICIAIRE & ";" & strMontant & ";" & objVirInternational.O3_CODE_DEVISE_COMPTE_A_DEBITER & ";" & objVirInternational.O4_REFERENCE_OPERATION & ";" & objVirInternational.O4_CODE_PAYS_BDF & ";"
						Catch ex As Exception

						End Try

						Try
							' Adds the four 07 reasons, the economic code, the fees account, the
							' payment mode and the 03 creation date. Being last, this part has no
							' trailing separator.
							libelleBen = libelleBen & objVirInternational.O7_MOTIF_REGLEMENT_1 & ";" & objVirInternational.O7_MOTIF_REGLEMENT_2 & ";" & objVirInternational.O7_MOTIF_REGLEMENT_3 & ";" & objVirInternational.O7_MOTIF_REGLEMENT_4 & ";" & objVirInternational.O4_CODE_MOTIF_ECONOMIQUE & ";" & objVirInternational.O4_IDENTIFIANT_COMPTE_DE_FRAIS & ";" & objVirInternational.O4_MODE_REGLEMENT & ";" & objVirInternational.O3_DATE_CREATION
						Catch ex As Exception

						End Try

						Dim info() As String = libelleBen.Split(";")

						strLigne = libelleBen
					ElseIf UCase(gstrExtFichierSource) = ".AVP" OrElse _
					UCase(gstrExtFichierSource) = ".LCR" AndAlso gstrModuleImp = "Clients" OrElse _
					UCase(gstrExtFichierSource) = ".VIR" Then

						' This branch covers .AVP, .VIR, and .LCR only when gstrModuleImp is
						' "Clients", because AndAlso binds tighter than OrElse. Lines are read
						' until one starts with "06", and any 03 lines met on the way update the
						' shared execution date.
						strLigne = objReader.ReadLine

						While Not strLigne.StartsWith("06", StringComparison.Ordinal)
							If strLigne.StartsWith("03", StringComparison.Ordinal) Then
								If UCase(gstrExtFichierSource) = ".AVP" OrElse UCase(gstrExtFichierSource) = ".VIR" Then
									' Takes five characters at position 25 of the 03 record. They
									' are stored in the shared field so that later calls, which
									' start past the 03 line, still see them.
									strDateExecution = strLigne.Substring(25, 5)
								End If
							End If
							strLigne = objReader.ReadLine
							If strLigne Is Nothing Then
								' End of file was reached before another 06 record.
								Return "FIN"
							Else
								' gblnPresenceVbCrLf tells whether lines end with CR LF. Example:
								' a 160-character line adds 162 when it is set and 160 when it is
								' not.
								If gblnPresenceVbCrLf Then
									lngOffset = lngOffset + Long.Parse(strLigne.Length) + 2
								Else
									lngOffset = lngOffset + Long.Parse(strLigne.Length)
								End If
								' The Integer is tested as a condition, so counting only happens
								' when the caller passes a non-zero line number; passing 0 leaves
								' it at 0.
								If intNumLigne Then intNumLigne += 1
							End If
						End While

						' The 06 record itself is counted with 2 line-end bytes whatever
						' gblnPresenceVbCrLf says.
						lngOffset = lngOffset + Long.Parse(strLigne.Length) + 2
						Dim libAg As String = strLigne.Substring(54, 24).Trim
						' When the agency label at positions 54–77 is blank, it is looked up
						' through getLibelleAgence from the fields at 149 and 86, and
						' gintIndiceDomVide counts how many records needed that lookup.
						If libAg = "" Then
							libAg = getLibelleAgence(strLigne.Substring(149, 5).Trim, strLigne.Substring(86, 5), True)
							gintIndiceDomVide += 1
						End If

						If UCase(gstrExtFichierSource) = ".VIR" AndAlso gstrModuleImp = "Bénéficiaires" Then
							If gstrNomGroupeImport = "" Then
								' Beneficiary line: name from 30–53 twice, five empty columns,
								' then the account built from positions 149, 86 and 91 followed by
								' the GeneralGenererCleRib value computed on that string with "00"
								' appended. After that come the agency, an empty group column, the
								' amount from 102–117 with 2 decimals, and "E". The Else branch
								' differs only by putting gstrNomGroupeImport in the group column.
								strLigne = strLigne.Substring(30, 24).Trim & ";" & _
											strLigne.Substring(30, 24).Trim & _
											";;;;;;" & strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & _
											GeneralGenererCleRib(strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & _
											libAg & ";;" & _
											General.LireMontant(Double.Parse(strLigne.Substring(102, 16).Trim), 2) & ";" & _
											"E;;"

							Else
								strLigne = strLigne.Substring(30, 24).Trim & ";" & _
											strLigne.Substring(30, 24).Trim & _
											";;;;;;" & strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & _
											GeneralGenererCleRib(strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & _
											libAg & ";" & gstrNomGroupeImport & ";" & _
											General.LireMontant(Double.Parse(strLigne.Substring(102, 16).Trim), 2) & ";" & _
											"E;;"

							End If


						ElseIf UCase(gstrExtFichierSource) = ".VIR" AndAlso gstrModuleImp = "Virements" Then
							Dim cleRib As String
							Dim libelleRib As String

							' For transfers the record is returned as named fields serialised by
							' HashTableWithToString instead of a semicolon line. BENEF_CODE,
							' VIR_RS and VIR_LIBELLE keep their padding here because those
							' substrings are not trimmed.
							Dim Res As HashTableWithToString = New HashTableWithToString()

							cleRib = strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim
							libelleRib = cleRib & GeneralGenererCleRib(cleRib & "00")

							Res.add("BENEF_CODE", _
								strLigne.Substring(30, 24))


							Res.add("VIR_RS", strLigne.Substring(30, 24))

							Res.add("VIR_AD1", String.Empty)
							Res.add("VIR_AD2", String.Empty)
							Res.add("VIR_CP", String.Empty)
							Res.add("VIR_VILLE", String.Empty)
							Res.add("VIR_TEL", String.Empty)

							Res.add("VIR_RIB", _
								libelleRib)

							Res.add("VIR_AGENCE", _
								libAg)


							Res.add("VIR_MONTANT", _
								General.LireMontant(Double.Parse(strLigne.Substring(102, 16)), 2))

							Res.add("VIR_MONNAIE", "E")
							Res.add("VIR_LIBELLE", strLigne.Substring(118, 31))
							Res.add("VIR_REF", strLigne.Substring(18, 12))

							' Comes from the shared field set by the latest 03 record, which may
							' have been read in an earlier call.
							Res.add("VIR_EXECUTION", _
								strDateExecution)

							strLigne = Res.Tostring()

						ElseIf UCase(gstrExtFichierSource) = ".AVP" AndAlso gstrModuleImp = "Prélèvements" Then
							' Direct-debit line: the same first columns as the beneficiary import,
							' then the amount, "E", the label at 118–148, the reference at 18–29
							' and the shared execution date, all trimmed.
							Dim strLigneImport As String = String.Empty
							strLigneImport = strLigne.Substring(30, 24).Trim & ";"
							strLigneImport = strLigneImport & strLigne.Substring(30, 24).Trim & ";"
							strLigneImport = strLigneImport & ";"
							strLigneImport = strLigneImport & ";"
							strLigneImport = strLigneImport & ";"
							strLigneImport = strLigneImport & ";"
							strLigneImport = strLigneImport & ";"
							strLigneImport = strLigneImport & strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & GeneralGenererCleRib(strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";"
							strLigneImport = strLigneImport & libAg & ";"
							strLigneImport = strLigneImport & General.LireMontant(Double.Parse(strLigne.Substring(102, 16).Trim), 2) & ";"
							strLigneImport = strLigneImport & "E" & ";"
							strLigneImport = strLigneImport & strLigne.Substring(118, 31).Trim & ";"
							strLigneImport = strLigneImport & strLigne.Substring(18, 12).Trim & ";"
							strLigneImport = strLigneImport & strDateExecution.Trim
							strLigne = strLigneImport

						ElseIf UCase(gstrExtFichierSource) = ".AVP" AndAlso gstrModuleImp = "Destinataires" Then
							' Ajout traitement import Destinataires reçus
							Try
								' If any Substring or parse throws, strLigne is left as the raw 06
								' record and is returned unformatted.
								strLigne = strLigne.Substring(30, 24).Trim & ";" & _
											strLigne.Substring(30, 24).Trim & _
											";;;;;;" & _
											strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & _
											GeneralGenererCleRib(strLigne.Substring(149, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & _
											strLigne.Substring(30, 24).Trim & ";" & gstrNomGroupeImport & ";" & _
											General.LireMontant(Double.Parse(strLigne.Substring(102, 16).Trim), 2) & ";" & _
											"E;;;;;;;;"
							Catch ex As Exception

							End Try
						ElseIf UCase(gstrExtFichierSource) = ".LCR" Then

							Dim strLine06 As String

							' Looks at the line after the 06, which can be the end of file, a 16
							' record or some other record.
							strLine06 = objReader.ReadLine
							' A reference at position 20 that starts with nine zeros becomes a
							' single space; otherwise the ten characters are trimmed. IIf
							' evaluates both of its arguments before choosing.
							If strLine06 Is Nothing Then
								' 15/04/2005 la ligne 07 vaut nothing après la ligne 16 pour les lcr de crédit
								' cad que le fichier lcr est fini.
								strLigne = strLigne.Substring(30, 24).Trim & ";" & strLigne.Substring(30, 24).Trim & ";;;;;;" & _
										   IIf(strLigne.Substring(20, 9) = "000000000", _
											   " ", strLigne.Substring(20, 10).Trim) & ";" & _
										   strLigne.Substring(141, 9).Trim & ";" & _
										   strLigne.Substring(81, 5).Trim & _
										   strLigne.Substring(86, 5).Trim & _
										   strLigne.Substring(91, 11).Trim & _
										   GeneralGenererCleRib(strLigne.Substring(81, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & _
										   libAg
							Else
								' A 16 record supplies the extra columns from positions 18, 50, 82
								' and 87 of that line and is consumed, so its length plus 2 is
								' added to the offset. In the Else case the peeked line is not
								' counted, so the next call reads it again.
								If strLine06.Substring(0, 2) = "16" Then
									'************************************************************
									'GESTION DES 16 POUR CREDIT
									'************************************************************
									strLigne = strLigne.Substring(30, 24).Trim & ";" & strLigne.Substring(30, 24).Trim & ";" & _
									strLine06.Substring(18, 32).Trim & ";" & strLine06.Substring(50, 32).Trim & ";" & _
									IIf(Char.IsDigit(strLine06.Substring(82, 5).Trim), _
										strLine06.Substring(82, 5).Trim, " ") & ";" & _
									strLine06.Substring(87, 27).Trim & ";;" & _
									IIf(strLigne.Substring(20, 9) = "000000000", _
												   " ", strLigne.Substring(20, 10).Trim) & ";" & _
									strLigne.Substring(141, 9).Trim & ";" & _
									strLigne.Substring(81, 5).Trim & _
									strLigne.Substring(86, 5).Trim & _
									strLigne.Substring(91, 11).Trim & _
									GeneralGenererCleRib(strLigne.Substring(81, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & libAg
									lngOffset = lngOffset + Long.Parse(strLine06.Length) + 2

									intNumLigne += 1
								Else
									' cette variante permet de gérer le cas où les lignes 06 ne sont pas présentes, ce qui est le plus souvent le cas, sauf dans l'initialisation ...
									strLigne = strLigne.Substring(30, 24).Trim & ";" & strLigne.Substring(30, 24).Trim & ";;;;;;" & _
											   IIf(strLigne.Substring(20, 9) = "000000000", _
												   " ", strLigne.Substring(20, 10).Trim) & ";" & _
											   strLigne.Substring(141, 9).Trim & ";" & _
											   strLigne.Substring(81, 5).Trim & _
											   strLigne.Substring(86, 5).Trim & _
											   strLigne.Substring(91, 11).Trim & _
											   GeneralGenererCleRib(strLigne.Substring(81, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & _
											   libAg
								End If
							End If
						End If


					ElseIf UCase(gstrExtFichierSource) = ".LCR" AndAlso gstrModuleImp = "Effets" Then

						' Effets import for .LCR files: the same scan for the 06 record, then an
						' optional 16 line. The produced line adds agency, the amount from
						' 102–113, "E", position 78, positions 150–159 and two dates.
						strLigne = objReader.ReadLine
						While Not strLigne.StartsWith("06", StringComparison.Ordinal)
							strLigne = objReader.ReadLine
							If strLigne Is Nothing Then
								Return "FIN"
							End If
							lngOffset = lngOffset + Long.Parse(strLigne.Length) + 2
							If intNumLigne Then intNumLigne += 1
						End While
						lngOffset = lngOffset + Long.Parse(strLigne.Length) + 2
						lcrCredit = objReader.ReadLine()

						' Dates are six characters at positions 124 and 118, written as ddmmyy and
						' rebuilt as dd/mm/20yy. The date at 118 is left empty when it is "000000"
						' or blank.
						If lcrCredit IsNot Nothing AndAlso lcrCredit.StartsWith("16", StringComparison.Ordinal) Then
							'************************************************************
							'GESTION DES 16 POUR CREDIT
							'************************************************************
							strLigne = strLigne.Substring(30, 24).Trim & ";" & strLigne.Substring(30, 24).Trim & ";" & _
							lcrCredit.Substring(18, 32).Trim & ";" & lcrCredit.Substring(50, 32).Trim & ";" & _
							IIf(Char.IsDigit(lcrCredit.Substring(82, 5).Trim), _
								lcrCredit.Substring(82, 5).Trim, " ") & ";" & _
							lcrCredit.Substring(87, 27).Trim & ";;" & _
							IIf(strLigne.Substring(20, 9) = "000000000", _
								   " ", strLigne.Substring(20, 10).Trim) & ";" & _
							strLigne.Substring(141, 9).Trim & ";" & _
							strLigne.Substring(81, 5).Trim & _
							strLigne.Substring(86, 5).Trim & _
							strLigne.Substring(91, 11).Trim & _
							GeneralGenererCleRib(strLigne.Substring(81, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & strLigne.Substring(54, 24).Trim & ";" & General.LireMontant(strLigne.Substring(102, 12).Trim, 2) & ";" & "E;" & strLigne.Substring(78, 1).Trim & ";" & strLigne.Substring(150, 10).Trim & ";" & strLigne.Substring(124, 6).Substring(0, 2) & "/" & strLigne.Substring(124, 6).Substring(2, 2) & "/20" & strLigne.Substring(124, 6).Substring(4, 2) & ";" & IIf(strLigne.Substring(118, 6) = "000000" OrElse strLigne.Substring(118, 6).Trim = "", "", strLigne.Substring(118, 6).Substring(0, 2) & "/" & strLigne.Substring(118, 6).Substring(2, 2) & "/20" & strLigne.Substring(118, 6).Substring(4, 2))

							lngOffset = lngOffset + Long.Parse(lcrCredit.Length) + 2

							intNumLigne += 1
						Else
							' Without a 16 record the three extra columns stay empty. The peeked
							' line is not added to lngOffset, so the next call reads it again.
							strLigne = strLigne.Substring(30, 24).Trim & ";" & strLigne.Substring(30, 24).Trim & ";;;;;;" & _
							IIf(strLigne.Substring(20, 9) = "000000000", _
								   " ", strLigne.Substring(20, 10).Trim) & ";" & _
							strLigne.Substring(141, 9).Trim & ";" & _
							strLigne.Substring(81, 5).Trim & _
							strLigne.Substring(86, 5).Trim & _
							strLigne.Substring(91, 11).Trim & _
							GeneralGenererCleRib(strLigne.Substring(81, 5).Trim & strLigne.Substring(86, 5).Trim & strLigne.Substring(91, 11).Trim & "00") & ";" & strLigne.Substring(54, 24).Trim & ";" & General.LireMontant(strLigne.Substring(102, 12).Trim, 2) & ";" & "E;" & strLigne.Substring(78, 1).Trim & ";" & strLigne.Substring(150, 10).Trim & ";" & strLigne.Substring(124, 6).Substring(0, 2) & "/" & strLigne.Substring(124, 6).Substring(2, 2) & "/20" & strLigne.Substring(124, 6).Substring(4, 2) & ";" & IIf(strLigne.Substring(118, 6) = "000000" OrElse strLigne.Substring(118, 6).Trim = "", "", strLigne.Substring(118, 6).Substring(0, 2) & "/" & strLigne.Substring(118, 6).Substring(2, 2) & "/20" & strLigne.Substring(118, 6).Substring(4, 2))
						End If
					Else
						'Nouveau traitement de la récupération de la date de prélèvement

						Dim intCode As String = Nothing
						Dim intDateExecution As String = Nothing
						Dim DateExecution As Decimal = Nothing

						' The path is built from gstrCheminFichierImp and gstrNomFichierSource,
						' not from this instance's directory and name.
						Dim cheminFichier As String = System.IO.Path.Combine(gstrCheminFichierImp, gstrNomFichierSource)

						Extraction_Info_Fichier(cheminFichier, objFile, intCode, intDateExecution, DateExecution)

						' "INCONNU" shows message 2010 and returns False. When no form is passed,
						' a plain XtraMessageBox is used. Any other code falls through and returns
						' the empty strLigne.
						If intCode = "INCONNU" Then
							If Not IsNothing(form) Then
								If (GetType(Form) Is (New FormImport()).GetType()) Then
									frmImport.XtraMessageBoxModal(MessageErreur(2010, cheminFichier, ""), "Format de fichier non reconnu", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
								Else
									frmImport.XtraMessageBoxModal(MessageErreur(2010, cheminFichier, ""), "Format de fichier non reconnu", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
								End If
							Else
								DevExpress.XtraEditors.XtraMessageBox.Show(MessageErreur(2010, cheminFichier, ""), "Format de fichier non reconnu", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
							End If
							Return False
						End If

					End If

					Return strLigne
				End If
			Catch ex As Exception
				' Any exception lands here, including a Substring past the end of a short record
				' or a Nothing line in the CSV branch. The caller detects the failure through
				' intErr = 1.
				intErr = 1
				Return "LireFichierParLigne_v2 : " & ex.Message
			Finally
				' The Finally block also runs on the early returns ("FIN", "05MANQUANT", False),
				' so reader and file are closed on every path.
				If objReader IsNot Nothing Then objReader.Close()
				If objFile IsNot Nothing Then objFile.Close()
			End Try

		End Function

		''' <summary>
		''' Appends strContenu and a line end using the default code page, creating the file first
		''' if it is missing. Any IO error gives False.
		''' </summary>
		Function EcrireFichier(ByVal strContenu As String) As Boolean

			Dim objFile As System.IO.FileStream
			Dim objWriter As System.IO.StreamWriter

			Try
				If Not System.IO.File.Exists(strRepertoireFichier & "\" & strFichier) Then
					CreerFichier()
				End If

				objFile = New System.IO.FileStream(strRepertoireFichier & "\" & strFichier, IO.FileMode.Append, IO.FileAccess.Write)
				objWriter = New System.IO.StreamWriter(objFile, System.Text.Encoding.Default)

				objWriter.WriteLine(strContenu)

				objWriter.Close()


				Return True
			Catch ex As Exception
				If objFile IsNot Nothing Then objFile.Close()

				Return False

			End Try

		End Function
		''' <summary>
		''' Returns False both when the file does not exist and when the delete throws.
		''' </summary>
		Function SupprimeFichier() As Boolean

			If System.IO.File.Exists(strRepertoireFichier & "\" & strFichier) Then
				Try
					System.IO.File.Delete(strRepertoireFichier & "\" & strFichier)
				Catch ex As Exception
					Return False
				End Try
				Return True
			Else
				Return False
			End If

		End Function
	End Class

End Module
