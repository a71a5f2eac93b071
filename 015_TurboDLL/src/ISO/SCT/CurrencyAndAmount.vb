Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' An amount with its currency as the Ccy attribute, for example <InstdAmt Ccy="EUR">10.50</InstdAmt>.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class CurrencyAndAmount
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Ccy As String

    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Value As Decimal
End Class

End Namespace
