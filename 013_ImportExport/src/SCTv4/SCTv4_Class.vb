' Defines XML-serializable classes in the urn:iso:std:iso:20022:tech:xsd:pain.001.001.03 namespace
' that XmlSerializer uses to read and write customer credit transfer initiation content. Every
' class follows one pattern: a public obj-prefixed field carries the XmlElement, XmlAttribute or
' XmlText mapping and is what the serializer actually reads and writes, while an XmlIgnore
' property with the unprefixed name is the accessor for code. Getters for nested objects and
' collections create an empty instance on first read. Setters for non-string scalar members also
' raise a matching obj...Specified flag that decides whether the serializer emits that element.
' CustomerCreditTransferInitiationV03 ties a GroupHeader32 to a collection of payment
' instructions.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System
Imports System.Xml.Schema
Imports System.ComponentModel
Namespace SCTv4
''' <summary>
''' Maps the OrganisationIdentification4 XML type as an optional BICOrBEI text element plus zero or
''' more Othr elements.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="OrganisationIdentification4",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class OrganisationIdentification4
    ''' <summary>
    ''' The serializer works on this field, not on the BICOrBEI property. With IsNullable false, a
    ''' Nothing value is omitted from the output instead of being written as an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BICOrBEI", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objBICOrBEI As String
    ''' <summary>
    ''' Plain pass-through with no checks, so any assigned string, including an empty one, is
    ''' written verbatim.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BICOrBEI() As  _
        string
        Get
            Return objBICOrBEI
        End Get
        Set
            objBICOrBEI = value
        End Set
    End Property
    ''' <summary>
    ''' Putting XmlElement with Type GetType(GenericOrganisationIdentification1) on a collection
    ''' field makes each item its own Othr element directly inside this one, with no wrapping list
    ''' element; an empty collection therefore writes no Othr elements at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(GenericOrganisationIdentification1), _
    ElementName:="Othr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objOthrCollection As GenericOrganisationIdentification1Collection
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OthrCollection() As GenericOrganisationIdentification1Collection
        Get
            ' Creates the collection on first read so callers can Add without a null check; since
            ' an empty collection emits nothing, this lazy creation does not change the output.
            If (objOthrCollection Is Nothing) Then objOthrCollection = new GenericOrganisationIdentification1Collection
            Return objOthrCollection
        End Get
        Set
            ' Assigning Nothing is accepted; the next read of OthrCollection replaces it with a
            ' new empty collection.
            objOthrCollection = value
        End Set
    End Property
End Class


''' <summary>
''' Cd and Prtry are independent string members: setting one does not clear the other, so each
''' member that is not Nothing is written, and the caller decides which one is filled.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="OrganisationIdentificationSchemeName1Choice",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class OrganisationIdentificationSchemeName1Choice
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCd As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As  _
        string
        Get
            Return objCd
        End Get
        Set
            objCd = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objPrtry As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As  _
        string
        Get
            Return objPrtry
        End Get
        Set
            objPrtry = value
        End Set
    End Property
End Class


''' <summary>
''' Cd here is typed CashAccountType4Code and is paired with objCdSpecified, so its presence in the
''' XML depends on that flag rather than on the field's value; Prtry is a string and is written
''' whenever it is not Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="CashAccountType2",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class CashAccountType2
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCd As CashAccountType4Code
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As  _
        CashAccountType4Code
        Get
            Return objCd
        End Get
        Set
            ' Setting through the property marks Cd as present. Assigning objCd directly leaves
            ' the flag as it was, so the value is dropped on write unless objCdSpecified is also
            ' set.
            objCd = value
            objCdSpecified = true
        End Set
    End Property
    ''' <summary>
    ''' XmlSerializer pairs a member X with a member named XSpecified, here objCd with
    ''' objCdSpecified. False suppresses the Cd element on write, and on read the serializer sets it
    ''' to True when a Cd element is found. Being XmlIgnore, the flag itself never appears in the
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCdSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objPrtry As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As  _
        string
        Get
            Return objPrtry
        End Get
        Set
            objPrtry = value
        End Set
    End Property
End Class


