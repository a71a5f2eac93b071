Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' A party, its account and its bank.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class IdentificationInformation2

        <XmlElement("Pty")>
        Public objPty As PartyIdentification43

        <XmlElement("Acct")>
        Public objAcct As AccountIdentification4Choice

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
        Public Property Acct As AccountIdentification4Choice
            Get
                If objAcct Is Nothing Then objAcct = New AccountIdentification4Choice
                Return objAcct
            End Get
            Set(value As AccountIdentification4Choice)
                objAcct = value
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
