''' <summary>
''' A bank to create in the BANQUE table of the direct debits' base, read from a record of the
''' file: its name, country and BIC, and the index of the record (its line of the report).
''' </summary>
Public Class clsBanque
    Public BQE_NOM As String
    Public BQE_CODEPAYS As String
    Public BQE_BIC As String
    Public intIndexEnregistrement As Integer

    Public Sub New(ByVal strNom As String, ByVal strCodePays As String, ByVal strBic As String, ByVal intIndex As Integer)
        BQE_NOM = strNom
        BQE_CODEPAYS = strCodePays
        BQE_BIC = strBic
        intIndexEnregistrement = intIndex
    End Sub
End Class
