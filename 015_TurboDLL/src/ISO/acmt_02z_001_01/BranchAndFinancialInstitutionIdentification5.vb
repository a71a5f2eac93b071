Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' A bank (or one of its branches).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class BranchAndFinancialInstitutionIdentification5

        <XmlElement("FinInstnId")>
        Public objFinInstnId As FinancialInstitutionIdentification8

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FinInstnId As FinancialInstitutionIdentification8
            Get
                If objFinInstnId Is Nothing Then objFinInstnId = New FinancialInstitutionIdentification8
                Return objFinInstnId
            End Get
            Set(value As FinancialInstitutionIdentification8)
                objFinInstnId = value
            End Set
        End Property

    End Class

End Namespace
