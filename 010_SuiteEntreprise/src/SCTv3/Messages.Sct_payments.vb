Option Explicit On 
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization
Imports SuiteEntreprise.XMLgénérichelp

Namespace SCTv3

    ''' <summary>
    ''' Branch identification with an optional postal address. Id, Nm and PstlAdr become child
    ''' elements of the same names. A string left as Nothing is left out of the output because
    ''' IsNullable is False.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="BranchData", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Class BranchData

        ''' <summary>
        ''' The field is public because XmlSerializer reads and writes only public members. The Id
        ''' property below is XmlIgnore, so each value is serialized once, through this field.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Id As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Nm As String

        ''' <summary>
        ''' The serializer fills this field directly. Code should normally use PstlAdr, whose getter
        ''' creates the address on demand.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(PostalAddress1), ElementName:="PstlAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _PstlAdr As PostalAddress1

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As String
            Get
                Return Me._Id
            End Get
            Set(ByVal Value As String)
                Me._Id = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Nm() As String
            Get
                Return Me._Nm
            End Get
            Set(ByVal Value As String)
                Me._Nm = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PstlAdr() As PostalAddress1
            Get
                ' Reading the property is enough to create an empty PostalAddress1, and a non-null
                ' field is then serialized. Merely inspecting PstlAdr on a branch without an
                ' address therefore adds an empty PstlAdr element to the output; test _PstlAdr to
                ' check for presence instead.
                If (Me._PstlAdr Is Nothing) Then
                    Me._PstlAdr = New PostalAddress1
                End If
                Return Me._PstlAdr
            End Get
            Set(ByVal Value As PostalAddress1)
                Me._PstlAdr = value
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3

    ''' <summary>
    ''' Monetary amount written as one element: the currency goes in its Ccy attribute and the
    ''' decimal goes in its text. For example, Ccy "EUR" with Value 12.5 produces text 12.5 and
    ''' Ccy="EUR".
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CurrencyAndAmount", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Class CurrencyAndAmount

        ''' <summary>
        ''' Serialized as an attribute on the amount element, not as a child element, and omitted
        ''' when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="Ccy", DataType:="string"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Ccy As String

        ''' <summary>
        ''' Written as the element's text through XmlConvert, so the decimal separator is a dot
        ''' whatever the machine's culture.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="decimal"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Value As Decimal

        ''' <summary>
        ''' Paired with _Value through the Specified naming convention, and never written as XML
        ''' itself.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ValueSpecified As Boolean

        Public Sub New()
            MyBase.New()
            ' Unlike the other Specified flags here, this one starts True. The amount is marked
            ' present from construction, and an amount never assigned holds Value 0.
            Me._ValueSpecified = True
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Ccy() As String
            Get
                Return Me._Ccy
            End Get
            Set(ByVal Value As String)
                Me._Ccy = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Value() As Decimal
            Get
                Return Me._Value
            End Get
            Set(ByVal Value As Decimal)
                Me._Value = value
                ' Setting the value raises the flag again, so an amount whose flag was cleared
                ' becomes present once more.
                Me._ValueSpecified = True
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3

    ''' <summary>
    ''' Root type: XmlRoot names the element Document in the pain.001.001.02 namespace. Serializing
    ''' or deserializing a Document processes the whole XML document, with the message body as its
    ''' only child.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlRootAttribute(ElementName:="Document", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Document", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Class Document

        <System.Xml.Serialization.XmlElementAttribute(GetType(pain_001_001_02), ElementName:="pain.001.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _pain_001_001_02 As pain_001_001_02

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property pain_001_001_02() As pain_001_001_02
            Get
                ' Lazy creation lets callers write doc.pain_001_001_02 without building the body
                ' first. That same read also makes the body element part of the output.
                If (Me._pain_001_001_02 Is Nothing) Then
                    Me._pain_001_001_02 = New pain_001_001_02
                End If
                Return Me._pain_001_001_02
            End Get
            Set(ByVal Value As pain_001_001_02)
                Me._pain_001_001_02 = value
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3
    ''' <summary>
    ''' Creditor reference type made of a DocumentType3Code in Cd, a text value in Prtry and an
    ''' issuer in Issr. Nothing here stops Cd and Prtry from both being set and written.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CreditorReferenceType1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CreditorReferenceType1

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Cd As DocumentType3Code

        ''' <summary>
        ''' XmlSerializer writes _Cd only while this flag is True. An enum field always holds some
        ''' value, so without the flag its default member would be written even when no code was
        ''' chosen.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CdSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Prtry As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Issr As String

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As DocumentType3Code
            Get
                Return Me._Cd
            End Get
            Set(ByVal Value As DocumentType3Code)
                Me._Cd = value
                ' Assigning any code, including the enum's default member, marks it present. To
                ' drop it again, set _CdSpecified back to False directly.
                Me._CdSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prtry() As String
            Get
                Return Me._Prtry
            End Get
            Set(ByVal Value As String)
                Me._Prtry = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Issr() As String
            Get
                Return Me._Issr
            End Get
            Set(ByVal Value As String)
                Me._Issr = value
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3

    ''' <summary>
    ''' Equivalent amount: the amount in Amt, a CurrencyAndAmount with its own Ccy, plus the
    ''' currency of transfer as a plain string in CcyOfTrf.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="EquivalentAmount", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class EquivalentAmount

        <System.Xml.Serialization.XmlElementAttribute(GetType(CurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Amt As CurrencyAndAmount

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CcyOfTrf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CcyOfTrf As String

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Amt() As CurrencyAndAmount
            Get
                ' Creates the amount on first read. Because CurrencyAndAmount is marked present
                ' from construction, reading Amt alone already yields an Amt element carrying
                ' Value 0 unless Value is set.
                If (Me._Amt Is Nothing) Then
                    Me._Amt = New CurrencyAndAmount
                End If
                Return Me._Amt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                Me._Amt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CcyOfTrf() As String
            Get
                Return Me._CcyOfTrf
            End Get
            Set(ByVal Value As String)
                Me._CcyOfTrf = value
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3

    ''' <summary>
    ''' Tax details made of a certificate identifier string and a TaxType child element.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxDetails", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Class TaxDetails

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CertId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CertId As String

        <System.Xml.Serialization.XmlElementAttribute(GetType(TaxType), ElementName:="TaxTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _TaxTp As TaxType

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CertId() As String
            Get
                Return Me._CertId
            End Get
            Set(ByVal Value As String)
                Me._CertId = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TaxTp() As TaxType
            Get
                ' Same lazy pattern: a TaxTp element is emitted once this getter has been read,
                ' even if nothing inside it was filled.
                If (Me._TaxTp Is Nothing) Then
                    Me._TaxTp = New TaxType
                End If
                Return Me._TaxTp
            End Get
            Set(ByVal Value As TaxType)
                Me._TaxTp = value
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3

    ''' <summary>
    ''' Payment type information. The enum codes InstrPrty, ClrChanl and CtgyPurp each pair with a
    ''' Specified flag. The service level and local instrument are class-typed children that are
    ''' created on first read.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PaymentTypeInformation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Class PaymentTypeInformation1

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrPrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _InstrPrty As Priority2Code

        ''' <summary>
        ''' Stays False until the InstrPrty setter runs, so a fresh instance writes no InstrPrty
        ''' element.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public _InstrPrtySpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(GetType(ServiceLevel2Choice), ElementName:="SvcLvl", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _SvcLvl As ServiceLevel2Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ClrChanl", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ClrChanl As ClearingChannel2Code

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public _ClrChanlSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(GetType(LocalInstrument1Choice), ElementName:="LclInstrm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _LclInstrm As LocalInstrument1Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtgyPurp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _CtgyPurp As PaymentCategoryPurpose1Code

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public _CtgyPurpSpecified As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property InstrPrty() As Priority2Code
            Get
                Return Me._InstrPrty
            End Get
            Set(ByVal Value As Priority2Code)
                Me._InstrPrty = value
                Me._InstrPrtySpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SvcLvl() As ServiceLevel2Choice
            Get
                ' Reading SvcLvl or LclInstrm just to test for a value creates it and puts the
                ' element in the output; check _SvcLvl or _LclInstrm when only presence matters.
                If (Me._SvcLvl Is Nothing) Then
                    Me._SvcLvl = New ServiceLevel2Choice
                End If
                Return Me._SvcLvl
            End Get
            Set(ByVal Value As ServiceLevel2Choice)
                Me._SvcLvl = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClrChanl() As ClearingChannel2Code
            Get
                Return Me._ClrChanl
            End Get
            Set(ByVal Value As ClearingChannel2Code)
                Me._ClrChanl = value
                ' As with InstrPrty, assigning a channel or, below, a category purpose is what
                ' makes that element appear in the XML.
                Me._ClrChanlSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property LclInstrm() As LocalInstrument1Choice
            Get
                If (Me._LclInstrm Is Nothing) Then
                    Me._LclInstrm = New LocalInstrument1Choice
                End If
                Return Me._LclInstrm
            End Get
            Set(ByVal Value As LocalInstrument1Choice)
                Me._LclInstrm = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CtgyPurp() As PaymentCategoryPurpose1Code
            Get
                Return Me._CtgyPurp
            End Get
            Set(ByVal Value As PaymentCategoryPurpose1Code)
                Me._CtgyPurp = value
                Me._CtgyPurpSpecified = True
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3

    ''' <summary>
    ''' Cheque instruction with type, number, issuing and delivery name-and-address, delivery
    ''' method, priority, maturity date and several text fields. ChqTp, InstrPrty and ChqMtrtyDt
    ''' depend on Specified flags. ChqFr, DlvryMtd and DlvrTo are created on first read.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Cheque5", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class Cheque5

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChqTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ChqTp As ChequeType2Code

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public _ChqTpSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChqNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ChqNb As String

        <System.Xml.Serialization.XmlElementAttribute(GetType(NameAndAddress3), ElementName:="ChqFr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ChqFr As NameAndAddress3

        <System.Xml.Serialization.XmlElementAttribute(GetType(ChequeDeliveryMethod1Choice), ElementName:="DlvryMtd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _DlvryMtd As ChequeDeliveryMethod1Choice

        <System.Xml.Serialization.XmlElementAttribute(GetType(NameAndAddress3), ElementName:="DlvrTo", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _DlvrTo As NameAndAddress3

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrPrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _InstrPrty As Priority2Code

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public _InstrPrtySpecified As Boolean

        ''' <summary>
        ''' DataType date makes XmlSerializer write only the calendar date part, so any time of day
        ''' held here is dropped in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChqMtrtyDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ChqMtrtyDt As System.DateTime

        ''' <summary>
        ''' Stays False after construction even though the constructor stores a date. The maturity
        ''' date reaches the XML only after ChqMtrtyDt or ChqMtrtyDtUtc is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ChqMtrtyDtSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FrmsCd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _FrmsCd As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MemoFld", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _MemoFld As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="RgnlClrZone", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _RgnlClrZone As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PrtLctn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _PrtLctn As String

        Public Sub New()
            MyBase.New()
            ' Seeds the field with the current local time without raising _ChqMtrtyDtSpecified.
            ' Code reading ChqMtrtyDt sees this default, but it is not written out.
            Me._ChqMtrtyDt = System.DateTime.Now
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ChqTp() As ChequeType2Code
            Get
                Return Me._ChqTp
            End Get
            Set(ByVal Value As ChequeType2Code)
                Me._ChqTp = value
                ' Cheque type follows the same rule: it is written only after this setter runs.
                Me._ChqTpSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ChqNb() As String
            Get
                Return Me._ChqNb
            End Get
            Set(ByVal Value As String)
                Me._ChqNb = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ChqFr() As NameAndAddress3
            Get
                ' Reading ChqFr, DlvryMtd or DlvrTo creates an empty child that is then
                ' serialized; check the underscore fields to test for presence.
                If (Me._ChqFr Is Nothing) Then
                    Me._ChqFr = New NameAndAddress3
                End If
                Return Me._ChqFr
            End Get
            Set(ByVal Value As NameAndAddress3)
                Me._ChqFr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DlvryMtd() As ChequeDeliveryMethod1Choice
            Get
                If (Me._DlvryMtd Is Nothing) Then
                    Me._DlvryMtd = New ChequeDeliveryMethod1Choice
                End If
                Return Me._DlvryMtd
            End Get
            Set(ByVal Value As ChequeDeliveryMethod1Choice)
                Me._DlvryMtd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DlvrTo() As NameAndAddress3
            Get
                If (Me._DlvrTo Is Nothing) Then
                    Me._DlvrTo = New NameAndAddress3
                End If
                Return Me._DlvrTo
            End Get
            Set(ByVal Value As NameAndAddress3)
                Me._DlvrTo = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property InstrPrty() As Priority2Code
            Get
                Return Me._InstrPrty
            End Get
            Set(ByVal Value As Priority2Code)
                Me._InstrPrty = value
                Me._InstrPrtySpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ChqMtrtyDt() As System.DateTime
            Get
                Return Me._ChqMtrtyDt
            End Get
            Set(ByVal Value As System.DateTime)
                Me._ChqMtrtyDt = value
                Me._ChqMtrtyDtSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' UTC view of the same stored date. The getter converts the stored value to universal
        ''' time, and the setter converts to local time before storing, so values set here are kept
        ''' in local time.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ChqMtrtyDtUtc() As System.DateTime
            Get
                Return Me._ChqMtrtyDt.ToUniversalTime
            End Get
            Set(ByVal Value As System.DateTime)
                ' Example: on a machine at UTC+1, setting 23:30 UTC stores 00:30 local on the next
                ' day. Since the element keeps only the date, the XML shows that next day. A value
                ' whose Kind is already Local is returned unchanged by ToLocalTime.
                Me._ChqMtrtyDt = value.ToLocalTime
                Me._ChqMtrtyDtSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FrmsCd() As String
            Get
                Return Me._FrmsCd
            End Get
            Set(ByVal Value As String)
                Me._FrmsCd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MemoFld() As String
            Get
                Return Me._MemoFld
            End Get
            Set(ByVal Value As String)
                Me._MemoFld = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RgnlClrZone() As String
            Get
                Return Me._RgnlClrZone
            End Get
            Set(ByVal Value As String)
                Me._RgnlClrZone = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PrtLctn() As String
            Get
                Return Me._PrtLctn
            End Get
            Set(ByVal Value As String)
                Me._PrtLctn = value
            End Set
        End Property
    End Class

End Namespace

Namespace SCTv3

    ''' <summary>
    ''' Cheque delivery method given as a ChequeDelivery1Code in Cd or as text in Prtry. Cd is
    ''' written only after its setter runs and Prtry whenever it is non-null, so both appear if both
    ''' are set.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ChequeDeliveryMethod1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Class ChequeDeliveryMethod1Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Cd As ChequeDelivery1Code

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public _CdSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Prtry As String

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As ChequeDelivery1Code
            Get
                Return Me._Cd
            End Get
            Set(ByVal Value As ChequeDelivery1Code)
                Me._Cd = value
                ' Raising the flag here is the only path by which the enum's default member gets
                ' written.
                Me._CdSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prtry() As String
            Get
                Return Me._Prtry
            End Get
            Set(ByVal Value As String)
                Me._Prtry = value
            End Set
        End Property
    End Class

End Namespace
