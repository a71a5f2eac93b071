Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A bank (or one of its branches).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class BranchAndFinancialInstitutionIdentification3

        <XmlElement("FinInstnId")>
        Public __FinInstnId As FinancialInstitutionIdentification5Choice

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FinInstnId As FinancialInstitutionIdentification5Choice
            Get
                If __FinInstnId Is Nothing Then __FinInstnId = New FinancialInstitutionIdentification5Choice
                Return __FinInstnId
            End Get
            Set(value As FinancialInstitutionIdentification5Choice)
                __FinInstnId = value
            End Set
        End Property

    End Class

End Namespace
