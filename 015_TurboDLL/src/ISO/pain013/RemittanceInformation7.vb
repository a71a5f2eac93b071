Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The remittance information of a transfer: its unstructured lines (Ustrd).
    ''' </summary>
    Public Class RemittanceInformation7

        <XmlElement("Ustrd")>
        Public __UstrdCollection As List(Of String) = New List(Of String)

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property UstrdCollection As List(Of String)
            Get
                If __UstrdCollection Is Nothing Then __UstrdCollection = New List(Of String)
                Return __UstrdCollection
            End Get
            Set(value As List(Of String))
                __UstrdCollection = value
            End Set
        End Property

    End Class

End Namespace
