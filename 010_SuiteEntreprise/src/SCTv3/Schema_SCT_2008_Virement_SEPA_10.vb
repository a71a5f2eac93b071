' Maps parts of an ISO 20022 pain.001.001.02 credit transfer message onto classes that
' XmlSerializer can read and write. It covers a typed list of person identifications, plus simple
' identifications, tax details and totals, remittance locations, a party choice, exchange rates,
' payment references and postal addresses. Each class keeps its data in public underscore fields
' that carry the XmlElement mappings, while same-named properties marked XmlIgnore give code
' access without producing a second copy in the XML. Optional value-type elements pair their field
' with a Boolean Specified flag that the property setter raises. Reference-type getters create an
' empty child on first read, so which properties code touches decides which elements get written.
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace SCTv3


''' <summary>
''' Typed front over ArrayList holding PersonIdentification3 entries, which Party2Choice writes as
''' repeated PrvtId elements. The base ArrayList members stay reachable, so an object of another
''' type can still be stored through a base reference, and the typed indexer would then fail on its
''' cast.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class PersonIdentification3Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends the given entry, Nothing included, and hands the same reference back so the caller
    ''' can keep filling it in after adding it.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As PersonIdentification3) As PersonIdentification3
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Creates a blank entry, appends it through the overload above and returns it; two calls give
    ''' two separate entries.
    ''' </summary>
    Public Overloads Function Add() As PersonIdentification3
        Return Add(New PersonIdentification3)
    End Function

    ''' <summary>
    ''' ArrayList.Insert accepts an index from 0 to Count, where Count means append at the end; any
    ''' other index raises ArgumentOutOfRangeException.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As PersonIdentification3)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' ArrayList.Remove drops only the first entry that Equals obj; an entry that is not in the
    ''' list is silently ignored.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As PersonIdentification3)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Shadows the untyped indexer so reads come back as PersonIdentification3 without a cast at
    ''' the call site; an index outside 0 to Count-1 raises ArgumentOutOfRangeException.
    ''' </summary>
    Default Public Shadows Property Item(ByVal index As Integer) As PersonIdentification3
        Get
            ' CType throws InvalidCastException if the slot holds some other type; a Nothing slot
            ' comes back as Nothing.
            Return CType(MyBase.Item(index), PersonIdentification3)
        End Get
        Set(ByVal Value As PersonIdentification3)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class


''' <summary>
''' Wrapper for a single free-text identifier, written as one Id child element.
''' </summary>
<Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="SimpleIdentificationInformation2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class SimpleIdentificationInformation2
    ''' <summary>
    ''' XmlSerializer writes the public field, not the property. Because IsNullable is False, a
    ''' Nothing value leaves the Id element out entirely instead of writing it as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
   Public _Id As String
#Region "Property"
    ''' <summary>
    ''' XmlIgnore stops the property from being serialized as a second Id element next to the field.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal Value As String)
            _Id = Value
        End Set
    End Property
#End Region
End Class



''' <summary>
''' One tax detail line: category text, rate, taxable base amount and tax amount.
''' </summary>
<System.SerializableAttribute(), _
System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxType", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class TaxType
    ''' <summary>
    ''' Like the other string fields in this file, this element is written only when not Nothing; an
    ''' empty string still produces an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="CtgyDesc", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CtgyDesc As String

    ''' <summary>
    ''' Decimal cannot be Nothing, so whether Rate is written depends on the companion flag below,
    ''' not on the value.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Rate As Decimal
    ''' <summary>
    ''' XmlSerializer pairs a Boolean member named after another member plus Specified with that
    ''' member. When the flag is False, the Rate element is skipped on output, and reading XML that
    ''' contains Rate sets the flag to True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RateSpecified As Boolean

    ''' <summary>
    ''' Type names the concrete class XmlSerializer writes and reads for this element; a Nothing
    ''' field leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="TaxblBaseAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TaxblBaseAmt As CurrencyAndAmount

    <System.Xml.Serialization.XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Amt As CurrencyAndAmount

#Region "Properties"

    <XmlIgnore()> _
    Public Property CtgyDesc() As String
        Get
            Return _CtgyDesc
        End Get
        Set(ByVal Value As String)
            _CtgyDesc = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Rate() As Decimal
        Get
            Return _Rate
        End Get
        Set(ByVal Value As Decimal)
            _Rate = Value
            ' Raising the flag here means any assignment, even 0, puts Rate in the output, while a
            ' rate that was never set stays absent. Clearing the flag again has to go through the
            ' field.
            _RateSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TaxblBaseAmt() As CurrencyAndAmount
        Get
            ' Reading the property is enough to create an empty CurrencyAndAmount, and a
            ' non-Nothing field is then serialized. Merely inspecting TaxblBaseAmt can therefore
            ' add a TaxblBaseAmt element to the message.
            If _TaxblBaseAmt Is Nothing Then _TaxblBaseAmt = New CurrencyAndAmount
            Return _TaxblBaseAmt
        End Get
        Set(ByVal Value As CurrencyAndAmount)
            _TaxblBaseAmt = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Amt() As CurrencyAndAmount
        Get
            ' Same lazy creation as TaxblBaseAmt: a single read makes an Amt element appear in the
            ' output.
            If _Amt Is Nothing Then _Amt = New CurrencyAndAmount
            Return _Amt
        End Get
        Set(ByVal Value As CurrencyAndAmount)
            _Amt = Value
        End Set
    End Property
