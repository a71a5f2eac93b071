Namespace SCTv3

    ''' <summary>
    ''' Header block of a pain.001.001.02 message. XmlSerializer writes the public underscore
    ''' fields; the XmlIgnore properties wrap them for code. Each value-type field has a Specified
    ''' flag, and its element is written only while that flag is True.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType(TypeName:="GroupHeader1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class GroupHeader1

        ''' Message Identification is the point to point reference, as assigned by the instructing party, and sent to the next party in the payment chain to unambiguously identify the message.
        ''' The instructing party could be a debtor, an ultimate debtor, a creditor, an ultimate creditor or a dedicated initiating party.
        ''' Usage: The instructing party is requested to make its best effort to ensure the uniqueness of the message identification.
        <System.Xml.Serialization.XmlElement("MsgId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _MsgId As String

        '    Usage: This is the date and time at which the instructing party sent the
        '    transaction to the next party in the transaction chain.
        <System.Xml.Serialization.XmlElement("CreDtTm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CreDtTm As Date

        ''' <summary>
        ''' XmlSerializer reads this flag by naming convention: while it is False, CreDtTm is left
        ''' out of the output. Only the two date property setters set it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CreDtTmSpecified As Boolean

        '    Usage: Code/Free Text providing the authorisation for the payment
        '    At the leveling of the payment cycle
        '           PMT.2.2 Group Header
        <System.Xml.Serialization.XmlElement("Authstn", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Type:=GetType(String), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _AuthstnCollection As AuthstnCollection


        '    Usage: If BatchBooking is used, this field must have the value true. If
        '    BatchBooking is used, the amount(s) specified in the payment information will be
        '    debited as one overall amount. With BatchBooking, there is one debit per payment
        '    information block.
        '    If BatchBooking is not used then this field must have the value false. There
        '    will be one debit per transaction, therefore impacting the statement and value date
        '    for the debit entry per transaction. These transactions can then be mapped into the
        '    corresponding Credit Transfer Transaction Information occurrence.
        '    At the leveling of the payment cycle, PMT.1.1 Message and PMT.2.4 Payment
        '    Information
        <System.Xml.Serialization.XmlElement("BtchBookg", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="boolean", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _BtchBookg As Boolean

        ''' <summary>
        ''' Only the BtchBookg setter sets this flag. A False value stays out of the output unless
        ''' it is assigned through the property.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _BtchBookgSpecified As Boolean


        '    Usage: Number of individual transactions contained in the message.
        <System.Xml.Serialization.XmlElement("NbOfTxs", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _NbOfTxs As String

        '    Usage: Total of all individual amounts included in the message, irrespective of currencies.
        '    Total is equal to the sum of all amounts, whether individually expressed in an
        '    equivalent amount or not.
        <System.Xml.Serialization.XmlElement("CtrlSum", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CtrlSum As Decimal

        ''' <summary>
        ''' While this is False, CtrlSum is omitted. Assigning 0 through CtrlSum still sets the
        ''' flag, so 0 is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CtrlSumSpecified As Boolean

        '    Usage: Used to indicate if the amounts are grouped in the message,
        '    at the level of the payment information or at the level of the transaction information or
        '    have to be summed at the level of the transaction information.
        '    At the leveling of the payment cycle, PMT.5.2 Credit Transfer Transaction Information
        '           PMT.2.5 Payment Information
        '           PMT.2.1 Initiating Party
        <System.Xml.Serialization.XmlElement("Grpg", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                  IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Grpg As Grouping1Code
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _GrpgSpecified As Boolean

        ''' <summary>
        ''' Written whenever it is not Nothing. Reading InitgPty once is enough to emit an InitgPty
        ''' element, even if nothing in it is filled.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("InitgPty", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(PartyIdentification8), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _InitgPty As PartyIdentification8

        ''' <summary>
        ''' Same rule as InitgPty: any read of FwdgAgt creates an instance, and the element is then
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("FwdgAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(BranchAndFinancialInstitutionIdentification3), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _FwdgAgt As BranchAndFinancialInstitutionIdentification3

        ''' <summary>
        ''' No check for Nothing or for uniqueness is made here. Nothing omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property MsgId() As String
            Get
                Return _MsgId
            End Get
            Set(ByVal Value As String)
                _MsgId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CreDtTm() As Date
            Get
                Return _CreDtTm
            End Get
            Set(ByVal Value As Date)
                _CreDtTm = Value
                _CreDtTmSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' UTC view of the same stored value. The field holds local time, so setting 10:00 UTC on a
        ''' machine at UTC+2 stores 12:00, and the getter returns 10:00 again. A value of
        ''' Unspecified kind is treated as UTC by the setter and as local by the getter.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CreDtTmUtc() As Date
            Get
                Return _CreDtTm.ToUniversalTime
            End Get
            Set(ByVal Value As Date)
                _CreDtTm = Value.ToLocalTime
                _CreDtTmSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property AuthstnCollection() As AuthstnCollection
            Get
                ' Creates an empty collection on first read. An empty collection writes no Authstn
                ' elements, so this lazy creation does not change the output.
                If _AuthstnCollection Is Nothing Then _AuthstnCollection = New AuthstnCollection
                Return _AuthstnCollection
            End Get
            Set(ByVal Value As AuthstnCollection)
                _AuthstnCollection = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property BtchBookg() As Boolean
            Get
                Return _BtchBookg
            End Get
            Set(ByVal Value As Boolean)
                _BtchBookg = Value
                _BtchBookgSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' NbOfTxs is text, not a number, and Nothing omits the element. It has to agree with the
        ''' transactions actually in the message, which this class does not check.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property NbOfTxs() As String
            Get
                Return _NbOfTxs
            End Get
            Set(ByVal Value As String)
                _NbOfTxs = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: three transactions of 10.00, 20.50 and 5.25 give a CtrlSum of 35.75. Decimal
        ''' keeps the two places exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CtrlSum() As Decimal
            Get
                Return _CtrlSum
            End Get
            Set(ByVal Value As Decimal)
                _CtrlSum = Value
                _CtrlSumSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Setting any value, including the enum's first member, marks the element for output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Grpg() As Grouping1Code
            Get
                Return _Grpg
            End Get
            Set(ByVal Value As Grouping1Code)
                _Grpg = Value
                _GrpgSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property InitgPty() As PartyIdentification8
            Get
                If _InitgPty Is Nothing Then _InitgPty = New PartyIdentification8
                Return _InitgPty
            End Get
            Set(ByVal Value As PartyIdentification8)
                _InitgPty = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property FwdgAgt() As BranchAndFinancialInstitutionIdentification3
            Get
                If _FwdgAgt Is Nothing Then _FwdgAgt = New BranchAndFinancialInstitutionIdentification3
                Return _FwdgAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification3)
                _FwdgAgt = Value
            End Set
        End Property

        ''' <summary>
        ''' Only the field is set here, not _CreDtTmSpecified. This default timestamp reaches the
        ''' XML only after CreDtTm or CreDtTmUtc is assigned.
        ''' </summary>
        Public Sub New()
            With Me
                ._CreDtTm = Date.Now
            End With
        End Sub

    End Class
End Namespace
