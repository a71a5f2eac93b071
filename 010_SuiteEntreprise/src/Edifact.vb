''' <summary>
''' Parses an EDIFACT payment interchange, read as a single text line, into DataTable rows, one row
''' per message that starts with a UNH segment. Both loaders split the line into segments on
''' apostrophes and record the index of each UNH segment. They then walk the segments of each
''' message, splitting on plus for elements and colon for components, and fill columns from DTM,
''' RFF, MOA, FII and NAD segments. LoadEdifactDansTransmission appends rows to a caller-supplied
''' table whose columns must already exist, while LoadEdifactPourEdition builds fresh header and
''' detail tables. GetDateTimeEdifact converts dates for both loaders, and
''' GetQualifiantCodeIdentification labels header qualifiers.
''' </summary>
Public Module Edifact

    ''' <summary>
    ''' Adds one row per UNH message to dtTableTransmission. The table must already define every
    ''' column written below, otherwise the DataRow indexer throws. File-level values such as name,
    ''' path and type are repeated on each row.
    ''' </summary>
    Public Sub LoadEdifactDansTransmission(ByVal strCheminFichier As String, ByRef dtTableTransmission As DataTable)
        Using sr As New IO.StreamReader(strCheminFichier)
            ' Only the first line is read, so the whole interchange is expected on one line;
            ' segments on later lines are ignored.
            Dim strFichier As String = sr.ReadLine
            Dim tb() As String = strFichier.Split("'"c)
            ' Holds the positions in tb of each segment beginning with UNH, which mark where each
            ' message starts; an interchange with no UNH yields no rows.
            Dim lstUnh As New List(Of Integer)
            Dim intCurrentPos As Integer = 0
            For Each s As String In tb
                If s.StartsWith("UNH") Then
                    lstUnh.Add(intCurrentPos)
                End If
                intCurrentPos += 1
            Next
            For i As Integer = 0 To lstUnh.Count - 1
                Dim drNew As DataRow = dtTableTransmission.NewRow
                drNew("NOM_FICHIER") = IO.Path.GetFileName(strCheminFichier)
                drNew("CHEMIN_COMPLET_FICHIER") = strCheminFichier
                ' The test looks at the whole line, not the current message, so every row from one
                ' file gets the same type: any occurrence of PAYORD makes all of them treasury
                ' transfers.
                If strFichier.Contains("PAYORD") Then
                    drNew("TYPE_FICHIER") = "Virement trésorerie Edifact"
                    drNew("TYPE_REMISE") = "Virement trésorerie Edifact"
                Else
                    drNew("TYPE_FICHIER") = "Virement commercial Edifact"
                    drNew("TYPE_REMISE") = "Virement commercial Edifact"
                End If
                drNew("CODE_ENREGISTREMENT") = "UNB"
                drNew("CODE_OPERATION") = "UNB"
                ' ID_REMISE is the 1-based message position, so the third UNH gives 3; each row
                ' counts as a single operation.
                drNew("ID_REMISE") = i + 1
                drNew("NB_OPERATIONS") = 1
                ' Scans from the segment after this UNH up to the index of the next UNH, or to the
                ' last segment for the final message. With UNH at 1 and 9 in 15 segments, the
                ' first message covers 2..9 and the second covers 10..14.
                For j As Integer = lstUnh(i) + 1 To If(i >= lstUnh.Count - 1, tb.Length - 1, lstUnh(i + 1))
                    Dim sLine() As String = tb(j).Split("+"c)
                    ' Segments with other tags are skipped; when a tag repeats within a message,
                    ' the later segment overwrites the earlier value.
                    Select Case sLine(0)
                        Case "DTM"
                            Dim sDTM() As String = sLine(1).Split(":"c)
                            ' Only qualifier 203 is used, and its second component is converted by
                            ' GetDateTimeEdifact.
                            If sDTM(0) = "203" Then
                                drNew("DATE_ECHEANCE") = GetDateTimeEdifact(sDTM(1))
                            End If
                        Case "RFF"
                            Dim sRFF() As String = sLine(1).Split(":"c)
                            If sRFF(0) = "CR" Then
                                drNew("REF_OPERATION") = sRFF(1)
                            End If
                        Case "MOA"
                            Dim sMOA() As String = sLine(1).Split(":"c)
                            ' Qualifier 9 fills both the operation amount and the batch total,
                            ' which are equal because each row holds one operation; the third
                            ' component is the currency code.
                            If sMOA(0) = "9" Then
                                drNew("MONTANT_OPERATION") = TurboDLL.General.TransformeCDec(sMOA(1), 0D)
                                drNew("MONTANT_TOTAL_REMISE") = TurboDLL.General.TransformeCDec(sMOA(1), 0D)
                                drNew("VIR_DEVISE") = sMOA(2)
                            End If
                        Case "FII"
                            Select Case sLine(1)
                                Case "BF"
                                    ' For BF, the first component of the third element is passed
                                    ' to each helper, giving the formatted account and the bank,
                                    ' account title and agency columns.
                                    drNew("RIB_OPERANT") = General.GeneralFormaterRIB(sLine(2).Split(":"c)(0))
                                    drNew("DOS_BANQUE") = TurboDLL.General.GetBanqueFromRIB(sLine(2).Split(":"c)(0), True)
                                    drNew("DOS_INTITULE") = TurboDLL.General.GetIntituleCompteFromRib(sLine(2).Split(":"c)(0))
                                    drNew("DOS_AGENCE") = TurboDLL.General.GetAgenceFromRIB(sLine(2).Split(":"c)(0), True)
                                Case "OR"
                                    ' For OR, the same first component is split by four helpers
                                    ' into the DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB columns.
                                    Dim strRib As String = sLine(2).Split(":"c)(0)
                                    drNew("DOS_CB") = TurboDLL.General.GetCodeBanqueFromRIB(strRib)
                                    drNew("DOS_CG") = TurboDLL.General.GetCodeGuichetFromRIB(strRib)
                                    drNew("DOS_COMPTE") = TurboDLL.General.GetNumeroDeCompteFromRIB(strRib)
                                    drNew("DOS_CLERIB") = TurboDLL.General.GetClefRibFromRIB(strRib)
                            End Select
                        Case "NAD"
                            Select Case sLine(1)
                                ' The name is taken from the fifth element (index 4): BE fills
                                ' RAISON_SOCIALE and OY fills NOM_OPERANT.
                                Case "BE"
                                    drNew("RAISON_SOCIALE") = sLine(4)
                                Case "OY"
                                    drNew("NOM_OPERANT") = sLine(4)
                            End Select
                    End Select
                Next
                dtTableTransmission.Rows.Add(drNew)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Reads the first eight characters as year (4), month (2) and day (2); only an exact length of
    ''' 12 adds hour and minute from positions 8 and 10, so any other length of 8 or more gives
    ''' midnight. Shorter input returns Nothing, which for DateTime is its default value rather than
    ''' an empty cell. Substrings are converted to Integer implicitly, so non-digits throw.
    ''' </summary>
    Public Function GetDateTimeEdifact(ByVal strDTM As String) As DateTime
        If strDTM.Length < 8 Then Return Nothing
        Dim mmtDate As DateTime = Now
        Dim intAn As Integer = strDTM.Substring(0, 4)
        Dim intMois As Integer = strDTM.Substring(4, 2)
        Dim intJour As Integer = strDTM.Substring(6, 2)
        Dim intHeure As Integer = 0
        Dim intMinute As Integer = 0
        If strDTM.Length = 12 Then
            intHeure = strDTM.Substring(8, 2)
            intMinute = strDTM.Substring(10, 2)
        End If
        ' The DateTime constructor throws if the month, day, hour or minute is out of range.
        Dim dMmt As New DateTime(intAn, intMois, intJour, intHeure, intMinute, 0)
        Return dMmt
    End Function

    ''' <summary>
    ''' Maps a UNB identification qualifier code to a readable label; unknown codes give an empty
    ''' string, which is stored as is in the header.
    ''' </summary>
    Public Function GetQualifiantCodeIdentification(strQualifiant As String) As String
        Select Case strQualifiant
            Case "1", "9"
                Return "DUNS (Dun & Bradstreet)"
            Case "5", "22"
                Return "SIRET/INSEE"
            Case "14"
                Return "EAN (Association européenne de numérotation des articles)"
            Case "30"
                Return "ISO 6523"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Replaces both ByRef tables with new ones. dtEntete gets at most one row, from a leading UNB
    ''' segment, and dtDetail gets one row per UNH message, with typed date and amount columns.
    ''' </summary>
    Public Sub LoadEdifactPourEdition(ByVal strFichier As String, ByRef dtEntete As DataTable, ByRef dtDetail As DataTable)
        dtEntete = New DataTable
        dtEntete.Columns.Add("EMETTEUR_QUALIFIANT")
        dtEntete.Columns.Add("EMETTEUR_ID")
        dtEntete.Columns.Add("DESTINATAIRE_QUALIFIANT")
        dtEntete.Columns.Add("DESTINATAIRE_ID")
        dtEntete.Columns.Add("DATE")
        dtEntete.Columns.Add("HEURE")
        dtEntete.Columns.Add("REFERENCE")
        dtDetail = New DataTable
        dtDetail.Columns.Add("VIR_DATE", GetType(System.DateTime))
        dtDetail.Columns.Add("VIR_REFERENCE")
        dtDetail.Columns.Add("VIR_MONTANT", GetType(System.Decimal))
        dtDetail.Columns.Add("VIR_DEVISE")
        dtDetail.Columns.Add("VIR_COMPTE_BENEF")
        dtDetail.Columns.Add("VIR_COMPTE_DEB")
        dtDetail.Columns.Add("VIR_NOM_BENEF")
        dtDetail.Columns.Add("VIR_NOM_DEB")
        Using sr As New IO.StreamReader(strFichier)
            Dim strFichierEdi As String = sr.ReadLine
            Dim tbFichierEdifact() As String = strFichierEdi.Split("'"c)
            ' The header is read only when the very first segment is UNB; otherwise dtEntete stays
            ' empty, but the details are still loaded.
            If tbFichierEdifact(0).StartsWith("UNB") Then
                Dim sTbUNB() As String = tbFichierEdifact(0).Split("+"c)
                Dim dr As DataRow = dtEntete.NewRow
                ' Each UNB element is checked for presence and non-emptiness before use; elements
                ' 2 and 3 are identifier:qualifier pairs for the sender and the recipient.
                If sTbUNB.Length > 2 AndAlso sTbUNB(2).Length > 0 Then
                    Dim sTbUNB1() As String = sTbUNB(2).Split(":"c)
                    dr("EMETTEUR_ID") = sTbUNB1(0)
                    dr("EMETTEUR_QUALIFIANT") = GetQualifiantCodeIdentification(sTbUNB1(1))
                End If
                If sTbUNB.Length > 3 AndAlso sTbUNB(3).Length > 0 Then
                    Dim sTbUNB2() As String = sTbUNB(3).Split(":"c)
                    dr("DESTINATAIRE_ID") = sTbUNB2(0)
                    dr("DESTINATAIRE_QUALIFIANT") = GetQualifiantCodeIdentification(sTbUNB2(1))
                End If
                If sTbUNB.Length > 4 AndAlso sTbUNB(4).Length > 0 Then
                    Dim sTbUNB3() As String = sTbUNB(4).Split(":"c)
                    Dim strDate As String = sTbUNB3(0)
                    Dim strHeure As String = sTbUNB3(1)
                    ' A six-character YYMMDD date is rewritten as DD/MM/20YY; any other length
                    ' gives an empty string.
                    dr("DATE") = If(strDate.Length <> 6, "", strDate.Substring(4, 2) & "/" & strDate.Substring(2, 2) & "/20" & strDate.Substring(0, 2))
                    ' A four-character HHMM time becomes HH:MM; any other length gives an empty
                    ' string.
                    dr("HEURE") = If(strHeure.Length = 4, strHeure.Substring(0, 2) & ":" & strHeure.Substring(2, 2), "")
                End If
                If sTbUNB.Length > 5 AndAlso sTbUNB(5).Length > 0 Then
                    dr("REFERENCE") = sTbUNB(5)
                End If
                dtEntete.Rows.Add(dr)
            End If
            ' UNH positions are collected exactly as in LoadEdifactDansTransmission, giving the
            ' same segment range for each message.
            Dim lstUnh As New List(Of Integer)
            Dim intCurrentPos As Integer = 0
            For Each s As String In tbFichierEdifact
                If s.StartsWith("UNH") Then
                    lstUnh.Add(intCurrentPos)
                End If
                intCurrentPos += 1
            Next
            For i As Integer = 0 To lstUnh.Count - 1
                Dim drNew As DataRow = dtDetail.NewRow
                For j As Integer = lstUnh(i) + 1 To If(i >= lstUnh.Count - 1, tbFichierEdifact.Length - 1, lstUnh(i + 1))
                    Dim sLine() As String = tbFichierEdifact(j).Split("+"c)
                    Select Case sLine(0)
                        Case "DTM"
                            Dim sDTM() As String = sLine(1).Split(":"c)
                            If sDTM(0) = "203" Then
                                ' VIR_DATE is typed DateTime, so a date string shorter than eight
                                ' characters stores the default DateTime value rather than DBNull.
                                drNew("VIR_DATE") = GetDateTimeEdifact(sDTM(1))
                            End If
                        Case "RFF"
                            Dim sRFF() As String = sLine(1).Split(":"c)
                            If sRFF(0) = "CR" Then
                                drNew("VIR_REFERENCE") = sRFF(1)
                            End If
                        Case "MOA"
                            Dim sMOA() As String = sLine(1).Split(":"c)
                            If sMOA(0) = "9" Then
                                drNew("VIR_MONTANT") = TurboDLL.General.TransformeCDec(sMOA(1), 0D)
                                drNew("VIR_DEVISE") = sMOA(2)
                            End If
                        Case "FII"
                            Select Case sLine(1)
                                Case "BF"
                                    ' Unlike the transmission loader, both accounts are only
                                    ' formatted here, with no bank or agency lookups.
                                    drNew("VIR_COMPTE_BENEF") = General.GeneralFormaterRIB(sLine(2).Split(":"c)(0))
                                Case "OR"
                                    drNew("VIR_COMPTE_DEB") = General.GeneralFormaterRIB(sLine(2).Split(":"c)(0))
                            End Select
                        Case "NAD"
                            Select Case sLine(1)
                                Case "BE"
                                    drNew("VIR_NOM_BENEF") = sLine(4)
                                Case "OY"
                                    drNew("VIR_NOM_DEB") = sLine(4)
                            End Select
                    End Select
                Next
                dtDetail.Rows.Add(drNew)
            Next
        End Using
    End Sub


    Private Function PredicateEqualsUNH(ByVal s As String) As Boolean
        Return s = "UNH"
    End Function

End Module
