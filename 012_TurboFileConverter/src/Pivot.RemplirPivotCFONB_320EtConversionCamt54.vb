' Two conversions into the pivot model live in this part of the Pivot class. RemplirPivotCFONB_320
' reads a fixed-width CFONB 320 text file record by record and builds one Remise per "03" header.
' It attaches "04" to "07" detail records to the latest transaction, then regroups undated remises
' by transaction due date. ConversionCamt54 deserializes a camt.054 XML file and writes a CFONB
' 240 file: for each notification it appends a 31 header, 34 details and a 39 trailer, and keeps
' one Remise per notification in FichierPivot. Both rely on the class state FichierPivot and
' remiseCourante; the camt path also uses gintNumeroSequencement and the gstrFileFrom/gstrFileTo
' paths.
Imports System
Imports System.Collections.generic
Imports System.Data.DataTable
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic.FileIO

Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports System.IO.StreamReader
Imports TurboDLL.camt_004_001_02
Imports TurboDLL.pain_002_001_003
Imports TurboDLL.pain_002_001_03
Imports TurboDLL.camt_054_001_02

'/// <summary>
'/// Méthodes pour la gestion de la conversion de fichier CFONB vers PIVOT et inversement
'/// </summary>
Partial Public Class Pivot
    Implements IDisposable

#Region "ATTRIBUTES"
    '/// <summary>
    '/// Remise en cours de traitement
    '/// </summary>	


#End Region

