' Reads one remittance file, checks it record by record, and either turns it into rows of the
' shared TableDetailFichierDeRemise table or records an error for the file through
' TransmissionErreurFichierRemise. XML files are classified by TransmissionTestFichierXML into
' SCT, SCTv4, SDD or SMR, deserialised, and handed to TransmissionRemplirTable. Edifact files go
' to Edifact.LoadEdifactDansTransmission. Other files are read line by line:
' TransmissionControlerEnregistrementsRemises first validates each line against the record codes
' expected next, and the line is then parsed by its length (160, 240, 320 or 400 characters) and
' by its record code. Each header row's table index is kept, so that later detail and trailer rows
' can copy from it and write counts and totals back into it.
Imports System.Text
Imports TurboDLL.GestionDesFichiers
Imports System.Data.SqlClient
Imports System.IO
Imports ADODB
Imports ADODB.RecordsetOptions
Imports ADODB.CursorTypeEnum
Imports ADODB.CursorLocationEnum
Imports ADODB.LockTypeEnum

Partial Module Transmission

    ''' <summary>
    ''' Traite le fichier de remise sélectionné
    ''' </summary>
    ''' <param name="strFichierDeRemise">Chemin d'accès complet au fichier.</param>
    ''' <param name="strMsgErreur">Retourne un message explicite en cas d'erreur</param>
    ''' <remarks></remarks>
    Public Sub TransmissionControleConformiteFichiersDeRemise(ByVal strFichierDeRemise As String, Optional ByRef strMsgErreur As String = Nothing)
        ' A ".BAK" file passes none of the branches below, so the call does nothing for it and
        ' leaves strMsgErreur as the caller passed it. Both extension tests upper-case the
        ' extension first. As a result, ".bak", ".Bak", ".sig" and ".Sig" are treated exactly like
        ' their upper-case forms.
        If UCase$(System.IO.Path.GetExtension(strFichierDeRemise)) <> ".BAK" Then
            If UCase$(System.IO.Path.GetExtension(strFichierDeRemise)) = ".SIG" Then
                'On ne traite pas les fichiers ayant l'extension .sig
                Exit Sub
            Else
                ' The locals below carry parsing state from one line to the next. They hold
                ' counters and table indexes for the remittance being read, the record codes
                ' allowed next, lookup views reused across headers, and running totals for the 320
                ' and 400 character formats. They are all local, so each call starts from the
                ' values set here and nothing carries over from a previous file.
                Dim infFichier As System.IO.FileInfo = Nothing
                Dim loutputRowID As Integer
                ' Counts only lines of at least three characters, starting at 1 for the first
                ' record. This number is written into NUM_DEBUT_REMISE, NUM_FIN_REMISE, NUM_LIGNE
                ' and every error message. The XML error paths pass it while it is still 0,
                ' because no line has been read on those paths.
                Dim ligneCourante As Integer = 0
                ' Index of the Societe row chosen for the header being built. It is -1 while no
                ' company name has matched. It is set to 0 when the lookup returns a single row.
                ' When several rows are returned, it holds the last row whose name matched.
                Dim intIndexType As Integer
                ' Remittance number within the file. It is incremented on every header record
                ' ("03", "01" or "H ") before the header row is built, so the first remittance
                ' gets ID_REMISE 1. Error rows take the current value, which is still 0 for XML
                ' failures and for errors before the first header.
                Dim intObjetTransmission As Integer
                ' Sequence number inside a remittance. It is reset to 0 on each header and
                ' incremented for each detail and each trailer row, so a trailer carries the
                ' number of details plus one. Example: a header, three "06" details and an "08"
                ' trailer get lots 0, 1, 2, 3 and 4.
                Dim intIdLotOperation As Integer
                ' Number of details counted for the open remittance, or for the current FO payee
                ' in 400 character files. Trailers write it into NB_OPERATIONS and then reset it,
                ' so each remittance of the same file starts again from 0.
                Dim intNbOperations As Integer
                ' Table index of the last header row added. Detail and trailer branches read
                ' TYPE_FICHIER, TYPE_REMISE, DATE_REMISE and the company columns from this row,
                ' and trailers write counts, totals and NUM_FIN_REMISE back into it. Its initial
                ' value 0 points at the first row of the table.
                Dim intIdLignesAPayer As Integer
                ' Index of the detail row that later records complete. In 320 character files it
                ' is the last "04" row, which "07" reason records fill. In 400 character files it
                ' is the current FO payee row, whose MONTANT_A_PAYER and NB_OPERATIONS are written
                ' when the next FO or the trailer arrives. The value 0 means no payee row is open.
                Dim intIdMontantAPayer As Integer
                ' Incremented for every detail row of every format. Only the 400 character "H "
                ' header resets it, so in the other formats it keeps counting across all
                ' remittances of the same file.
                Dim intIdNbOperations As Integer
                ' Numbers FO payee blocks in 400 character files; the FC, EC, FA and T rows take
                ' the current value. It is only ever incremented, so the numbering continues
                ' across several H blocks of one file rather than restarting at each header.
                Dim intNumSequence As Integer
                ' Currency indicator read at character 309 of a 320 character PI or RF header; it
                ' becomes 4 when that character is blank. The values 1 and 3 make each "04" detail
                ' take the header's currency instead of its own. The trailer resets it to 0.
                Dim intIndicateurMontant As Integer
                Dim strTypeExtractionDate As String
                ' Row being built for the current record. It is created with NewRow, filled with
                ' the fields of the chosen layout, and only then added to the table. Record types
                ' that merely complete earlier rows, such as "16", "05" or "07", write straight
                ' into rows already in the table and never touch this variable.
                Dim drNouvelleLigne As DataRow
                Dim strCourante As String
                Dim strCodeOperation As String
                ' Only initialised here within this method. It is passed to
                ' TransmissionControlerEnregistrementsRemises for every line and then drives every
                ' per-format Select. There, codes such as "08", "60", "20", "62", "PI", "RF" and
                ' "CH" choose the field layout, and any other value is reported as an invalid
                ' operation code. After a failed control, "VC" and "VCEF" choose how the error is
                ' filed.
                Dim sCodeOperationEDI As String = ""
                Dim strLigneDuFichier As String = ""
                ' Record codes allowed on the next line, written as a slash-separated list such as
                ' "06/07/08". Each branch sets it after parsing its own record, and it is handed
                ' to TransmissionControlerEnregistrementsRemises with the next line. It starts at
                ' "03", the header code of the 160 and 320 character formats.
                Dim strEnregistrementAttendu As String = "03"
                drNouvelleLigne = Nothing
                intIdLotOperation = 0
                loutputRowID = 0
                intObjetTransmission = 0
                intNumSequence = 0
                intIdMontantAPayer = 0
                intIdLignesAPayer = 0
                intIndicateurMontant = 0
                intNbOperations = 0
                intIdNbOperations = 0
                strCourante = ""
                ' Currency of the first "04" detail of a 320 character PI or RF remittance. Any
                ' later detail in another currency sets jIsMixte, and the trailer clears both.
                ' Example: details in EUR, EUR and USD keep "EUR" here and turn jIsMixte on at the
                ' third detail.
                Dim strDeviseEnCours As String = ""
                Dim jIsMixte As Boolean = False
                ' Running sum of detail amounts. In 320 character files it is per remittance:
                ' reset by the header and written by the PI or RF trailer. In 400 character files
                ' it is per FO payee: reset on H, FO and T, and written into the payee row.
                Dim jMontantTotal As Double = 0.0
                ' Payee account of an FO record, built by joining four fixed-position fields
                ' without separators.
                Dim jNumeroCompte As String
                ' Amount of an FA record after its sign character has been applied, and before it
                ' is formatted.
                Dim dblMontanChiffre As Double
                ' True until the first lookup table of the file is loaded. The 160 character
                ' headers read it together with Vue1.Sort. The 320 character "04" details read it
                ' alone and use it to load CODE_REGLEMENT and CODE_FRAIS only once per file.
                Dim bolRecupFirstDEvise As Boolean = True
                Dim strRequeteSQL As String = ""
                ' Holds the result of the company lookup for each header. The 320 character PI and
                ' RF details also reuse it to hold the CODE_FRAIS table that VueTable is built on.
                Dim TableTempSociete As New DataTable
                Dim Vue2_tempSociete As New DataView
                Dim drRecherche2_tempSociete As Integer = -1 ' DataView Récupérant l'ID de l'enregistrement courant dans la table système.
                Dim strNomFonction As String = ""
                Dim TableSql As New DataTable
                ' View over the current code lookup table. It is sorted on that table's code
                ' column, so Find returns the row index of a code, or -1 when the code is absent.
                Dim Vue1 As New DataView
                Dim drRecherche1 As Integer = -1 ' DataView Récupérant l'ID de l'enregistrement courant dans la table système.
                Dim rsTable As DataTable = Nothing
                ' Sorted view over CODE_FRAIS, used by the 320 character PI and RF details to turn
                ' a fee code into its label.
                Dim VueTable As New DataView
                Dim drRechercheTable As Integer = -1
                Dim ObjectCT As TurboDLL.SCT.Document = Nothing
                Dim ObjectCTv4 As TurboDLL.SCTv4.Document = Nothing
                Dim ObjectDD As TurboDLL.SDD.Document = Nothing
                Dim ObjectSEPAMAIL As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = Nothing
                ' Chooses the XML branch below. Any value other than the four that are handled
                ' leads straight to the Exit Sub after End Select, with nothing loaded and no
                ' error recorded.
                Dim strTypeObjet As String

                Dim NomDuFichierZip As String = ""
                ' Holds the account value read from a 400 character "H " header before it is
                ' stored in DOS_IBAN; it is not used for SQL text.
                Dim strChaineSQL As String = ""

                Dim strMessageErreurSct As String = ""
                Dim strFichierTemp As String = ""


                ' Three conditions guard all processing: reading is allowed for the folder,
                ' reading is allowed for the file, and the file exists. If any of them fails,
                ' control goes to the final Else, which sets "Fichier inexistant." whichever
                ' condition failed and removes the records tied to the file name.
                If isLectureRepertoireAuthorisee(IO.Path.GetDirectoryName(strFichierDeRemise)) AndAlso isLectureFichierAuthorisee(strFichierDeRemise) AndAlso File.Exists(strFichierDeRemise) Then

                    infFichier = New FileInfo(strFichierDeRemise)

                    ' The size is checked before any parsing. FileInfo.Length is in bytes, so a
                    ' file exactly at gintTailleFichierMaxTransmission is still accepted. When the
                    ' limit is exceeded the alert is shown, but strMsgErreur is not set and no
                    ' error row is written.
                    If infFichier.Length > gintTailleFichierMaxTransmission Then
                        AlerteAfficherMessage(59170) 'Fichier trop volumineux.
                        Exit Sub
                    End If

                    'Dans le cas d'un fichier SCT
                    If IsXML(strFichierDeRemise) AndAlso TransmissionTestFichierXML(strFichierDeRemise, strMsgErreur, strTypeObjet) Then
                        If strMsgErreur <> "" Then
                            infFichier = New FileInfo(strFichierDeRemise)
                            strMsgErreur = TurboDLL.General.Traduire("Erreur") & " " & strMsgErreur
                            TransmissionErreurFichierRemise(strMsgErreur, "PII", ligneCourante, intObjetTransmission, infFichier)
                            Exit Sub
                        End If
                        ' Every XML type ends at the Exit Sub after End Select. XML files
                        ' therefore never reach the Edifact or fixed-width parsing below, even
                        ' when deserialisation fails or the type is none of the four handled here.
                        Select Case strTypeObjet
                            Case "SCT"
                                'Déserialise le fichier XML dans l'objet ObjectCT
                                Dim gf As New GestionFichier(Path.GetDirectoryName(strFichierDeRemise), Path.GetFileName(strFichierDeRemise))
                                ' The SCT deserialiser receives both the GestionFichier instance
                                ' and the path that instance resolves, and it may set
                                ' strMsgErreur. A returned Nothing is treated as a failure to read
                                ' the file into an SCT document.
                                ObjectCT = CreditTransfert.DeserialiserXMLCreditTransfert(gf, gf.RecupererCheminFichierRemise(), strMsgErreur)
                                'Remplir les table détail et remise à partir d'un objet SCT
                                If Not IsNothing(ObjectCT) Then
                                    ' On success the SCT document itself, not the file, is what
                                    ' TransmissionRemplirTable turns into remittance and detail
                                    ' rows. strMsgErreur is passed on so that call can report its
                                    ' own problems.
                                    TransmissionRemplirTable(ObjectCT, strFichierDeRemise, strMsgErreur)
                                Else
                                    ' IsNothing is True only for a message that is Nothing. An
                                    ' empty string set by the deserialiser is therefore kept as
                                    ' is, and the translated generic text replaces only a missing
                                    ' message. The SCTv4, SDD and SMR branches below apply the
                                    ' same rule.
                                    If IsNothing(strMsgErreur) Then
                                        strMsgErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                    End If
                                    infFichier = New FileInfo(strFichierDeRemise)
                                    TransmissionErreurFichierRemise(strMsgErreur, "PII", 0, intObjetTransmission, infFichier)
                                    infFichier = Nothing
                                End If

                            Case "SCTv4"
                                'Déserialise le fichier XML dans l'objet ObjectCTv4
                                Dim gf As New GestionFichier(Path.GetDirectoryName(strFichierDeRemise), Path.GetFileName(strFichierDeRemise))
                                ' Unlike the SCT call, the SCTv4 deserialiser takes only the
                                ' resolved path and the message reference. A returned Nothing
                                ' follows the same failure path as SCT.
                                ObjectCTv4 = CreditTransfert.DeserialiserXMLCreditTransferSCTv4(gf.RecupererCheminFichierRemise(), strMsgErreur)
                                'Remplir les table détail et remise à partir d'un objet SCT
                                If Not IsNothing(ObjectCTv4) Then
                                    TransmissionRemplirTable(ObjectCTv4, strFichierDeRemise, strMsgErreur)
                                Else
                                    If IsNothing(strMsgErreur) Then
                                        strMsgErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                    End If
                                    infFichier = New FileInfo(strFichierDeRemise)
                                    TransmissionErreurFichierRemise(strMsgErreur, "PII", 0, intObjetTransmission, infFichier)
                                    infFichier = Nothing
                                End If

                            Case "SDD"
                                Dim gf As New GestionFichier(Path.GetDirectoryName(strFichierDeRemise), Path.GetFileName(strFichierDeRemise))
                                ' The SDD deserialiser gets no message parameter. On failure,
                                ' strMsgErreur therefore still holds whatever
                                ' TransmissionTestFichierXML left in it, or the generic text if
                                ' that was Nothing.
                                ObjectDD = DebitDirect.DeserialiserXMLDebitDirect(gf, gf.RecupererCheminFichierRemise())
                                'Remplir les table détail et remise à partir d'un objet SDD
                                If Not IsNothing(ObjectDD) Then
                                    TransmissionRemplirTable(ObjectDD, strFichierDeRemise, strMsgErreur)
                                Else
                                    If IsNothing(strMsgErreur) Then
                                        strMsgErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                    End If
                                    infFichier = New FileInfo(strFichierDeRemise)
                                    TransmissionErreurFichierRemise(strMsgErreur, "PII", 0, intObjetTransmission, infFichier)
                                    infFichier = Nothing
                                End If

                            Case "SMR"
                                'Déserialise le fichier XML dans l'objet ObjectSEPAMAIL
                                Try

                                    ' Any exception while loading the SEPAMAIL file is caught
                                    ' below and recorded as an error on the file.
                                    Dim gf As New GestionFichier(Path.GetDirectoryName(strFichierDeRemise), Path.GetFileName(strFichierDeRemise))
                                    ' The SEPAMAIL_Fichier constructor is given the path resolved
                                    ' by GestionFichier rather than strFichierDeRemise directly,
                                    ' as in the other XML branches.
                                    ObjectSEPAMAIL = New TurboDLL.SEPAMAIL.SEPAMAIL_Fichier(gf.RecupererCheminFichierRemise)
                                    'Remplir les table détail et remise à partir d'un objet SMR
                                    If Not IsNothing(ObjectSEPAMAIL) Then
                                        TransmissionRemplirTable(ObjectSEPAMAIL, strFichierDeRemise, strMsgErreur)
                                    Else
                                        If IsNothing(strMsgErreur) Then
                                            strMsgErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                        End If
                                        infFichier = New FileInfo(strFichierDeRemise)
                                        TransmissionErreurFichierRemise(strMsgErreur, "PII", 0, intObjetTransmission, infFichier)
                                        infFichier = Nothing
                                    End If

                                Catch ex As Exception
                                    strMsgErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                    infFichier = New FileInfo(strFichierDeRemise)
                                    TransmissionErreurFichierRemise(strMsgErreur, "PII", 0, intObjetTransmission, infFichier)
                                End Try

                        End Select
                        Exit Sub
                    End If

                    'Cas d'un fichier Edifact
                    If TurboDLL.Edifact.IsEdifact(strFichierDeRemise) Then
                        ' Edifact files are loaded straight into TableDetailFichierDeRemise by the
                        ' Edifact module. They do not go through TransmissionVerificationFichier
                        ' or the per-line control that fixed-width files get, and they do not use
                        ' the counters declared above.
                        Edifact.LoadEdifactDansTransmission(strFichierDeRemise, TableDetailFichierDeRemise)
                        Exit Sub
                    Else
                        ' This is called before the reader opens the file; parsing goes on once it
                        ' returns. Only files that are neither XML of a handled kind nor Edifact
                        ' reach this point.
                        TurboDLL.Transmission.TransmissionVerificationFichier(strFichierDeRemise)
                        infFichier = New FileInfo(strFichierDeRemise)
                        ' A byte order mark at the start of the file, when present, overrides
                        ' Encoding.Default, because detectEncodingFromByteOrderMarks is True.
                        ' Without one, names and labels are decoded with Encoding.Default.
                        Dim str As New StreamReader(infFichier.FullName, System.Text.Encoding.Default, True)
                        ligneCourante = 0 'Variable comptabilisant les lignes lues afin de signaler le numéro de ligne en cas d'erreur.

                        Try
                            ' Peek returns -1 at the end of the stream, so the loop ends after the
                            ' last line. Every early exit goes through the FermeStreamReader label
                            ' instead, which closes the reader.
                            Do While str.Peek() >= 0

                                strLigneDuFichier = str.ReadLine()

                                ' Null characters are turned into spaces rather than removed, so
                                ' the line keeps its length. It can then still match the 160, 240,
                                ' 320 or 400 character layouts, and all the fixed Mid$ positions
                                ' below stay valid.
                                strLigneDuFichier = Replace(strLigneDuFichier, vbNullChar, " ")
                                ' A line shorter than three characters ends the whole parse, not
                                ' just that line: the GoTo leaves the loop and closes the reader,
                                ' so any later records are ignored. A blank line at the end of the
                                ' file therefore stops the parse without error, and it is not
                                ' counted in ligneCourante.
                                If Len(strLigneDuFichier) < 3 Then
                                    GoTo FermeStreamReader
                                End If

                                ligneCourante = (ligneCourante + 1)

                                'Contrôle de l'enregistrement
                                strMsgErreur = TransmissionControlerEnregistrementsRemises(strLigneDuFichier, sCodeOperationEDI, strEnregistrementAttendu, infFichier.FullName)
                                ' A non-empty control result rejects the file at this line. The
                                ' record code of the error row depends on sCodeOperationEDI, and
                                ' every case jumps to FermeStreamReader. Rows already added for
                                ' earlier remittances of the same file stay in the table.
                                If strMsgErreur <> "" Then
                                    strMsgErreur = "Erreur " & strMsgErreur & " Dans le fichier à la ligne " & ligneCourante & "."
                                    Select Case sCodeOperationEDI

                                        Case "VC" 'Vérification de la cohérence globale
                                            ' A "VC" error is filed under record code "H " with
                                            ' the full message. A "VCEF" error, handled next, is
                                            ' filed under "UNB" with an empty message, so the text
                                            ' built above is not passed on in that case.
                                            TransmissionErreurFichierRemise(strMsgErreur, "H ", ligneCourante, intObjetTransmission, infFichier)
                                            GoTo FermeStreamReader

                                        Case "VCEF" 'Vérification de la cohérence suivant l'enregistrement d'attente
                                            TransmissionErreurFichierRemise("", "UNB", ligneCourante, intObjetTransmission, infFichier)
                                            GoTo FermeStreamReader

                                        Case Else
                                            ' Any other operation code files the error under "03",
                                            ' the header record code.
                                            TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                            GoTo FermeStreamReader

                                    End Select
                                End If

                                'Cas d'un fichier EBCDI
                                If Len(strLigneDuFichier) = 160 Then

                                    ' The first two characters are the record code. The 160
                                    ' character format uses "03" for the header, "06" for a
                                    ' detail, "07", "16" for an address complement and "08" for
                                    ' the trailer. Lines whose length is not 160, 240, 320 or 400
                                    ' pass the control and then add no row at all.
                                    strCourante = Left(strLigneDuFichier, 2)
                                    Select Case strCourante
                                        ' A header opens a new remittance: ID_REMISE gets the
                                        ' incremented intObjetTransmission, lot numbering restarts
                                        ' at 0, and NUM_DEBUT_REMISE records the line number. The
                                        ' trailer later sets NUM_FIN_REMISE on this same row.
                                        Case "03"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intObjetTransmission = intObjetTransmission + 1
                                            intIdLotOperation = 0
                                            drNouvelleLigne("NUM_DEBUT_REMISE") = ligneCourante
                                            Select Case sCodeOperationEDI
                                                ' The debit codes "08", "85" and "86" share one
                                                ' layout. Positions are 1-based Mid$ offsets: issuer
                                                ' 13-18, date 26-30, company name 31-54, remittance
                                                ' reference 55-61, branch code 87-91, account 92-102
                                                ' and bank code 150-154.
                                                Case "08", "85", "86"
                                                    ' Allowed next records: a "06" detail, a "07" record
                                                    ' or the "08" trailer. The "16" address record is
                                                    ' not allowed in this layout.
                                                    strEnregistrementAttendu = "06/07/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("NUM_EMETTEUR") = Trim$(Mid$(strLigneDuFichier, 13, 6))
                                                    drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 150, 5))
                                                    drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 87, 5))
                                                    drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 92, 11))
                                                    ' DOS_CLERIB is whatever GeneralControlerRib returns
                                                    ' for the bank, branch and account codes joined
                                                    ' without spaces and followed by "00". The trimmed
                                                    ' values are read back from the row, so the input is
                                                    ' exactly what is stored in the three columns.
                                                    drNouvelleLigne("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim$(drNouvelleLigne("DOS_CB")) + Trim$(drNouvelleLigne("DOS_CG")) + Trim$(drNouvelleLigne("DOS_COMPTE")) + "00")
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    ' In 160 character files, DATE_CREATION_FICHIER is
                                                    ' the file-system creation time of the file,
                                                    ' converted to text, and not a value read from the
                                                    ' record.
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = infFichier.CreationTime.ToString
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 31, 24))
                                                    drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 55, 7))
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    ' A blank date field leaves DATE_REMISE unset on the
                                                    ' header. The detail rows then copy that unset value
                                                    ' into their DATE_ECHEANCE.
                                                    If Trim$(Mid$(strLigneDuFichier, 26, 5)) <> "" Then
                                                        drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 26, 5)))
                                                    End If
                                                    ' The lookup table is loaded for the first header of
                                                    ' the file that reaches one of these branches, and
                                                    ' again when Vue1 is sorted for another table.
                                                    ' bolRecupFirstDEvise is shared with the
                                                    ' 320-character branch.
                                                    If bolRecupFirstDEvise OrElse Vue1.Sort <> "Typ_code" Then
                                                        strRequeteSQL = "SELECT * FROM TYPE_PRELEVEMENT;"
                                                        rsTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)
                                                        Vue1 = New DataView(rsTable)
                                                        Vue1.Sort = "Typ_code"
                                                        bolRecupFirstDEvise = False
                                                    End If
                                                    ' Find searches on the sort key set just above and
                                                    ' returns -1 for a code absent from
                                                    ' TYPE_PRELEVEMENT. In that case TYPE_REMISE stays
                                                    ' empty, except for "86", where it is overwritten
                                                    ' just below.
                                                    drRecherche1 = Vue1.Find(sCodeOperationEDI)
                                                    If drRecherche1 <> -1 Then
                                                        drNouvelleLigne("TYPE_REMISE") = Vue1(drRecherche1)("TYP_LIBELLE")
                                                    End If
                                                    ' Code "86" replaces the label looked up in
                                                    ' TYPE_PRELEVEMENT with a fixed text in both type
                                                    ' columns. Codes "08" and "85" keep the looked-up
                                                    ' label in TYPE_REMISE and get the fixed text
                                                    ' "Prélèvement" in TYPE_FICHIER.
                                                    If sCodeOperationEDI = "86" Then
                                                        drNouvelleLigne("TYPE_FICHIER") = "Téléreglement"
                                                        drNouvelleLigne("TYPE_REMISE") = "Téléreglement"
                                                    Else
                                                        drNouvelleLigne("TYPE_FICHIER") = "Prélèvement"
                                                    End If
                                                ' Code "60" uses a different layout. It has the bank
                                                ' code at 82-86 instead of 150-154, a 6-character
                                                ' date at 25-30, an 11-character reference at
                                                ' 150-160 that runs to the end of the record, a
                                                ' value date at 119-124, and a remittance type code
                                                ' at character 79.
                                                Case "60"
                                                    ' The "16" address record is only accepted in this
                                                    ' layout. That is why "16" appears in this list and
                                                    ' in the lists set by its details and "07" records,
                                                    ' and nowhere in the debit or transfer lists.
                                                    strEnregistrementAttendu = "06/07/16/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("NUM_EMETTEUR") = Trim$(Mid$(strLigneDuFichier, 13, 6))
                                                    drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 82, 5))
                                                    drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 87, 5))
                                                    drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 92, 11))
                                                    drNouvelleLigne("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim$(drNouvelleLigne("DOS_CB")) + Trim$(drNouvelleLigne("DOS_CG")) + Trim$(drNouvelleLigne("DOS_COMPTE")) + "00")
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = infFichier.CreationTime.ToString
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 31, 24))
                                                    drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 150, 11))
                                                    drNouvelleLigne("TYPE_FICHIER") = "LCR"
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    If Trim$(Mid$(strLigneDuFichier, 25, 6)) <> "" Then
                                                        drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 25, 6)))
                                                    End If
                                                    ' An all-zero value date is treated like a blank one
                                                    ' and leaves DATE_VALEUR unset. The trailer later
                                                    ' copies this column from the header.
                                                    If Trim$(Mid$(strLigneDuFichier, 119, 6)) <> "" And Trim$(Mid$(strLigneDuFichier, 119, 6)) <> "000000" Then
                                                        drNouvelleLigne("DATE_VALEUR") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 119, 6)))
                                                    End If
                                                    ' Example: if an "08" header earlier in the same
                                                    ' file left Vue1 sorted on Typ_code, this test sees
                                                    ' a different sort key and reloads TYPE_REMISE
                                                    ' before searching, so the wrong table is never
                                                    ' searched.
                                                    If bolRecupFirstDEvise OrElse Vue1.Sort <> "Tyr_code" Then
                                                        strRequeteSQL = "SELECT * FROM TYPE_REMISE;"
                                                        rsTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)
                                                        Vue1 = New DataView(rsTable)
                                                        Vue1.Sort = "Tyr_code"
                                                        bolRecupFirstDEvise = False
                                                    End If
                                                    ' The key looked up in TYPE_REMISE is the single
                                                    ' character at position 79 of the header, not the
                                                    ' operation code used by the other layouts.
                                                    drRecherche1 = Vue1.Find(Trim$(Mid$(strLigneDuFichier, 79, 1)))
                                                    If drRecherche1 <> -1 Then
                                                        drNouvelleLigne("TYPE_REMISE") = Vue1(drRecherche1)("TYR_LIBELLE")
                                                    End If
                                                ' The transfer codes share the debit header layout,
                                                ' including the bank code at 150-154. Only the
                                                ' lookup table and the special "ZZ" key below
                                                ' differ.
                                                Case "02", "27", "28", "73", "76", "77", "78"
                                                    strEnregistrementAttendu = "06/07/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("NUM_EMETTEUR") = Trim$(Mid$(strLigneDuFichier, 13, 6))
                                                    drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 150, 5))
                                                    drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 87, 5))
                                                    drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 92, 11))
                                                    drNouvelleLigne("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim$(drNouvelleLigne("DOS_CB")) + Trim$(drNouvelleLigne("DOS_CG")) + Trim$(drNouvelleLigne("DOS_COMPTE")) + "00")
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = infFichier.CreationTime.ToString
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 31, 24))
                                                    drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 55, 7))
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    If Trim$(Mid$(strLigneDuFichier, 26, 5)) <> "" Then
                                                        drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 26, 5)))
                                                    End If
                                                    ' Like the other two branches, this reloads
                                                    ' TYPE_VIREMENT whenever Vue1 was last sorted for
                                                    ' another table. A file alternating between header
                                                    ' kinds therefore reloads the table each time the
                                                    ' kind changes.
                                                    If bolRecupFirstDEvise OrElse Vue1.Sort <> "Tyv_code" Then
                                                        strRequeteSQL = "SELECT * FROM TYPE_VIREMENT;"
                                                        rsTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)
                                                        Vue1 = New DataView(rsTable)
                                                        Vue1.Sort = "Tyv_code"
                                                        bolRecupFirstDEvise = False
                                                    End If
                                                    ' A "02" file whose extension is ".VFS", in any case
                                                    ' because of UCase$, is looked up in TYPE_VIREMENT
                                                    ' under the code "ZZ" instead of "02".
                                                    If sCodeOperationEDI = "02" And UCase$(System.IO.Path.GetExtension(strFichierDeRemise)) = ".VFS" Then
                                                        drRecherche1 = Vue1.Find("ZZ")
                                                    Else
                                                        drRecherche1 = Vue1.Find(sCodeOperationEDI)
                                                    End If
                                                    ' TYPE_FICHIER is fixed to "Virement" for every
                                                    ' transfer code. TYPE_REMISE stays empty when the
                                                    ' lookup misses.
                                                    drNouvelleLigne("TYPE_FICHIER") = "Virement"
                                                    If drRecherche1 <> -1 Then
                                                        drNouvelleLigne("TYPE_REMISE") = Vue1(drRecherche1)("TYV_LIBELLE")
                                                    End If
                                                ' Any other operation code rejects the file at this
                                                ' header and stops the parse. The row being built is
                                                ' never added to the table.
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            ' Reset before the company lookup, so that a match
                                            ' found for a previous header cannot be reused for
                                            ' this one.
                                            intIndexType = -1
                                            ' Company lookup on the bank, branch and account codes
                                            ' and the header currency, which is "EUR" in every
                                            ' branch that reaches here. Single quotes are doubled
                                            ' so that a value containing one stays inside its
                                            ' string literal. The join keeps only accounts whose
                                            ' SOC_CODE exists in Societe.
                                            strRequeteSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & drNouvelleLigne("DOS_CB").ToString.Replace("'", "''") + "' AND Domiciliation_Societe.DOS_CG='" & drNouvelleLigne("DOS_CG").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & drNouvelleLigne("DOS_COMPTE").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & drNouvelleLigne("VIR_DEVISE").ToString.Replace("'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                                            TableTempSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True)
                                            ' When the lookup returns Nothing, the company columns
                                            ' are left unset on the new row, and the header is
                                            ' still added below.
                                            If Not IsNothing(TableTempSociete) Then
                                                ' The row count decides where the company columns
                                                ' come from. A single row is used directly, several
                                                ' rows are narrowed down by company name, and no row
                                                ' leaves the columns blank.
                                                Select Case TableTempSociete.Rows.Count
                                                    Case Is >= 1
                                                        If TableTempSociete.Rows.Count > 1 Then
                                                            ' The loop does not stop at the first match, so when
                                                            ' several accounts carry the same name the last
                                                            ' matching row wins. Only the first 24 characters of
                                                            ' SOC_NOM are compared, because RAISON_SOCIALE was
                                                            ' read from a 24-character field. For example, a
                                                            ' 30-character SOC_NOM matches when its first 24
                                                            ' characters equal the header name.
                                                            For index = 0 To TableTempSociete.Rows.Count - 1
                                                                If Left(CType(TableTempSociete.Rows(index)("SOC_NOM"), String), 24) = drNouvelleLigne("RAISON_SOCIALE").ToString Then
                                                                    intIndexType = index
                                                                End If
                                                            Next
                                                            ' With a matching row, each company column is
                                                            ' copied, and DBNull becomes an empty string.
                                                            ' DOS_ACC becomes the text "1" or "0", and
                                                            ' DOS_ACC_DATE is copied into DATE_CONVENTION or
                                                            ' left as DBNull.
                                                            If intIndexType <> -1 Then
                                                                If TableTempSociete.Rows(intIndexType)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_INTITULE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(intIndexType)("DOS_INTITULE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_BANQUE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(intIndexType)("DOS_BANQUE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_AGENCE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(intIndexType)("DOS_AGENCE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_NUMFAX") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(intIndexType)("DOS_NUMFAX")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_SIEGE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(intIndexType)("DOS_SIEGE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD1") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD1") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(intIndexType)("SOC_AD1")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD2") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD2") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(intIndexType)("SOC_AD2")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_CP") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_CP") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(intIndexType)("SOC_CP")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_VILLE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_VILLE") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(intIndexType)("SOC_VILLE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_VILLE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_VILLE") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(intIndexType)("SOC_VILLE")
                                                                End If
                                                                ' ACCEPTATION_OPERATION is "1" only when DOS_ACC is
                                                                ' present and converts to True. Both DBNull and
                                                                ' False give "0".
                                                                If TableTempSociete.Rows(intIndexType)("DOS_ACC") IsNot System.DBNull.Value Then
                                                                    If CType(TableTempSociete.Rows(intIndexType)("DOS_ACC"), Boolean) Then
                                                                        drNouvelleLigne("ACCEPTATION_OPERATION") = "1"
                                                                    Else
                                                                        drNouvelleLigne("ACCEPTATION_OPERATION") = "0"
                                                                    End If
                                                                Else
                                                                    drNouvelleLigne("ACCEPTATION_OPERATION") = "0"
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_ACC_DATE") IsNot System.DBNull.Value Then
                                                                    drNouvelleLigne("DATE_CONVENTION") = TableTempSociete.Rows(intIndexType)("DOS_ACC_DATE")
                                                                Else
                                                                    drNouvelleLigne("DATE_CONVENTION") = DBNull.Value
                                                                End If
                                                            Else
                                                                ' Several accounts were found but none has a
                                                                ' matching name: the columns are blanked and
                                                                ' ACCEPTATION_OPERATION is set to "0".
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                                drNouvelleLigne("SOC_CP") = ""
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                                drNouvelleLigne("ACCEPTATION_OPERATION") = "0"
                                                                drNouvelleLigne("DATE_CONVENTION") = DBNull.Value
                                                            End If
                                                        Else
                                                            ' A single row is taken as the match. Setting the
                                                            ' index to 0 sends it through the block below, which
                                                            ' always reads row 0.
                                                            intIndexType = 0
                                                        End If
                                                        ' This block runs in the single-row case, and also
                                                        ' when the name loop settled on row 0. It copies the
                                                        ' same columns from row 0, with the same DBNull and
                                                        ' DOS_ACC rules as above.
                                                        If intIndexType = 0 Then
                                                            If TableTempSociete.Rows(0)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(0)("DOS_INTITULE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(0)("DOS_BANQUE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(0)("DOS_AGENCE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(0)("DOS_NUMFAX")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(0)("DOS_SIEGE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD1") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(0)("SOC_AD1")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD2") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(0)("SOC_AD2")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_CP") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_CP") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(0)("SOC_CP")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_ACC") Is System.DBNull.Value Then
                                                                drNouvelleLigne("ACCEPTATION_OPERATION") = "0"
                                                            Else
                                                                If CType(TableTempSociete.Rows(0)("DOS_ACC"), Boolean) Then
                                                                    drNouvelleLigne("ACCEPTATION_OPERATION") = "1"
                                                                Else
                                                                    drNouvelleLigne("ACCEPTATION_OPERATION") = "0"
                                                                End If
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_ACC_DATE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DATE_CONVENTION") = DBNull.Value
                                                            Else
                                                                drNouvelleLigne("DATE_CONVENTION") = TableTempSociete.Rows(0)("DOS_ACC_DATE")
                                                            End If
                                                        End If
                                                    ' No account was found: the columns are blanked, but
                                                    ' ACCEPTATION_OPERATION is "1". The case of several
                                                    ' rows with no name match gives "0" instead.
                                                    Case 0
                                                        drNouvelleLigne("DOS_INTITULE") = ""
                                                        drNouvelleLigne("DOS_BANQUE") = ""
                                                        drNouvelleLigne("DOS_AGENCE") = ""
                                                        drNouvelleLigne("DOS_NUMFAX") = ""
                                                        drNouvelleLigne("DOS_SIEGE") = ""
                                                        drNouvelleLigne("SOC_AD1") = ""
                                                        drNouvelleLigne("SOC_AD2") = ""
                                                        drNouvelleLigne("SOC_CP") = ""
                                                        drNouvelleLigne("SOC_VILLE") = ""
                                                        drNouvelleLigne("ACCEPTATION_OPERATION") = "1"
                                                        drNouvelleLigne("DATE_CONVENTION") = DBNull.Value
                                                End Select
                                            End If
                                            ' At this point strMsgErreur is the control result for
                                            ' this line, which compared equal to "". The report
                                            ' column therefore holds an empty value, or Nothing,
                                            ' for every header that gets this far.
                                            drNouvelleLigne("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                                            ' ID_LOT_OPERATION 0 marks this row as the header of
                                            ' its remittance; the details and the trailer get 1
                                            ' and above.
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            ' The header's table index is kept so that the
                                            ' following details and the trailer can read from it
                                            ' and write back into it.
                                            intIdLignesAPayer = (TableDetailFichierDeRemise.Rows.Count - 1)
                                        ' Detail record: the row starts from the header's
                                        ' TYPE_FICHIER and SOC_VILLE, and is then filled with the
                                        ' operation fields of the layout chosen by the operation
                                        ' code.
                                        Case "06"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intIdLotOperation = intIdLotOperation + 1
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            Select Case sCodeOperationEDI
                                                ' Debit detail layout: reference 19-30, payer name
                                                ' 31-54, bank domiciliation 55-78, a 16-character
                                                ' amount at 103-118, and a label at 119-149. The
                                                ' account codes sit at the same positions as on the
                                                ' header.
                                                Case "08", "85", "86"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "06"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("NOM_OPERANT") = Trim$(Mid$(strLigneDuFichier, 31, 24))
                                                    drNouvelleLigne("LIBELLE_OPERATION") = Trim$(Mid$(strLigneDuFichier, 119, 31))
                                                    drNouvelleLigne("DOM_BANCAIRE_OPERANT") = Trim$(Mid$(strLigneDuFichier, 55, 24))
                                                    ' RIB_OPERANT is shown as bank, branch, account and
                                                    ' key separated by single spaces. The key is what
                                                    ' GeneralControlerRib returns for the three codes
                                                    ' followed by "00".
                                                    drNouvelleLigne("RIB_OPERANT") = Trim$(Mid$(strLigneDuFichier, 150, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 87, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 92, 11)) + " " + TurboDLL.General.GeneralControlerRib(Trim$(Mid$(strLigneDuFichier, 150, 5)) + Trim$(Mid$(strLigneDuFichier, 87, 5)) + Trim$(Mid$(strLigneDuFichier, 92, 11)) + "00")
                                                    drNouvelleLigne("REF_OPERATION") = Trim$(Mid$(strLigneDuFichier, 19, 12))
                                                    ' The amount text is passed to
                                                    ' TransmissionFormaterMontant with 2 as the number
                                                    ' of decimals, and VIR_NBDECIMALES records the same
                                                    ' 2.
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 103, 16)), 2)
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("VIR_NBDECIMALES") = 2
                                                    ' The due date is the header's DATE_REMISE. For this
                                                    ' layout no date is read from the detail line
                                                    ' itself.
                                                    drNouvelleLigne("DATE_ECHEANCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DATE_REMISE")
                                                    strEnregistrementAttendu = "06/07/08"
                                                ' LCR detail layout: drawee reference 21-30, name
                                                ' 31-54, a 12-character amount at 103-114, due date
                                                ' 119-124, creation date 125-130, SIREN 142-150 and
                                                ' a second reference at 151-160. The acceptance code
                                                ' is at character 79.
                                                Case "60"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "06"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("NOM_OPERANT") = Trim$(Mid$(strLigneDuFichier, 31, 24))
                                                    drNouvelleLigne("DOM_BANCAIRE_OPERANT") = Trim$(Mid$(strLigneDuFichier, 55, 24))
                                                    drNouvelleLigne("RIB_OPERANT") = Trim$(Mid$(strLigneDuFichier, 82, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 87, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 92, 11)) + " " + TurboDLL.General.GeneralControlerRib(Trim$(Mid$(strLigneDuFichier, 82, 5)) + Trim$(Mid$(strLigneDuFichier, 87, 5)) + Trim$(Mid$(strLigneDuFichier, 92, 11)) + "00")
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 103, 12)), 2)
                                                    drNouvelleLigne("SIREN_OPERANT") = Trim$(Mid$(strLigneDuFichier, 142, 9))
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("VIR_NBDECIMALES") = 2
                                                    ' The one-character acceptance code is compared with
                                                    ' the numbers 0 to 3 and turned into a text label.
                                                    ' Any other value leaves ACCEPTATION_OPERATION
                                                    ' unset.
                                                    Select Case Trim$(Mid$(strLigneDuFichier, 79, 1))
                                                        Case 0
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = "Non accepté"
                                                        Case 1
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = "Accepté"
                                                        Case 2
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = "Billet à ordre"
                                                        Case 3
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = "En attente"
                                                    End Select
                                                    If Trim$(Mid$(strLigneDuFichier, 125, 6)) <> "" Then
                                                        drNouvelleLigne("DATE_CREATION") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 125, 6)))
                                                    End If
                                                    drNouvelleLigne("REF_TIRE") = Trim$(Mid$(strLigneDuFichier, 21, 10))
                                                    drNouvelleLigne("REF_TIREUR") = Trim$(Mid$(strLigneDuFichier, 151, 10))
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    ' A due date of "000000" is skipped. Only the
                                                    ' all-zero value is tested, so any other content,
                                                    ' blank included, is passed to
                                                    ' TransmissionFormaterDates.
                                                    If Trim$(Mid$(strLigneDuFichier, 119, 6)) <> "000000" Then
                                                        drNouvelleLigne("DATE_ECHEANCE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 119, 6)))
                                                    End If
                                                    ' The "16" address record may follow an LCR detail.
                                                    ' This is why it appears in this list and in the
                                                    ' list set by "07" for code "60".
                                                    strEnregistrementAttendu = "06/07/16/08"
                                                Case "02", "27", "28", "73", "76", "77", "78"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "06"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("NOM_OPERANT") = Trim$(Mid$(strLigneDuFichier, 31, 24))
                                                    drNouvelleLigne("LIBELLE_OPERATION") = Trim$(Mid$(strLigneDuFichier, 119, 31))
                                                    drNouvelleLigne("DOM_BANCAIRE_OPERANT") = Trim$(Mid$(strLigneDuFichier, 55, 24))
                                                    ' Transfer details use the same positions as debit
                                                    ' details: the bank code at 150-154, the
                                                    ' 16-character amount and the spaced RIB_OPERANT.
                                                    drNouvelleLigne("RIB_OPERANT") = Trim$(Mid$(strLigneDuFichier, 150, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 87, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 92, 11)) + " " + TurboDLL.General.GeneralControlerRib(Trim$(Mid$(strLigneDuFichier, 150, 5)) + Trim$(Mid$(strLigneDuFichier, 87, 5)) + Trim$(Mid$(strLigneDuFichier, 92, 11)) + "00")
                                                    drNouvelleLigne("REF_OPERATION") = Trim$(Mid$(strLigneDuFichier, 19, 12))
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 103, 16)), 2)
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("VIR_NBDECIMALES") = 2
                                                    drNouvelleLigne("DATE_ECHEANCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DATE_REMISE")
                                                    strEnregistrementAttendu = "06/07/08"
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            ' Each added detail counts once for the current
                                            ' remittance in intNbOperations, and once in the
                                            ' file-wide intIdNbOperations.
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intNbOperations = intNbOperations + 1
                                            intIdNbOperations = intIdNbOperations + 1
                                        ' Record "07" adds no row; it only changes the codes
                                        ' allowed next. "07" itself is no longer listed, so a "06"
                                        ' detail or the "08" trailer must follow, and "16" is also
                                        ' allowed for code "60".
                                        Case "07"
                                            Select Case sCodeOperationEDI
                                                Case "08", "85", "86"
                                                    strEnregistrementAttendu = "06/08"
                                                Case "60"
                                                    strEnregistrementAttendu = "06/16/08"
                                                Case "02", "27", "28", "73", "76", "77", "78"
                                                    strEnregistrementAttendu = "06/08"
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                        Case "16"
                                            ' Address complement for the LCR detail just added. It
                                            ' writes into the last row of the table, which is that
                                            ' detail because "07" adds no row. Positions 19-50,
                                            ' 51-82 and 83-114 give the address, postal code and
                                            ' city.
                                            TableDetailFichierDeRemise.Rows((TableDetailFichierDeRemise.Rows.Count - 1))("ADRESSE_OPERANT") = Trim$(Mid$(strLigneDuFichier, 19, 32))
                                            TableDetailFichierDeRemise.Rows((TableDetailFichierDeRemise.Rows.Count - 1))("CODE_POSTAL_OPERANT") = Trim$(Mid$(strLigneDuFichier, 51, 32))
                                            TableDetailFichierDeRemise.Rows((TableDetailFichierDeRemise.Rows.Count - 1))("VILLE_OPERANT") = Trim$(Mid$(strLigneDuFichier, 83, 32))
                                            strEnregistrementAttendu = "06/08"
                                        ' Trailer: it closes the remittance opened by the last
                                        ' header. Its row is numbered as one more lot, and its
                                        ' count and amount are also copied back into the header
                                        ' row.
                                        Case "08"
                                            'Arret declaration de la variable drNouvelleLigne afin de bypasser le traitement en cas d'erreur.
                                            'Permet de sonder les erreurs ultérieures.
                                            strEnregistrementAttendu = "03"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            intIdLotOperation = intIdLotOperation + 1
                                            Select Case sCodeOperationEDI
                                                Case "08", "85", "86"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    ' The 16-character total at 103-118 is stored as
                                                    ' MONTANT_TOTAL_REMISE. NB_OPERATIONS is the number
                                                    ' of details counted, not a value read from the
                                                    ' record.
                                                    drNouvelleLigne("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 103, 16)), 2)
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("NB_OPERATIONS") = intNbOperations
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                Case "60"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    ' The LCR trailer reads a 12-character total at
                                                    ' 103-114, matching the width of its details'
                                                    ' amounts.
                                                    drNouvelleLigne("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 103, 12)), 2)
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("NB_OPERATIONS") = intNbOperations
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                Case "02", "27", "28", "73", "76", "77", "78"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 103, 16)), 2)
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("NB_OPERATIONS") = intNbOperations
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NB_OPERATIONS") = intNbOperations
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_TOTAL_REMISE") = drNouvelleLigne("MONTANT_TOTAL_REMISE")
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NUM_FIN_REMISE") = ligneCourante

                                            'Reprise des informations de la ligne précédente pour combler l'affichage :

                                            drNouvelleLigne("DOS_BANQUE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_BANQUE")
                                            drNouvelleLigne("DOS_AGENCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_AGENCE")
                                            drNouvelleLigne("DOS_SIEGE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_SIEGE")
                                            drNouvelleLigne("SOC_AD1") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD1")
                                            drNouvelleLigne("SOC_AD2") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD2")
                                            drNouvelleLigne("SOC_CP") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_CP")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("ACCEPTATION_OPERATION") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("ACCEPTATION_OPERATION")
                                            ' DATE_VALEUR is copied as well. On the header it is
                                            ' only set for code "60" with a non-zero value date.
                                            drNouvelleLigne("DATE_VALEUR") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DATE_VALEUR")
                                            drNouvelleLigne("RAISON_SOCIALE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("RAISON_SOCIALE")
                                            drNouvelleLigne("DOS_CB") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CB")
                                            drNouvelleLigne("DOS_CG") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CG")
                                            drNouvelleLigne("DOS_COMPTE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_COMPTE")
                                            drNouvelleLigne("DOS_CLERIB") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CLERIB")
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            ' The counter is reset after the trailer so that the
                                            ' next remittance of the same file starts from 0.
                                            ' intIdNbOperations is not reset here.
                                            intNbOperations = 0

                                    End Select
                                ElseIf Len(strLigneDuFichier) = 240 Then
                                    'Cas d'un fichier NON EBCDI :
                                    strCodeOperation = Left(strLigneDuFichier, 2)

                                    ' 240 character records. Operation "20" uses an "01" header,
                                    ' "04" details and a "09" trailer. Operation "62" uses an "03"
                                    ' header, "06" details and an "08" trailer. The stored
                                    ' CODE_ENREGISTREMENT values are mapped onto "03", "04", "06"
                                    ' and "08" so that the rows line up with the other formats.
                                    Select Case strCodeOperation

                                        ' The "01" header is stored with CODE_ENREGISTREMENT "03",
                                        ' like the headers of the other formats, and opens a new
                                        ' remittance in the same way.
                                        Case "01"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intObjetTransmission = intObjetTransmission + 1
                                            intIdLotOperation = 0
                                            drNouvelleLigne("NUM_DEBUT_REMISE") = ligneCourante
                                            Select Case sCodeOperationEDI
                                                Case "20"
                                                    ' Allowed next records: a "04" detail or "08". The
                                                    ' "09" trailer branch below sets the allowed list
                                                    ' back to "01".
                                                    strEnregistrementAttendu = "04/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    ' Here the dates come from the record: the
                                                    ' remittance date at 11-16 and the file creation
                                                    ' date at 37-42. They are not taken from the
                                                    ' file-system time as in the 160 character format.
                                                    drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 6)))
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 37, 6)))
                                                    ' Account codes are at 22-26, 27-31 and 32-42. The
                                                    ' company name is 35 characters long, at 43-77.
                                                    drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 22, 5))
                                                    drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 27, 5))
                                                    drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 32, 11))
                                                    drNouvelleLigne("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim$(drNouvelleLigne("DOS_CB")) + Trim$(drNouvelleLigne("DOS_CG")) + Trim$(drNouvelleLigne("DOS_COMPTE")) + "00")
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 43, 35))
                                                    drNouvelleLigne("TYPE_FICHIER") = "Virement multi-ordonnateurs (VMO)"
                                                    drNouvelleLigne("TYPE_REMISE") = "Virement multi-ordonnateurs (VMO)"
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            intIndexType = -1
                                            ' Same lookup as for the 160 character headers, again
                                            ' with the currency set to "EUR".
                                            strRequeteSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & drNouvelleLigne("DOS_CB").ToString.Replace("'", "''") + "' AND Domiciliation_Societe.DOS_CG='" & drNouvelleLigne("DOS_CG").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & drNouvelleLigne("DOS_COMPTE").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & drNouvelleLigne("VIR_DEVISE").ToString.Replace("'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                                            TableTempSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True)
                                            If Not IsNothing(TableTempSociete) Then
                                                Select Case TableTempSociete.Rows.Count
                                                    Case Is >= 1
                                                        If TableTempSociete.Rows.Count > 1 Then
                                                            For index = 0 To TableTempSociete.Rows.Count - 1
                                                                ' Here the whole SOC_NOM is compared with the
                                                                ' 35-character name, unlike the 24-character
                                                                ' comparison of the 160 character format.
                                                                ' ACCEPTATION_OPERATION and DATE_CONVENTION are not
                                                                ' filled in this format.
                                                                If CType(TableTempSociete.Rows(index)("SOC_NOM"), String) = drNouvelleLigne("RAISON_SOCIALE").ToString Then
                                                                    intIndexType = index
                                                                End If
                                                            Next
                                                            If intIndexType <> -1 Then
                                                                If TableTempSociete.Rows(intIndexType)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_INTITULE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(intIndexType)("DOS_INTITULE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_BANQUE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(intIndexType)("DOS_BANQUE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_AGENCE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(intIndexType)("DOS_AGENCE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_NUMFAX") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(intIndexType)("DOS_NUMFAX")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_SIEGE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(intIndexType)("DOS_SIEGE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD1") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD1") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(intIndexType)("SOC_AD1")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD2") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD2") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(intIndexType)("SOC_AD2")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_CP") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_CP") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(intIndexType)("SOC_CP")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_VILLE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_VILLE") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(intIndexType)("SOC_VILLE")
                                                                End If
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                                drNouvelleLigne("SOC_CP") = ""
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            End If
                                                        Else
                                                            intIndexType = 0
                                                        End If
                                                        If intIndexType = 0 Then
                                                            If TableTempSociete.Rows(0)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(0)("DOS_INTITULE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(0)("DOS_BANQUE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(0)("DOS_AGENCE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(0)("DOS_NUMFAX")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(0)("DOS_SIEGE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD1") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(0)("SOC_AD1")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD2") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(0)("SOC_AD2")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_CP") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_CP") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(0)("SOC_CP")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If

                                                        End If
                                                    Case 0
                                                        drNouvelleLigne("DOS_INTITULE") = ""
                                                        drNouvelleLigne("DOS_BANQUE") = ""
                                                        drNouvelleLigne("DOS_AGENCE") = ""
                                                        drNouvelleLigne("DOS_NUMFAX") = ""
                                                        drNouvelleLigne("DOS_SIEGE") = ""
                                                        drNouvelleLigne("SOC_AD1") = ""
                                                        drNouvelleLigne("SOC_AD2") = ""
                                                        drNouvelleLigne("SOC_CP") = ""
                                                        drNouvelleLigne("SOC_VILLE") = ""
                                                End Select
                                            End If
                                            drNouvelleLigne("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            ' The index of this header row is kept for the "04"
                                            ' details and the "09" trailer that follow.
                                            intIdLignesAPayer = (TableDetailFichierDeRemise.Rows.Count - 1)
                                        ' Header of a "62" file. It is stored as "03" and carries
                                        ' its own remittance date, value date and file creation
                                        ' date, read from 11-16, 31-36 and 37-42.
                                        Case "03"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intObjetTransmission = intObjetTransmission + 1
                                            intIdLotOperation = 0
                                            drNouvelleLigne("NUM_DEBUT_REMISE") = ligneCourante
                                            Select Case sCodeOperationEDI
                                                Case "62"
                                                    strEnregistrementAttendu = "06/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 6)))
                                                    ' Issuer number 17-24, SIREN 43-56, account codes
                                                    ' 77-81, 82-86 and 87-97, company name 98-121, and a
                                                    ' reference at 122-127 that is stored in
                                                    ' REF_OPERATION.
                                                    drNouvelleLigne("NUM_EMETTEUR") = Trim$(Mid$(strLigneDuFichier, 17, 8))
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("DATE_VALEUR") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 31, 6)))
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 37, 6)))
                                                    drNouvelleLigne("SIREN_OPERANT") = Trim$(Mid$(strLigneDuFichier, 43, 14))
                                                    drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 77, 5))
                                                    drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 82, 5))
                                                    drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 87, 11))
                                                    drNouvelleLigne("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim$(drNouvelleLigne("DOS_CB")) + Trim$(drNouvelleLigne("DOS_CG")) + Trim$(drNouvelleLigne("DOS_COMPTE")) + "00")
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 98, 24))
                                                    drNouvelleLigne("REF_OPERATION") = Trim$(Mid$(strLigneDuFichier, 122, 6))
                                                    drNouvelleLigne("TYPE_FICHIER") = "Reponse aux LCR"
                                                    drNouvelleLigne("TYPE_REMISE") = "Reponse aux LCR"
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            intIndexType = -1
                                            ' Same company lookup and copy rules as for the "01"
                                            ' header: a full-name comparison, and no acceptance or
                                            ' convention date.
                                            strRequeteSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & drNouvelleLigne("DOS_CB").ToString.Replace("'", "''") + "' AND Domiciliation_Societe.DOS_CG='" & drNouvelleLigne("DOS_CG").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & drNouvelleLigne("DOS_COMPTE").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & drNouvelleLigne("VIR_DEVISE").ToString.Replace("'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                                            TableTempSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True)
                                            If Not IsNothing(TableTempSociete) Then
                                                Select Case TableTempSociete.Rows.Count
                                                    Case Is >= 1
                                                        If TableTempSociete.Rows.Count > 1 Then
                                                            For index = 0 To TableTempSociete.Rows.Count - 1
                                                                If CType(TableTempSociete.Rows(index)("SOC_NOM"), String) = drNouvelleLigne("RAISON_SOCIALE").ToString Then
                                                                    intIndexType = index
                                                                End If
                                                            Next
                                                            If intIndexType <> -1 Then
                                                                If TableTempSociete.Rows(intIndexType)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_INTITULE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(intIndexType)("DOS_INTITULE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_BANQUE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(intIndexType)("DOS_BANQUE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_AGENCE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(intIndexType)("DOS_AGENCE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_NUMFAX") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(intIndexType)("DOS_NUMFAX")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_SIEGE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(intIndexType)("DOS_SIEGE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD1") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD1") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(intIndexType)("SOC_AD1")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD2") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD2") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(intIndexType)("SOC_AD2")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_CP") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_CP") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(intIndexType)("SOC_CP")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_VILLE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_VILLE") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(intIndexType)("SOC_VILLE")
                                                                End If
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                                drNouvelleLigne("SOC_CP") = ""
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            End If
                                                        Else
                                                            intIndexType = 0
                                                        End If
                                                        If intIndexType = 0 Then
                                                            If TableTempSociete.Rows(0)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(0)("DOS_INTITULE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(0)("DOS_BANQUE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(0)("DOS_AGENCE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(0)("DOS_NUMFAX")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(0)("DOS_SIEGE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD1") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(0)("SOC_AD1")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD2") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(0)("SOC_AD2")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_CP") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_CP") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(0)("SOC_CP")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If
                                                        End If
                                                    Case 0
                                                        drNouvelleLigne("DOS_INTITULE") = ""
                                                        drNouvelleLigne("DOS_BANQUE") = ""
                                                        drNouvelleLigne("DOS_AGENCE") = ""
                                                        drNouvelleLigne("DOS_NUMFAX") = ""
                                                        drNouvelleLigne("DOS_SIEGE") = ""
                                                        drNouvelleLigne("SOC_AD1") = ""
                                                        drNouvelleLigne("SOC_AD2") = ""
                                                        drNouvelleLigne("SOC_CP") = ""
                                                        drNouvelleLigne("SOC_VILLE") = ""
                                                End Select
                                            End If
                                            drNouvelleLigne("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intIdLignesAPayer = (TableDetailFichierDeRemise.Rows.Count - 1)
                                        ' Detail of a "20" file. Each line carries its own account
                                        ' at 78-98 and company name at 99-122, stored on the
                                        ' detail. It also carries the payee account at 22-42 and
                                        ' the payee name at 43-77.
                                        Case "04"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intIdLotOperation = intIdLotOperation + 1
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            Select Case sCodeOperationEDI
                                                Case "20"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "04"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 6)))
                                                    drNouvelleLigne("NOM_OPERANT") = Trim$(Mid$(strLigneDuFichier, 43, 35))
                                                    drNouvelleLigne("RIB_OPERANT") = Trim$(Mid$(strLigneDuFichier, 22, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 27, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 32, 11)) + " " + TurboDLL.General.GeneralControlerRib(Trim$(Mid$(strLigneDuFichier, 22, 5)) + Trim$(Mid$(strLigneDuFichier, 27, 5)) + Trim$(Mid$(strLigneDuFichier, 32, 11)) + "00")
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 99, 24))
                                                    drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 78, 5))
                                                    drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 83, 5))
                                                    drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 88, 11))
                                                    drNouvelleLigne("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim$(Mid$(strLigneDuFichier, 78, 5)) + Trim$(Mid$(strLigneDuFichier, 83, 5)) + Trim$(Mid$(strLigneDuFichier, 88, 11)) + "00")
                                                    ' Reference 153-184 and label 185-216 are both
                                                    ' 32-character fields.
                                                    drNouvelleLigne("REF_OPERATION") = Trim$(Mid$(strLigneDuFichier, 153, 32))
                                                    drNouvelleLigne("LIBELLE_OPERATION") = Trim$(Mid$(strLigneDuFichier, 185, 32))
                                                    ' The amount is read from the last 12 characters of
                                                    ' the line, 229-240, with two decimals.
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 229, 12)), 2)
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("VIR_NBDECIMALES") = 2
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                                    ' Allowed next: another "04" detail or the "09"
                                                    ' trailer.
                                                    strEnregistrementAttendu = "04/09"
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intNbOperations = intNbOperations + 1
                                            intIdNbOperations = intIdNbOperations + 1
                                        ' Detail of a "62" file. Dates are at 11-16, 67-72 and
                                        ' 155-160. The operation amount is at 229-240 and the
                                        ' unpaid amount at 191-202. The acceptance code is at 162,
                                        ' the references at 163-172 and 173-182, and a
                                        ' two-character reason at 189-190.
                                        Case "06"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intIdLotOperation = intIdLotOperation + 1
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            Select Case sCodeOperationEDI
                                                Case "62"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "06"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 6)))
                                                    drNouvelleLigne("DATE_ECHEANCE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 67, 6)))
                                                    drNouvelleLigne("NOM_OPERANT") = Trim$(Mid$(strLigneDuFichier, 43, 24))
                                                    drNouvelleLigne("RIB_OPERANT") = Trim$(Mid$(strLigneDuFichier, 22, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 27, 5)) + " " + Trim$(Mid$(strLigneDuFichier, 32, 11)) + " " + TurboDLL.General.GeneralControlerRib(Trim$(Mid$(strLigneDuFichier, 22, 5)) + Trim$(Mid$(strLigneDuFichier, 27, 5)) + Trim$(Mid$(strLigneDuFichier, 32, 11)) + "00")
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 99, 24))
                                                    drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 78, 5))
                                                    drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 83, 5))
                                                    drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 88, 11))
                                                    drNouvelleLigne("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim$(Mid$(strLigneDuFichier, 78, 5)) + Trim$(Mid$(strLigneDuFichier, 83, 5)) + Trim$(Mid$(strLigneDuFichier, 88, 11)) + "00")
                                                    drNouvelleLigne("REF_OPERATION") = Trim$(Mid$(strLigneDuFichier, 123, 8))
                                                    drNouvelleLigne("LIBELLE_OPERATION") = Trim$(Mid$(strLigneDuFichier, 131, 8))
                                                    drNouvelleLigne("DATE_VALEUR") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 155, 6)))
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 229, 12)), 2)
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("VIR_NBDECIMALES") = 2
                                                    ' The acceptance code maps 0, 1, 2 and 3 to "NA",
                                                    ' "AC", "BO" and an empty string. Any other value
                                                    ' leaves the column unset.
                                                    Select Case Trim$(Mid$(strLigneDuFichier, 162, 1))
                                                        Case 0
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = "NA"
                                                        Case 1
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = "AC"
                                                        Case 2
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = "BO"
                                                        Case 3
                                                            drNouvelleLigne("ACCEPTATION_OPERATION") = ""
                                                    End Select
                                                    If Trim$(Mid$(strLigneDuFichier, 183, 6)) <> "" Then
                                                        drNouvelleLigne("DATE_CREATION") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 183, 6)))
                                                    End If
                                                    drNouvelleLigne("REF_TIRE") = Trim$(Mid$(strLigneDuFichier, 173, 10))
                                                    drNouvelleLigne("REF_TIREUR") = Trim$(Mid$(strLigneDuFichier, 163, 10))
                                                    drNouvelleLigne("MOTIF_IMPAYE") = Trim$(Mid$(strLigneDuFichier, 189, 2))
                                                    drNouvelleLigne("MONTANT_IMPAYE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 191, 12)), 2)
                                                    drNouvelleLigne("NUM_ORDRE_ETABLISSEMENT") = Trim$(Mid$(strLigneDuFichier, 204, 8))
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                                    ' MONTANT_A_PAYER is computed rather than read. The
                                                    ' stored operation amount minus the stored unpaid
                                                    ' amount, both converted to Double, is passed to
                                                    ' TransformerMontant with True and 2. Example: 150
                                                    ' and 40 give 110 before formatting.
                                                    drNouvelleLigne("MONTANT_A_PAYER") = TransformerMontant(CType(drNouvelleLigne("MONTANT_OPERATION"), Double) - CType(drNouvelleLigne("MONTANT_IMPAYE"), Double), True, 2)
                                                    strEnregistrementAttendu = "06/08"
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intNbOperations = intNbOperations + 1
                                            intIdNbOperations = intIdNbOperations + 1
                                        ' Trailer of a "62" file. Four amounts are read: the total
                                        ' at 193-204, the unpaid amount at 205-216, the amount to
                                        ' pay at 217-228 and the operation amount at 229-240. Each
                                        ' is copied back to the header row below.
                                        Case "08"
                                            strEnregistrementAttendu = "03"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            intIdLotOperation = intIdLotOperation + 1
                                            Select Case sCodeOperationEDI
                                                Case "62"
                                                    strEnregistrementAttendu = "03"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 6)))
                                                    drNouvelleLigne("NUM_EMETTEUR") = Trim$(Mid$(strLigneDuFichier, 17, 8))
                                                    drNouvelleLigne("DATE_VALEUR") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 31, 6)))
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 37, 6)))
                                                    drNouvelleLigne("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 193, 12)), 2)
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 229, 12)), 2)
                                                    drNouvelleLigne("MONTANT_IMPAYE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 205, 12)), 2)
                                                    drNouvelleLigne("MONTANT_A_PAYER") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 217, 12)), 2)
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("NB_OPERATIONS") = intNbOperations
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            ' The header receives the detail count and the four
                                            ' trailer amounts. NB_OPERATIONS comes from the
                                            ' counter, not from the record.
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NB_OPERATIONS") = intNbOperations
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_TOTAL_REMISE") = drNouvelleLigne("MONTANT_TOTAL_REMISE")
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NUM_FIN_REMISE") = ligneCourante
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_OPERATION") = drNouvelleLigne("MONTANT_OPERATION")
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_IMPAYE") = drNouvelleLigne("MONTANT_IMPAYE")
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_A_PAYER") = drNouvelleLigne("MONTANT_A_PAYER")
                                            drNouvelleLigne("DOS_BANQUE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_BANQUE")
                                            drNouvelleLigne("DOS_AGENCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_AGENCE")
                                            drNouvelleLigne("DOS_SIEGE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_SIEGE")
                                            drNouvelleLigne("SOC_AD1") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD1")
                                            drNouvelleLigne("SOC_AD2") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD2")
                                            drNouvelleLigne("SOC_CP") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_CP")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("RAISON_SOCIALE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("RAISON_SOCIALE")
                                            drNouvelleLigne("DOS_CB") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CB")
                                            drNouvelleLigne("DOS_CG") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CG")
                                            drNouvelleLigne("DOS_COMPTE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_COMPTE")
                                            drNouvelleLigne("DOS_CLERIB") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CLERIB")
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intNbOperations = 0
                                        ' Record "09" closes a "20" remittance and is stored with
                                        ' CODE_ENREGISTREMENT "08". The next record expected is a
                                        ' new "01" header.
                                        Case "09"
                                            strEnregistrementAttendu = "01"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            intIdLotOperation = intIdLotOperation + 1
                                            Select Case sCodeOperationEDI
                                                Case "20"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 6)))
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 37, 6)))
                                                    ' The total is read from 229-240 with two decimals.
                                                    ' The count and the total are copied to the header
                                                    ' as for the "08" trailer.
                                                    drNouvelleLigne("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 229, 12)), 2)
                                                    drNouvelleLigne("NB_OPERATIONS") = intNbOperations
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NB_OPERATIONS") = intNbOperations
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_TOTAL_REMISE") = drNouvelleLigne("MONTANT_TOTAL_REMISE")
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NUM_FIN_REMISE") = ligneCourante
                                            drNouvelleLigne("DOS_BANQUE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_BANQUE")
                                            drNouvelleLigne("DOS_AGENCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_AGENCE")
                                            drNouvelleLigne("DOS_SIEGE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_SIEGE")
                                            drNouvelleLigne("SOC_AD1") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD1")
                                            drNouvelleLigne("SOC_AD2") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD2")
                                            drNouvelleLigne("SOC_CP") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_CP")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("RAISON_SOCIALE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("RAISON_SOCIALE")
                                            drNouvelleLigne("DOS_CB") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CB")
                                            drNouvelleLigne("DOS_CG") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CG")
                                            drNouvelleLigne("DOS_COMPTE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_COMPTE")
                                            drNouvelleLigne("DOS_CLERIB") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_CLERIB")
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            ' Reset so that the next "01" remittance of the same
                                            ' file counts its own details.
                                            intNbOperations = 0
                                    End Select
                                ElseIf Len(strLigneDuFichier) = 320 Then

                                    ' 320 character records: "03" header, "04" detail, "05" payee
                                    ' bank, "06", "07" free text and "08" trailer. They are used
                                    ' with the operation codes "PI", "RF" and "CH".
                                    strCodeOperation = Left(strLigneDuFichier, 2)

                                    Select Case strCodeOperation
                                        Case "03"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intObjetTransmission = intObjetTransmission + 1
                                            intIdLotOperation = 0
                                            drNouvelleLigne("NUM_DEBUT_REMISE") = ligneCourante
                                            ' The header also resets jMontantTotal, the sum that a
                                            ' PI or RF trailer will store as the remittance total.
                                            jMontantTotal = 0
                                            Select Case sCodeOperationEDI
                                                ' PI layout: company name 19-53, reference 173-188,
                                                ' account type at 200, account 201-234, account
                                                ' currency 235-237, issuer 238-253, amount indicator
                                                ' at 309, date 310-317 and transfer currency
                                                ' 318-320.
                                                Case "PI"
                                                    strEnregistrementAttendu = "04/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("NUM_EMETTEUR") = Trim$(Mid$(strLigneDuFichier, 238, 16))
                                                    drNouvelleLigne("TYPE_IBAN") = Trim$(Mid$(strLigneDuFichier, 200, 1))
                                                    drNouvelleLigne("DOS_IBAN") = Trim$(Mid$(strLigneDuFichier, 201, 34))
                                                    ' Account type "2" drops the first four characters
                                                    ' of the trimmed account value before it is stored
                                                    ' and used in the lookup. Example: a 27-character
                                                    ' value keeps its last 23 characters.
                                                    If drNouvelleLigne("TYPE_IBAN").ToString = "2" Then

                                                        drNouvelleLigne("DOS_IBAN") = (Mid$(drNouvelleLigne("DOS_IBAN"), 5, Len(drNouvelleLigne("DOS_IBAN"))))
                                                    End If
                                                    drNouvelleLigne("DOS_DEVISE") = Trim$(Mid$(strLigneDuFichier, 235, 3))
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = infFichier.CreationTime.ToString
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 19, 35))
                                                    drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 173, 16))
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                    ' The date is taken only when it is neither blank
                                                    ' nor "00000000".
                                                    If Trim$(Mid$(strLigneDuFichier, 310, 8)) <> "" And Trim$(Mid$(strLigneDuFichier, 310, 8)) <> Nothing And Trim$(Mid$(strLigneDuFichier, 310, 8)) <> "00000000" Then
                                                        drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 310, 8)))
                                                    End If
                                                    drNouvelleLigne("VIR_DEVISE") = Trim$(Mid$(strLigneDuFichier, 318, 3))
                                                    drNouvelleLigne("TYPE_REMISE") = "Virement international ou européen"
                                                    drNouvelleLigne("TYPE_FICHIER") = "Virement international ou européen"
                                                    ' A blank amount indicator becomes 4. A non-digit
                                                    ' character makes CInt throw, and the outer Catch
                                                    ' then reports an error on this line.
                                                    If Trim$(Mid$(strLigneDuFichier, 309, 1)) = "" Then
                                                        intIndicateurMontant = 4
                                                    Else
                                                        intIndicateurMontant = CInt(Trim$(Mid$(strLigneDuFichier, 309, 1)))
                                                    End If
                                                ' RF layout: the main account block is at 254-291
                                                ' (type, account, currency). The block at 200-237,
                                                ' which PI uses as its main account, is kept in the
                                                ' _SUPL columns.
                                                Case "RF"
                                                    strEnregistrementAttendu = "04/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("NUM_EMETTEUR") = Trim$(Mid$(strLigneDuFichier, 238, 16))
                                                    drNouvelleLigne("TYPE_IBAN") = Trim$(Mid$(strLigneDuFichier, 254, 1))
                                                    drNouvelleLigne("DOS_IBAN") = Trim$(Mid$(strLigneDuFichier, 255, 34))
                                                    If drNouvelleLigne("TYPE_IBAN").ToString = "2" Then

                                                        drNouvelleLigne("DOS_IBAN") = (Mid$(drNouvelleLigne("DOS_IBAN"), 5, Len(drNouvelleLigne("DOS_IBAN"))))
                                                    End If
                                                    drNouvelleLigne("DOS_DEVISE") = Trim$(Mid$(strLigneDuFichier, 289, 3))
                                                    drNouvelleLigne("TYPE_IBAN_SUPL") = Trim$(Mid$(strLigneDuFichier, 200, 1))
                                                    drNouvelleLigne("DOS_IBAN_SUPL") = Trim$(Mid$(strLigneDuFichier, 201, 34))
                                                    drNouvelleLigne("DOS_DEVISE_SUPL") = Trim$(Mid$(strLigneDuFichier, 235, 3))
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = infFichier.CreationTime.ToString
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 19, 35))
                                                    drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 173, 16))
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                    ' Only a blank date is skipped here, so an all-zero
                                                    ' date is passed on to TransmissionFormaterDates.
                                                    If Trim$(Mid$(strLigneDuFichier, 310, 8)) <> "" And Trim$(Mid$(strLigneDuFichier, 310, 8)) <> Nothing Then
                                                        drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 310, 8)))
                                                    End If
                                                    drNouvelleLigne("VIR_DEVISE") = Trim$(Mid$(strLigneDuFichier, 318, 3))
                                                    drNouvelleLigne("TYPE_REMISE") = "MT101 (SWIFT)"
                                                    drNouvelleLigne("TYPE_FICHIER") = "MT101 (SWIFT)"
                                                    If Trim$(Mid$(strLigneDuFichier, 309, 1)) = "" Then
                                                        intIndicateurMontant = 4
                                                    Else
                                                        intIndicateurMontant = CInt(Trim$(Mid$(strLigneDuFichier, 309, 1)))
                                                    End If
                                                ' CH layout: date 11-18, company name 19-53, two
                                                ' reason fields at 54-67 and 68-110, reference
                                                ' 111-134, account type at 135 and account 136-169.
                                                ' The currency is fixed to "EUR".
                                                Case "CH"
                                                    strEnregistrementAttendu = "04/08"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    If Trim$(Mid$(strLigneDuFichier, 11, 8)) <> "" And Trim$(Mid$(strLigneDuFichier, 11, 8)) <> Nothing Then
                                                        drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 8)))
                                                    End If
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 19, 35))
                                                    drNouvelleLigne("VIR_MOTIF1") = Trim$(Mid$(strLigneDuFichier, 54, 14))
                                                    drNouvelleLigne("VIR_MOTIF2") = Trim$(Mid$(strLigneDuFichier, 68, 43))
                                                    drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 111, 24))
                                                    drNouvelleLigne("TYPE_IBAN") = Trim$(Mid$(strLigneDuFichier, 135, 1))
                                                    drNouvelleLigne("DOS_IBAN") = Trim$(Mid$(strLigneDuFichier, 136, 34))
                                                    ' With account type 2, the account value is also
                                                    ' split into bank (136-140), branch (141-145) and
                                                    ' account (146-156) codes.
                                                    If drNouvelleLigne("TYPE_IBAN").ToString = 2 Then
                                                        drNouvelleLigne("DOS_CB") = Trim$(Mid$(strLigneDuFichier, 136, 5))
                                                        drNouvelleLigne("DOS_CG") = Trim$(Mid$(strLigneDuFichier, 141, 5))
                                                        drNouvelleLigne("DOS_COMPTE") = Trim$(Mid$(strLigneDuFichier, 146, 11))
                                                    End If
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = infFichier.CreationTime.ToString
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                    drNouvelleLigne("TYPE_REMISE") = "Image Chèques"
                                                    drNouvelleLigne("TYPE_FICHIER") = "Image Chèques"

                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            intIndexType = -1
                                            ' CH files with account type 2 are looked up by bank,
                                            ' branch and account codes cut from DOS_IBAN, with no
                                            ' currency condition. Every other case is looked up by
                                            ' the full account value and the account currency
                                            ' DOS_DEVISE.
                                            If sCodeOperationEDI = "CH" And drNouvelleLigne("TYPE_IBAN").ToString = "2" Then

                                                strRequeteSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & Trim$(Mid$(drNouvelleLigne("DOS_IBAN"), 1, 5)).Replace("'", "''") & "' AND Domiciliation_Societe.DOS_CG='" & Trim$(Mid$(drNouvelleLigne("DOS_IBAN"), 6, 5)).Replace("'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & Trim$(Mid$(drNouvelleLigne("DOS_IBAN"), 11, 11)).Replace("'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                                            Else
                                                strRequeteSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & drNouvelleLigne("DOS_IBAN").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & drNouvelleLigne("DOS_DEVISE").ToString.Replace("'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                                            End If

                                            TableTempSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True)
                                            If Not IsNothing(TableTempSociete) Then
                                                Select Case TableTempSociete.Rows.Count
                                                    Case Is >= 1
                                                        If TableTempSociete.Rows.Count > 1 Then
                                                            For index = 0 To TableTempSociete.Rows.Count - 1
                                                                ' The whole company name is compared, followed by
                                                                ' the same copy rules as in the other formats.
                                                                ' ACCEPTATION_OPERATION and DATE_CONVENTION are not
                                                                ' set here.
                                                                If CType(TableTempSociete.Rows(index)("SOC_NOM"), String) = drNouvelleLigne("RAISON_SOCIALE").ToString Then
                                                                    intIndexType = index
                                                                End If
                                                            Next
                                                            If intIndexType <> -1 Then
                                                                If TableTempSociete.Rows(intIndexType)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_INTITULE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(intIndexType)("DOS_INTITULE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_BANQUE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(intIndexType)("DOS_BANQUE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_AGENCE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(intIndexType)("DOS_AGENCE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_NUMFAX") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(intIndexType)("DOS_NUMFAX")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_SIEGE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(intIndexType)("DOS_SIEGE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD1") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD1") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(intIndexType)("SOC_AD1")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD2") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD2") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(intIndexType)("SOC_AD2")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_CP") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_CP") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(intIndexType)("SOC_CP")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_VILLE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_VILLE") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(intIndexType)("SOC_VILLE")
                                                                End If
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                                drNouvelleLigne("SOC_CP") = ""
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            End If
                                                        Else
                                                            intIndexType = 0
                                                        End If
                                                        If intIndexType = 0 Then
                                                            If TableTempSociete.Rows(0)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(0)("DOS_INTITULE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(0)("DOS_BANQUE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(0)("DOS_AGENCE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(0)("DOS_NUMFAX")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(0)("DOS_SIEGE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD1") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(0)("SOC_AD1")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD2") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(0)("SOC_AD2")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_CP") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_CP") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(0)("SOC_CP")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If
                                                        End If
                                                    Case 0
                                                        drNouvelleLigne("DOS_INTITULE") = ""
                                                        drNouvelleLigne("DOS_BANQUE") = ""
                                                        drNouvelleLigne("DOS_AGENCE") = ""
                                                        drNouvelleLigne("DOS_NUMFAX") = ""
                                                        drNouvelleLigne("DOS_SIEGE") = ""
                                                        drNouvelleLigne("SOC_AD1") = ""
                                                        drNouvelleLigne("SOC_AD2") = ""
                                                        drNouvelleLigne("SOC_CP") = ""
                                                        drNouvelleLigne("SOC_VILLE") = ""
                                                End Select
                                            End If
                                            drNouvelleLigne("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intIdLignesAPayer = (TableDetailFichierDeRemise.Rows.Count - 1)
                                        ' Detail record: PI and RF share one layout, and CH has
                                        ' its own. The header's TYPE_FICHIER and SOC_VILLE are
                                        ' copied first.
                                        Case "04"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intIdLotOperation = intIdLotOperation + 1
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            Select Case sCodeOperationEDI
                                                Case "PI", "RF"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "04"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    ' PI and RF detail layout: account type at 11, payee
                                                    ' account 12-45, payee name 46-80, reference
                                                    ' 205-220, reference type at 221, amount 226-239
                                                    ' with its decimal count at 240, settlement mode at
                                                    ' 247, fee code 248-249, date 310-317 and currency
                                                    ' 318-320.
                                                    drNouvelleLigne("NOM_OPERANT") = Trim$(Mid$(strLigneDuFichier, 46, 35))
                                                    drNouvelleLigne("TYPE_IBAN") = Trim$(Mid$(strLigneDuFichier, 11, 1))
                                                    drNouvelleLigne("IBAN_OPERANT") = Trim$(Mid$(strLigneDuFichier, 12, 34))
                                                    If drNouvelleLigne("TYPE_IBAN").ToString = "2" And drNouvelleLigne("IBAN_OPERANT").ToString.StartsWith("    ") Then
                                                        drNouvelleLigne("IBAN_OPERANT") = Mid$(drNouvelleLigne("IBAN_OPERANT"), 5, Len(drNouvelleLigne("IBAN_OPERANT")))
                                                    End If

                                                    drNouvelleLigne("REF_OPERATION") = Trim$(Mid$(strLigneDuFichier, 205, 16))
                                                    ' The decimal count passed to
                                                    ' TransmissionFormaterMontant is read from character
                                                    ' 240 of the record, not fixed at 2 as in the other
                                                    ' formats. The same character is also stored in
                                                    ' VIR_NBDECIMALES.
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 226, 14)), CInt(Trim$(Mid$(strLigneDuFichier, 240, 1))))
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    If Trim$(Mid$(strLigneDuFichier, 310, 8)) <> "" And Trim$(Mid$(strLigneDuFichier, 310, 8)) <> Nothing Then
                                                        drNouvelleLigne("DATE_ECHEANCE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 310, 8)))
                                                    Else
                                                        ' A detail without its own date takes the header's
                                                        ' DATE_REMISE as its due date.
                                                        drNouvelleLigne("DATE_ECHEANCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DATE_REMISE")
                                                    End If
                                                    drNouvelleLigne("CODE_ECO") = Trim$(Mid$(strLigneDuFichier, 242, 3)) 'Juste une partie : Code pour 1 seul pays. Voir la documentation pour plus d'informations.
                                                    If intIndicateurMontant = 1 Or intIndicateurMontant = 3 Then 'Mixte Montant au total du fichier
                                                        drNouvelleLigne("VIR_DEVISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("VIR_DEVISE")
                                                    Else
                                                        drNouvelleLigne("VIR_DEVISE") = Trim$(Mid$(strLigneDuFichier, 318, 3))
                                                    End If
                                                    ' strDeviseEnCours takes the first detail's
                                                    ' currency. Any later detail with a different
                                                    ' currency marks the remittance as mixed for the
                                                    ' trailer.
                                                    If strDeviseEnCours = "" Then
                                                        strDeviseEnCours = drNouvelleLigne("VIR_DEVISE")
                                                    Else
                                                        If strDeviseEnCours <> drNouvelleLigne("VIR_DEVISE").ToString Then
                                                            jIsMixte = True
                                                        End If
                                                    End If
                                                    If Trim$(Mid$(strLigneDuFichier, 221, 1)) <> "" Then
                                                        drNouvelleLigne("REF_TIRE") = Trim$(Mid$(strLigneDuFichier, 221, 1))
                                                    Else
                                                        ' REF_TIRE defaults to "T" when character 221 is
                                                        ' blank.
                                                        drNouvelleLigne("REF_TIRE") = "T"
                                                    End If
                                                    drNouvelleLigne("VIR_NBDECIMALES") = Trim$(Mid$(strLigneDuFichier, 240, 1))
                                                    ' The formatted detail amount is converted to Double
                                                    ' and added to jMontantTotal, which becomes the
                                                    ' trailer's MONTANT_TOTAL_REMISE.
                                                    jMontantTotal = jMontantTotal + CType(drNouvelleLigne("MONTANT_OPERATION"), Double)
                                                    ' CODE_REGLEMENT and CODE_FRAIS are loaded once per
                                                    ' file, on the first PI or RF detail. They are kept
                                                    ' in Vue1 and VueTable, sorted on their Code column,
                                                    ' for the lookups below.
                                                    If bolRecupFirstDEvise Then
                                                        strRequeteSQL = "SELECT * FROM CODE_REGLEMENT;"
                                                        TableSql = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)
                                                        Vue1 = New DataView(TableSql)
                                                        Vue1.Sort = "Code"

                                                        strRequeteSQL = "SELECT * FROM CODE_FRAIS;"
                                                        TableTempSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True)
                                                        VueTable = New DataView(TableTempSociete)
                                                        VueTable.Sort = "Code"
                                                        bolRecupFirstDEvise = False
                                                    End If
                                                    ' The settlement mode code at 247 is looked up in
                                                    ' CODE_REGLEMENT, with "F" searched as "0" and any
                                                    ' other character searched as it is. A miss leaves
                                                    ' MODE_REG_TEXT empty.
                                                    drRecherche1 = Vue1.Find(IIf(Trim$(Mid$(strLigneDuFichier, 247, 1)) = "F", "0", Trim$(Mid$(strLigneDuFichier, 247, 1))))
                                                    If drRecherche1 <> -1 Then
                                                        drNouvelleLigne("MODE_REG_TEXT") = Vue1(drRecherche1)("Libelle")
                                                    End If
                                                    ' The fee code at 248-249 is looked up in
                                                    ' CODE_FRAIS; a miss leaves CODE_FRAIS_TEXT empty.
                                                    drRechercheTable = VueTable.Find(Trim$(Mid$(strLigneDuFichier, 248, 2)))
                                                    If drRechercheTable <> -1 Then
                                                        drNouvelleLigne("CODE_FRAIS_TEXT") = VueTable(drRechercheTable)("Libelle")
                                                    End If
                                                    ' The header's VIR_NBDECIMALES is overwritten by
                                                    ' each detail, so it ends up holding the decimal
                                                    ' count of the last detail.
                                                    TableDetailFichierDeRemise.Rows.Item(intIdLignesAPayer)("VIR_NBDECIMALES") = drNouvelleLigne("VIR_NBDECIMALES")
                                                    ' After a PI or RF detail, the allowed records are a
                                                    ' bank record "05", "06", free text "07" or the
                                                    ' trailer.
                                                    strEnregistrementAttendu = "05/06/07/08"
                                                ' CH detail layout: value date 11-18, three reason
                                                ' fields at 20-26, 27-38 and 39-50, creation date
                                                ' 86-93, REF_TIREUR 94-117, amount 118-129,
                                                ' acceptance at 130 and REF_TIRE 134-164.
                                                Case "CH"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "04"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    If Trim$(Mid$(strLigneDuFichier, 11, 8)) <> "" And Trim$(Mid$(strLigneDuFichier, 11, 8)) <> Nothing Then
                                                        drNouvelleLigne("DATE_VALEUR") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 8)))
                                                    End If
                                                    drNouvelleLigne("VIR_MOTIF1") = Trim$(Mid$(strLigneDuFichier, 20, 7))
                                                    drNouvelleLigne("VIR_MOTIF2") = Trim$(Mid$(strLigneDuFichier, 27, 12))
                                                    drNouvelleLigne("VIR_MOTIF3") = Trim$(Mid$(strLigneDuFichier, 39, 12))
                                                    If Trim$(Mid$(strLigneDuFichier, 86, 8)) <> "" And Trim$(Mid$(strLigneDuFichier, 86, 8)) <> Nothing Then
                                                        drNouvelleLigne("DATE_CREATION") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 86, 8)))
                                                    End If
                                                    drNouvelleLigne("REF_TIREUR") = Trim$(Mid$(strLigneDuFichier, 94, 24))
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 118, 12)), 2)
                                                    drNouvelleLigne("ACCEPTATION_OPERATION") = Trim$(Mid$(strLigneDuFichier, 130, 1))
                                                    drNouvelleLigne("REF_TIRE") = Trim$(Mid$(strLigneDuFichier, 134, 31))
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("DATE_CREATION_FICHIER") = infFichier.CreationTime.ToString
                                                    drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                                    drNouvelleLigne("TYPE_REMISE") = "Image Chèques"
                                                    drNouvelleLigne("TYPE_FICHIER") = "Image Chèques"
                                                    ' CH amounts are summed as well, although the CH
                                                    ' trailer takes its total from the record rather
                                                    ' than from this sum.
                                                    jMontantTotal = jMontantTotal + CType(drNouvelleLigne("MONTANT_OPERATION"), Double)
                                                    strEnregistrementAttendu = "04/08"
                                                Case Else
                                                    strMsgErreur = "Erreur : le code opération n'est pas valide."
                                                    TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                                                    GoTo FermeStreamReader
                                            End Select
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intNbOperations = intNbOperations + 1
                                            intIdNbOperations = intIdNbOperations + 1
                                            ' The new detail's index lets a following "07" record
                                            ' attach its reason lines to it.
                                            intIdMontantAPayer = (TableDetailFichierDeRemise.Rows.Count - 1)
                                        ' Record "05" completes the last row of the table, which
                                        ' is the preceding detail, with the payee bank name
                                        ' (11-45) and a country code (162-163).
                                        Case "05"
                                            strEnregistrementAttendu = "04/06/07/08"
                                            TableDetailFichierDeRemise.Rows((TableDetailFichierDeRemise.Rows.Count - 1))("NOM_BANQUE_OPERANT") = Trim$(Mid$(strLigneDuFichier, 11, 35))
                                            TableDetailFichierDeRemise.Rows((TableDetailFichierDeRemise.Rows.Count - 1))("CODE_PAYS") = Trim$(Mid$(strLigneDuFichier, 162, 2))
                                        ' Record "06" is accepted, but nothing from it is kept
                                        ' here; only the allowed next codes change.
                                        Case "06"
                                            strEnregistrementAttendu = "04/07/08"
                                        ' Record "07" fills four 35-character reason columns of
                                        ' the detail at intIdMontantAPayer, from positions 11, 46,
                                        ' 81 and 116.
                                        Case "07"
                                            strEnregistrementAttendu = "04/08"
                                            TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("VIR_MOTIF1") = Trim$(Mid$(strLigneDuFichier, 11, 35))
                                            TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("VIR_MOTIF2") = Trim$(Mid$(strLigneDuFichier, 46, 35))
                                            TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("VIR_MOTIF3") = Trim$(Mid$(strLigneDuFichier, 81, 35))
                                            TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("VIR_MOTIF4") = Trim$(Mid$(strLigneDuFichier, 116, 35))
                                        ' Trailer of a 320 character remittance. PI and RF store
                                        ' the computed sum of the detail amounts as the total, and
                                        ' read an 18-character amount at 254-271 with 0 decimals.
                                        ' CH reads its total at 173-184 and its own operation
                                        ' count at 186-190.
                                        Case "08"
                                            strEnregistrementAttendu = "03"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            intIdLotOperation = intIdLotOperation + 1
                                            Select Case sCodeOperationEDI
                                                Case "PI", "RF"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 254, 18)), 0)
                                                    drNouvelleLigne("MONTANT_TOTAL_REMISE") = jMontantTotal
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    drNouvelleLigne("NB_OPERATIONS") = intNbOperations
                                                    ' A mixed remittance is flagged with
                                                    ' ACCEPTATION_OPERATION "1" and gets no currency on
                                                    ' the trailer. Otherwise the trailer takes the
                                                    ' single currency shared by all details.
                                                    If jIsMixte Then
                                                        drNouvelleLigne("ACCEPTATION_OPERATION") = "1"
                                                    Else
                                                        drNouvelleLigne("ACCEPTATION_OPERATION") = "0"
                                                        drNouvelleLigne("VIR_DEVISE") = strDeviseEnCours
                                                    End If
                                                    ' The header row gets the counted operations, the
                                                    ' computed total and the trailer's own amount, plus
                                                    ' NUM_FIN_REMISE.
                                                    TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NB_OPERATIONS") = intNbOperations
                                                    TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_TOTAL_REMISE") = drNouvelleLigne("MONTANT_TOTAL_REMISE")
                                                    TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_OPERATION") = drNouvelleLigne("MONTANT_OPERATION")
                                                    TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NUM_FIN_REMISE") = ligneCourante
                                                Case "CH"
                                                    drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                                    drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                                    drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                                    drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                                    drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                                    drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                                    If Trim$(Mid$(strLigneDuFichier, 11, 8)) <> "" And Trim$(Mid$(strLigneDuFichier, 11, 8)) <> Nothing Then
                                                        drNouvelleLigne("DATE_REMISE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 11, 8)))
                                                    End If
                                                    drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 19, 35))
                                                    drNouvelleLigne("VIR_MOTIF1") = Trim$(Mid$(strLigneDuFichier, 54, 14))
                                                    drNouvelleLigne("VIR_MOTIF2") = Trim$(Mid$(strLigneDuFichier, 68, 43))
                                                    drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 111, 24))
                                                    drNouvelleLigne("TYPE_IBAN") = Trim$(Mid$(strLigneDuFichier, 135, 1))
                                                    drNouvelleLigne("DOS_IBAN") = Trim$(Mid$(strLigneDuFichier, 136, 34))
                                                    drNouvelleLigne("VIR_DEVISE") = "EUR"
                                                    drNouvelleLigne("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 173, 12)), 2)
                                                    drNouvelleLigne("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_REMISE")
                                                    ' For CH, the trailer row keeps the count written in
                                                    ' the record, while the header gets the number of
                                                    ' details actually counted, so the two can differ.
                                                    drNouvelleLigne("NB_OPERATIONS") = Trim$(Mid$(strLigneDuFichier, 186, 5))
                                                    TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NB_OPERATIONS") = intNbOperations
                                                    TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("MONTANT_TOTAL_REMISE") = drNouvelleLigne("MONTANT_TOTAL_REMISE")
                                                    TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NUM_FIN_REMISE") = ligneCourante
                                            End Select
                                            ' These display columns are copied from the header
                                            ' whatever the operation code, even for a code that
                                            ' matched no case above.
                                            drNouvelleLigne("DOS_BANQUE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_BANQUE")
                                            drNouvelleLigne("DOS_AGENCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_AGENCE")
                                            drNouvelleLigne("DOS_SIEGE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_SIEGE")
                                            drNouvelleLigne("SOC_AD1") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD1")
                                            drNouvelleLigne("SOC_AD2") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD2")
                                            drNouvelleLigne("SOC_CP") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_CP")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("RAISON_SOCIALE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("RAISON_SOCIALE")
                                            drNouvelleLigne("DOS_IBAN") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_IBAN")
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            ' Per-remittance state is cleared here, except
                                            ' jMontantTotal, which the next header resets.
                                            intNbOperations = 0
                                            intIndicateurMontant = 0
                                            jIsMixte = False
                                            strDeviseEnCours = ""
                                    End Select
                                ElseIf Len(strLigneDuFichier) = 400 Then
                                    ' 400 character records: "H " header, "FO" payee, "FC"
                                    ' contact, "EC" operation, "FA" and "T " trailer. They are
                                    ' stored with CODE_ENREGISTREMENT "03" to "08" so that the
                                    ' rows line up with the other formats.
                                    strCodeOperation = Left(strLigneDuFichier, 2)
                                    Select Case strCodeOperation
                                        ' Besides opening a remittance, the header resets
                                        ' intIdNbOperations, so that the trailer reports only the
                                        ' EC records of this block.
                                        Case "H "
                                            strEnregistrementAttendu = "FO/T "
                                            intIdNbOperations = 0
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intObjetTransmission = intObjetTransmission + 1
                                            intIdLotOperation = 0
                                            drNouvelleLigne("NUM_DEBUT_REMISE") = ligneCourante
                                            jMontantTotal = 0
                                            drNouvelleLigne("CODE_ENREGISTREMENT") = "03"
                                            drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                            drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                            'Cas particulier au champ DOS_IBAN 
                                            strChaineSQL = Trim$(Mid$(strLigneDuFichier, 107, 34))
                                            ' When positions 107-140 are empty, the account is
                                            ' rebuilt from the bank (10-14), branch (15-19),
                                            ' account (20-30) and key (31-32) fields, joined
                                            ' without spaces.
                                            If TurboDLL.General.IsEmpty(strChaineSQL, True) Then 'if pas d'IBAN renseigné
                                                strChaineSQL = Trim$(Mid$(strLigneDuFichier, 10, 5)) & Trim$(Mid$(strLigneDuFichier, 15, 5)) & Trim$(Mid$(strLigneDuFichier, 20, 11)) & Trim$(Mid$(strLigneDuFichier, 31, 2))
                                            End If
                                            drNouvelleLigne("DOS_IBAN") = strChaineSQL
                                            ' TYPE_IBAN is "1" when the first four characters of
                                            ' the chosen account value are blank, and "2"
                                            ' otherwise. Both branches rebuild DOS_IBAN with the
                                            ' same rule as above.
                                            If Trim$(Left$(drNouvelleLigne("DOS_IBAN"), 4)) = "" Then
                                                drNouvelleLigne("TYPE_IBAN") = "1"
                                                strChaineSQL = Trim$(Mid$(strLigneDuFichier, 107, 34))
                                                If TurboDLL.General.IsEmpty(strChaineSQL, True) Then 'if pas d'IBAN renseigné
                                                    strChaineSQL = Trim$(Mid$(strLigneDuFichier, 10, 5)) & Trim$(Mid$(strLigneDuFichier, 15, 5)) & Trim$(Mid$(strLigneDuFichier, 20, 11)) & Trim$(Mid$(strLigneDuFichier, 31, 2))
                                                End If
                                                drNouvelleLigne("DOS_IBAN") = strChaineSQL
                                            Else
                                                drNouvelleLigne("TYPE_IBAN") = "2"
                                                strChaineSQL = Trim$(Mid$(strLigneDuFichier, 107, 34))
                                                If TurboDLL.General.IsEmpty(strChaineSQL, True) Then 'if pas d'IBAN renseigné
                                                    strChaineSQL = Trim$(Mid$(strLigneDuFichier, 10, 5)) & Trim$(Mid$(strLigneDuFichier, 15, 5)) & Trim$(Mid$(strLigneDuFichier, 20, 11)) & Trim$(Mid$(strLigneDuFichier, 31, 2))
                                                End If
                                                drNouvelleLigne("DOS_IBAN") = strChaineSQL
                                            End If
                                            ' Positions 69-71 give both the account currency used
                                            ' in the lookup and the transfer currency.
                                            drNouvelleLigne("DOS_DEVISE") = Trim$(Mid$(strLigneDuFichier, 69, 3))
                                            drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                            drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                            ' The file creation date is built from six digits at
                                            ' 35-40: the two-digit year is prefixed with "20",
                                            ' then the month and day follow. Non-numeric
                                            ' characters make CInt throw, which the outer Catch
                                            ' reports. DateSerial rolls an out-of-range month or
                                            ' day over into the next period.
                                            drNouvelleLigne("DATE_CREATION_FICHIER") = DateSerial(CInt("20" & Mid(strLigneDuFichier, 35, 2)), CInt(Mid(strLigneDuFichier, 37, 2)), CInt(Mid(strLigneDuFichier, 39, 2)))
                                            drNouvelleLigne("RAISON_SOCIALE") = Trim$(Mid$(strLigneDuFichier, 72, 35))
                                            drNouvelleLigne("REF_REMISE") = Trim$(Mid$(strLigneDuFichier, 59, 7))
                                            drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                            drNouvelleLigne("VIR_DEVISE") = Trim$(Mid$(strLigneDuFichier, 69, 3))
                                            drNouvelleLigne("TYPE_REMISE") = "Virement commercial"
                                            drNouvelleLigne("TYPE_FICHIER") = "Virement commercial"
                                            intIndexType = -1
                                            ' The lookup uses only the account value and the
                                            ' currency. The name comparison and copy rules match
                                            ' the other formats.
                                            strRequeteSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & drNouvelleLigne("DOS_IBAN").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & drNouvelleLigne("DOS_DEVISE").ToString.Replace("'", "''") & "'  AND Domiciliation_Societe.SOC_CODE=societe.SOC_CODE;"
                                            TableTempSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True)
                                            If Not IsNothing(TableTempSociete) Then
                                                Select Case TableTempSociete.Rows.Count
                                                    Case Is >= 1
                                                        If TableTempSociete.Rows.Count > 1 Then
                                                            For index = 0 To TableTempSociete.Rows.Count - 1
                                                                If CType(TableTempSociete.Rows(index)("SOC_NOM"), String) = drNouvelleLigne("RAISON_SOCIALE").ToString Then
                                                                    intIndexType = index
                                                                End If
                                                            Next
                                                            If intIndexType <> -1 Then
                                                                If TableTempSociete.Rows(intIndexType)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_INTITULE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(intIndexType)("DOS_INTITULE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_BANQUE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(intIndexType)("DOS_BANQUE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_AGENCE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(intIndexType)("DOS_AGENCE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_NUMFAX") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(intIndexType)("DOS_NUMFAX")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("DOS_SIEGE") = ""
                                                                Else
                                                                    drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(intIndexType)("DOS_SIEGE")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD1") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD1") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(intIndexType)("SOC_AD1")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_AD2") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_AD2") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(intIndexType)("SOC_AD2")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_CP") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_CP") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(intIndexType)("SOC_CP")
                                                                End If
                                                                If TableTempSociete.Rows(intIndexType)("SOC_VILLE") Is System.DBNull.Value Then
                                                                    drNouvelleLigne("SOC_VILLE") = ""
                                                                Else
                                                                    drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(intIndexType)("SOC_VILLE")
                                                                End If
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                                drNouvelleLigne("SOC_CP") = ""
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            End If
                                                        Else
                                                            intIndexType = 0
                                                        End If
                                                        If intIndexType = 0 Then
                                                            If TableTempSociete.Rows(0)("DOS_INTITULE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_INTITULE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_INTITULE") = TableTempSociete.Rows(0)("DOS_INTITULE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_BANQUE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_BANQUE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_BANQUE") = TableTempSociete.Rows(0)("DOS_BANQUE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_AGENCE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_AGENCE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_AGENCE") = TableTempSociete.Rows(0)("DOS_AGENCE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_NUMFAX") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_NUMFAX") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_NUMFAX") = TableTempSociete.Rows(0)("DOS_NUMFAX")
                                                            End If
                                                            If TableTempSociete.Rows(0)("DOS_SIEGE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("DOS_SIEGE") = ""
                                                            Else
                                                                drNouvelleLigne("DOS_SIEGE") = TableTempSociete.Rows(0)("DOS_SIEGE")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD1") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD1") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD1") = TableTempSociete.Rows(0)("SOC_AD1")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_AD2") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_AD2") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_AD2") = TableTempSociete.Rows(0)("SOC_AD2")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_CP") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_CP") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_CP") = TableTempSociete.Rows(0)("SOC_CP")
                                                            End If
                                                            If TableTempSociete.Rows(0)("SOC_VILLE") Is System.DBNull.Value Then
                                                                drNouvelleLigne("SOC_VILLE") = ""
                                                            Else
                                                                drNouvelleLigne("SOC_VILLE") = TableTempSociete.Rows(0)("SOC_VILLE")
                                                            End If
                                                        End If
                                                    Case 0
                                                        drNouvelleLigne("DOS_INTITULE") = ""
                                                        drNouvelleLigne("DOS_BANQUE") = ""
                                                        drNouvelleLigne("DOS_AGENCE") = ""
                                                        drNouvelleLigne("DOS_NUMFAX") = ""
                                                        drNouvelleLigne("DOS_SIEGE") = ""
                                                        drNouvelleLigne("SOC_AD1") = ""
                                                        drNouvelleLigne("SOC_AD2") = ""
                                                        drNouvelleLigne("SOC_CP") = ""
                                                        drNouvelleLigne("SOC_VILLE") = ""
                                                End Select
                                            End If
                                            drNouvelleLigne("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intIdLignesAPayer = (TableDetailFichierDeRemise.Rows.Count - 1)
                                        ' Payee block: each FO record increments the sequence
                                        ' number and adds a payee row stored as "04". Before this
                                        ' new row's index is saved, the previous payee row
                                        ' receives its accumulated total and EC count.
                                        Case "FO"
                                            strEnregistrementAttendu = "FC/EC"
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intNumSequence = intNumSequence + 1
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("DATE_CREATION_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DATE_CREATION_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("CODE_ENREGISTREMENT") = "04"
                                            drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                            drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                            drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                            drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                            drNouvelleLigne("NUM_SEQUENCE") = intNumSequence
                                            drNouvelleLigne("SIREN_OPERANT") = Trim$(Mid$(strLigneDuFichier, 3, 16))
                                            drNouvelleLigne("LIBELLE_OPERATION") = Trim$(Mid$(strLigneDuFichier, 37, 32))
                                            drNouvelleLigne("ADRESSE_OPERANT") = Trim$(Mid$(strLigneDuFichier, 69, 32))
                                            ' Up to four more 32-character address lines, at 101,
                                            ' 133, 165 and 197, are appended on new lines when
                                            ' they are not blank.
                                            If Trim$(Mid$(strLigneDuFichier, 101, 32)) <> "" Then
                                                drNouvelleLigne("ADRESSE_OPERANT") = drNouvelleLigne("ADRESSE_OPERANT").ToString & vbNewLine & Trim$(Mid$(strLigneDuFichier, 101, 32))
                                            End If
                                            If Trim$(Mid$(strLigneDuFichier, 133, 32)) <> "" Then
                                                drNouvelleLigne("ADRESSE_OPERANT") = drNouvelleLigne("ADRESSE_OPERANT").ToString & vbNewLine & Trim$(Mid$(strLigneDuFichier, 133, 32))
                                            End If
                                            If Trim$(Mid$(strLigneDuFichier, 165, 32)) <> "" Then
                                                drNouvelleLigne("ADRESSE_OPERANT") = drNouvelleLigne("ADRESSE_OPERANT").ToString & vbNewLine & Trim$(Mid$(strLigneDuFichier, 165, 32))
                                            End If
                                            If Trim$(Mid$(strLigneDuFichier, 197, 32)) <> "" Then
                                                drNouvelleLigne("ADRESSE_OPERANT") = drNouvelleLigne("ADRESSE_OPERANT").ToString & vbNewLine & Trim$(Mid$(strLigneDuFichier, 197, 32))
                                            End If
                                            ' The postal code (232-236) and city (237-258) are
                                            ' appended to the fresh row's current value; ToString
                                            ' gives an empty string when that value is DBNull.
                                            drNouvelleLigne("CODE_POSTAL_OPERANT") = drNouvelleLigne("CODE_POSTAL_OPERANT").ToString + Trim$(Mid$(strLigneDuFichier, 232, 5))
                                            drNouvelleLigne("VILLE_OPERANT") = drNouvelleLigne("VILLE_OPERANT").ToString + Trim$(Mid$(strLigneDuFichier, 237, 22))
                                            ' Payee account: bank 261-265, branch 266-270, account
                                            ' 271-281 and key 282-283, joined without separators,
                                            ' unlike the spaced RIB_OPERANT of the 160 and 240
                                            ' character formats.
                                            jNumeroCompte = Trim$(Mid$(strLigneDuFichier, 261, 5)) & Trim$(Mid$(strLigneDuFichier, 266, 5)) & Trim$(Mid$(strLigneDuFichier, 271, 11)) & Trim$(Mid$(strLigneDuFichier, 282, 2))
                                            drNouvelleLigne("RIB_OPERANT") = jNumeroCompte
                                            drNouvelleLigne("CODE_PAYS") = Trim$(Mid$(strLigneDuFichier, 339, 3))
                                            drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            ' The value 0 means no payee is open yet in this
                                            ' block. The trailer sets it back to 0, so the first
                                            ' FO after a header skips this update.
                                            If intIdMontantAPayer <> 0 Then
                                                TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("MONTANT_A_PAYER") = jMontantTotal
                                                TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("NB_OPERATIONS") = intNbOperations
                                            End If
                                            intIdMontantAPayer = (TableDetailFichierDeRemise.Rows.Count - 1)
                                            jMontantTotal = 0
                                            intNbOperations = 0
                                        ' Contact record stored as "05". It adds a row with a
                                        ' 16-character contact value at 3-18 and changes no
                                        ' totals.
                                        Case "FC"
                                            strEnregistrementAttendu = "EC/FO/T "
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("CODE_ENREGISTREMENT") = "05"
                                            drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                            drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                            drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                            drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                            drNouvelleLigne("NUM_SEQUENCE") = intNumSequence
                                            drNouvelleLigne("CTC_EMAIL") = Trim$(Mid$(strLigneDuFichier, 3, 16))
                                            drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)

                                        ' Operation record stored as "06". It gets a new lot
                                        ' number and reads a reference at 3-12, a due date at
                                        ' 13-20, the currency at 45-47, reasons at 65-134 and
                                        ' 135-204, and the amount at 386-400.
                                        Case "EC"
                                            strEnregistrementAttendu = "EC/FO/FA/T "
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            intIdLotOperation = intIdLotOperation + 1
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("CODE_ENREGISTREMENT") = "06"
                                            drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                            drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                            drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                            drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                            drNouvelleLigne("NUM_SEQUENCE") = intNumSequence
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            drNouvelleLigne("REF_OPERATION") = Trim$(Mid$(strLigneDuFichier, 3, 10))
                                            drNouvelleLigne("DATE_ECHEANCE") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 13, 8)))
                                            drNouvelleLigne("VIR_MOTIF1") = Trim$(Mid$(strLigneDuFichier, 65, 70))
                                            drNouvelleLigne("VIR_MOTIF2") = Trim$(Mid$(strLigneDuFichier, 135, 70))
                                            Dim dblMontantOperation As Double = 0
                                            Dim strMontantOperation As String = Trim$(Mid$(strLigneDuFichier, 386, 15))
                                            ' The amount is formatted only if Double.TryParse
                                            ' accepts the text under the current culture.
                                            ' Otherwise the operation counts as 0 and gets no
                                            ' currency.
                                            If Double.TryParse(strMontantOperation, dblMontantOperation) Then
                                                drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim$(Mid$(strLigneDuFichier, 386, 15)), 2)
                                                drNouvelleLigne("VIR_DEVISE") = Trim$(Mid$(strLigneDuFichier, 45, 3))
                                            Else
                                                drNouvelleLigne("MONTANT_OPERATION") = 0
                                            End If
                                            drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                            ' Payee fields are copied from the open FO row, so
                                            ' each operation row carries its payee's details.
                                            If intIdMontantAPayer <> 0 Then
                                                drNouvelleLigne("SIREN_OPERANT") = TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("SIREN_OPERANT")
                                                drNouvelleLigne("LIBELLE_OPERATION") = TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("LIBELLE_OPERATION")
                                                drNouvelleLigne("ADRESSE_OPERANT") = TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("ADRESSE_OPERANT")
                                                drNouvelleLigne("CODE_POSTAL_OPERANT") = TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("CODE_POSTAL_OPERANT")
                                                drNouvelleLigne("VILLE_OPERANT") = TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("VILLE_OPERANT")
                                                drNouvelleLigne("RIB_OPERANT") = TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("RIB_OPERANT")
                                                drNouvelleLigne("CODE_PAYS") = TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("CODE_PAYS")
                                            End If
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            intNbOperations = intNbOperations + 1
                                            intIdNbOperations = intIdNbOperations + 1
                                            ' The stored amount is converted back through its text
                                            ' form and added to the payee total, which is written
                                            ' into the FO row later. Example: EC amounts 100 and
                                            ' 25.5 leave jMontantTotal at 125.5.
                                            jMontantTotal = jMontantTotal + drNouvelleLigne("MONTANT_OPERATION").ToString
                                        ' Record "FA", stored as "07". It keeps the lot number of
                                        ' the preceding EC because intIdLotOperation is not
                                        ' incremented, and its amount is added to no total.
                                        Case "FA"
                                            strEnregistrementAttendu = "FA/EC/FO/T "
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("CODE_ENREGISTREMENT") = "07"
                                            drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                            drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                            drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                            drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                            drNouvelleLigne("NUM_SEQUENCE") = intNumSequence
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            drNouvelleLigne("REF_TIRE") = Trim$(Mid$(strLigneDuFichier, 5, 20))
                                            drNouvelleLigne("REF_TIREUR") = Trim$(Mid$(strLigneDuFichier, 25, 20))
                                            ' The amount at 48-62 is converted with CType under
                                            ' the current culture, then negated when character 63
                                            ' is "-". Example: "1250" followed by "-" gives -1250,
                                            ' which is formatted with two decimals. The sign
                                            ' character itself is kept in VIR_MOTIF3.
                                            dblMontanChiffre = CType(Trim$(Mid$(strLigneDuFichier, 48, 15)), Double)
                                            If Trim$(Mid$(strLigneDuFichier, 63, 1)) = "-" Then
                                                dblMontanChiffre = dblMontanChiffre * -1
                                            End If
                                            drNouvelleLigne("MONTANT_OPERATION") = TransmissionFormaterMontant(dblMontanChiffre, 2)
                                            drNouvelleLigne("VIR_MOTIF3") = Trim$(Mid$(strLigneDuFichier, 63, 1))
                                            drNouvelleLigne("DATE_CREATION") = TransmissionFormaterDates(Trim$(Mid$(strLigneDuFichier, 64, 8)))
                                            drNouvelleLigne("LIBELLE_OPERATION") = Trim$(Mid$(strLigneDuFichier, 72, 32))
                                            drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                        ' Trailer stored as "08". The next record expected is a
                                        ' new "H " header.
                                        Case "T "
                                            strEnregistrementAttendu = "H "
                                            drNouvelleLigne = Nothing
                                            drNouvelleLigne = TableDetailFichierDeRemise.NewRow
                                            drNouvelleLigne("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("TYPE_FICHIER")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("CODE_ENREGISTREMENT") = "08"
                                            drNouvelleLigne("CODE_OPERATION") = sCodeOperationEDI
                                            drNouvelleLigne("NOM_FICHIER") = infFichier.Name
                                            drNouvelleLigne("CHEMIN_COMPLET_FICHIER") = infFichier.FullName
                                            drNouvelleLigne("ID_REMISE") = intObjetTransmission
                                            drNouvelleLigne("NUM_SEQUENCE") = intNumSequence
                                            drNouvelleLigne("ID_LOT_OPERATION") = intIdLotOperation
                                            Dim dblMontantFichier As Double = 0
                                            Dim strMontantFichier As String = Trim$(Mid$(strLigneDuFichier, 386, 15))
                                            ' The file total at 386-400 is kept as parsed, without
                                            ' TransmissionFormaterMontant; text that does not
                                            ' parse gives 0.
                                            If Double.TryParse(strMontantFichier, dblMontantFichier) Then
                                                drNouvelleLigne("MONTANT_TOTAL_REMISE") = dblMontantFichier
                                            Else
                                                drNouvelleLigne("MONTANT_TOTAL_REMISE") = 0
                                            End If
                                            drNouvelleLigne("NUM_LIGNE") = ligneCourante
                                            ' intIdNbOperations is reset at each "H " record, so
                                            ' the header gets the number of EC records since its
                                            ' own "H " record, whereas intNbOperations is reset
                                            ' at each FO and at the trailer.
                                            TableDetailFichierDeRemise.Rows.Item(intIdLignesAPayer)("NB_OPERATIONS") = intIdNbOperations
                                            TableDetailFichierDeRemise.Rows.Item(intIdLignesAPayer)("MONTANT_TOTAL_REMISE") = drNouvelleLigne("MONTANT_TOTAL_REMISE")
                                            TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("NUM_FIN_REMISE") = ligneCourante

                                            drNouvelleLigne("DOS_BANQUE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_BANQUE")
                                            drNouvelleLigne("DOS_AGENCE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_AGENCE")
                                            drNouvelleLigne("DOS_SIEGE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_SIEGE")
                                            drNouvelleLigne("SOC_AD1") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD1")
                                            drNouvelleLigne("SOC_AD2") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_AD2")
                                            drNouvelleLigne("SOC_CP") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_CP")
                                            drNouvelleLigne("SOC_VILLE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("SOC_VILLE")
                                            drNouvelleLigne("RAISON_SOCIALE") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("RAISON_SOCIALE")
                                            drNouvelleLigne("DOS_IBAN") = TableDetailFichierDeRemise.Rows(intIdLignesAPayer)("DOS_IBAN")
                                            TableDetailFichierDeRemise.Rows.Add(drNouvelleLigne)
                                            ' Closes the last payee block with its total and
                                            ' count, then clears the payee state so that the next
                                            ' H block starts with no open payee.
                                            If intIdMontantAPayer <> 0 Then
                                                TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("MONTANT_A_PAYER") = jMontantTotal
                                                TableDetailFichierDeRemise.Rows((intIdMontantAPayer))("NB_OPERATIONS") = intNbOperations
                                            End If
                                            jMontantTotal = 0
                                            intNbOperations = 0
                                            intIdMontantAPayer = 0
                                    End Select
                                End If
                            Loop
                        Catch ex As Exception
                            ' Any exception while parsing a line, such as a failed conversion of a
                            ' malformed field, is reported against that line with record code
                            ' "03". Execution then reaches the label and the reader is closed.
                            strMsgErreur = "Erreur dans le fichier à la ligne " & ligneCourante & "."
                            TransmissionErreurFichierRemise(strMsgErreur, "03", ligneCourante, intObjetTransmission, infFichier)
                        End Try
FermeStreamReader:
                        ' Reached after the last line, through a GoTo after an error or a short
                        ' line, or after the Catch. On each of these paths the file is released
                        ' before the method returns.
                        str.Close()
                    End If
                Else
                    ' The file name is cut after the last backslash. InStr returns 0 when no
                    ' further backslash is found, which ends the loop. Example: "a\b\c.txt" has
                    ' backslashes at 2 and 4, so ind is 4 and Mid$ returns "c.txt".
                    Dim ind As Integer = 0
                    While InStr(ind + 1, strFichierDeRemise, "\", CompareMethod.Text) <> Nothing
                        ind = InStr(ind + 1, strFichierDeRemise, "\", CompareMethod.Text)
                    End While
                    ' The same message is returned whether the file is missing or one of the read
                    ' authorisation checks failed.
                    strMsgErreur = "Fichier inexistant."
                    ' Records already tied to this file are removed through
                    ' TransmissionSupprimerEnregistrementLiesAuFichier, which receives only the
                    ' file name, not the full path.
                    TransmissionSupprimerEnregistrementLiesAuFichier(Mid$(strFichierDeRemise, ind + 1, strFichierDeRemise.Length - ind))
                End If
            End If
        End If
    End Sub

End Module
