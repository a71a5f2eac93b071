Partial Public Module General

    ''' <summary>
    ''' The RIB of a French IBAN (getRibFromIBAN) split into its parts: the bank code, the branch
    ''' code, the account number and the RIB key; each part is "" when the IBAN is too short to
    ''' hold a RIB. Returns the RIB.
    ''' </summary>
    Public Function getRibFromIBAN(ByVal strIban As String, ByRef strCodeBanque As String, ByRef strCodeGuichet As String, ByRef strNumeroCompte As String, ByRef strCleRib As String) As String
        Dim strRib As String = getRibFromIBAN(strIban)
        strCodeBanque = GetCodeBanqueFromRIB(strRib)
        strCodeGuichet = GetCodeGuichetFromRIB(strRib)
        strNumeroCompte = GetNumeroDeCompteFromRIB(strRib)
        strCleRib = GetClefRibFromRIB(strRib)
        Return strRib
    End Function

End Module