#Region "Méthodes"
#Region "Conversion en Pivot"

    ''' <summary>
    ''' Fills FichierPivot from the file at strFilePath. On any exception the error is reported and
    ''' FichierPivot is set to Nothing, so callers must test it for Nothing rather than expect a
    ''' partial result. Only lines whose trimmed characters 3-4 read "PI" are used; all others are
    ''' skipped whatever their code.
    ''' </summary>
    Public Sub RemplirPivotCFONB_320(strFilePath As String)
        Try
            Dim fi As New FileInfo(strFilePath)

            ' Encoding.Default reads the file in the system's ANSI code page, and each line passes
            ' through ReplaceAccent before any column is cut out.
            Using sr As New StreamReader(strFilePath, Encoding.Default)
                FichierPivot = New Fichier()
                FichierPivot.Entete.CheminFichierOrigine = strFilePath
                FichierPivot.Entete.DateDeCreation = fi.CreationTime.ToString
                ' The message identification is the current local date and time text followed by "
                ' PIVOT".
                FichierPivot.Entete.IdentificationDuMessage = Now.ToString + " PIVOT"

                ' This placeholder Remise lets 04-07 records that appear before any 03 record be
                ' processed without a null check. It is never added to ListOfRemise, so such
                ' transactions are dropped.
                Dim remiseCourante As New Remise
                Dim isPremiereRemise As Boolean = True
                '/// on lit toutes les lignes 
                While sr.EndOfStream = False
                    Dim currentLine As String = sr.ReadLine
                    currentLine = ReplaceAccent(currentLine)
                    '/// à chaque ligne on regarde le type de CFONB
                    Dim TrueCode As String = Trim(Strings.Mid(currentLine, 3, 2))
                    Dim Codd As String = Strings.Left(currentLine, 2)
                    Select Case Codd
                        ' An 03 record opens a new remise; every following 04 to 07 record belongs
                        ' to it until the next 03.
                        Case "03"
                            If TrueCode = "PI" Then
                                If isPremiereRemise = True Then
                                    FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens
                                End If

                                remiseCourante = New Remise()
                                ' Emitter fields come from fixed columns and are each trimmed,
                                ' e.g. the name is characters 19-53 and the identification
                                ' 238-253.
                                remiseCourante.Emetteur.Identification = Trim(Mid(currentLine, 238, 16))
                                remiseCourante.Emetteur.Nom = Trim(Mid(currentLine, 19, 35))
                                remiseCourante.Emetteur.ChampAdresse1 = Trim(Mid(currentLine, 54, 35))
                                remiseCourante.Emetteur.ChampAdresse2 = Trim(Mid(currentLine, 88, 35))
                                remiseCourante.Emetteur.ChampAdresse3 = Trim(Mid(currentLine, 123, 35))
                                remiseCourante.Emetteur.SIRET = Trim(Mid(currentLine, 159, 14))
                                remiseCourante.LigneRemise03 = currentLine

                                ' Entete.NomEmetteur takes the name of the first remise only;
                                ' later remises do not overwrite it.
                                If FichierPivot.Entete.NomEmetteur = "" Then
                                    FichierPivot.Entete.NomEmetteur = remiseCourante.Emetteur.Nom
                                End If

                                ' The account identifier is read from characters 201-234. When
                                ' character 200 is "2", the first four characters of the trimmed
                                ' value are dropped.
                                remiseCourante.DomiciliationBancaireEmetteur.IBAN = Trim(Mid(currentLine, 201, 34)).ToUpper
                                If Trim(Mid(currentLine, 200, 1)) = "2" Then
                                    remiseCourante.DomiciliationBancaireEmetteur.IBAN = Mid(remiseCourante.DomiciliationBancaireEmetteur.IBAN, 5, Strings.Len(remiseCourante.DomiciliationBancaireEmetteur.IBAN)).ToUpper
                                End If


                                FichierPivot.Entete.CheminFichierOrigine = fi.FullName
                                remiseCourante.Reference = Trim(Mid(currentLine, 173, 16))

                                ' The execution date is the 8 characters at 310-317. A blank or
                                ' "00000000" value leaves DateExecution at DateTime.MinValue,
                                ' which later marks the remise for regrouping by transaction due
                                ' date.
                                If Trim(Mid(currentLine, 310, 8)) <> "" And Trim(Mid(currentLine, 310, 8)) <> Nothing AndAlso Trim(Mid(currentLine, 310, 8)) <> "00000000" Then
                                    remiseCourante.DateExecution = TransmissionFormaterDates(Trim(Mid(currentLine, 310, 8)))
                                Else
                                    remiseCourante.DateExecution = DateTime.MinValue
                                End If

                                Dim BicReturn As String = ""

                                ' A value starting with "FR" followed by two spaces keeps only its
                                ' last 23 characters, trimmed, so it falls into the RIB rebuilding
                                ' below.
                                If remiseCourante.DomiciliationBancaireEmetteur.IBAN.StartsWith("FR  ") Then
                                    remiseCourante.DomiciliationBancaireEmetteur.IBAN = Right(remiseCourante.DomiciliationBancaireEmetteur.IBAN, 23).Trim
                                End If

                                ' A 23-character value is treated as a bare RIB when the leading
                                ' part returned by CutString parses as an integer. It is then
                                ' rebuilt as "FR", followed by the check key that CalculerClefIban
                                ' computes for "FR00" plus the RIB, followed by the RIB itself.
                                If remiseCourante.DomiciliationBancaireEmetteur.IBAN.Length = 23 Then
                                    Dim first2car As String = CutString(remiseCourante.DomiciliationBancaireEmetteur.IBAN, 2)
                                    Dim number As Integer = 0
                                    If Integer.TryParse(first2car, number) Then
                                        remiseCourante.DomiciliationBancaireEmetteur.IBAN = "FR" & CalculerClefIban("FR00" + remiseCourante.DomiciliationBancaireEmetteur.IBAN).ToString() + remiseCourante.DomiciliationBancaireEmetteur.IBAN
                                    End If
                                End If

                                ' The country code is the first two characters and the BBAN
                                ' everything after the fourth, so an empty value throws here and
                                ' the whole file is rejected through the Catch. IsSeppable
                                ' receives the BBAN and the country and hands the BIC back through
                                ' BicReturn.
                                Dim ibanCodePays As String = remiseCourante.DomiciliationBancaireEmetteur.IBAN.Substring(0, 2)
                                remiseCourante.DomiciliationBancaireEmetteur.IsSeppableSCT = IsSeppable(remiseCourante.DomiciliationBancaireEmetteur.IBAN.Substring(4), General.ModeSepa.SCT, BicReturn, ibanCodePays)
                                remiseCourante.DomiciliationBancaireEmetteur.BIC = BicReturn

                                remiseCourante.DomiciliationBancaireEmetteur.Devise = Trim(Mid(currentLine, 235, 3))
                                remiseCourante.DomiciliationBancaireEmetteur.BBAN = remiseCourante.DomiciliationBancaireEmetteur.IBAN.Substring(4).ToUpper
                                ' The decimal count is fixed at 2 whatever the currency read at
                                ' characters 235-237.
                                remiseCourante.DomiciliationBancaireEmetteur.NombreDecimaleDevise = 2
                                remiseCourante.DomiciliationBancaireEmetteur.CodePaysBanque = ibanCodePays
                                ' TypeRemise (character 309) later decides where each
                                ' transaction's currency comes from; DeviseTransfert is characters
                                ' 318-320.
                                remiseCourante.TypeRemise = Trim(Mid(currentLine, 309, 1))
                                remiseCourante.DeviseTransfert = Trim(Mid(currentLine, 318, 3))

                                ' The remise is added now and filled in place by later detail
                                ' records, since remiseCourante still refers to the same object.
                                FichierPivot.ListOfRemise.Add(remiseCourante)
                            End If
                            Exit Select
                        Case "04"
                            If TrueCode = "PI" Then
                                ' Each 04 record becomes one transaction of the current remise.
                                ' Its columns are: beneficiary name 46-80, account 12-45,
                                ' reference 205-220, amount 226-239 and CodeEco 242-244.
                                Dim transactionCourante As New TransactionInformation
                                Dim domiciliationBancaireCourante As New DomiciliationBancaire

                                transactionCourante.LigneRemise04 = currentLine.ToString
                                transactionCourante.Destinataire.Nom = Trim(Mid(currentLine, 46, 35))

                                domiciliationBancaireCourante.IBAN = Trim(Mid(currentLine, 12, 34)).ToUpper
                                ' As in the 03 record, a "2" at character 11 drops the first four
                                ' characters of the account value.
                                If Trim(Mid(currentLine, 11, 1)) = "2" Then
                                    domiciliationBancaireCourante.IBAN = Mid(domiciliationBancaireCourante.IBAN, 5, Strings.Len(domiciliationBancaireCourante.IBAN)).ToUpper
                                End If

                                transactionCourante.Reference = Trim(Mid(currentLine, 205, 16))
                                ' The 14-character amount is parsed with CDec, so it must be
                                ' numeric in the current culture, and is then passed through
                                ' TransmissionFormaterMontant with 2 decimals. A non-numeric
                                ' amount throws and rejects the whole file.
                                transactionCourante.Montant = CDec(TransmissionFormaterMontant(Convert.ToDouble(CDec(Trim(Mid(currentLine, 226, 14)))), 2))
                                ' Unlike the 03 record, "00000000" is not treated as blank here; a
                                ' blank date falls back to the remise's DateRemise.
                                If Trim(Mid(currentLine, 310, 8)) <> "" And Trim(Mid(currentLine, 310, 8)) <> Nothing Then
                                    transactionCourante.DateEcheance = TransmissionFormaterDates(Trim(Mid(currentLine, 310, 8)))
                                Else
                                    transactionCourante.DateEcheance = remiseCourante.DateRemise
                                End If
                                transactionCourante.CodeEco = Trim(Mid(currentLine, 242, 3))
                                ' The single character at 221 becomes the beneficiary
                                ' identification, defaulting to "T" when blank.
                                If Trim(Mid(currentLine, 221, 1)) <> "" Then
                                    transactionCourante.Destinataire.Identification = Trim(Mid(currentLine, 221, 1))
                                Else
                                    transactionCourante.Destinataire.Identification = "T"
                                End If

                                ' Bank details are derived only when an account was read. A value
                                ' of 1 to 3 characters throws at Substring and rejects the file.
                                If domiciliationBancaireCourante.IBAN.Length > 0 Then
                                    Dim BicReturn As String = ""
                                    domiciliationBancaireCourante.BBAN = domiciliationBancaireCourante.IBAN.Substring(4).ToUpper


                                    Dim ibanCodePays As String = domiciliationBancaireCourante.IBAN.Substring(0, 2)
                                    domiciliationBancaireCourante.IsSeppableSCT = General.IsSeppable(domiciliationBancaireCourante.BBAN, General.ModeSepa.SCT, BicReturn, ibanCodePays)
                                    domiciliationBancaireCourante.BIC = BicReturn
                                    domiciliationBancaireCourante.CodePaysBanque = ibanCodePays
                                End If

                                ' For remise types 1 and 3 the beneficiary currency is the emitter
                                ' account's; otherwise it is read from characters 318-320 of this
                                ' 04 record.
                                If remiseCourante.TypeRemise = 1 OrElse remiseCourante.TypeRemise = 3 Then
                                    domiciliationBancaireCourante.Devise = remiseCourante.DomiciliationBancaireEmetteur.Devise
                                Else
                                    domiciliationBancaireCourante.Devise = Trim(Mid(currentLine, 318, 3))
                                End If
                                domiciliationBancaireCourante.NombreDecimaleDevise = 2

                                transactionCourante.DomiciliationBancaireDestinataire = domiciliationBancaireCourante
                                remiseCourante.ListOfTransaction.Add(transactionCourante)
                            End If
                            Exit Select
                        Case "05"
                            If TrueCode = "PI" Then
                                ' Records 05, 06 and 07 extend the last transaction added to the
                                ' current remise and are ignored when it has none yet.
                                Dim index As Integer = remiseCourante.ListOfTransaction.Count - 1
                                If index >= 0 Then
                                    remiseCourante.ListOfTransaction(index).LigneRemise05 = currentLine.ToString
                                End If
                            End If
                            Exit Select
                        Case "06"
                            If TrueCode = "PI" Then
                                Dim index As Integer = remiseCourante.ListOfTransaction.Count - 1
                                If index >= 0 Then
                                    remiseCourante.ListOfTransaction(index).LigneRemise06 = currentLine.ToString

                                    ' BANQUE_INTERMEDIAIRE_320 is read from bpeuro.ini beside the
                                    ' executable and defaults to "FALSE". Only the exact text
                                    ' "FALSE" flags the transaction with LibErreur "06"; any other
                                    ' value accepts the 06 record.
                                    If GestionDesFichiersIni.LireFichierINI(Application.StartupPath & "\bpeuro.ini", "Convertisseur", "BANQUE_INTERMEDIAIRE_320", "FALSE") = "FALSE" Then
                                        remiseCourante.ListOfTransaction(index).LibErreur = "06"
                                    End If
                                End If
                            End If
                            Exit Select
                        Case "07"
                            If TrueCode = "PI" Then
                                Dim index As Integer = remiseCourante.ListOfTransaction.Count - 1
                                If index >= 0 Then
                                    remiseCourante.ListOfTransaction(index).LigneRemise07 = currentLine.ToString
                                    ' When characters 188-292 hold data, the transaction is
                                    ' flagged "07" unless INFOS_COMPLEMENTAIRES_320 is something
                                    ' other than "FALSE". Characters 11-150 are stored as Libelle
                                    ' only when that zone is blank, so a filled zone with the
                                    ' setting enabled leaves Libelle unset.
                                    If Trim(Mid(currentLine, 188, 105)) <> "" Then
                                        If GestionDesFichiersIni.LireFichierINI(Application.StartupPath & "\bpeuro.ini", "Convertisseur", "INFOS_COMPLEMENTAIRES_320", "FALSE") = "FALSE" Then
                                            remiseCourante.ListOfTransaction(index).LibErreur = "07"
                                        End If
                                    Else
                                        remiseCourante.ListOfTransaction(index).Libelle = Trim(Mid(currentLine, 11, 140))
                                    End If
                                End If
                            End If
                            Exit Select
                    End Select

                End While
                sr.Close()
            End Using


            '/// Prendre en compte la date d'exécution des transactions.
            Dim remiseRetour As New List(Of Remise)
            Dim listTransac As New List(Of TransactionInformation)

            ' In this second pass, remises with an execution date are kept as they are; the others
            ' are split into one remise per run of equal due dates.
            For Each remise_Renamed As Remise In FichierPivot.ListOfRemise
                Dim EmetteurPrec As Organisation = remise_Renamed.Emetteur
                Dim DomBancairePrec As DomiciliationBancaire = remise_Renamed.DomiciliationBancaireEmetteur
                Dim ReferencePrec As String = remise_Renamed.Reference
                Dim LigneRemise03Prec As String = remise_Renamed.LigneRemise03

                '/// Si la date d'exécution est nulle c'est que le CFONB a été généré sans prise en compte de la date.
                If remise_Renamed.DateExecution = DateTime.MinValue Then
                    Dim DateExecutionPrec As DateTime = DateTime.MinValue
                    Dim remiseTemp As New Remise
                    ' Grouping relies on this sort, using TransactionInformation's own ordering,
                    ' to put equal due dates next to each other; a date seen again after a break
                    ' starts another remise.
                    remise_Renamed.ListOfTransaction.Sort()
                    '/// Il faudra grouper les remises par date
                    For Each Tran As TransactionInformation In remise_Renamed.ListOfTransaction
                        ' Emitter data is copied into the first temporary remise only once a due
                        ' date other than MinValue is met. Transactions dated MinValue that come
                        ' before that go into a remise keeping the defaults of a new Remise.
                        If DateExecutionPrec = DateTime.MinValue AndAlso Tran.DateEcheance <> DateTime.MinValue Then
                            DateExecutionPrec = Tran.DateEcheance
                            remiseTemp.Emetteur = EmetteurPrec
                            remiseTemp.DomiciliationBancaireEmetteur = DomBancairePrec
                            remiseTemp.Reference = ReferencePrec
                            remiseTemp.LigneRemise03 = LigneRemise03Prec
                        End If
                        '/// Si Dateexecution = DateExecutionPrec alors on ajoute à la remise en cours sinon il y a rupture de séquence
                        '/// on stocke la remise en cours et on en crée une nouvelle
                        If Tran.DateEcheance = DateExecutionPrec Then
                            remiseTemp.DateExecution = DateExecutionPrec
                            remiseTemp.ListOfTransaction.Add(Tran)
                        Else
                            ' Only remises created at a break get DateRemise set to today as
                            ' yyyy-MM-dd; the first one built from each original remise keeps its
                            ' default.
                            remiseRetour.Add(remiseTemp)
                            '/// on conserve l'émetteur et la date d'exécution de la transaction
                            '/// on initialise une nouvelle remise temporaire
                            DateExecutionPrec = Tran.DateEcheance
                            remiseTemp = New Remise
                            remiseTemp.Emetteur = EmetteurPrec
                            remiseTemp.DomiciliationBancaireEmetteur = DomBancairePrec
                            remiseTemp.Reference = ReferencePrec
                            remiseTemp.DateExecution = DateExecutionPrec
                            remiseTemp.DateRemise = Format(Now, "yyyy'-'MM'-'dd")
                            remiseTemp.LigneRemise03 = LigneRemise03Prec
                            remiseTemp.ListOfTransaction.Add(Tran)
                        End If
                    Next
                    '/// c'est qu'on a trié des transactions - il reste une remise temporaire à sauvegarder
                    remiseRetour.Add(remiseTemp)
                Else
                    remiseRetour.Add(remise_Renamed)
                End If
            Next

            ' The regrouped list replaces the one built while reading.
            FichierPivot.ListOfRemise = remiseRetour


        Catch ex As Exception
            ' With gblnDebug set, the report gets the full exception text including the stack
            ' trace; otherwise it gets only the message.
            AddEntreeRapportPivot("Erreur lors du remplissage à partir d'un CFONB 320 : " + If(gblnDebug, ex.ToString, ex.Message))
            FichierPivot = Nothing
        End Try
    End Sub