''' <summary>
''' Uses the same Specified pattern as CashAccountType2 for Cd, alongside a free-text InstrInf that
''' is written whenever it is not Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="InstructionForCreditorAgent1",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class InstructionForCreditorAgent1
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCd As Instruction3Code
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As  _
        Instruction3Code
        Get
            Return objCd
        End Get
        Set
            ' Only this setter raises objCdSpecified and nothing here lowers it, so removing Cd
            ' from the output means setting objCdSpecified to False directly.
            objCd = value
            objCdSpecified = true
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCdSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrInf", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objInstrInf As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InstrInf() As  _
        string
        Get
            Return objInstrInf
        End Get
        Set
            objInstrInf = value
        End Set
    End Property
End Class


''' <summary>
''' Top-level message content as mapped here: one GrpHdr element and any number of PmtInf elements.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="CustomerCreditTransferInitiationV03",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class CustomerCreditTransferInitiationV03
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(GroupHeader32), _
    ElementName:="GrpHdr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objGrpHdr As GroupHeader32
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GrpHdr() As GroupHeader32
        Get
            ' Reading GrpHdr while it is Nothing creates an empty GroupHeader32. Because the field
            ' is then non-Nothing, a GrpHdr element is written even if nothing else is filled in,
            ' so a read through this getter can change the serialized document.
            If (objGrpHdr Is Nothing) Then objGrpHdr = new GroupHeader32
            Return objGrpHdr
        End Get
        Set
            objGrpHdr = value
        End Set
    End Property
    ''' <summary>
    ''' Each PaymentInstructionInformation3 in the collection becomes its own PmtInf element
    ''' directly under this type, with no wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(PaymentInstructionInformation3), _
    ElementName:="PmtInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objPmtInfCollection As PaymentInstructionInformation3Collection
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PmtInfCollection() As PaymentInstructionInformation3Collection
        Get
            ' Lazy creation here is harmless for output because an empty collection writes no
            ' PmtInf elements.
            If (objPmtInfCollection Is Nothing) Then objPmtInfCollection = new PaymentInstructionInformation3Collection
            Return objPmtInfCollection
        End Get
        Set
            objPmtInfCollection = value
        End Set
    End Property
End Class


''' <summary>
''' Pairs an amount element carrying its own currency attribute with a separate CcyOfTrf text
''' element.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="EquivalentAmount2",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class EquivalentAmount2
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(ActiveOrHistoricCurrencyAndAmount),  _
    ElementName:="Amt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objAmt As ActiveOrHistoricCurrencyAndAmount
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' The created ActiveOrHistoricCurrencyAndAmount already has its value flag set by its
            ' constructor. A bare read of Amt therefore produces an Amt element with text 0 and no
            ' Ccy attribute.
            If (objAmt Is Nothing) Then objAmt = new ActiveOrHistoricCurrencyAndAmount
            Return objAmt
        End Get
        Set
            objAmt = value
        End Set
    End Property
    ''' <summary>
    ''' Written only when not Nothing; the code does not compare it with the currency carried inside
    ''' Amt.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CcyOfTrf", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCcyOfTrf As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CcyOfTrf() As  _
        string
        Get
            Return objCcyOfTrf
        End Get
        Set
            objCcyOfTrf = value
        End Set
    End Property
End Class


''' <summary>
''' Has the same two-string shape as OrganisationIdentificationSchemeName1Choice, so Cd and Prtry
''' are each written independently when not Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="Purpose2Choice",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class Purpose2Choice
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCd As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As  _
        string
        Get
            Return objCd
        End Get
        Set
            objCd = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objPrtry As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As  _
        string
        Get
            Return objPrtry
        End Get
        Set
            objPrtry = value
        End Set
    End Property
End Class


''' <summary>
''' Mixes both patterns: Cd is a DocumentType3Code gated by objCdSpecified, while Prtry is a string
''' gated only by being non-Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="CreditorReferenceType1Choice",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class CreditorReferenceType1Choice
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCd As DocumentType3Code
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As  _
        DocumentType3Code
        Get
            Return objCd
        End Get
        Set
            ' Marks Cd present. If Prtry is also non-Nothing, both elements are written.
            objCd = value
            objCdSpecified = true
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCdSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objPrtry As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As  _
        string
        Get
            Return objPrtry
        End Get
        Set
            objPrtry = value
        End Set
    End Property
End Class