#End Region
End Class


''' <summary>
''' Tax information for a transfer: creditor and debtor tax identifiers, a reference, totals, a tax
''' date and a repeatable list of tax detail lines.
''' </summary>
<Serializable(), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxInformation2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class TaxInformation2
    <System.Xml.Serialization.XmlElement(ElementName:="CdtrTaxId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _CdtrTaxId As String

    <System.Xml.Serialization.XmlElement(ElementName:="CdtrTaxTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CdtrTaxTp As String

    <System.Xml.Serialization.XmlElement(ElementName:="DbtrTaxId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _DbtrTaxId As String

    <System.Xml.Serialization.XmlElement(ElementName:="TaxRefNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TaxRefNb As String

    <System.Xml.Serialization.XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="TtlTaxblBaseAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TtlTaxblBaseAmt As CurrencyAndAmount

    <System.Xml.Serialization.XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="TtlTaxAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TtlTaxAmt As CurrencyAndAmount

    ''' <summary>
    ''' Starts at the moment the object is built, yet it is not written until _TaxDtSpecified is
    ''' raised by one of the two setters. DataType date makes XmlSerializer write only the calendar
    ''' day, dropping the time.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="TaxDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TaxDt As System.DateTime = Date.Now

    ''' <summary>
    ''' Raised by the TaxDt and TaxDtUtc setters, and by XmlSerializer when it reads XML containing
    ''' TaxDt; it stays False otherwise, even though _TaxDt already holds a value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TaxDtSpecified As Boolean

    ''' <summary>
    ''' Each TaxDetails in the list becomes its own TaxTpInf element with no wrapping element; a
    ''' Nothing or empty list writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(Type:=GetType(TaxDetails), ElementName:="TaxTpInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TaxTpInfCollection As TaxDetailsCollection

#Region "Properties"

    <XmlIgnore()> _
    Public Property CdtrTaxId() As String
        Get
            Return _CdtrTaxId
        End Get
        Set(ByVal Value As String)
            _CdtrTaxId = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property CdtrTaxTp() As String
        Get
            Return _CdtrTaxTp
        End Get
        Set(ByVal Value As String)
            _CdtrTaxTp = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property DbtrTaxId() As String
        Get
            Return _DbtrTaxId
        End Get
        Set(ByVal Value As String)
            _DbtrTaxId = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TaxRefNb() As String
        Get
            Return _TaxRefNb
        End Get
        Set(ByVal Value As String)
            _TaxRefNb = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TtlTaxblBaseAmt() As CurrencyAndAmount
        Get
            If _TtlTaxblBaseAmt Is Nothing Then _TtlTaxblBaseAmt = New CurrencyAndAmount
            Return _TtlTaxblBaseAmt
        End Get
        Set(ByVal Value As CurrencyAndAmount)
            _TtlTaxblBaseAmt = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TtlTaxAmt() As CurrencyAndAmount
        Get
            If _TtlTaxAmt Is Nothing Then _TtlTaxAmt = New CurrencyAndAmount
            Return _TtlTaxAmt
        End Get
        Set(ByVal Value As CurrencyAndAmount)
            _TtlTaxAmt = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TaxDt() As System.DateTime
        Get
            Return _TaxDt
        End Get
        Set(ByVal Value As System.DateTime)
            _TaxDt = Value
            _TaxDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' UTC view of the same stored value; this property and TaxDt share both _TaxDt and its
    ''' Specified flag.
    ''' </summary>
    <XmlIgnore()> _
    Public Property TaxDtUtc() As System.DateTime
        Get
            ' A Local or Unspecified value is shifted by the local offset, so the result can fall
            ' on a different day than TaxDt shows.
            Return _TaxDt.ToUniversalTime
        End Get
        Set(ByVal Value As System.DateTime)
            ' The incoming value is converted to local time before storage, so the serialized day
            ' follows the local calendar. With a local offset of +02:00, assigning 23:30 UTC
            ' stores 01:30 the next day, and that next day is what gets written. A value whose
            ' Kind is already Local passes through unchanged.
            _TaxDt = Value.ToLocalTime
            _TaxDtSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TaxTpInfCollection() As TaxDetailsCollection
        Get
            ' Creating the list on first read lets callers Add entries straight away. An empty
            ' list produces no TaxTpInf elements, so this creation does not change the output.
            If _TaxTpInfCollection Is Nothing Then _TaxTpInfCollection = New TaxDetailsCollection
            Return _TaxTpInfCollection
        End Get
        Set(ByVal Value As TaxDetailsCollection)
            _TaxTpInfCollection = Value
        End Set
    End Property
#End Region
End Class


''' <summary>
''' Where remittance details are delivered: an identifier, a delivery method code, an electronic
''' address and a postal name and address.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="RemittanceLocation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class RemittanceLocation1

    <System.Xml.Serialization.XmlElement(ElementName:="RmtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RmtId As String

    <System.Xml.Serialization.XmlElement(ElementName:="RmtLctnMtd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RmtLctnMtd As RemittanceLocationMethod1Code
    ''' <summary>
    ''' Controls whether RmtLctnMtd is written. An unset enum field holds its zero-valued member,
    ''' and this flag keeps that default out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RmtLctnMtdSpecified As Boolean

    <System.Xml.Serialization.XmlElement(ElementName:="RmtLctnElctrncAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RmtLctnElctrncAdr As String

    ''' <summary>
    ''' A Nothing postal address is left out; once created, even empty, it is written as
    ''' RmtLctnPstlAdr.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(Type:=GetType(NameAndAddress3), ElementName:="RmtLctnPstlAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RmtLctnPstlAdr As NameAndAddress3

#Region "Properties"

    <XmlIgnore()> _
    Public Property RmtId() As String
        Get
            Return _RmtId
        End Get
        Set(ByVal Value As String)
            _RmtId = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property RmtLctnMtd() As RemittanceLocationMethod1Code
        Get
            Return _RmtLctnMtd
        End Get
        Set(ByVal Value As RemittanceLocationMethod1Code)
            _RmtLctnMtd = Value
            ' Any assignment, including the zero-valued member, marks the method as present.
            _RmtLctnMtdSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property RmtLctnElctrncAdr() As String
        Get
            Return _RmtLctnElctrncAdr
        End Get
        Set(ByVal Value As String)
            _RmtLctnElctrncAdr = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property RmtLctnPstlAdr() As NameAndAddress3
        Get
            ' As with the other reference-type getters, a read creates an empty NameAndAddress3
            ' that is then serialized.
            If _RmtLctnPstlAdr Is Nothing Then _RmtLctnPstlAdr = New NameAndAddress3
            Return _RmtLctnPstlAdr
        End Get
        Set(ByVal Value As NameAndAddress3)
            _RmtLctnPstlAdr = Value
        End Set
    End Property
#End Region
End Class


''' <summary>
''' Identifies a party either as an organisation (OrgId) or through private identifications
''' (PrvtId). Nothing here stops both from being filled, and each non-Nothing field is written.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="Party2Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class Party2Choice

    <System.Xml.Serialization.XmlElement(Type:=GetType(OrganisationIdentification2), ElementName:="OrgId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _OrgId As OrganisationIdentification2

    ''' <summary>
    ''' Every entry in the collection is written as a separate PrvtId element directly under this
    ''' party.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(Type:=GetType(PersonIdentification3), ElementName:="PrvtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _PrvtIdCollection As PersonIdentification3Collection

#Region "Properties"

    <XmlIgnore()> _
    Public Property OrgId() As OrganisationIdentification2
        Get
            ' Touching OrgId creates it, after which an OrgId element is serialized even if PrvtId
            ' entries are present too. Check _OrgId directly to see which option is in use without
            ' creating one.
            If _OrgId Is Nothing Then _OrgId = New OrganisationIdentification2
            Return _OrgId
        End Get
        Set(ByVal Value As OrganisationIdentification2)
            _OrgId = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property PrvtIdCollection() As PersonIdentification3Collection
        Get
            If _PrvtIdCollection Is Nothing Then _PrvtIdCollection = New PersonIdentification3Collection
            Return _PrvtIdCollection
        End Get
        Set(ByVal Value As PersonIdentification3Collection)
            _PrvtIdCollection = Value
        End Set
    End Property
#End Region
End Class


''' <summary>
''' Exchange rate details: the rate value, its rate type code and a contract identifier.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="ExchangeRateInformation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class ExchangeRateInformation1

    ''' <summary>
    ''' The rate and its type are both value types, so each has its own flag; setting one does not
    ''' make the other appear.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="XchgRate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _XchgRate As Decimal
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _XchgRateSpecified As Boolean

    <System.Xml.Serialization.XmlElement(ElementName:="RateTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RateTp As ExchangeRateType1Code
    ''' <summary>
    ''' Same pairing as _XchgRateSpecified: RateTp is written only after its setter has run or after
    ''' it was read from XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _RateTpSpecified As Boolean

    <System.Xml.Serialization.XmlElement(ElementName:="CtrctId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CtrctId As String

#Region "Properties"

    <XmlIgnore()> _
    Public Property XchgRate() As Decimal
        Get
            Return _XchgRate
        End Get
        Set(ByVal Value As Decimal)
            _XchgRate = Value
            _XchgRateSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property RateTp() As ExchangeRateType1Code
        Get
            Return _RateTp
        End Get
        Set(ByVal Value As ExchangeRateType1Code)
            _RateTp = Value
            _RateTpSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property CtrctId() As String
        Get
            Return _CtrctId
        End Get
        Set(ByVal Value As String)
            _CtrctId = Value
        End Set
    End Property
#End Region
End Class


''' <summary>
''' The two payment references: an instruction identifier and an end-to-end identifier.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="PaymentIdentification1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class PaymentIdentification1

    ''' <summary>
    ''' Left as Nothing, InstrId is simply not written; the same holds for EndToEndId.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="InstrId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _InstrId As String

    <System.Xml.Serialization.XmlElement(ElementName:="EndToEndId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _EndToEndId As String

#Region "Properties"

    <XmlIgnore()> _
    Public Property InstrId() As String
        Get
            Return _InstrId
        End Get
        Set(ByVal Value As String)
            _InstrId = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property EndToEndId() As String
        Get
            Return _EndToEndId
        End Get
        Set(ByVal Value As String)
            _EndToEndId = Value
        End Set
    End Property
#End Region
End Class


''' <summary>
''' Postal address made of a type code, free-form address lines and structured parts: street,
''' building number, postcode, town, subdivision and country.
''' </summary>
<System.SerializableAttribute(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="PostalAddress1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class PostalAddress1
    <System.Xml.Serialization.XmlElement(ElementName:="AdrTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _AdrTp As AddressType2Code
    ''' <summary>
    ''' Keeps AdrTp out of the output until its setter runs or XML supplying AdrTp is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _AdrTpSpecified As Boolean

    ''' <summary>
    ''' Declaring Type String on the collection field makes XmlSerializer write each stored string
    ''' as its own AdrLine element, in list order, with no wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="AdrLine", Type:=GetType(String), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _AdrLineCollection As AdrLineCollection

    <System.Xml.Serialization.XmlElement(ElementName:="StrtNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _StrtNm As String

    <System.Xml.Serialization.XmlElement(ElementName:="BldgNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _BldgNb As String

    <System.Xml.Serialization.XmlElement(ElementName:="PstCd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _PstCd As String

    <System.Xml.Serialization.XmlElement(ElementName:="TwnNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _TwnNm As String

    <System.Xml.Serialization.XmlElement(ElementName:="CtrySubDvsn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CtrySubDvsn As String

    <System.Xml.Serialization.XmlElement(ElementName:="Ctry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _Ctry As String

#Region "Properties"

    <XmlIgnore()> _
    Public Property AdrTp() As AddressType2Code
        Get
            Return _AdrTp
        End Get
        Set(ByVal Value As AddressType2Code)
            _AdrTp = Value
            _AdrTpSpecified = True
        End Set
    End Property

    <XmlIgnore()> _
    Public Property AdrLineCollection() As AdrLineCollection
        Get
            ' Lazy creation of the line list; an empty list writes no AdrLine elements, so
            ' creating it here does not alter the XML.
            If _AdrLineCollection Is Nothing Then _AdrLineCollection = New AdrLineCollection
            Return _AdrLineCollection
        End Get
        Set(ByVal Value As AdrLineCollection)
            _AdrLineCollection = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property StrtNm() As String
        Get
            Return _StrtNm
        End Get
        Set(ByVal Value As String)
            _StrtNm = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property BldgNb() As String
        Get
            Return _BldgNb
        End Get
        Set(ByVal Value As String)
            _BldgNb = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property PstCd() As String
        Get
            Return _PstCd
        End Get
        Set(ByVal Value As String)
            _PstCd = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TwnNm() As String
        Get
            Return _TwnNm
        End Get
        Set(ByVal Value As String)
            _TwnNm = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property CtrySubDvsn() As String
        Get
            Return _CtrySubDvsn
        End Get
        Set(ByVal Value As String)
            _CtrySubDvsn = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Ctry() As String
        Get
            Return _Ctry
        End Get
        Set(ByVal Value As String)
            _Ctry = Value
        End Set
    End Property
#End Region
End Class
End Namespace
