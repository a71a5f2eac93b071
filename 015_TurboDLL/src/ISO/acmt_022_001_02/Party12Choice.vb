Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' A party, as a party or as a bank.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class Party12Choice

        <XmlElement("Pty")>
        Public objPty As PartyIdentification43

        <XmlElement("Agt")>
        Public objAgt As BranchAndFinancialInstitutionIdentification5

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Pty As PartyIdentification43
            Get
                If objPty Is Nothing Then objPty = New PartyIdentification43
                Return objPty
            End Get
            Set(value As PartyIdentification43)
                objPty = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Agt As BranchAndFinancialInstitutionIdentification5
            Get
                If objAgt Is Nothing Then objAgt = New BranchAndFinancialInstitutionIdentification5
                Return objAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification5)
                objAgt = value
            End Set
        End Property

    End Class

End Namespace
