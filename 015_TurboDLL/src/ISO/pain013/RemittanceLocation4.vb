Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A related remittance information: the identification of the remittance.
    ''' </summary>
    Public Class RemittanceLocation4

        <XmlElement("RmtId")>
        Public __RmtId As String

        <XmlIgnore()>
        Public Property RmtId As String
            Get
                Return __RmtId
            End Get
            Set(value As String)
                __RmtId = value
            End Set
        End Property

    End Class

End Namespace
