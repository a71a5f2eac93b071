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

End Module
