Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A bank (or one of its branches).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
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
