' Gives the kind of a creditor reference, either coded or free text, and who issued it.
Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Cd (DocumentType3Code) or Prtry, and the issuer.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class CreditorReferenceType1
    ''' <summary>
    ''' A DocumentType3Code value is written as Cd and a String as Prtry; Nothing writes neither.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Cd", GetType(DocumentType3Code)),  _
     System.Xml.Serialization.XmlElementAttribute("Prtry", GetType(String))>  _
    Public Item As Object

    Public Issr As String
End Class

End Namespace
