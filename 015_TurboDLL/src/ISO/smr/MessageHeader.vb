Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The header of a message (MsgHdr): its expiry date and time, as written (ISO 8601).
    ''' </summary>
    Public Class MessageHeader

        Public Property MsgExpiry As String

    End Class

End Namespace
