' Identifies an imported remittance file's kind, account and total amount, and turns bank and
' branch codes into unique display labels. Each Detection_ function reads only the first line to
' choose between fixed-width bank formats (first line starting "03", "EOCA", "01", "04" or "09")
' and XML files recognised by schema validation. It then branches on characters 3-4 of that line.
' Detection_Montant_Total also rereads the whole file to add up amounts. getDataTableLibelleAgence
' fills gDataTableAgence before getLibelleAgence looks up branch names, and getLibelleAgence
' records each counter-suffixed label in gDictionaryDobAgenceConnus.
Imports System.Linq
Imports System.Data.OleDb
Imports System.Xml

Imports DevExpress.XtraEditors
Imports System.Xml.Serialization
Imports System.IO
Imports ImportExport.GestionFichierXML


Partial Public Module General

#Region "Dectection Infos Fichier"
    ''' <summary>
    ''' Returns a short remittance kind code from the first line alone: "SCT", "SMR" or "SDD" for
    ''' XML, "INCONNU" for other content that is not fixed-width, a code from the switch below, or
    ''' "" when nothing matches or the file cannot be read.
    ''' </summary>
    Public Function Detection_Type_Remise(ByVal strCheminFichier As String) As String
        Try
            Dim lngFileNumTest As Integer = FreeFile()
            FileOpen(lngFileNumTest, strCheminFichier, OpenMode.Input)
            Dim strLigneFichierASCII As String = LineInput(lngFileNumTest)
            ' The file is closed right after its first line is read, so the same file number is
            ' free to reuse.
            FileClose(lngFileNumTest)

            ' Any first line that does not start with one of these fixed-width prefixes is treated
            ' as possible XML. The same prefix test appears in all three detection functions, so a
            ' new fixed-width format must be added to each.
            If Left(strLigneFichierASCII, 2) <> "03" And Left(strLigneFichierASCII, 4) <> "EOCA" And Left(strLigneFichierASCII, 2) <> "01" And Left(strLigneFichierASCII, 2) <> "04" And Left(strLigneFichierASCII, 2) <> "09" Then
                If InStr(strLigneFichierASCII, "<?xml") > 0 Then
                    ' Schemas are tried in this order and the first that validates wins; both
                    ' pain.001 versions count as credit transfers.
                    If isValidFichierXML(strCheminFichier, "pain.001.001.02.xsd") Then
                        Return "SCT"
                    ElseIf isValidFichierXML(strCheminFichier, "pain.001.001.03.xsd") Then
                        Return "SCT"
                    ElseIf isValidFichierXML(strCheminFichier, "pain.013.001.01") Then
                        Return "SMR"
                    ElseIf isValidFichierXML(strCheminFichier, "pain.008.001.02.xsd") Then
                        Return "SDD"
                    Else
                        Return "INCONNU"
                    End If
                Else
                    Return "INCONNU"
                End If
            End If

            ' Characters 3-4 (Mid is 1-based) carry the operation code. Example: a first line
            ' "0360..." gives "60" and so "LCR". A line starting "0102" gives "VIR" even though it
            ' starts with "01", because this test runs before the "01" fallback.
            Select Case Mid(strLigneFichierASCII, 3, 2)
                Case "60"
                    Detection_Type_Remise = "LCR"
                Case "02", "27", "28", "76"
                    Detection_Type_Remise = "VIR"
                Case "08", "85", "86"
                    Detection_Type_Remise = "AVP"
                Case "PI", "RF"
                    Detection_Type_Remise = "ETR"
                ' Only lines whose operation code matches none of the cases reach here. An "EOCA"
                ' line gives "CA" above and "EO" here, so it yields "".
                Case Else
                    Select Case Left(strLigneFichierASCII, 2)
                        Case "01"
                            Detection_Type_Remise = "VMO"
                        Case Else
                            Detection_Type_Remise = ""
                    End Select
            End Select
        Catch ex As Exception
            Detection_Type_Remise = ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the remittance account. For fixed-width files it is read from the first line, and
    ''' for XML files from the first payment block. Unsupported XML gives "INCONNU", and any read or
    ''' parse error gives "".
    ''' </summary>
    Public Function Detection_Compte_Remise(ByVal strCheminFichier As String) As String
        Try
            Dim lngFileNumTest As Integer = FreeFile()
            FileOpen(lngFileNumTest, strCheminFichier, OpenMode.Input)
            Dim strLigneFichierASCII As String = LineInput(lngFileNumTest)
            FileClose(lngFileNumTest)

            If Left(strLigneFichierASCII, 2) <> "03" And Left(strLigneFichierASCII, 4) <> "EOCA" And Left(strLigneFichierASCII, 2) <> "01" And Left(strLigneFichierASCII, 2) <> "04" And Left(strLigneFichierASCII, 2) <> "09" Then
                If InStr(strLigneFichierASCII, "<?xml") = 0 Then
                    Return "INCONNU"
                ElseIf isValidFichierXML(strCheminFichier, "pain.001.001.02.xsd") Then
                    Dim objVirement As TurboDLL.SCT.Document
                    objVirement = DeserialiserXMLCreditTransfert(strCheminFichier)
                    ' The debtor account of the first PmtInf entry is taken as the account for the
                    ' whole file.
                    Return CStr(objVirement.pain00100102.PmtInf(0).DbtrAcct.Id.Item)
                ElseIf isValidFichierXML(strCheminFichier, "pain.001.001.03.xsd") Then
                    Return "INCONNU"
                ElseIf isValidFichierXML(strCheminFichier, "pain.008.001.02.xsd") Then
                    Dim objRemise As TurboDLL.SDD.Document
                    objRemise = import_SDD.DeserialiserXMLDebitDirect(strCheminFichier)
                    ' For direct debits the creditor IBAN of the first payment block is the
                    ' remitting account.
                    Return objRemise.CstmrDrctDbtInitn.PmtInfCollection(0).CdtrAcct.Id.IBAN
                Else
                    Return "INCONNU"
                End If
            End If


            ' Mid returns a shorter or empty string instead of failing when the line is too short,
            ' so a truncated record yields a partial account rather than an error.
            Select Case Mid(strLigneFichierASCII, 3, 2)
                Case "60"
                    Detection_Compte_Remise = Mid(strLigneFichierASCII, 82, 21)
                Case "02", "08", "27", "28", "76", "85", "86"
                    ' Builds a 21-character account from three slices taken out of order: 5
                    ' characters at 150, then 5 at 87, then 11 at 92.
                    Detection_Compte_Remise = Mid(strLigneFichierASCII, 150, 5) + Mid(strLigneFichierASCII, 87, 5) + Mid(strLigneFichierASCII, 92, 11)
                Case "PI", "RF"
                    ' Trim strips padding from the 34-character field at position 201.
                    Detection_Compte_Remise = Trim(Mid(strLigneFichierASCII, 201, 34))
                Case Else
                    Select Case Left(strLigneFichierASCII, 2)
                        Case "01"
                            ' A "01" first line carries an account only when characters 9-10 are
                            ' "20"; it is then read from the 21 characters starting at 22.
                            If Mid(strLigneFichierASCII, 9, 2) = "20" Then
                                Detection_Compte_Remise = Mid(strLigneFichierASCII, 22, 21)
                            Else
                                Detection_Compte_Remise = ""
                            End If
                        Case Else
                            Detection_Compte_Remise = ""
                    End Select
            End Select


        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the remittance total in currency units. For XML it is the control sum, and for
    ''' fixed-width files the sum of detail amounts read across the whole file. It returns 0 when
    ''' the first line is neither fixed-width nor XML, or on errors reaching the outer handler.
    ''' </summary>
    Public Function Detection_Montant_Total(ByVal strCheminFichier As String) As Decimal
        Try

            Dim lngFileNumTest As Integer = FreeFile()
            FileOpen(lngFileNumTest, strCheminFichier, OpenMode.Input)
            Dim strLigneFichierASCII As String = LineInput(lngFileNumTest)
            FileClose(lngFileNumTest)

            If Left(strLigneFichierASCII, 2) <> "03" And Left(strLigneFichierASCII, 4) <> "EOCA" And Left(strLigneFichierASCII, 2) <> "01" And Left(strLigneFichierASCII, 2) <> "04" And Left(strLigneFichierASCII, 2) <> "09" Then
                If InStr(strLigneFichierASCII, "<?xml") = 0 Then
                    Return 0
                End If

                If isValidFichierXML(strCheminFichier, "pain.001.001.02.xsd") Then
                    Dim objVirement As TurboDLL.SCT.Document = DeserialiserXMLCreditTransfert(strCheminFichier)
                    ' The group header's CtrlSum is returned as the total; individual transactions
                    ' are not added up.
                    Return CDec(objVirement.pain00100102.GrpHdr.CtrlSum)

                ElseIf isValidFichierXML(strCheminFichier, "pain.001.001.03.xsd") Then
                    Return CDec("INCONNU")
                ElseIf isValidFichierXML(strCheminFichier, "pain.008.001.02.xsd") Then
                    Dim objRemise As TurboDLL.SDD.Document = import_SDD.DeserialiserXMLDebitDirect(strCheminFichier)
                    Return CDec(objRemise.CstmrDrctDbtInitn.GrpHdr.CtrlSum)
                End If
                Return CDec("INCONNU")
            End If

            Select Case Mid(strLigneFichierASCII, 3, 2)
                Case "60"
                    Dim decMontant As Decimal = 0
                    Dim intNbTransactions As Integer = 0
                    Dim lngMontantTotalLCR As Int64 = 0
                    Dim lngNbTransactionsImpayees As Integer = 0

                    Try


                        ' The file was closed after its first line was read, so the same file
                        ' number can reopen it for the full pass.
                        FileOpen(lngFileNumTest, strCheminFichier, OpenMode.Input, OpenAccess.Read)
                        Do While Not EOF(lngFileNumTest)
                            strLigneFichierASCII = LineInput(lngFileNumTest)
                            Select Case Left(strLigneFichierASCII, 2)
                                Case "03" 'enregistrement détail page 
                                    intNbTransactions = intNbTransactions + 1
                                    If Mid(strLigneFichierASCII, 119, 2) = "  " Then
                                        Select Case Mid(strLigneFichierASCII, 79, 1)
                                            Case "1", "2", "3"
                                                ' Ce sont des effets payes on traite pas
                                            Case Else
                                        End Select
                                    End If

                                Case "06", "07"
                                    If Left(strLigneFichierASCII, 2) = "06" Then
                                        lngNbTransactionsImpayees = lngNbTransactionsImpayees + 1
                                    End If
                                    ' Amounts are 12 characters at position 103, in cents, summed
                                    ' as integers per block. Val reads the leading digits and
                                    ' returns 0 for a blank field.
                                    lngMontantTotalLCR = lngMontantTotalLCR + Val(Mid(strLigneFichierASCII, 103, 12))

                                Case "08" 'Total

                                    ' Each "08" total record closes a block: its cents are
                                    ' converted to units and added to the running total, then the
                                    ' block counters reset. Example: "06" lines holding
                                    ' 000000012345 and 000000000655 give 13000 cents, so 130.00 is
                                    ' added. Amounts after the last "08" are not counted.
                                    decMontant = decMontant + (lngMontantTotalLCR / 100)

                                    lngNbTransactionsImpayees = 0
                                    lngMontantTotalLCR = 0


                            End Select
                        Loop
                    Catch ex As Exception
                    Finally
                        'Fermeture du fichier temp
                        FileClose(lngFileNumTest)
                    End Try


                    ' Because the inner Catch is empty, a read error partway through returns the
                    ' sum of the blocks closed so far.
                    Return decMontant

                ' These codes use the same block scheme as the LCR case, but read 16-character
                ' cent amounts from "06" records.
                Case "02", "08", "27", "28", "76", "85", "86"
                    Dim decMontant As Decimal = 0
                    Dim strCodeMonnaie As String
                    Dim intNbTransactions As Integer = 0
                    Dim lngMontantTotalVIR As Int64 = 0
                    Dim intNbTransactionsVIR As Integer = 0

                    Try

                        FileOpen(lngFileNumTest, strCheminFichier, OpenMode.Input)
                        intNbTransactions = 0
                        lngMontantTotalVIR = 0
                        intNbTransactionsVIR = 0
                        strCodeMonnaie = ""
                        Do While Not EOF(lngFileNumTest)
                            strLigneFichierASCII = LineInput(lngFileNumTest)
                            Select Case Left(strLigneFichierASCII, 2)
                                Case "03" 'enregistrement détail page 
                                    intNbTransactions = intNbTransactions + 1
                                    ' Only "E" at position 81 is recognised as euro; any other
                                    ' character gives a placeholder text.
                                    strCodeMonnaie = Mid(strLigneFichierASCII, 81, 1)
                                    If strCodeMonnaie = "E" Then
                                        strCodeMonnaie = "EUR"
                                    Else
                                        strCodeMonnaie = "(Monnaie non identifiée)"
                                    End If

                                    Select Case Mid(strLigneFichierASCII, 3, 2)
                                        ' Dépot d'un ordre unitaire ou global de virement
                                        Case "02" 'code zone D

                                        Case "27"

                                        Case "28"

                                        Case "76"

                                        Case "08"

                                        Case "85"

                                        Case "86"

                                    End Select
                                Case "06"
                                    intNbTransactionsVIR = intNbTransactionsVIR + 1
                                    lngMontantTotalVIR = lngMontantTotalVIR + Val(Mid(strLigneFichierASCII, 103, 16))
                                Case "08" 'Total
                                    ' At each "08" total the block's cents become units, as in the
                                    ' LCR case.
                                    decMontant = decMontant + (lngMontantTotalVIR / 100)
                                    intNbTransactionsVIR = 0
                                    lngMontantTotalVIR = 0
                            End Select
                        Loop
                    Catch ex As Exception
                    Finally
                        'Fermeture du fichier temp
                        FileClose(lngFileNumTest)
                    End Try

                    Return decMontant

                ' International files carry their own decimal count on each "04" record, so
                ' amounts are scaled per line rather than by a fixed 100.
                Case "PI", "RF"
                    Dim decMontant As Decimal = 0
                    Dim intNbTransactions As Integer = 0
                    Dim intNbTransactionsETR As Integer = 0
                    Dim dblMontantTotalETR As Double = 0
                    Dim intCodeDeviseRemise As Integer = 0

                    Try
                        FileOpen(lngFileNumTest, strCheminFichier, OpenMode.Input)
                        intNbTransactions = 0
                        intNbTransactionsETR = 0
                        Do While Not EOF(lngFileNumTest)
                            strLigneFichierASCII = LineInput(lngFileNumTest)
                            Select Case Left(strLigneFichierASCII, 2)
                                Case "03"
                                    intNbTransactions = intNbTransactions + 1
                                Case "04"
                                    intNbTransactionsETR = intNbTransactionsETR + 1
                                    intCodeDeviseRemise = CInt(Val(Mid(strLigneFichierASCII, 240, 1)))
                                    ' Example: an amount field of 00000000012345 with decimal
                                    ' digit "2" adds 12345 / 10^2 = 123.45; with "0" it adds
                                    ' 12345.
                                    dblMontantTotalETR = dblMontantTotalETR + (Val(Mid(strLigneFichierASCII, 226, 14)) / 10 ^ intCodeDeviseRemise)


                                Case "08"
                                    Select Case Mid(strLigneFichierASCII, 3, 2)
                                        Case "RF"

                                    End Select
                                    ' The Double block total is converted to Decimal as it is
                                    ' added, and each "08" resets the block.
                                    decMontant = decMontant + dblMontantTotalETR
                                    intNbTransactionsETR = 0
                                    dblMontantTotalETR = 0
                            End Select
                        Loop
                    Catch ex As Exception
                    Finally
                        'Fermeture du fichier temp
                        FileClose(lngFileNumTest)
                    End Try

                    Return decMontant

                Case Else
                    Select Case Left(strLigneFichierASCII, 2)
                        Case "01"
                            Return 10000 '10.000 pour ouvrir par defaut la remise MANUELLE
                    End Select
                    Return CDec("")
            End Select

        Catch ex As Exception
            ' Failures not caught by an inner handler end here with 0. These include opening the
            ' file and any XML validation or deserialisation step.
            Return 0
        End Try

    End Function

#End Region

#Region "Recuperation Infos Agence"
    ''' <summary>
    ''' Loads every row of table AGENCE from SE_BQUEAG.ACCDB, in the application's startup folder,
    ''' into gDataTableAgence, which getLibelleAgence searches. It must run before any lookup, and
    ''' each call opens the database again.
    ''' </summary>
    Public Sub getDataTableLibelleAgence()
        Dim _Connexion = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=;data source=" + Application.StartupPath + "\SE_BQUEAG.ACCDB;persist security info=false"
        Dim connection As New OleDbConnection(_Connexion)
        connection.Open()
        gDataTableAgence = Recup_Donnees_Base("SELECT * FROM AGENCE", "AGENCE", connection).Tables(0)
        connection.Close()
    End Sub

    ''' <summary>
    ''' Builds a branch label from a bank code and a branch code. Without a matching row the label
    ''' is "DOMICILIATION bank - branch"; with one it is "DOM " plus the decrypted libelle2_agence
    ''' column. When blnTronquer is False, that decrypted name is returned as it is. Otherwise the
    ''' label is cut to 20 characters, given a three-digit counter and registered so the returned
    ''' label is not reused.
    ''' </summary>
    Public Function getLibelleAgence(ByVal strCodeBanque As String, ByVal strCodeAgence As String, Optional ByVal blnTronquer As Boolean = True) As String
        Dim strLibelleAgence As String = "DOMICILIATION " & strCodeBanque & " - " & strCodeAgence
        Try
            Dim tabRow As DataRow()
            Dim strDomLibelle As String
            Dim intIncrement As Integer
            Dim strCpt As String
            ' Both codes go through Crypter before comparing, so the table's code columns are
            ' matched in that form. The name read back goes through DeCrypter.
            tabRow = gDataTableAgence.Select("code_banque = " & Crypter(strCodeBanque) & " AND code_agence = " & Crypter(strCodeAgence))
            If Not IsNothing(tabRow) Then
                If tabRow.Length > 0 Then
                    strLibelleAgence = "DOM " & DeCrypter(tabRow(0)("libelle2_agence").ToString)
                    If blnTronquer = False Then Return DeCrypter(tabRow(0)("libelle2_agence").ToString)
                End If
            End If

            ' The plain bank code followed by the branch code is stored as the dictionary value,
            ' so each label maps back to its branch.
            strDomLibelle = strCodeBanque & strCodeAgence
            intIncrement = 1
            strCpt = intIncrement.ToString.PadLeft(3, "0"c)
            'Ajout d'un compteur à la fin de la libellé
            If strLibelleAgence.Length > 20 Then
                strLibelleAgence = strLibelleAgence.Substring(0, 20) & " " & strCpt
            Else
                strLibelleAgence = strLibelleAgence & " " & strCpt
            End If

            ' Uniqueness is checked on the label alone, so two calls for the same branch return
            ' "... 001" and then "... 002".
            If gDictionaryDobAgenceConnus.ContainsKey(strLibelleAgence) Then
                GoTo trtDomExist
            Else
                gDictionaryDobAgenceConnus.Add(strLibelleAgence, strDomLibelle)
                Return strLibelleAgence
            End If
trtDomExist:
            intIncrement = intIncrement + 1
            strCpt = intIncrement.ToString.PadLeft(3, "0"c)
            ' Removes the previous 4-character suffix " 00n" and appends the next counter. The
            ' jump repeats until a label not yet in the dictionary is found.
            strLibelleAgence = strLibelleAgence.Substring(0, strLibelleAgence.Length - 4) & " " & strCpt
            If gDictionaryDobAgenceConnus.ContainsKey(strLibelleAgence) Then
                GoTo trtDomExist
            Else
                gDictionaryDobAgenceConnus.Add(strLibelleAgence, strDomLibelle)
                Return strLibelleAgence
            End If

        Catch ex As Exception
            ' If gDataTableAgence is Nothing or any step throws, the label built so far is
            ' returned without being registered.
            Return strLibelleAgence
        End Try
    End Function

    ''' <summary>
    ''' Reads the bank code from characters 5-9 and the branch code from 10-14 of the IBAN, after
    ''' the two-letter country code and two check digits. The IBAN must have at least 14 characters,
    ''' or Substring throws, since this overload has no handler. It then delegates with truncation
    ''' on.
    ''' </summary>
    Public Function getLibelleAgence(ByVal strIBAN As String) As String
        Dim strDom As String = strIBAN.Substring(4, 5)
        Dim strCodeAgence As String = strIBAN.Substring(9, 5)
        Return getLibelleAgence(strDom, strCodeAgence)

    End Function

#End Region


End Module
