Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A branch of a bank.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class BranchData
    Public Id As String

    Public Nm As String

    Public PstlAdr As PostalAddress1
End Class

End Namespace
