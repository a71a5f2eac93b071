Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A bank identified by several means at once.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class FinancialInstitutionIdentification3
    Public BIC As String

    Public ClrSysMmbId As ClearingSystemMemberIdentification3Choice

    Public Nm As String

    Public PstlAdr As PostalAddress1

    Public PrtryId As GenericIdentification3
End Class

End Namespace
