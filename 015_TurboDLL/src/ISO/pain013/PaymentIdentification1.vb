' Holds a payment's instruction and end-to-end identifiers for XmlSerializer. Each public field
' becomes the element it names, and the XmlIgnore properties only read and write those fields, so
' nothing is written twice.
Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of a payment, end to end.
    ''' </summary>
    Public Class PaymentIdentification1

        <XmlElement("InstrId")>
        Public __InstrId As String

        ''' <summary>
        ''' Written after InstrId; a value of Nothing produces no element.
        ''' </summary>
        <XmlElement("EndToEndId")>
        Public __EndToEndId As String

        <XmlIgnore()>
        Public Property InstrId As String
            Get
                Return __InstrId
            End Get
            Set(value As String)
                __InstrId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property EndToEndId As String
            Get
                Return __EndToEndId
            End Get
            Set(value As String)
                __EndToEndId = value
            End Set
        End Property

    End Class

End Namespace