''' <summary>
''' None of Id, SchmeNm or Issr is required by this code, so an instance with only Id assigned
''' writes only an Id element.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericAccountIdentification1",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GenericAccountIdentification1
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objId As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Id() As  _
        string
        Get
            Return objId
        End Get
        Set
            objId = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(AccountSchemeName1Choice),  _
    ElementName:="SchmeNm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objSchmeNm As AccountSchemeName1Choice
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SchmeNm() As AccountSchemeName1Choice
        Get
            ' Reading SchmeNm just to inspect it creates an AccountSchemeName1Choice and causes a
            ' SchmeNm element to be written. To check presence without that effect, test
            ' objSchmeNm for Nothing instead.
            If (objSchmeNm Is Nothing) Then objSchmeNm = new AccountSchemeName1Choice
            Return objSchmeNm
        End Get
        Set
            objSchmeNm = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objIssr As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Issr() As  _
        string
        Get
            Return objIssr
        End Get
        Set
            objIssr = value
        End Set
    End Property
End Class


''' <summary>
''' Two independent strings; setting Cd does not clear Prtry or the reverse, and each one that is
''' not Nothing is written.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="ClearingSystemIdentification2Choice",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ClearingSystemIdentification2Choice
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCd As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As  _
        string
        Get
            Return objCd
        End Get
        Set
            objCd = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objPrtry As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As  _
        string
        Get
            Return objPrtry
        End Get
        Set
            objPrtry = value
        End Set
    End Property
End Class


''' <summary>
''' Yr is mapped with XML type date and Tp is gated by objTpSpecified, so a new TaxPeriod1 writes
''' neither element until it is assigned through its property. FrToDt appears as soon as it is read
''' or set.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxPeriod1",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class TaxPeriod1
    ''' <summary>
    ''' DataType date makes XmlSerializer write only the date part of the DateTime, so time of day
    ''' is discarded on output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Yr", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objYr As Date
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Yr() As  _
        Date
        Get
            Return objYr
        End Get
        Set
            objYr = value
            objYrSpecified = true
        End Set
    End Property
    ''' <summary>
    ''' Exposes Yr in UTC. The getter converts the stored value with ToUniversalTime and the setter
    ''' converts back with ToLocalTime. Because Yr is written as a date, this can shift the day: at
    ''' a UTC+2 offset, assigning 23:00 UTC stores 01:00 local on the following day, and that later
    ''' day is what Yr carries.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property YrUtc() As Date
        Get
            return objYr.ToUniversalTime
        End Get
        Set (value as date)
            ' ToLocalTime treats a DateTime whose Kind is Unspecified as UTC, so an unmarked value
            ' assigned here is shifted as if it were UTC.
            objYr = value.ToLocalTime
            objYrSpecified = true
        End Set
    End Property
    ''' <summary>
    ''' Stays False after construction even though objYr is given a value there; only the Yr and
    ''' YrUtc setters, or deserialization of a Yr element, turn it on.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objYrSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objTp As TaxRecordPeriod1Code
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Tp() As  _
        TaxRecordPeriod1Code
        Get
            Return objTp
        End Get
        Set
            ' Tp is written only after this setter or deserialization sets objTpSpecified.
            objTp = value
            objTpSpecified = true
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objTpSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(DatePeriodDetails), _
    ElementName:="FrToDt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objFrToDt As DatePeriodDetails
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FrToDt() As DatePeriodDetails
        Get
            ' Reading FrToDt creates a DatePeriodDetails, and its non-Nothing field then causes an
            ' FrToDt element to be written.
            If (objFrToDt Is Nothing) Then objFrToDt = new DatePeriodDetails
            Return objFrToDt
        End Get
        Set
            objFrToDt = value
        End Set
    End Property
    
    ''' <summary>
    ''' Starts objYr at the current local date and time but leaves objYrSpecified False, so this
    ''' default is never written unless Yr or YrUtc is assigned or the flag is set by hand.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.objYr = Date.Now
    End Sub
End Class


