Partial Public Module TSS

    ''' <summary>
    ''' What the server knows of a file for one smartphone: the file's hash (Order_Id), the
    ''' smartphone, its state, who sent it and when, who signed it and when (joined by ";").
    ''' </summary>
    Public Class Order_Id
        Public Property Order_Id As String
        Public Property Id_Valnotra As String
        Public Property Action As Action
        Public Property Sent_By As String
        Public Property Sent_At As String
        Public Property Signed_By As String
        Public Property Signed_At As String
    End Class

End Module
