Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A reference of the customer (CustRef), its text.
    ''' </summary>
    Public Class CustRef

        <XmlText()>
        Public __Value As String

        <XmlIgnore()>
        Public Property Value As String
            Get
                Return __Value
            End Get
            Set(value As String)
                __Value = value
            End Set
        End Property

    End Class

End Namespace