''' <summary>
''' Holds the header values written once per message. Nothing in these classes computes NbOfTxs or
''' CtrlSum from PmtInfCollection; both are written exactly as assigned.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="GroupHeader32",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GroupHeader32
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="MsgId", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objMsgId As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MsgId() As  _
        string
        Get
            Return objMsgId
        End Get
        Set
            objMsgId = value
        End Set
    End Property
    ''' <summary>
    ''' CreDtTm is a public field with no wrapping property and no Specified flag. It carries
    ''' preformatted text, so whatever string the caller builds is what appears in the XML, and
    ''' Nothing omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CreDtTm", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public CreDtTm As  _
        string
    ''' <summary>
    ''' Each Authorisation1Choice in the collection becomes its own Authstn element; an empty
    ''' collection writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(Authorisation1Choice), _
    ElementName:="Authstn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objAuthstnCollection As Authorisation1ChoiceCollection
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AuthstnCollection() As Authorisation1ChoiceCollection
        Get
            If (objAuthstnCollection Is Nothing) Then objAuthstnCollection = new Authorisation1ChoiceCollection
            Return objAuthstnCollection
        End Get
        Set
            objAuthstnCollection = value
        End Set
    End Property
    ''' <summary>
    ''' The count is held as text, so 3 transactions are stored as the string 3. Option Strict Off
    ''' lets an Integer be assigned here with an implicit conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="NbOfTxs", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objNbOfTxs As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NbOfTxs() As  _
        string
        Get
            Return objNbOfTxs
        End Get
        Set
            objNbOfTxs = value
        End Set
    End Property
    ''' <summary>
    ''' DataType decimal makes XmlSerializer format the value with invariant culture and keep the
    ''' Decimal's scale, so 1234.50D is written as 1234.50 with a dot whatever the current culture
    ''' is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtrlSum", IsNullable:=false,  _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCtrlSum As Decimal
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CtrlSum() As  _
        Decimal
        Get
            Return objCtrlSum
        End Get
        Set
            ' Raising the flag here is the only way code in this class marks CtrlSum for output; a
            ' CtrlSum of 0 set through this property is still written.
            objCtrlSum = value
            objCtrlSumSpecified = true
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False, so CtrlSum is left out of the header unless it is assigned or the flag is
    ''' set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCtrlSumSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(PartyIdentification32), _
    ElementName:="InitgPty", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objInitgPty As PartyIdentification32
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InitgPty() As PartyIdentification32
        Get
            ' Reading InitgPty creates a PartyIdentification32, after which an InitgPty element is
            ' always written for this header.
            If (objInitgPty Is Nothing) Then objInitgPty = new PartyIdentification32
            Return objInitgPty
        End Get
        Set
            objInitgPty = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(BranchAndFinancialInstitutionIdentification4),  _
    ElementName:="FwdgAgt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objFwdgAgt As BranchAndFinancialInstitutionIdentification4
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FwdgAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            ' Reading FwdgAgt, even only to test its contents, creates an instance and therefore
            ' adds an FwdgAgt element to the output; check objFwdgAgt for Nothing to avoid that.
            If (objFwdgAgt Is Nothing) Then objFwdgAgt = new BranchAndFinancialInstitutionIdentification4
            Return objFwdgAgt
        End Get
        Set
            objFwdgAgt = value
        End Set
    End Property
End Class


''' <summary>
''' Serializes as one element whose text is the decimal amount and whose Ccy attribute holds the
''' currency; for example Ccy EUR with Value 10.5 is written as text 10.5 with attribute Ccy="EUR".
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="ActiveOrHistoricCurrencyAndAmount",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ActiveOrHistoricCurrencyAndAmount
    ''' <summary>
    ''' Mapped as an XML attribute rather than a child element. Nothing omits the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="Ccy", DataType:="string"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objCcy As String
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Ccy() As  _
        string
        Get
            Return objCcy
        End Get
        Set
            objCcy = value
        End Set
    End Property
    ''' <summary>
    ''' XmlText makes the amount the element's own text content instead of a nested element.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="decimal"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objValue As Decimal
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property  Value As  _
        Decimal
        Get
            Return objValue
        End Get
        Set
            ' Setting Value raises the flag again, although the constructor has already set it.
            objValue = value
            objValueSpecified = true
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objValueSpecified As Boolean
    
    ''' <summary>
    ''' Sets the flag at construction so a new amount counts as present even while Value is still 0.
    ''' This is why a lazily created Amt elsewhere is written with text 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.objValueSpecified = true
    End Sub
End Class


<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="RemittanceInformation5",  _
 Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class RemittanceInformation5
    ''' <summary>
    ''' Type GetType(string) makes each string in UstrdCollection its own Ustrd element with no
    ''' wrapper; an empty collection writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(string), ElementName:="Ustrd", _
    IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
    DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objUstrdCollection As UstrdCollection
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UstrdCollection() As UstrdCollection
        Get
            If (objUstrdCollection Is Nothing) Then objUstrdCollection = new UstrdCollection
            Return objUstrdCollection
        End Get
        Set
            objUstrdCollection = value
        End Set
    End Property
    ''' <summary>
    ''' Each StructuredRemittanceInformation7 becomes a separate Strd element; Ustrd and Strd items
    ''' can be present together in this mapping.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:= GetType(StructuredRemittanceInformation7),  _
    ElementName:="Strd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  _
    Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public objStrdCollection As StructuredRemittanceInformation7Collection
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StrdCollection() As StructuredRemittanceInformation7Collection
        Get
            ' Lazy creation on read does not add output, because an empty collection writes no
            ' Strd elements.
            If (objStrdCollection Is Nothing) Then objStrdCollection = new StructuredRemittanceInformation7Collection
            Return objStrdCollection
        End Get
        Set
            objStrdCollection = value
        End Set
    End Property
End Class


End Namespace