#End Region

#Region "Conversion CAMT54"

    ''' <summary>
    ''' Converts the camt.054 file named by gstrFileFrom into a CFONB 240 file at gstrFileTo and
    ''' moves the source aside on success. Each notification produces a 31 header, one 34 record per
    ''' entry and a 39 trailer. The record helpers append to gstrFileTo and report their own errors,
    ''' returning False to stop the run.
    ''' </summary>
    Public Sub ConversionCamt54()
        Dim documentCamt054 As camt_054_001_02.Document = Nothing
        Try
            Dim xmlSer As New XmlSerializer(GetType(camt_054_001_02.Document))
            Using fs As New FileStream(gstrFileFrom, FileMode.Open)
                Dim xtr As New XmlTextReader(fs)
                documentCamt054 = DirectCast(xmlSer.Deserialize(xtr), camt_054_001_02.Document)
                xtr.Close()
            End Using

            ' Without an explicit target, the output is the source path plus ".IMP". An existing
            ' file is deleted first because the record writers append to it.
            If TurboDLL.General.IsEmpty(gstrFileTo) = True Then gstrFileTo = gstrFileFrom & ".IMP"

            If File.Exists(gstrFileTo) Then
                File.Delete(gstrFileTo)
            End If

            Dim blnSortirSurErreur As Boolean = False
            FichierPivot = New Fichier
            '/// Intégration de l'entète.
            FichierPivot.Entete.CheminFichierOrigine = gstrFileFrom
            '/// Chargement de la table des motifs de rejet
            dvMotifRejet = New DataView(RecupererDonneesBase("SELECT * FROM MOTIF_REJET", ListeBDD.BPEURO), "", "ECR_MOTIF_REJET", DataViewRowState.CurrentRows)

            For Each ntfctn As AccountNotification2 In documentCamt054.BkToCstmrDbtCdtNtfctn.NtfctnCollection
                Dim bEnTeteCree As Boolean = False
                Dim strCodeOperation As String = Nothing
                Dim bIsOperationCB As Boolean = False
                Dim bIsVirer As Boolean = False
                Dim dbAmountRemise As Decimal = 0

                '/// Cette ligne est importante si un document comporte plusieurs notifications	
                remiseCourante = Nothing

                ' The operation code comes from the first entry's bank transaction code (domain,
                ' family, sub-family) and is reused for the header and every entry of this
                ' notification. bIsOperationCB and bIsVirer go into that call and on to
                ' CreerLigne34Cfonb240.
                For Each entry As ReportEntry2 In ntfctn.NtryCollection
                    If bEnTeteCree = False Then
                        ' The sequence counter restarts for each notification, so its header gets
                        ' number 000001 once CreerLigne31Cfonb240 increments it.
                        gintNumeroSequencement = 0
                        strCodeOperation = Releve.BankTransactionCodeToCodeCfonb240("", entry.BkTxCd.Domn.Cd, entry.BkTxCd.Domn.Fmly.Cd, entry.BkTxCd.Domn.Fmly.SubFmlyCd, False, False, True, bIsOperationCB, bIsVirer)
                        If Not CreerLigne31Cfonb240(ntfctn, strCodeOperation) Then
                            blnSortirSurErreur = True
                            Exit For
                        End If
                        bEnTeteCree = True
                    End If

                    ' dbAmountRemise is handed to each 34 record call and then to
                    ' CreerLigne39Cfonb240 for the trailer.
                    If Not CreerLigne34Cfonb240(entry, ntfctn, ntfctn.CreDtTm, strCodeOperation, bIsOperationCB, dbAmountRemise, bIsVirer) Then
                        blnSortirSurErreur = True
                        Exit For
                    End If
                Next

                ' A notification without entries still gets a header with a blank two-character
                ' operation code, so every block has a 31 and a 39 record.
                If bEnTeteCree = False Then
                    '/// Même si la remise est vide Cela est illégal
                    gintNumeroSequencement = 0
                    strCodeOperation = "  "

                    If Not CreerLigne31Cfonb240(ntfctn, strCodeOperation) Then
                        blnSortirSurErreur = True
                        Exit For
                    End If
                    bEnTeteCree = True
                End If

                ' Any error stops processing of further notifications; otherwise the remise that
                ' CreerLigne31Cfonb240 created is stored and cleared.
                If (blnSortirSurErreur OrElse Not CreerLigne39Cfonb240(ntfctn, strCodeOperation, dbAmountRemise)) Then
                    blnSortirSurErreur = True
                    Exit For
                Else
                    FichierPivot.ListOfRemise.Add(remiseCourante)
                    remiseCourante = Nothing
                End If
            Next

            ' When the loop stopped on an error, the remise of the failing notification is still
            ' added here.
            If remiseCourante IsNot Nothing Then
                FichierPivot.ListOfRemise.Add(remiseCourante)
            End If

            If blnSortirSurErreur Then
                AddEntreeRapportPivot("Problème de création du fichier CFONB 240")
                If File.Exists(gstrFileTo) Then
                    File.Delete(gstrFileTo)
                End If
            Else
                ' On success the source is moved away from its name. By default it is copied to
                ' the same name plus ".BAK"; with gblnPasRenommageCamt54 set, "releve.xml" becomes
                ' "releve_CONV.xml". The copy overwrites any existing file before the original is
                ' deleted.
                If gblnPasRenommageCamt54 = False Then
                    File.Copy(gstrFileFrom, gstrFileFrom + ".BAK", True)
                    File.Delete(gstrFileFrom)
                Else
                    Dim newFnCopy As String = Path.Combine(Path.GetDirectoryName(gstrFileFrom), $"{Path.GetFileNameWithoutExtension(gstrFileFrom)}_CONV{Path.GetExtension(gstrFileFrom)}")
                    File.Copy(gstrFileFrom, newFnCopy, True)
                    File.Delete(gstrFileFrom)
                End If

            End If

        Catch ex As Exception
            ' Like the error branch above, this handler deletes the output file of this run and
            ' leaves the source in place.
            AddEntreeRapportPivot("Problème de conversion de camt54 en CFONB 240 : " & ex.Message)
            ' The output is deleted only if deserialization had succeeded; a failure while reading
            ' the XML leaves any existing gstrFileTo untouched.
            If documentCamt054 IsNot Nothing AndAlso File.Exists(gstrFileTo) Then
                File.Delete(gstrFileTo)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens a Remise for one notification and appends its 31 header line to gstrFileTo. It returns
    ''' False after reporting when the IBAN is missing or does not start with FR or MC. The writer
    ''' is opened before the Try, so a file that cannot be opened raises to the caller instead of
    ''' returning False.
    ''' </summary>
    Public Function CreerLigne31Cfonb240(ntfCtn As AccountNotification2, strCodeOperation As String) As Boolean
        Dim strLigneTemp As String
        Dim strAccountIdTemp As String
        Dim Writer As New StreamWriter(gstrFileTo, True)
        Try
            ' The new Remise replaces remiseCourante, which ConversionCamt54 later adds to
            ' FichierPivot.
            remiseCourante = New Remise()
            gintNumeroSequencement += 1

            strLigneTemp = "31"
            ' The line starts with "31", the counter left-padded with zeros to 6 digits, the
            ' operation code, the creation date as ddMMyy, "E" and four spaces.
            strLigneTemp = strLigneTemp + ComblerString(gintNumeroSequencement, True, "0", 6)
            strLigneTemp = strLigneTemp + strCodeOperation
            strLigneTemp = strLigneTemp + ntfCtn.CreDtTm.ToString("ddMMyy")
            strLigneTemp = strLigneTemp + "E"
            strLigneTemp = strLigneTemp + New String(" "c, 4)

            strAccountIdTemp = ntfCtn.Acct.Id.IBAN
            ' A Nothing IBAN already throws at ToUpper, so it ends in the same Catch as an empty
            ' one.
            remiseCourante.DomiciliationBancaireEmetteur.IBAN = strAccountIdTemp.ToUpper()
            If (TurboDLL.General.IsEmpty(strAccountIdTemp)) Then
                Throw New Exception("L'IBAN émetteur n'est pas spécifié.")
            Else
                ' Only IBANs starting FR or MC are accepted. The bank, branch and account parts
                ' are then cut from the value after its first four characters.
                If Not (strAccountIdTemp.StartsWith("FR") OrElse strAccountIdTemp.StartsWith("MC")) Then
                    Throw New Exception("Conversion impossible en CFONB 240 pour les IBANs non français.")
                End If
            End If
            strLigneTemp = strLigneTemp + GetCodeBanqueFromRIB(strAccountIdTemp.Substring(4))
            strLigneTemp = strLigneTemp + GetCodeGuichetFromRIB(strAccountIdTemp.Substring(4))
            strLigneTemp = strLigneTemp + GetNumeroDeCompteFromRIB(strAccountIdTemp.Substring(4))
            strLigneTemp = strLigneTemp + ComblerString(CutString(ntfCtn.Acct.Nm, 24), False, " ", 24)
            remiseCourante.Emetteur.Nom = ntfCtn.Acct.Nm

            ' The account block is written twice, separated by 11 spaces. With a 2-character
            ' operation code and RIB parts of 5, 5 and 11 characters, the fields plus the trailing
            ' 6 and 112 spaces total 240 characters.
            strLigneTemp = strLigneTemp + New String(" "c, 11)
            strLigneTemp = strLigneTemp + GetCodeBanqueFromRIB(strAccountIdTemp.Substring(4))
            strLigneTemp = strLigneTemp + GetCodeGuichetFromRIB(strAccountIdTemp.Substring(4))
            strLigneTemp = strLigneTemp + GetNumeroDeCompteFromRIB(strAccountIdTemp.Substring(4))
            strLigneTemp = strLigneTemp + ComblerString(CutString(ntfCtn.Acct.Nm, 24), False, " ", 24)
            strLigneTemp = strLigneTemp + New String(" "c, 6)
            strLigneTemp = strLigneTemp + New String(" "c, 112)

            Writer.WriteLine(strLigneTemp)
        Catch ex As Exception
            ' The error text is kept on the remise as well as in the report.
            If (remiseCourante IsNot Nothing) Then
                remiseCourante.Messages.Add(ex.Message)
            End If
            AddEntreeRapportPivot("Problème lors de la création de l'enregistrement 31 : " & ex.Message)
            Return False
        Finally
            ' Closing in Finally flushes the line and releases the file for the next writer, on
            ' success and on error.
            Writer.Close()
        End Try
        Return True
    End Function


#End Region

#End Region


End Class
