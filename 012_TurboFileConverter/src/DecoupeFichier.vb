' Splits the SEPA XML file held in the global gstrFileToCut into several smaller XML files of the
' same type. DecoupageFichierSEPA detects the format, deserializes the file and passes the object
' to one splitter for that format. Each splitter groups payment blocks, single transactions or
' missives, and builds a new document around the source header for each group. It writes each
' document through XmlSerializer to a name from GetNextNomFichier and moves the source aside with
' RenommerEnBak. Splitters return True on success, Nothing when the file stays whole, and False
' after an exception they have already written to SEv2Erreur.log; group sizes come from globals,
' and two splitters overwrite one of them.
Imports TurboDLL
Imports System.IO
Imports System.Xml.Serialization
Module DecoupeFichier

	Dim objDocXml As Object


	''' <summary>
	''' Gestion du découpage du fichier SEPA
	''' </summary>
	Public Sub DecoupageFichierSEPA()

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		' Chargement du fichier dans l'objet XML en fonction de la nomenclature
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

		Dim hGeneriqueffectue As Nullable(Of Boolean) = New Nullable(Of Boolean)
		Dim strMessageErreur As String = Nothing
		If File.Exists(gstrFileToCut) = True Then

			' The detected type picks both the deserializer and the splitter. A type that matches
			' no Case leaves hGeneriqueffectue without a value, so neither log entry below is
			' written.
			Select Case TurboDLL.Transmission.GetFileTypeXMLSepa(gstrFileToCut)

				Case "SCTv3"
					Dim objDoc As TurboDLL.SCT.Document
					objDoc = General.DeserialiserXMLCreditTransfert(Nothing, gstrFileToCut, strMessageErreur)

					' gBlnDecoupageMonoOperation asks for one output file per credit transfer
					' instead of groups of payment blocks.
					If gBlnDecoupageMonoOperation = True Then
						hGeneriqueffectue = DecoupeSCTv3MonoOperation(objDoc)
					Else
						hGeneriqueffectue = DecoupeSCTv3(objDoc)
					End If

				Case "SCTv4"
					Dim objDocv4 As SCTv4.Document
					objDocv4 = General.DeserialiserXMLCreditTransferSCTv4(gstrFileToCut, strMessageErreur)

					If gBlnDecoupageMonoOperation = True Then
						hGeneriqueffectue = DecoupeSCTv4MonoOperation(objDocv4)
					Else
						hGeneriqueffectue = DecoupeSCTv4(objDocv4)
					End If

				Case "SDD"
					' SDD has a single splitter; DecoupeSDD handles the mono-operation flag
					' itself.
					Dim objDocSDD As SDD.Document = General.DeserialiserXMLDebitDirect(Nothing, gstrFileToCut, strMessageErreur)
					hGeneriqueffectue = DecoupeSDD(objDocSDD)


				Case "SMR"
					Dim objDocSMR As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = General.DeserialiserXMLSMR(Nothing, gstrFileToCut, strMessageErreur)
					' The size on disk feeds DecoupeSMR's size limit, next to its missive-count
					' limit.
					Dim fi As New FileInfo(gstrFileToCut)
					'Découpage des fichiers SMR
					hGeneriqueffectue = DecoupeSMR(objDocSMR, fi.Length)


			End Select


			' Comparing a Nullable(Of Boolean) that has no value yields Nothing, which If treats
			' as false. A splitter that returns Nothing (file left whole) therefore reaches
			' neither branch and logs nothing.
			If hGeneriqueffectue = True Then
				TurboDLL.GestionLogs.GestionLog.InsertLog("Découpage fichier", TurboDLL.GestionLogs.CodeActionLog.ActionMetierEnCours, TurboDLL.GestionLogs.TypeElementLog.Deplacement, "", True, Nothing, True, Nothing, Nothing, "Découpe du fichier '" & System.IO.Path.GetFileName(gstrFileToCut) & "'", True, Nothing, Nothing)
			ElseIf hGeneriqueffectue = False Then
				TurboDLL.GestionLogs.GestionLog.InsertLog("Erreur découpage fichier", TurboDLL.GestionLogs.CodeActionLog.ActionMetierEnCours, TurboDLL.GestionLogs.TypeElementLog.Deplacement, "", True, Nothing, True, Nothing, Nothing, "Impossible de découper le fichier '" & System.IO.Path.GetFileName(gstrFileToCut) & "'", True, Nothing, Nothing)
			End If
		Else
			' A missing source file is only reported to SEv2Erreur.log; no splitter runs.
			TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de découper le fichier, car il n'existe pas : " & gstrFileToCut, "SEv2Erreur.log", True)
		End If
	End Sub
	''' <summary>
	''' Writes one file per credit transfer. Each file holds its payment block's data and only that
	''' one transaction.
	''' </summary>
	Private Function DecoupeSCTv3MonoOperation(ByRef objDocSCTv3PP As TurboDLL.SCT.Document) As Nullable(Of Boolean)
		Try
			For Each objPMT As TurboDLL.SCT.PaymentInstructionInformation1 In objDocSCTv3PP.pain00100102.PmtInf
				' A single payment block with category purpose SALA leaves the whole file unsplit
				' (Nothing), before any file is touched.
				If objPMT.PmtTpInf.CtgyPurp = TurboDLL.SCT.PaymentCategoryPurpose1Code.SALA Then Return Nothing
			Next

			'Comptage du nombre d'opérations dans le fichier
			Dim intCountOpe As Integer = 0
			' The count check runs only when gintNBMaxOpeDecoupage is positive. Exactly one
			' transaction, or 100 and more, keeps the file whole: 3 transactions give 3 files, 150
			' give none.
			If gintNBMaxOpeDecoupage > 0 Then

				For Each objPMT As TurboDLL.SCT.PaymentInstructionInformation1 In objDocSCTv3PP.pain00100102.PmtInf
					For Each objCDT As TurboDLL.SCT.CreditTransferTransactionInformation1 In objPMT.CdtTrfTxInf
						intCountOpe += 1
					Next
				Next

				If intCountOpe = 1 OrElse intCountOpe >= 100 Then
					DecoupeSCTv3MonoOperation = Nothing
					Exit Function
				End If
			End If

			' The source becomes its .bak before any piece is written, so an exception while
			' writing leaves the .bak next to the pieces already created.
			RenommerEnBak()
			' Read once here, because the header object taken from the source is reused and its
			' MsgId is overwritten for every piece.
			Dim strMsgIdSource As String = objDocSCTv3PP.pain00100102.GrpHdr.MsgId

			Dim intCompteurFichier As Integer = 0
			Dim objResultatSCTv3 As TurboDLL.SCT.Document = Nothing

			For Each objPMT As TurboDLL.SCT.PaymentInstructionInformation1 In objDocSCTv3PP.pain00100102.PmtInf
				For Each objCDT As TurboDLL.SCT.CreditTransferTransactionInformation1 In objPMT.CdtTrfTxInf


					intCompteurFichier = intCompteurFichier + 1

					objResultatSCTv3 = New TurboDLL.SCT.Document
					objResultatSCTv3.pain00100102 = New TurboDLL.SCT.pain00100102

					With objResultatSCTv3.pain00100102

						' Each piece gets the same GroupHeader1 instance, changed in place. Each
						' piece is serialized before the next pass changes that instance.
						.GrpHdr = objDocSCTv3PP.pain00100102.GrpHdr
						.GrpHdr.NbOfTxs = 1


						.GrpHdr.CtrlSum = CType(objCDT.Amt.Item, TurboDLL.SCT.CurrencyAndAmount).Value

						' Takes the first 29 characters of the source MsgId, then a space, then
						' the counter on three digits: source 'MSG42' with counter 7 gives 'MSG42
						' 007'.
						.GrpHdr.MsgId = Left(strMsgIdSource, 29) & " " & intCompteurFichier.ToString().PadLeft(3, "0")

						Dim lstPainInfo As New List(Of TurboDLL.SCT.PaymentInstructionInformation1)
						' The source payment block itself goes into the piece, so its PmtInfId and
						' CdtTrfTxInf are rewritten on each pass. The inner For Each keeps walking
						' the array it read when it started.
						lstPainInfo.Add(objPMT)
						.PmtInf = lstPainInfo.ToArray()
						' Padding EndToEndId with spaces to 29 characters keeps the counter at a
						' fixed position: 'E2E1' becomes 'E2E1', then 25 spaces, then ' 007'.
						.PmtInf(0).PmtInfId = Left(objCDT.PmtId.EndToEndId.PadRight(29, " "), 29) & " " & intCompteurFichier.ToString().PadLeft(3, "0")
						Dim lstPainInfoCDT As New List(Of TurboDLL.SCT.CreditTransferTransactionInformation1)
						lstPainInfoCDT.Add(objCDT)
						.PmtInf(0).CdtTrfTxInf = lstPainInfoCDT.ToArray()


					End With

					' GetNextNomFichier can raise intCompteurFichier past names that already
					' exist. The MsgId above used the value from before that raise, and later
					' pieces count on from the raised value.
					Dim strNextNomFichier As String = GetNextNomFichier(gstrFileToCut, intCompteurFichier)
					Dim writer As New StreamWriter(strNextNomFichier)
					Dim serializer As New XmlSerializer(objResultatSCTv3.GetType())
					'Ecriture du fichier XML
					serializer.Serialize(writer, objResultatSCTv3)
					writer.Close()
				Next

			Next

		Catch ex As Exception
			' Any exception is logged with its message and stack trace and reported as False, so
			' the caller writes its error log entry.
			TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de découper le fichier : " & gstrFileToCut & vbNewLine & "Détails :" & ex.Message & ex.StackTrace, "SEv2Erreur.log", True)
			Return False
		End Try
		Return True
	End Function
	''' <summary>
	''' Same per-transaction split as DecoupeSCTv3MonoOperation, for the v4 model. It also sets the
	''' payment block's own NbOfTxs and CtrlSum to that single transaction.
	''' </summary>
	Private Function DecoupeSCTv4MonoOperation(ByRef objDocSCTv4PP As SCTv4.Document) As Nullable(Of Boolean)

		Try
			For Each objPMT As SCTv4.PaymentInstructionInformation3 In objDocSCTv4PP.CstmrCdtTrfInitn.PmtInfCollection
				If objPMT.PmtTpInf.CtgyPurp.Cd = "SALA" Then Return Nothing
			Next

			'Comptage du nombre d'opérations dans le fichier
			Dim intCountOpe As Integer = 0
			If gintNBMaxOpeDecoupage > 0 Then

				For Each objPMT As SCTv4.PaymentInstructionInformation3 In objDocSCTv4PP.CstmrCdtTrfInitn.PmtInfCollection
					For Each objCDT As SCTv4.CreditTransferTransactionInformation10 In objPMT.CdtTrfTxInfCollection
						intCountOpe += 1
					Next
				Next

				' Same rule as for v3: one transaction, or 100 and more, returns Nothing when
				' counting is enabled.
				If intCountOpe = 1 OrElse intCountOpe >= 100 Then Return Nothing
			End If

			RenommerEnBak()
			Dim strMsgIdSource As String = objDocSCTv4PP.CstmrCdtTrfInitn.GrpHdr.MsgId
			' Sets the global group size to 1; nothing in this function reads it afterwards.
			gintNBRemiseDecoupeFichier = 1
			Dim intNBPMT As Integer = objDocSCTv4PP.CstmrCdtTrfInitn.PmtInfCollection.Count

			Dim intCompteurFichier As Integer = 0
			Dim objResultatSCTv4 As SCTv4.Document = Nothing

			For Each objPMT As SCTv4.PaymentInstructionInformation3 In objDocSCTv4PP.CstmrCdtTrfInitn.PmtInfCollection
				' A category purpose with no code is removed, so the written pieces carry no
				' category purpose instead of one without a code.
				If objPMT.PmtTpInf IsNot Nothing AndAlso objPMT.PmtTpInf.CtgyPurp.Cd Is Nothing Then objPMT.PmtTpInf.CtgyPurp = Nothing
				For Each objCDT As SCTv4.CreditTransferTransactionInformation10 In objPMT.CdtTrfTxInfCollection
					objResultatSCTv4 = New SCTv4.Document

					intCompteurFichier += 1

					With objResultatSCTv4.CstmrCdtTrfInitn
						.GrpHdr = objDocSCTv4PP.CstmrCdtTrfInitn.GrpHdr
						.GrpHdr.NbOfTxs = 1
						' The group control sum and the payment-block control sum both equal this
						' one instructed amount.
						.GrpHdr.CtrlSum = objCDT.Amt.InstdAmt.Value

						.GrpHdr.MsgId = Left(strMsgIdSource, 29) & " " & intCompteurFichier.ToString().PadLeft(3, "0")

						.PmtInfCollection = New SCTv4.PaymentInstructionInformation3Collection
						.PmtInfCollection.Add(objPMT)
						' Item 0 is the source payment block objPMT itself, so these assignments
						' change the source object too.
						With .PmtInfCollection.Item(0)
							.PmtInfId = Left(objCDT.PmtId.EndToEndId.PadRight(29, " "), 29) & " " & intCompteurFichier.ToString().PadLeft(3, "0")
							.CtrlSum = objCDT.Amt.InstdAmt.Value
							.NbOfTxs = 1
							.CdtTrfTxInfCollection = New SCTv4.CreditTransferTransactionInformation10Collection
							.CdtTrfTxInfCollection.Add(objCDT)
						End With
					End With

					Dim strNextNomFichier As String = GetNextNomFichier(gstrFileToCut, intCompteurFichier)

					Dim writer As New StreamWriter(strNextNomFichier)

					Dim serializer As New XmlSerializer(objResultatSCTv4.GetType())
					'Ecriture du fichier XML
					serializer.Serialize(writer, objResultatSCTv4)
					writer.Close()
				Next

			Next

		Catch ex As Exception

			TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de découper le fichier : " & gstrFileToCut & vbNewLine & "Détails :" & ex.Message & ex.StackTrace, "SEv2Erreur.log", True)
			Return False
		End Try
		Return True

	End Function

	''' <summary>
	''' Trouve le prochain nom de fichier XML à créer
	''' </summary>
	''' <returns>Le chemin du prochain fichier à créer</returns>
	Public Function GetNextNomFichier(ByVal strFileToCut As String, ByRef intCompteurFichier As Integer) As String

		' Builds <directory>\<name>__<counter><extension> from gstrFileToCut, with the counter
		' formatted by ComblerString. The counter goes up while Dir finds a file of that name.
		' Because the counter is ByRef, the caller continues from the free number: with pay.xml,
		' counter 1 and pieces 1 and 2 already present, the loop stops at 3.
		While Dir(Path.Combine(Path.GetDirectoryName(gstrFileToCut), Path.GetFileNameWithoutExtension(gstrFileToCut) & "__" & ComblerString(intCompteurFichier, True, "0", 4) & Path.GetExtension(gstrFileToCut))) <> ""
			intCompteurFichier += 1
		End While
		Return Path.Combine(Path.GetDirectoryName(gstrFileToCut), Path.GetFileNameWithoutExtension(gstrFileToCut) & "__" & ComblerString(intCompteurFichier, True, "0", 4) & Path.GetExtension(gstrFileToCut))

	End Function

	''' <summary>
	''' Groups payment blocks into new files, gintNBRemiseDecoupeFichier blocks per file, and
	''' recomputes the transaction count and control sum for each group.
	''' </summary>
	Private Function DecoupeSCTv3(ByRef objDocSCTv3PP As TurboDLL.SCT.Document) As Nullable(Of Boolean)
		' Splitting happens only when the file has more payment blocks than one group holds.
		' Otherwise the function returns Nothing and leaves the source untouched.
		Try
			'Déclaration d'un décompteur pour le groupHeader
			If objDocSCTv3PP.pain00100102.PmtInf.Length > gintNBRemiseDecoupeFichier Then
				Dim intCompteurFichier As Integer = 0
				Dim decSomme As Decimal = 0

				' intNBPMTInInitiationRemitance counts the blocks in the current group and resets
				' after each file. intNbPMT counts every block seen so far, to detect the last
				' one.
				Dim intNBPMTInInitiationRemitance As Integer = 0
				Dim intNbPMT As Integer = 0
				Dim intNbCDT As Integer = 0


				'Déclaration d'une liste de transaction INFO
				Dim lstPaymentInfoDecoupe As New List(Of TurboDLL.SCT.PaymentInstructionInformation1)

				Dim objResultatSCTv3 As TurboDLL.SCT.Document = Nothing


				For Each objPaymentInfo As TurboDLL.SCT.PaymentInstructionInformation1 In objDocSCTv3PP.pain00100102.PmtInf
					intNBPMTInInitiationRemitance += 1
					intNbPMT += 1
					lstPaymentInfoDecoupe.Add(objPaymentInfo)
					For Each objCDT As TurboDLL.SCT.CreditTransferTransactionInformation1 In objPaymentInfo.CdtTrfTxInf
						Dim decSommeEnCours As TurboDLL.SCT.CurrencyAndAmount = objCDT.Amt.Item
						'Calcul de la somme
						decSomme += decSommeEnCours.Value
						intNbCDT = intNbCDT + 1
					Next

					' A group is written when it is full or at the last block. With 5 blocks and a
					' group size of 2, the files hold 2, 2 and 1 blocks, and each NbOfTxs and
					' CtrlSum covers only that file's transactions.
					If intNBPMTInInitiationRemitance = gintNBRemiseDecoupeFichier OrElse objDocSCTv3PP.pain00100102.PmtInf.Length = intNbPMT Then
						objResultatSCTv3 = New TurboDLL.SCT.Document
						objResultatSCTv3.pain00100102 = New TurboDLL.SCT.pain00100102
						objResultatSCTv3.pain00100102.GrpHdr = New TurboDLL.SCT.GroupHeader1

						' The source header instance is reused and its totals overwritten for each
						' group, so each group is serialized before the next one changes it.
						objResultatSCTv3.pain00100102.GrpHdr = objDocSCTv3PP.pain00100102.GrpHdr
						' ToArray copies the list, so the Clear below does not empty the piece
						' already built.
						objResultatSCTv3.pain00100102.PmtInf = lstPaymentInfoDecoupe.ToArray

						objResultatSCTv3.pain00100102.GrpHdr.NbOfTxs = intNbCDT
						objResultatSCTv3.pain00100102.GrpHdr.CtrlSum = decSomme

						intCompteurFichier += 1

						Dim strNextNomFichier As String = GetNextNomFichier(gstrFileToCut, intCompteurFichier)
						Dim writer As New StreamWriter(strNextNomFichier)
						Dim serializer As New XmlSerializer(objResultatSCTv3.GetType())
						'Ecriture du fichier XML
						serializer.Serialize(writer, objResultatSCTv3)
						writer.Close()
						intNBPMTInInitiationRemitance = 0
						intNbCDT = 0
						decSomme = 0
						lstPaymentInfoDecoupe.Clear()

					End If


				Next
				'renommer le fichier si découpé
				' Runs only after every piece is written. An exception while writing leaves the
				' source under its own name, next to the pieces already created.
				RenommerEnBak()
			Else
				Return Nothing
			End If


		Catch ex As Exception
			' Only the stack trace goes to the log here, not the exception message.
			TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de découper le fichier : " & gstrFileToCut & vbNewLine & "Détails :" & ex.StackTrace, "SEv2Erreur.log", True)
			Return False
		End Try
		Return True
	End Function

	''' <summary>
	''' Same grouping as DecoupeSCTv3, over the v4 collection types.
	''' </summary>
	Private Function DecoupeSCTv4(ByRef objDocSCTv4PP As SCTv4.Document) As Nullable(Of Boolean)
		Try
			'Déclaration d'un décompteur pour le groupHeader
			If objDocSCTv4PP.CstmrCdtTrfInitn.PmtInfCollection.Count > gintNBRemiseDecoupeFichier Then
				Dim intCompteurFichier As Integer = 0
				Dim decSomme As Decimal = 0

				Dim intNBPMTInInitiationRemitance As Integer = 0
				Dim intNbPMT As Integer = 0
				Dim intNbCDT As Integer = 0


				'Déclaration d'une liste de transaction INFO
				Dim lstPaymentInfoDecoupe As New List(Of SCTv4.PaymentInstructionInformation3)

				Dim objResultatSCTv4 As SCTv4.Document = Nothing

				For Each objPaymentInfo As SCTv4.PaymentInstructionInformation3 In objDocSCTv4PP.CstmrCdtTrfInitn.PmtInfCollection
					intNBPMTInInitiationRemitance += 1
					intNbPMT += 1
					lstPaymentInfoDecoupe.Add(objPaymentInfo)
					For Each objCDT As SCTv4.CreditTransferTransactionInformation10 In objPaymentInfo.CdtTrfTxInfCollection
						decSomme += objCDT.Amt.InstdAmt.Value
						intNbCDT = intNbCDT + 1
					Next

					' Flushes on a full group or at the last block, exactly as in the v3 splitter;
					' counters and sum restart afterwards.
					If intNBPMTInInitiationRemitance = gintNBRemiseDecoupeFichier OrElse objDocSCTv4PP.CstmrCdtTrfInitn.PmtInfCollection.Count = intNbPMT Then
						objResultatSCTv4 = New SCTv4.Document

						objResultatSCTv4.CstmrCdtTrfInitn = New SCTv4.CustomerCreditTransferInitiationV03
						objResultatSCTv4.CstmrCdtTrfInitn.GrpHdr = New SCTv4.GroupHeader32

						objResultatSCTv4.CstmrCdtTrfInitn.GrpHdr = objDocSCTv4PP.CstmrCdtTrfInitn.GrpHdr
						objResultatSCTv4.CstmrCdtTrfInitn.PmtInfCollection.AddRange(lstPaymentInfoDecoupe)


						objResultatSCTv4.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = intNbCDT
						objResultatSCTv4.CstmrCdtTrfInitn.GrpHdr.CtrlSum = decSomme

						intCompteurFichier += 1

						Dim strNextNomFichier As String = GetNextNomFichier(gstrFileToCut, intCompteurFichier)
						Dim writer As New StreamWriter(strNextNomFichier)

						Dim serializer As New XmlSerializer(objResultatSCTv4.GetType())
						'Ecriture du fichier XML
						serializer.Serialize(writer, objResultatSCTv4)
						writer.Close()

						intNBPMTInInitiationRemitance = 0
						intNbCDT = 0
						decSomme = 0
						lstPaymentInfoDecoupe.Clear()

					End If


				Next
				'renommer le fichier si découpé
				RenommerEnBak()

			Else
				Return Nothing
			End If


		Catch ex As Exception
			TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de découper le fichier : " & gstrFileToCut & vbNewLine & "Détails :" & ex.StackTrace, "SEv2Erreur.log", True)
			Return False
		End Try
		Return True
	End Function

	''' <summary>
	''' Groups direct-debit payment blocks as DecoupeSCTv3 does. In mono-operation mode the
	''' group-size global is forced to 1, so each file holds one payment block, not one transaction.
	''' </summary>
	Private Function DecoupeSDD(ByRef objDocSDDPP As SDD.Document) As Nullable(Of Boolean)
		Try 'Déclaration d'un décompteur pour le groupHeader

			If gBlnDecoupageMonoOperation Then gintNBRemiseDecoupeFichier = 1

			If objDocSDDPP.CstmrDrctDbtInitn.PmtInfCollection.Count > gintNBRemiseDecoupeFichier Then


				Dim intCompteurFichier As Integer = 0
				Dim decSomme As Decimal = 0

				Dim intNBPMTInInitiationRemitance As Integer = 0
				Dim intNbPMT As Integer = 0
				Dim intNbCDT As Integer = 0


				'Déclaration d'une liste de transaction INFO
				Dim lstPaymentInfoDecoupe As New List(Of SDD.PaymentInstructionInformation4)

				Dim objResultatSDD As SDD.Document = Nothing


				For Each objPaymentInfo As SDD.PaymentInstructionInformation4 In objDocSDDPP.CstmrDrctDbtInitn.PmtInfCollection
					intNBPMTInInitiationRemitance += 1
					intNbPMT += 1
					lstPaymentInfoDecoupe.Add(objPaymentInfo)
					For Each objCDT As SDD.DirectDebitTransactionInformation9 In objPaymentInfo.DrctDbtTxInfCollection
						'Calcul de la somme

						decSomme += objCDT.InstdAmt.Value
						intNbCDT = intNbCDT + 1
					Next

					If intNBPMTInInitiationRemitance = gintNBRemiseDecoupeFichier OrElse objDocSDDPP.CstmrDrctDbtInitn.PmtInfCollection.Count = intNbPMT Then
						objResultatSDD = New SDD.Document

						objResultatSDD.CstmrDrctDbtInitn = New SDD.CustomerDirectDebitInitiationV02
						objResultatSDD.CstmrDrctDbtInitn.GrpHdr = New SDD.GroupHeader39

						objResultatSDD.CstmrDrctDbtInitn.GrpHdr = objDocSDDPP.CstmrDrctDbtInitn.GrpHdr

						objResultatSDD.CstmrDrctDbtInitn.PmtInfCollection.AddRange(lstPaymentInfoDecoupe)

						objResultatSDD.CstmrDrctDbtInitn.GrpHdr.NbOfTxs = intNbCDT
						objResultatSDD.CstmrDrctDbtInitn.GrpHdr.CtrlSum = decSomme

						intCompteurFichier += 1

						Dim strNextNomFichier As String = GetNextNomFichier(gstrFileToCut, intCompteurFichier)

						Dim writer As New StreamWriter(strNextNomFichier)

						Dim serializer As New XmlSerializer(objResultatSDD.GetType())
						'Ecriture du fichier XML
						serializer.Serialize(writer, objResultatSDD)
						writer.Close()
						intNBPMTInInitiationRemitance = 0
						intNbCDT = 0
						decSomme = 0
						lstPaymentInfoDecoupe.Clear()


					End If


				Next
				'renommer le fichier si découpé
				RenommerEnBak()


			Else
				Return Nothing
			End If

		Catch ex As Exception
			TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de découper le fichier : " & gstrFileToCut & vbNewLine & "Détails :" & ex.StackTrace, "SEv2Erreur.log", True)
			Return False
		End Try

		Return True
	End Function


	''' <summary>
	''' Splits a SEPAmail file into groups of missives, limited both by count and by an estimated
	''' size. Each piece gets the source's MsgId, DatTim and Partner, with NbMsv set to the group's
	''' own count.
	''' </summary>
	Private Function DecoupeSMR(ByRef objDocSMRPP As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier, ByVal intTailleFichierPP As Integer) As Nullable(Of Boolean)
		' A null document or a single missive returns True without writing anything, so the caller
		' still logs a successful split.
		If objDocSMRPP Is Nothing OrElse objDocSMRPP.MsvCollection.Count = 1 Then Return True


		Try
			' Each missive's size is estimated at this fixed value, not measured.
			Dim C_LONGUEUR_MOYENNE_MSV_SMR As Integer = 204000


			' The file is split when it has more missives than gintSMRNBMissivesDecoupeFichier or
			' its real size is above gintSMRTailleMaxFichier; otherwise the function returns
			' Nothing.
			If objDocSMRPP.MsvCollection.Count > gintSMRNBMissivesDecoupeFichier OrElse intTailleFichierPP > gintSMRTailleMaxFichier Then
				Dim intCompteurFichier As Integer = 0

				Dim intNbCDT As Integer = 0

				' Taille groupe en cours lue
				Dim intTaille As Integer = 0

				' intNBMsv counts all missives and is never reset, so it can detect the last one;
				' intNbCDT and intTaille restart with each group.
				Dim intNBMsv As Integer = 0

				'Déclaration d'une liste 
				Dim lstMissiveDecoupe As New List(Of TurboDLL.smr.Missive)

				Dim objResultatSMR As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = Nothing

				For Each objMissive As TurboDLL.smr.Missive In objDocSMRPP.MsvCollection
					intTaille += C_LONGUEUR_MOYENNE_MSV_SMR
					intNbCDT = intNbCDT + 1
					intNBMsv += 1
					lstMissiveDecoupe.Add(objMissive)

					' Example: with a limit of 500000 and a high count limit, the third missive
					' brings the estimate to 612000, so each file holds three missives.
					If intNbCDT = gintSMRNBMissivesDecoupeFichier OrElse intTaille > gintSMRTailleMaxFichier OrElse objDocSMRPP.MsvCollection.Count = intNBMsv Then
						' MsvCollection gets the list instance itself, not a copy. It is
						' serialized before lstMissiveDecoupe.Clear() empties it, so that order
						' must stay.
						objResultatSMR = New TurboDLL.SEPAMAIL.SEPAMAIL_Fichier
						objResultatSMR.MsgId = objDocSMRPP.MsgId
						objResultatSMR.DatTim = objDocSMRPP.DatTim
						objResultatSMR.NbMsv = lstMissiveDecoupe.Count
						objResultatSMR.Partner = objDocSMRPP.Partner

						'Copie du contenu dans le fichier de création
						objResultatSMR.MsvCollection = lstMissiveDecoupe


						intCompteurFichier = intCompteurFichier + 1


						Dim strNextNomFichier As String = GetNextNomFichier(gstrFileToCut, intCompteurFichier)

						Dim writer As New StreamWriter(strNextNomFichier)

						Dim serializer As New XmlSerializer(objResultatSMR.GetType())
						'Ecriture du fichier XML
						serializer.Serialize(writer, objResultatSMR)
						writer.Close()
						intNbCDT = 0
						intTaille = 0
						lstMissiveDecoupe.Clear()

					End If

				Next

				' The source is renamed only after every group has been written.
				RenommerEnBak()

			Else
				Return Nothing
			End If

		Catch ex As Exception
			TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de découper le fichier SMR : " + gstrFileToCut & vbNewLine & "Détails :" & ex.StackTrace, "SEv2Erreur.log", True)
			Return False
		End Try

		Return True

	End Function

	''' <summary>The source file becomes its .bak; Rename raises an error when the target exists, so an
	''' older .bak is deleted first.</summary>
	Private Sub RenommerEnBak()
		' Example: C:\in\pay.xml becomes C:\in\pay.xml.bak, keeping the original extension before
		' the added one.
		Dim strBak As String = Path.Combine(Path.GetDirectoryName(gstrFileToCut), Path.GetFileName(gstrFileToCut) & ".bak")
		If File.Exists(strBak) Then
			File.Delete(strBak)
		End If
		Rename(gstrFileToCut, strBak)
	End Sub

End Module
