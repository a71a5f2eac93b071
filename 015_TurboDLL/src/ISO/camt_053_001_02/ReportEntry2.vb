' Holds one statement entry as XML elements for the XmlSerializer, which works on the public
' fields; the same-named properties are XmlIgnore and pass through to them. Nested objects (the
' amount, the dates, the bank code and the details list) are built on first read, so a caller can
' fill them in one chain, reading entry.Amt and then setting its members. Value-type fields behave
' differently: RvslInd is written only once it is set through its property, while CdtDbtInd and
' Sts have no such flag and are always written.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' One entry of a statement (an MT940 :61: line): amount, direction, dates, bank code and details.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class ReportEntry2

        <XmlElement("NtryRef")>
        Public objNtryRef As String

        <XmlElement("Amt")>
        Public objAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Always written: without a Specified flag, an entry whose sign was never set goes out
        ''' with the enum's zero value.
        ''' </summary>
        <XmlElement("CdtDbtInd")>
        Public objCdtDbtInd As CreditDebitCode

        <XmlElement("RvslInd", DataType:="boolean")>
        Public objRvslInd As Boolean

        ''' <summary>
        ''' Paired by name with objRvslInd: the serializer writes RvslInd only while this is True,
        ''' and reading XML sets it when the element is present. Assigning objRvslInd directly
        ''' leaves it False, so the value stays unwritten.
        ''' </summary>
        <XmlIgnore()>
        Public objRvslIndSpecified As Boolean

        ''' <summary>
        ''' Like CdtDbtInd, this is always written, with the enum's zero value if it was never set.
        ''' </summary>
        <XmlElement("Sts")>
        Public objSts As EntryStatus2Code

        <XmlElement("BookgDt")>
        Public objBookgDt As DateAndDateTimeChoice

        <XmlElement("ValDt")>
        Public objValDt As DateAndDateTimeChoice

        <XmlElement("AcctSvcrRef")>
        Public objAcctSvcrRef As String

        <XmlElement("BkTxCd")>
        Public objBkTxCd As BankTransactionCodeStructure4

        ''' <summary>
        ''' Each EntryDetails1 in the list is written as its own NtryDtls element with no wrapper;
        ''' an empty or Nothing list writes none, and reading XML adds one item per NtryDtls
        ''' element.
        ''' </summary>
        <XmlElement("NtryDtls", GetType(EntryDetails1))>
        Public objNtryDtlsCollection As EntryDetails1Collection

        <XmlElement("AddtlNtryInf")>
        Public objAddtlNtryInf As String

        <XmlIgnore()>
        Public Property NtryRef As String
            Get
                Return objNtryRef
            End Get
            Set(value As String)
                objNtryRef = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Amt As ActiveOrHistoricCurrencyAndAmount
            Get
                ' A read alone leaves an empty amount object that the serializer then writes as an
                ' Amt element; test objAmt for Nothing to check presence without creating it.
                If objAmt Is Nothing Then objAmt = New ActiveOrHistoricCurrencyAndAmount
                Return objAmt
            End Get
            Set(value As ActiveOrHistoricCurrencyAndAmount)
                objAmt = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CdtDbtInd As CreditDebitCode
            Get
                Return objCdtDbtInd
            End Get
            Set(value As CreditDebitCode)
                objCdtDbtInd = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property RvslInd As Boolean
            Get
                Return objRvslInd
            End Get
            Set(value As Boolean)
                objRvslInd = value
                objRvslIndSpecified = True
            End Set
        End Property

        <XmlIgnore()>
        Public Property Sts As EntryStatus2Code
            Get
                Return objSts
            End Get
            Set(value As EntryStatus2Code)
                objSts = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property BookgDt As DateAndDateTimeChoice
            Get
                ' BookgDt and ValDt each get their own instance, so filling one date never changes
                ' the other.
                If objBookgDt Is Nothing Then objBookgDt = New DateAndDateTimeChoice
                Return objBookgDt
            End Get
            Set(value As DateAndDateTimeChoice)
                objBookgDt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property ValDt As DateAndDateTimeChoice
            Get
                If objValDt Is Nothing Then objValDt = New DateAndDateTimeChoice
                Return objValDt
            End Get
            Set(value As DateAndDateTimeChoice)
                objValDt = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property AcctSvcrRef As String
            Get
                Return objAcctSvcrRef
            End Get
            Set(value As String)
                objAcctSvcrRef = value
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

        ''' <summary>The NtryDtls elements, one after the other without a wrapper.</summary>
        <XmlIgnore()>
        Public Property NtryDtlsCollection As EntryDetails1Collection
            Get
                ' Building the list on first read lets a caller add details without a Nothing
                ' check; an empty list made this way still writes no NtryDtls element.
                If objNtryDtlsCollection Is Nothing Then objNtryDtlsCollection = New EntryDetails1Collection
                Return objNtryDtlsCollection
            End Get
            Set(value As EntryDetails1Collection)
                objNtryDtlsCollection = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property AddtlNtryInf As String
            Get
                Return objAddtlNtryInf
            End Get
            Set(value As String)
                objAddtlNtryInf = value
            End Set
        End Property

    End Class

End Namespace
