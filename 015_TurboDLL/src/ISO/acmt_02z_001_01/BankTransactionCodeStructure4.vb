Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' A bank transaction code: its domain, or a proprietary code.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class BankTransactionCodeStructure4

        <XmlElement("Domn")>
        Public objDomn As BankTransactionCodeStructure5

        <XmlElement("Prtry")>
        Public objPrtry As ProprietaryBankTransactionCodeStructure1

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Domn As BankTransactionCodeStructure5
            Get
                If objDomn Is Nothing Then objDomn = New BankTransactionCodeStructure5
                Return objDomn
            End Get
            Set(value As BankTransactionCodeStructure5)
                objDomn = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Prtry As ProprietaryBankTransactionCodeStructure1
            Get
                If objPrtry Is Nothing Then objPrtry = New ProprietaryBankTransactionCodeStructure1
                Return objPrtry
            End Get
            Set(value As ProprietaryBankTransactionCodeStructure1)
                objPrtry = value
            End Set
        End Property

    End Class

End Namespace
