Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The runtime type of Item selects InstdAmt (CurrencyAndAmount) or EqvtAmt (EquivalentAmount).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class AmountType2Choice
    <System.Xml.Serialization.XmlElementAttribute("InstdAmt", GetType(CurrencyAndAmount)),  _
     System.Xml.Serialization.XmlElementAttribute("EqvtAmt", GetType(EquivalentAmount))>  _
    Public Item As Object
End Class

End Namespace
