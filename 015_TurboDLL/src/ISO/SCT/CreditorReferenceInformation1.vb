Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The creditor's reference and its type.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class CreditorReferenceInformation1
    Public CdtrRefTp As CreditorReferenceType1

    Public CdtrRef As String
End Class

End Namespace
