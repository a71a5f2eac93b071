Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' One transaction of an entry: references, parties, remittance text.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class EntryTransaction2

        <XmlElement("Refs")>
        Public objRefs As TransactionReferences2

        <XmlElement("BkTxCd")>
        Public objBkTxCd As BankTransactionCodeStructure4

        <XmlElement("RltdPties")>
        Public objRltdPties As TransactionParty2

        <XmlElement("RmtInf")>
        Public objRmtInf As RemittanceInformation5

        <XmlElement("AddtlTxInf")>
        Public objAddtlTxInf As String

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Refs As TransactionReferences2
            Get
                If objRefs Is Nothing Then objRefs = New TransactionReferences2
                Return objRefs
            End Get
            Set(value As TransactionReferences2)
                objRefs = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property BkTxCd As BankTransactionCodeStructure4
            Get
                If objBkTxCd Is Nothing Then objBkTxCd = New BankTransactionCodeStructure4
                Return objBkTxCd
            End Get
            Set(value As BankTransactionCodeStructure4)
                objBkTxCd = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property RltdPties As TransactionParty2
            Get
                If objRltdPties Is Nothing Then objRltdPties = New TransactionParty2
                Return objRltdPties
            End Get
            Set(value As TransactionParty2)
                objRltdPties = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property RmtInf As RemittanceInformation5
            Get
                If objRmtInf Is Nothing Then objRmtInf = New RemittanceInformation5
                Return objRmtInf
            End Get
            Set(value As RemittanceInformation5)
                objRmtInf = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property AddtlTxInf As String
            Get
                Return objAddtlTxInf
            End Get
            Set(value As String)
                objAddtlTxInf = value
            End Set
        End Property

    End Class

End Namespace
