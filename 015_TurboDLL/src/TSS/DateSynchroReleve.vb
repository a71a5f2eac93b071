Partial Public Module TSS

    ''' <summary>The date up to which a smartphone received its statements.</summary>
    Public Class DateSynchroReleve
        Public Property IdValnotra As String
        Public Property DateReception As Date

        Public Overrides Function ToString() As String
            Return IdValnotra & " : " & DateReception.ToString("dd/MM/yyyy HH:mm:ss")
        End Function
    End Class

End Module
