Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Cd (CashAccountType4Code) or Prtry, told apart by the runtime type of Item.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class CashAccountType2
    <System.Xml.Serialization.XmlElementAttribute("Cd", GetType(CashAccountType4Code)),  _
     System.Xml.Serialization.XmlElementAttribute("Prtry", GetType(String))>  _
    Public Item As Object
End Class

End Namespace
