Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Date and place of birth of a person.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class DateAndPlaceOfBirth
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public BirthDt As Date

    Public PrvcOfBirth As String

    Public CityOfBirth As String

    Public CtryOfBirth As String
End Class

End Namespace
