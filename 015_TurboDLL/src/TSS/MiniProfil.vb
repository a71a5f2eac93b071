Partial Public Module TSS

    ''' <summary>A smartphone that receives statements: its TSS id, the accounts it may see (DOS_CODE joined by ","), whether it takes them zipped.</summary>
    Public Class MiniProfil
        Public Property IdTss As String
        Public Property DosCodes As String
        Public Property ZIP As Boolean

        Public Sub New(ByVal strIdTss As String, ByVal strDosCodes As String, ByVal blnZip As Boolean)
            IdTss = strIdTss
            DosCodes = strDosCodes
            ZIP = blnZip
        End Sub
    End Class

End Module
