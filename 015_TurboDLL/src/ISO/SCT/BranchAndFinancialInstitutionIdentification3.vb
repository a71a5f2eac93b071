Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' A bank (FinInstnId, the BIC as a string by default) and its branch.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class BranchAndFinancialInstitutionIdentification3
    Public FinInstnId As FinancialInstitutionIdentification5Choice

    Public BrnchId As BranchData
End Class

End Namespace
