Partial Public Module General

    ''' <summary>
    ''' The bank of a BIC for the SEPA imports: the country code (the 5th and 6th characters of the
    ''' BIC) when none is given, and the name of the bank from the SWIFT reference base
    ''' (SE_SWIFT_BICPlusIBAN); what isn't found is left as it was. strCodeBanque is kept as given.
    ''' </summary>
    Public Sub SEPARecupererBIC(ByRef strBic As String, ByRef strCodePays As String, ByRef strLibBanque As String, ByRef strCodeBanque As String)
        If IsEmpty(strBic, True) Then Exit Sub
        strBic = strBic.Trim.ToUpper
        If IsEmpty(strCodePays, True) AndAlso strBic.Length >= 6 Then strCodePays = strBic.Substring(4, 2)
        Dim strNomBanque As String = TurboDLL.General.GetAgenceFromCodeBic(strBic)
        If Not IsEmpty(strNomBanque, True) Then strLibBanque = strNomBanque
    End Sub

End Module
