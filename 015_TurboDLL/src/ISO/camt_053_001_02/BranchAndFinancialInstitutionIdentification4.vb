Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A bank.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class BranchAndFinancialInstitutionIdentification4

        <XmlElement("FinInstnId")>
        Public objFinInstnId As FinancialInstitutionIdentification7

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FinInstnId As FinancialInstitutionIdentification7
            Get
                If objFinInstnId Is Nothing Then objFinInstnId = New FinancialInstitutionIdentification7
                Return objFinInstnId
            End Get
            Set(value As FinancialInstitutionIdentification7)
                objFinInstnId = value
            End Set
        End Property

    End Class

End Namespace
