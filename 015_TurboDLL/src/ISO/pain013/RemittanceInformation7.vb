Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The remittance information of a transfer: its unstructured lines (Ustrd).
    ''' </summary>
    Public Class RemittanceInformation7

        <XmlElement("Ustrd")>
        Public Property UstrdCollection As List(Of String)

    End Class

End Namespace
