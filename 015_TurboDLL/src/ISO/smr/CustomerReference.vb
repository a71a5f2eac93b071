Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A reference of the customer (CustRef), its text.
    ''' </summary>
    Public Class CustomerReference

        <XmlText()>
        Public Property Value As String

    End Class

End Namespace
