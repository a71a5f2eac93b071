Partial Public Module TSS

    ''' <summary>A smartphone of the suite as the server knows it: its id, its SE profile, its state (OK when in service), whether it takes zipped content.</summary>
    Public Class MiniSmart
        Public Property Id_Valnotra As String
        Public Property Profil_SE As String
        Public Property State As String
        Public Property Zip As Boolean
        Public Property Commentaire As String
    End Class

End Module
