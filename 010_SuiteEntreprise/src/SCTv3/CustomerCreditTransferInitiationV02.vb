' Maps pieces of the ISO 20022 pain.001.001.02 customer credit transfer message onto classes that
' XmlSerializer can read and write: the group header, payment instruction, regulatory reporting,
' purpose, birth details and party identification. Each element is carried by a public underscore
' field that holds the XmlElement attribute. The property of the same name is marked XmlIgnore and
' only wraps that field, so the serializer sees each element once. Every value-type element is
' paired with a Boolean Specified field that its property setters raise, and the serializer emits
' the element only while that flag is True. Every child object and collection is created lazily on
' its first property read.
Imports System.Xml.Serialization


Namespace SCTv3

    ''' <summary>
    ''' The XmlType attribute fixes the schema type name and namespace independently of the CLR
    ''' class name. Every element member below is qualified in that same namespace, so a change to
    ''' the namespace string must be made on all of them together.
    ''' </summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", TypeName:="GroupHeader1")> Public Class GroupHeader1
        ''' <summary>
        ''' MsgId
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MsgId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _MsgId As String
        ''' <summary>
        ''' Reference-typed elements like this one have no Specified flag. With IsNullable set to
        ''' False, a Nothing value makes the serializer leave the MsgId element out entirely, and an
        ''' empty string still writes an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property MsgId() As String
            Get
                Return _MsgId
            End Get
            Set(ByVal Value As String)
                _MsgId = Value
            End Set
        End Property

        ''' <summary>
        ''' CreDtTm
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CreDtTm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _CreDtTm As System.DateTime
        ''' <summary>
        ''' The setter raises _CreDtTmSpecified as well as storing the value. Code that assigns the
        ''' _CreDtTm field directly bypasses that, and the element stays absent from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property CreDtTm() As System.DateTime
            Get
                Return _CreDtTm
            End Get
            Set(ByVal Value As System.DateTime)
                ' The flag is raised only after the value is stored, so the serializer never sees
                ' the flag set without a value in place.
                _CreDtTm = Value
                '13Bis
                _CreDtTmSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs a Boolean member named after an element member plus Specified with
        ''' that member. While the flag is False the CreDtTm element is skipped on write, and on
        ''' read the serializer sets the flag to True when the element is present. XmlIgnore keeps
        ''' the flag itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _CreDtTmSpecified As Boolean
        ''' <summary>
        ''' Gives a UTC view over the same stored local value. For example, at UTC+02:00, setting
        ''' 08:00 UTC stores 10:00 local, and the getter converts it back to 08:00. A value whose
        ''' Kind is Unspecified is treated as UTC by ToLocalTime in the setter, but as local by
        ''' ToUniversalTime in the getter.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property CreDtTmUtc() As System.DateTime
            Get
                Return _CreDtTm.ToUniversalTime
            End Get
            Set(ByVal Value As System.DateTime)
                ' Converting to local time keeps the field in the same form that the CreDtTm
                ' setter and the constructor put there. It raises the same Specified flag, so
                ' either property makes the element appear.
                _CreDtTm = Value.ToLocalTime
                '13Bis
                _CreDtTmSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' Authstn
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(String), ElementName:="Authstn", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _AuthstnCollection As AuthstnCollection
        ''' <summary>
        ''' The GetType(String) in the field's XmlElement attribute makes each item a separate
        ''' Authstn sibling element, with no wrapping element. An empty collection therefore writes
        ''' no Authstn at all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property AuthstnCollection() As AuthstnCollection
            Get
                ' The null check also covers a Nothing passed to the setter, so callers can always
                ' Add to the result without checking it first.
                If _AuthstnCollection Is Nothing Then
                    _AuthstnCollection = New AuthstnCollection
                End If

                Return _AuthstnCollection
            End Get
            Set(ByVal Value As AuthstnCollection)
                _AuthstnCollection = Value
            End Set
        End Property

        ''' <summary>
        ''' BtchBookg
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="BtchBookg", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="boolean", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _BtchBookg As Boolean
        ''' <summary>
        ''' Boolean defaults to False, so only the flag can tell an unset value from an explicit
        ''' False. Setting False through this property still writes BtchBookg as false.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property BtchBookg() As Boolean
            Get
                Return _BtchBookg
            End Get
            Set(ByVal Value As Boolean)
                _BtchBookg = Value
                '13Bis
                _BtchBookgSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' This flag stays False after construction, so a new header carries no BtchBookg element
        ''' until the property is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _BtchBookgSpecified As Boolean

        ''' <summary>
        ''' NbOfTxs
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="NbOfTxs", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _NbOfTxs As String
        ''' <summary>
        ''' The transaction count is held as text and written as given. Nothing in this class checks
        ''' that it is numeric or that it matches any transaction collection.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property NbOfTxs() As String
            Get
                Return _NbOfTxs
            End Get
            Set(ByVal Value As String)
                _NbOfTxs = Value
            End Set
        End Property

        ''' <summary>
        ''' CtrlSum
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtrlSum", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _CtrlSum As Decimal
        ''' <summary>
        ''' Like the count, the control sum is written as supplied and is not computed from any
        ''' amounts here. The decimal DataType writes it in invariant XML decimal form.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property CtrlSum() As Decimal
            Get
                Return _CtrlSum
            End Get
            Set(ByVal Value As Decimal)
                _CtrlSum = Value
                '13Bis
                _CtrlSumSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' Because Decimal defaults to zero, an unset sum and an explicit 0 differ only through
        ''' this flag. Setting 0 through the property writes CtrlSum with a value of 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _CtrlSumSpecified As Boolean

        ''' <summary>
        ''' Grpg
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Grpg", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Grpg As Grouping1Code
        ''' <summary>
        ''' An unset enum field holds the enum's zero value. The setter raises the flag so that only
        ''' a deliberately chosen grouping code reaches the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Grpg() As Grouping1Code
            Get
                Return _Grpg
            End Get
            Set(ByVal Value As Grouping1Code)
                _Grpg = Value
                '13Bis
                _GrpgSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' Read by the serializer alongside _Grpg. After deserialization it is True only if the
        ''' Grpg element was present in the input.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _GrpgSpecified As Boolean

        ''' <summary>
        ''' InitgPty
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="InitgPty", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _InitgPty As PartyIdentification8
        ''' <summary>
        ''' Reading this property, even just to inspect it, leaves a new PartyIdentification8 in the
        ''' field. The next serialization then writes an InitgPty element, which is empty if nothing
        ''' was filled in.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property InitgPty() As PartyIdentification8
            Get
                If _InitgPty Is Nothing Then
                    _InitgPty = New PartyIdentification8
                End If

                Return _InitgPty
            End Get
            Set(ByVal Value As PartyIdentification8)
                _InitgPty = Value
            End Set
        End Property

        ''' <summary>
        ''' FwdgAgt
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FwdgAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _FwdgAgt As BranchAndFinancialInstitutionIdentification3
        ''' <summary>
        ''' Follows the same lazy pattern as InitgPty. A caller that wants FwdgAgt omitted must
        ''' avoid reading this property or must set it back to Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property FwdgAgt() As BranchAndFinancialInstitutionIdentification3
            Get
                If _FwdgAgt Is Nothing Then
                    _FwdgAgt = New BranchAndFinancialInstitutionIdentification3
                End If

                Return _FwdgAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification3)
                _FwdgAgt = Value
            End Set
        End Property


        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor and calls it before filling
        ''' fields from the input. _CreDtTm is seeded with the current local time, but its flag
        ''' stays False, so a new header writes no CreDtTm until CreDtTm or CreDtTmUtc is set, even
        ''' though reading the property returns the construction time.
        ''' </summary>
        Public Sub New()
            _CreDtTm = System.DateTime.Now
        End Sub

    End Class


    ''' <summary>
    ''' <para>Structured information needed for regulatory reporting.</para>
    ''' </summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", TypeName:="StructuredRegulatoryReporting2")> Public Class StructuredRegulatoryReporting2
        ''' <summary>
        ''' Cd
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Cd As String
        ''' <summary>
        ''' The code is written only when it is not Nothing. Its content is not checked against any
        ''' code list here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Cd() As String
            Get
                Return _Cd
            End Get
            Set(ByVal Value As String)
                _Cd = Value
            End Set
        End Property

        ''' <summary>
        ''' Amt
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Amt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Amt As CurrencyAndAmount
        ''' <summary>
        ''' Reading Amt creates an empty CurrencyAndAmount, which is then serialized as an Amt
        ''' element whether or not it was filled.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Amt() As CurrencyAndAmount
            Get
                If _Amt Is Nothing Then
                    _Amt = New CurrencyAndAmount
                End If

                Return _Amt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                _Amt = Value
            End Set
        End Property

        ''' <summary>
        ''' Inf
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Inf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Inf As String
        ''' <summary>
        ''' The free-text information is passed through as given, and a Nothing value drops the Inf
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Inf() As String
            Get
                Return _Inf
            End Get
            Set(ByVal Value As String)
                _Inf = Value
            End Set
        End Property


        ''' <summary>
        ''' Kept so that XmlSerializer can instantiate the type. No fields are seeded, so every
        ''' element of a new instance starts absent.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class


    ''' <summary>
    ''' <para>Set of elements used to indicate the specifics of a payment transaction.</para>
    ''' </summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", TypeName:="PaymentInstructionInformation1")> Public Class PaymentInstructionInformation1
        ''' <summary>
        ''' PmtInfId
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtInfId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _PmtInfId As String
        ''' <summary>
        ''' Written only when set to a non-Nothing string. Uniqueness across instructions is not
        ''' enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property PmtInfId() As String
            Get
                Return _PmtInfId
            End Get
            Set(ByVal Value As String)
                _PmtInfId = Value
            End Set
        End Property

        ''' <summary>
        ''' PmtMtd
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtMtd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _PmtMtd As PaymentMethod3Code
        ''' <summary>
        ''' The setter raises _PmtMtdSpecified. Without that flag, the enum's zero value would never
        ''' be written on its own.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property PmtMtd() As PaymentMethod3Code
            Get
                Return _PmtMtd
            End Get
            Set(ByVal Value As PaymentMethod3Code)
                _PmtMtd = Value
                '13Bis
                _PmtMtdSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' This flag is set True by the serializer when PmtMtd is read from input, and by the
        ''' setter above. Nothing in this class resets it to False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _PmtMtdSpecified As Boolean

        ''' <summary>
        ''' PmtTpInf
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtTpInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _PmtTpInf As PaymentTypeInformation1
        ''' <summary>
        ''' Lazily creates the payment type information on first read, so that reading the property
        ''' adds a PmtTpInf element to the next output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property PmtTpInf() As PaymentTypeInformation1
            Get
                If _PmtTpInf Is Nothing Then
                    _PmtTpInf = New PaymentTypeInformation1
                End If

                Return _PmtTpInf
            End Get
            Set(ByVal Value As PaymentTypeInformation1)
                _PmtTpInf = Value
            End Set
        End Property

        ''' <summary>
        ''' ReqdExctnDt
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ReqdExctnDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _ReqdExctnDt As System.DateTime
        ''' <summary>
        ''' The "date" DataType makes the serializer write only the year-month-day part, so the time
        ''' of day that the constructor or a caller supplies is dropped on output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property ReqdExctnDt() As System.DateTime
            Get
                Return _ReqdExctnDt
            End Get
            Set(ByVal Value As System.DateTime)
                ' Storing the value and raising the flag together means any assignment through
                ' this property, including the constructor's default date, becomes visible in the
                ' XML.
                _ReqdExctnDt = Value
                '13Bis
                _ReqdExctnDtSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' Because the constructor fills _ReqdExctnDt directly, this flag is the only thing that
        ''' keeps that seeded date out of the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _ReqdExctnDtSpecified As Boolean
        ''' <summary>
        ''' Because the element holds only a date, the UTC-to-local conversion can move the calendar
        ''' day. At UTC+02:00, setting 23:00 UTC stores 01:00 local on the following day, and that
        ''' following day is the one that is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property ReqdExctnDtUtc() As System.DateTime
            Get
                Return _ReqdExctnDt.ToUniversalTime
            End Get
            Set(ByVal Value As System.DateTime)
                _ReqdExctnDt = Value.ToLocalTime
                '13Bis
                _ReqdExctnDtSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' PoolgAdjstmntDt
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PoolgAdjstmntDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _PoolgAdjstmntDt As System.DateTime
        ''' <summary>
        ''' Also date-only on the wire, with the same Specified handling as ReqdExctnDt. The two
        ''' dates are independent, and no ordering between them is checked.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property PoolgAdjstmntDt() As System.DateTime
            Get
                Return _PoolgAdjstmntDt
            End Get
            Set(ByVal Value As System.DateTime)
                _PoolgAdjstmntDt = Value
                '13Bis
                _PoolgAdjstmntDtSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' This flag starts False even though the constructor seeds _PoolgAdjstmntDt. It becomes
        ''' True through either setter or through deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _PoolgAdjstmntDtSpecified As Boolean
        ''' <summary>
        ''' Subject to the same day shift as ReqdExctnDtUtc: the getter converts the stored local
        ''' value to UTC, and the setter converts the incoming value to local before storing it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property PoolgAdjstmntDtUtc() As System.DateTime
            Get
                Return _PoolgAdjstmntDt.ToUniversalTime
            End Get
            Set(ByVal Value As System.DateTime)
                _PoolgAdjstmntDt = Value.ToLocalTime
                '13Bis
                _PoolgAdjstmntDtSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' Dbtr
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Dbtr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Dbtr As PartyIdentification8
        ''' <summary>
        ''' Dbtr, InitgPty and UltmtDbtr share the PartyIdentification8 type, but each property
        ''' lazily creates and keeps its own separate instance.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Dbtr() As PartyIdentification8
            Get
                If _Dbtr Is Nothing Then
                    _Dbtr = New PartyIdentification8
                End If

                Return _Dbtr
            End Get
            Set(ByVal Value As PartyIdentification8)
                _Dbtr = Value
            End Set
        End Property

        ''' <summary>
        ''' DbtrAcct
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="DbtrAcct", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _DbtrAcct As CashAccount7
        ''' <summary>
        ''' Reading this property attaches an empty CashAccount7 that will be serialized. Assign
        ''' Nothing to remove the DbtrAcct element again.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property DbtrAcct() As CashAccount7
            Get
                If _DbtrAcct Is Nothing Then
                    _DbtrAcct = New CashAccount7
                End If

                Return _DbtrAcct
            End Get
            Set(ByVal Value As CashAccount7)
                _DbtrAcct = Value
            End Set
        End Property

        ''' <summary>
        ''' DbtrAgt
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="DbtrAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _DbtrAgt As BranchAndFinancialInstitutionIdentification3
        ''' <summary>
        ''' Same lazy creation. The agent object is owned by this instruction unless a caller
        ''' assigns a shared instance through the setter.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property DbtrAgt() As BranchAndFinancialInstitutionIdentification3
            Get
                If _DbtrAgt Is Nothing Then
                    _DbtrAgt = New BranchAndFinancialInstitutionIdentification3
                End If

                Return _DbtrAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification3)
                _DbtrAgt = Value
            End Set
        End Property

        ''' <summary>
        ''' DbtrAgtAcct
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="DbtrAgtAcct", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _DbtrAgtAcct As CashAccount7
        ''' <summary>
        ''' Uses the same CashAccount7 type as DbtrAcct and ChrgsAcct, with a separate field for
        ''' each and no link between them.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property DbtrAgtAcct() As CashAccount7
            Get
                If _DbtrAgtAcct Is Nothing Then
                    _DbtrAgtAcct = New CashAccount7
                End If

                Return _DbtrAgtAcct
            End Get
            Set(ByVal Value As CashAccount7)
                _DbtrAgtAcct = Value
            End Set
        End Property

        ''' <summary>
        ''' UltmtDbtr
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="UltmtDbtr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _UltmtDbtr As PartyIdentification8
        ''' <summary>
        ''' The ultimate debtor is written only when this field is non-Nothing, which also happens
        ''' once the getter has run.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property UltmtDbtr() As PartyIdentification8
            Get
                If _UltmtDbtr Is Nothing Then
                    _UltmtDbtr = New PartyIdentification8
                End If

                Return _UltmtDbtr
            End Get
            Set(ByVal Value As PartyIdentification8)
                _UltmtDbtr = Value
            End Set
        End Property

        ''' <summary>
        ''' ChrgBr
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChrgBr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _ChrgBr As ChargeBearerType1Code
        ''' <summary>
        ''' The charge bearer enum is emitted only after the setter raises _ChrgBrSpecified. An
        ''' untouched instance writes no ChrgBr element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property ChrgBr() As ChargeBearerType1Code
            Get
                Return _ChrgBr
            End Get
            Set(ByVal Value As ChargeBearerType1Code)
                _ChrgBr = Value
                '13Bis
                _ChrgBrSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' Set True by the ChrgBr setter or by the serializer on read. Clearing it hides ChrgBr
        ''' again without changing the stored enum value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _ChrgBrSpecified As Boolean

        ''' <summary>
        ''' ChrgsAcct
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChrgsAcct", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _ChrgsAcct As CashAccount7
        ''' <summary>
        ''' Lazily creates the charges account. The element order in the output follows the declared
        ''' field order, so ChrgsAcct comes after ChrgBr.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property ChrgsAcct() As CashAccount7
            Get
                If _ChrgsAcct Is Nothing Then
                    _ChrgsAcct = New CashAccount7
                End If

                Return _ChrgsAcct
            End Get
            Set(ByVal Value As CashAccount7)
                _ChrgsAcct = Value
            End Set
        End Property

        ''' <summary>
        ''' ChrgsAcctAgt
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChrgsAcctAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _ChrgsAcctAgt As BranchAndFinancialInstitutionIdentification3
        ''' <summary>
        ''' Follows the same lazy pattern. An empty agent object is still written as a ChrgsAcctAgt
        ''' element once the getter has been called.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property ChrgsAcctAgt() As BranchAndFinancialInstitutionIdentification3
            Get
                If _ChrgsAcctAgt Is Nothing Then
                    _ChrgsAcctAgt = New BranchAndFinancialInstitutionIdentification3
                End If

                Return _ChrgsAcctAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification3)
                _ChrgsAcctAgt = Value
            End Set
        End Property

        ''' <summary>
        ''' CdtTrfTxInf
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(CreditTransferTransactionInformation1), ElementName:="CdtTrfTxInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _CdtTrfTxInfCollection As CreditTransferTransactionInformation1Collection
        ''' <summary>
        ''' Each item in the collection is serialized as its own CdtTrfTxInf element directly inside
        ''' this instruction, in collection order. Reading the property creates an empty collection,
        ''' which adds no elements.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property CdtTrfTxInfCollection() As CreditTransferTransactionInformation1Collection
            Get
                If _CdtTrfTxInfCollection Is Nothing Then
                    _CdtTrfTxInfCollection = New CreditTransferTransactionInformation1Collection
                End If

                Return _CdtTrfTxInfCollection
            End Get
            Set(ByVal Value As CreditTransferTransactionInformation1Collection)
                _CdtTrfTxInfCollection = Value
            End Set
        End Property


        ''' <summary>
        ''' Seeds both dates with the current local time so that the getters return a usable value.
        ''' Their Specified flags stay False, so neither date reaches the XML until a setter runs or
        ''' the element is read from input.
        ''' </summary>
        Public Sub New()
            _ReqdExctnDt = System.DateTime.Now
            _PoolgAdjstmntDt = System.DateTime.Now
        End Sub

    End Class


    ''' <summary>
    ''' <para>Purpose of the credit transfer, in a coded form or as text.</para>
    ''' </summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", TypeName:="Purpose1Choice")> Public Class Purpose1Choice
        ''' <summary>
        ''' Purpose1Choice_ChoiceItem
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Cd As String
        ''' <summary>
        ''' The two alternatives are held in independent fields. The serializer writes whichever are
        ''' non-Nothing, and both if both are set, because nothing here clears the other field when
        ''' one is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Cd() As String
            Get
                Return _Cd
            End Get
            Set(ByVal Value As String)
                _Cd = Value
            End Set
        End Property

        ''' <summary>
        ''' Purpose1Choice_ChoiceItem
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Prtry As String
        ''' <summary>
        ''' The proprietary purpose text, written as a Prtry element when not Nothing. Setting it
        ''' leaves any value already in Cd untouched.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Prtry() As String
            Get
                Return _Prtry
            End Get
            Set(ByVal Value As String)
                _Prtry = Value
            End Set
        End Property


        ''' <summary>
        ''' Provides the parameterless constructor that XmlSerializer needs. Both choice fields
        ''' start as Nothing, so a new instance serializes as an empty Purpose1Choice element.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class


    ''' <summary>
    ''' <para>Set of elements used to provide details on the birth of a person.</para>
    ''' </summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", TypeName:="DateAndPlaceOfBirth")> Public Class DateAndPlaceOfBirth
        ''' <summary>
        ''' BirthDt
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="BirthDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _BirthDt As System.DateTime
        ''' <summary>
        ''' Also date-only on the wire. The setter raises _BirthDtSpecified, so the constructor's
        ''' default never appears in the XML unless a caller assigns through a property.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property BirthDt() As System.DateTime
            Get
                Return _BirthDt
            End Get
            Set(ByVal Value As System.DateTime)
                _BirthDt = Value
                '13Bis
                _BirthDtSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' The serializer consults this flag before writing BirthDt and sets it when reading one.
        ''' It stays False for a fresh instance.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _BirthDtSpecified As Boolean
        ''' <summary>
        ''' A birth date can land on a different day after the UTC-to-local conversion, exactly as
        ''' with the execution dates above, because only the date part is serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property BirthDtUtc() As System.DateTime
            Get
                Return _BirthDt.ToUniversalTime
            End Get
            Set(ByVal Value As System.DateTime)
                _BirthDt = Value.ToLocalTime
                '13Bis
                _BirthDtSpecified = True
                '/13Bis
            End Set
        End Property

        ''' <summary>
        ''' PrvcOfBirth
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="PrvcOfBirth", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False)> Public _PrvcOfBirth As String
        ''' <summary>
        ''' A Nothing province omits the PrvcOfBirth element. No value is required by this class.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property PrvcOfBirth() As String
            Get
                Return _PrvcOfBirth
            End Get
            Set(ByVal Value As String)
                _PrvcOfBirth = Value
            End Set
        End Property

        ''' <summary>
        ''' CityOfBirth
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CityOfBirth", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _CityOfBirth As String
        ''' <summary>
        ''' Written as given, with no format or length check here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property CityOfBirth() As String
            Get
                Return _CityOfBirth
            End Get
            Set(ByVal Value As String)
                _CityOfBirth = Value
            End Set
        End Property

        ''' <summary>
        ''' CtryOfBirth
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtryOfBirth", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _CtryOfBirth As String
        ''' <summary>
        ''' The country text is passed through unchanged. Nothing here checks that it is a valid
        ''' country code.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property CtryOfBirth() As String
            Get
                Return _CtryOfBirth
            End Get
            Set(ByVal Value As String)
                _CtryOfBirth = Value
            End Set
        End Property


        ''' <summary>
        ''' Seeds _BirthDt with the current local time, but leaves its flag False, so the seeded
        ''' date is not written until BirthDt or BirthDtUtc is assigned.
        ''' </summary>
        Public Sub New()
            _BirthDt = System.DateTime.Now
        End Sub

    End Class


    ''' <summary>
    ''' <para>Information that locates and identifies a specific party.</para>
    ''' </summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", TypeName:="PartyIdentification8")> Public Class PartyIdentification8
        ''' <summary>
        ''' Name of the party.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Nm As String
        ''' <summary>
        ''' The name is omitted from the XML when Nothing. No length limit is applied here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Nm() As String
            Get
                Return _Nm
            End Get
            Set(ByVal Value As String)
                _Nm = Value
            End Set
        End Property

        ''' <summary>
        ''' PstlAdr
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PstlAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _PstlAdr As PostalAddress1
        ''' <summary>
        ''' Reading this property creates an empty PostalAddress1, and that address is then written
        ''' as a PstlAdr element whether or not its fields were filled.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property PstlAdr() As PostalAddress1
            Get
                If _PstlAdr Is Nothing Then
                    _PstlAdr = New PostalAddress1
                End If

                Return _PstlAdr
            End Get
            Set(ByVal Value As PostalAddress1)
                _PstlAdr = Value
            End Set
        End Property

        ''' <summary>
        ''' Id
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public _Id As Party2Choice
        ''' <summary>
        ''' Lazily creates the Party2Choice identification. Its content decides what appears under
        ''' Id, and this class adds no check on it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property Id() As Party2Choice
            Get
                If _Id Is Nothing Then
                    _Id = New Party2Choice
                End If

                Return _Id
            End Get
            Set(ByVal Value As Party2Choice)
                _Id = Value
            End Set
        End Property

        ''' <summary>
        ''' CtryOfRes
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="CtryOfRes", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False)> Public _CtryOfRes As String
        ''' <summary>
        ''' The country of residence is a plain string, dropped from the output when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property CtryOfRes() As String
            Get
                Return _CtryOfRes
            End Get
            Set(ByVal Value As String)
                _CtryOfRes = Value
            End Set
        End Property


        ''' <summary>
        ''' Kept for XmlSerializer. Every element of a new party starts absent until a property is
        ''' read or assigned.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class


End Namespace
