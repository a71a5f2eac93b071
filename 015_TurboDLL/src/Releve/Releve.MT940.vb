''' <summary>
''' TurboDLL.Releve: the bank statements. This part reads the SWIFT MT940 statements.
''' </summary>
Partial Public Module Releve

    ''' <summary>A date of an MT940 statement, written YYMMDD (the 21st century).</summary>
    Public Function ConversionDateMT940(ByVal strDate As String) As Date
        Return New Date(2000 + CInt(strDate.Substring(0, 2)), CInt(strDate.Substring(2, 2)), CInt(strDate.Substring(4, 2)))
    End Function

    ''' <summary>
    ''' The operation code of an MT940 :61: line from its transaction type (N, S or F followed by
    ''' three letters: NTRF, NCHK...) and its direction ("C" or "D"): the CFONB codes of transfers
    ''' (05 received, 06 sent) and cheques (01 paid, 15 deposited); any other type keeps its three
    ''' letters.
    ''' </summary>
    Public Function GetCodeOperationMT490(ByVal strTypeTransaction As String, ByVal strDebitCredit As String) As String
        Dim strCode As String = If(strTypeTransaction Is Nothing, "", strTypeTransaction.Trim.ToUpperInvariant)
        If strCode.Length = 4 Then strCode = strCode.Substring(1)
        Dim blnCredit As Boolean = String.Equals(strDebitCredit, "C", StringComparison.OrdinalIgnoreCase)
        Select Case strCode
            Case "TRF" : Return If(blnCredit, "05", "06")
            Case "CHK" : Return If(blnCredit, "15", "01")
        End Select
        Return strCode
    End Function

    ''' <summary>
    ''' The operation code of the CFONB 240 records (31/34/39) of a camt.054 entry from its ISO
    ''' bank transaction code (domain, family, sub-family): direct debits (families IDDT, RDDT)
    ''' give "08", credit transfers (ICDT, RCDT) "02", anything else two spaces. blnIsPrelevement
    ''' tells a direct debit, blnIsRejet a return or reject (sub-families of unpaid, returned,
    ''' rejected or reversed items). strCodeProprietaire, a proprietary code, is taken as it is
    ''' when given. The three flags of the callers (domestic, international, returns) leave the
    ''' reading the same.
    ''' </summary>
    Public Function BankTransactionCodeToCodeCfonb240(ByVal strCodeProprietaire As String, ByVal strDomaine As String, ByVal strFamille As String, ByVal strSousFamille As String,
                                                     ByVal blnNational As Boolean, ByVal blnInternational As Boolean, ByVal blnRetours As Boolean,
                                                     ByRef blnIsPrelevement As Boolean, ByRef blnIsRejet As Boolean) As String
        Dim strFamilleMaj As String = If(strFamille, "").Trim.ToUpperInvariant
        Dim strSousFamilleMaj As String = If(strSousFamille, "").Trim.ToUpperInvariant
        blnIsPrelevement = (strFamilleMaj = "IDDT" OrElse strFamilleMaj = "RDDT")
        Select Case strSousFamilleMaj
            Case "UPDD", "RPCR", "RRTN", "ARET", "AREV", "PRDD", "RCDD", "RJCT", "UPCT", "RRCT"
                blnIsRejet = True
            Case Else
                blnIsRejet = False
        End Select
        If Not IsEmpty(strCodeProprietaire) Then Return CutString(strCodeProprietaire, 2).PadRight(2)
        If blnIsPrelevement Then Return "08"
        If strFamilleMaj = "ICDT" OrElse strFamilleMaj = "RCDT" Then Return "02"
        Return "  "
    End Function

End Module
