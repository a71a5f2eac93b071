Namespace SEPAMAIL

    ''' <summary>The sender and the receiver (BIC) of a SEPAmail file.</summary>
    Public Class Partner
        Public Property Sender As String
        Public Property Receiver As String
    End Class

End Namespace
