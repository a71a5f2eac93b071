Partial Public Module General

    ''' <summary>
    ''' A SEPA identifier (the reference of a remittance, of a payment, the end-to-end reference,
    ''' the reference of a mandate, the identification of a party) that the rules of the SEPA
    ''' schemes refuse: one that starts or ends with "/" or holds "//". An empty identifier is no
    ''' invalid one.
    ''' </summary>
    Public Function isIdentifiantInvalide(ByVal objIdentifiant As Object) As Boolean
        Dim strIdentifiant As String = TransformeCStr(objIdentifiant, False, False)
        If strIdentifiant = "" Then Return False
        Return strIdentifiant.StartsWith("/") OrElse strIdentifiant.EndsWith("/") OrElse strIdentifiant.Contains("//")
    End Function

End Module
