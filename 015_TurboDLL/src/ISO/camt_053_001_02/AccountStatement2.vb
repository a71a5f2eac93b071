' Maps one account statement to and from XML through XmlSerializer. The public obj fields carry
' the data and set the element order, while the matching properties are XmlIgnore'd wrappers for
' callers. Optional numbers and dates pair a value field with an objXxxSpecified flag that the
' serializer reads, and the setters raise that flag. Getters build child objects and the Bal and
' Ntry lists on first read, so a caller can fill a nested path such as Acct.Id in one expression.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' One statement of one account: its balances (Bal) and its entries (Ntry).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class AccountStatement2

        ''' <summary>
        ''' Fields are written in declaration order, so this order must follow the schema sequence;
        ''' moving a field moves its element in the output.
        ''' </summary>
        <XmlElement("Id")>
        Public objId As String

        <XmlElement("ElctrncSeqNb", DataType:="decimal")>
        Public objElctrncSeqNb As Decimal

        ''' <summary>
        ''' XmlSerializer pairs a field X with a Boolean named XSpecified. When the flag is False
        ''' the element is skipped on write, and on read the flag is set True if the element was
        ''' present.
        ''' </summary>
        <XmlIgnore()>
        Public objElctrncSeqNbSpecified As Boolean

        <XmlElement("LglSeqNb", DataType:="decimal")>
        Public objLglSeqNb As Decimal

        <XmlIgnore()>
        Public objLglSeqNbSpecified As Boolean

        <XmlElement("CreDtTm", DataType:="dateTime")>
        Public objCreDtTm As Date

        ''' <summary>
        ''' Only the property setter or the serializer turns this flag on; clearing it means
        ''' assigning False to this field directly.
        ''' </summary>
        <XmlIgnore()>
        Public objCreDtTmSpecified As Boolean

        ''' <summary>
        ''' FrToDt has no flag: a Nothing field is left out, while any instance is written, even an
        ''' empty one made by the getter.
        ''' </summary>
        <XmlElement("FrToDt")>
        Public objFrToDt As DateTimePeriodDetails

        <XmlElement("Acct")>
        Public objAcct As CashAccount20

        ''' <summary>
        ''' GetType(CashBalance3) tells the serializer what each item is, because the ArrayList base
        ''' holds Object; an item of another type cannot be written.
        ''' </summary>
        <XmlElement("Bal", GetType(CashBalance3))>
        Public objBalCollection As CashBalance3Collection

        <XmlElement("TxsSummry")>
        Public objTxsSummry As TotalTransactions2

        ''' <summary>
        ''' Same unwrapped pattern as Bal: each ReportEntry2 becomes one Ntry element after
        ''' TxsSummry, and an empty or Nothing list writes no Ntry at all.
        ''' </summary>
        <XmlElement("Ntry", GetType(ReportEntry2))>
        Public objNtryCollection As ReportEntry2Collection

        <XmlElement("AddtlStmtInf")>
        Public objAddtlStmtInf As String

        ''' <summary>
        ''' The properties are XmlIgnore so that each value is serialized once, through its obj
        ''' field only.
        ''' </summary>
        <XmlIgnore()>
        Public Property Id As String
            Get
                Return objId
            End Get
            Set(value As String)
                objId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property ElctrncSeqNb As Decimal
            Get
                Return objElctrncSeqNb
            End Get
            Set(value As Decimal)
                objElctrncSeqNb = value
                ' Raising the flag here makes a value set in code appear in the output, even 0;
                ' assigning objElctrncSeqNb directly leaves the flag as it was.
                objElctrncSeqNbSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property LglSeqNb As Decimal
            Get
                Return objLglSeqNb
            End Get
            Set(value As Decimal)
                objLglSeqNb = value
                objLglSeqNbSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property CreDtTm As Date
            Get
                Return objCreDtTm
            End Get
            Set(value As Date)
                objCreDtTm = value
                objCreDtTmSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FrToDt As DateTimePeriodDetails
            Get
                ' Reading FrToDt only to test it still stores a new empty object, which is then
                ' written as an empty FrToDt element; test objFrToDt instead.
                If objFrToDt Is Nothing Then objFrToDt = New DateTimePeriodDetails
                Return objFrToDt
            End Get
            Set(value As DateTimePeriodDetails)
                objFrToDt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Acct As CashAccount20
            Get
                If objAcct Is Nothing Then objAcct = New CashAccount20
                Return objAcct
            End Get
            Set(value As CashAccount20)
                objAcct = value
            End Set
        End Property

        ''' <summary>The Bal elements, one after the other without a wrapper.</summary>
        <XmlIgnore()>
        Public Property BalCollection As CashBalance3Collection
            Get
                ' Unlike the single children, a list made here by a read writes nothing until
                ' items are added.
                If objBalCollection Is Nothing Then objBalCollection = New CashBalance3Collection
                Return objBalCollection
            End Get
            Set(value As CashBalance3Collection)
                objBalCollection = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TxsSummry As TotalTransactions2
            Get
                ' Like FrToDt, a read here alone leaves an empty TxsSummry element in the output.
                If objTxsSummry Is Nothing Then objTxsSummry = New TotalTransactions2
                Return objTxsSummry
            End Get
            Set(value As TotalTransactions2)
                objTxsSummry = value
            End Set
        End Property

        ''' <summary>The Ntry elements, one after the other without a wrapper.</summary>
        <XmlIgnore()>
        Public Property NtryCollection As ReportEntry2Collection
            Get
                If objNtryCollection Is Nothing Then objNtryCollection = New ReportEntry2Collection
                Return objNtryCollection
            End Get
            Set(value As ReportEntry2Collection)
                ' Nothing may be assigned; the next read then makes a fresh empty list.
                objNtryCollection = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing leaves AddtlStmtInf out, while an empty string writes an empty element.
        ''' </summary>
        <XmlIgnore()>
        Public Property AddtlStmtInf As String
            Get
                Return objAddtlStmtInf
            End Get
            Set(value As String)
                objAddtlStmtInf = value
            End Set
        End Property

    End Class

End Namespace
