Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' An amount given in another currency than the one transferred.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class EquivalentAmount
    Public Amt As CurrencyAndAmount

    Public CcyOfTrf As String
End Class

End Namespace
