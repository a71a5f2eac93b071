' Maps parts of an ISO 20022 pain.001.001.03 credit transfer initiation message onto classes that
' System.Xml.Serialization.XmlSerializer can read and write. Each class keeps its data in public
' fields prefixed "obj". Those fields carry the element, attribute and namespace mappings, and
' same-named properties marked XmlIgnore wrap them for callers. Optional value-type elements rely
' on a paired "...Specified" Boolean field: the serializer checks it before writing the element,
' and the property setters switch it on. Properties of reference type create an empty child object
' the first time they are read, so nested structures can be filled in by chaining property calls.
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel


Namespace SCTv4
''' <summary>
''' Header block of the message: message id, creation timestamp, authorisations, transaction count,
''' control sum, initiating party and forwarding agent. Every mapped element is qualified in the
''' pain.001.001.03 namespace. Because IsNullable is false, a field left as Nothing is omitted from
''' the output rather than written as an xsi:nil element.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="GroupHeader32", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GroupHeader32
    ''' <summary>
    ''' The serializer works on these public fields, not on the properties below, so renaming or
    ''' removing a field changes the XML even if the property API stays the same. EditorBrowsable
    ''' Advanced only hides the field from default IntelliSense lists; it is still public and
    ''' writable.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="MsgId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objMsgId As String
    ''' <summary>
    ''' Callers set this field directly. It is a plain string, so the timestamp text is written
    ''' exactly as stored, with no date formatting or validation here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CreDtTm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public CreDtTm As String
    ''' <summary>
    ''' Declared with XmlElement rather than XmlArray, so each collection item is written as its own
    ''' repeated Authstn element with no enclosing wrapper. On read, every Authstn element found is
    ''' added to this collection.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(GetType(Authorisation1Choice), ElementName:="Authstn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAuthstnCollection As Authorisation1ChoiceCollection
    ''' <summary>
    ''' Kept as text, so the count is whatever string the caller stores; nothing in this class
    ''' derives it from the transactions in the message.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="NbOfTxs", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNbOfTxs As String
    ''' <summary>
    ''' Written with the serializer's culture-independent decimal formatting, so 1250.75 becomes
    ''' "1250.75" on any machine. As a value type it can never be Nothing, so only
    ''' objCtrlSumSpecified decides whether the element appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtrlSum", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCtrlSum As Decimal
    ''' <summary>
    ''' Follows the serializer's "&lt;field&gt;Specified" convention: while False the CtrlSum
    ''' element is skipped on write, and on read it is set to True when the element is present.
    ''' Assigning objCtrlSum directly leaves this flag untouched, so go through the CtrlSum property
    ''' or set the flag too.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCtrlSumSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute(GetType(PartyIdentification32), ElementName:="InitgPty", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objInitgPty As PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="FwdgAgt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFwdgAgt As BranchAndFinancialInstitutionIdentification4

    ''' <summary>
    ''' Plain pass-through to objMsgId with no checks; assigning Nothing removes the MsgId element
    ''' from the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property MsgId$()
        Get
            Return objMsgId
        End Get
        Set(ByVal Value$)
            objMsgId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AuthstnCollection() As Authorisation1ChoiceCollection
        Get
            ' The first read replaces Nothing with an empty collection, so callers can Add without
            ' a null test. An empty collection under XmlElement produces no Authstn elements, so
            ' this creation does not change the XML.
            If objAuthstnCollection Is Nothing Then
                objAuthstnCollection = New Authorisation1ChoiceCollection()
            End If
            Return objAuthstnCollection
        End Get
        Set(ByVal Value As Authorisation1ChoiceCollection)
            objAuthstnCollection = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NbOfTxs$()
        Get
            Return objNbOfTxs
        End Get
        Set(ByVal Value$)
            objNbOfTxs = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CtrlSum() As Decimal
        Get
            Return objCtrlSum
        End Get
        Set(ByVal Value As Decimal)
            objCtrlSum = Value
            ' Raising the flag here is what sets this apart from writing objCtrlSum directly. For
            ' example, CtrlSum = 0 still emits a CtrlSum element of 0, whereas a 0 left in the
            ' field without the flag emits nothing.
            objCtrlSumSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InitgPty() As PartyIdentification32
        Get
            ' Unlike the collection case, creating the object here does change output. Once
            ' InitgPty has been read, the field is no longer Nothing, and an empty InitgPty
            ' element is written even if nothing inside it was set. The same holds for FwdgAgt
            ' below and for the other lazily created non-collection properties in this file.
            If objInitgPty Is Nothing Then
                objInitgPty = New PartyIdentification32()
            End If
            Return objInitgPty
        End Get
        Set(ByVal Value As PartyIdentification32)
            objInitgPty = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FwdgAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            If objFwdgAgt Is Nothing Then
                objFwdgAgt = New BranchAndFinancialInstitutionIdentification4()
            End If
            Return objFwdgAgt
        End Get
        Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
            objFwdgAgt = Value
        End Set
    End Property
End Class

''' <summary>
''' Amount paired with its currency. The currency code becomes the Ccy attribute and the decimal
''' becomes the element's text. For example, Ccy "EUR" and Value 12.5 held in the Amt field of
''' StructuredRegulatoryReporting3 serialize as an Amt element with Ccy="EUR" and content 12.5.
''' </summary>
<System.Serializable(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="ActiveOrHistoricCurrencyAndAmount", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class ActiveOrHistoricCurrencyAndAmount
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="Ccy", DataType:="string")> Public objCcy As String
    ''' <summary>
    ''' XmlText maps the decimal to the character content of the enclosing element instead of a
    ''' child element, so the element name comes from whichever field holds this object.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTextAttribute(DataType:="decimal")> Public objValue As Decimal
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objValueSpecified As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Ccy$()
        Get
            Return objCcy
        End Get
        Set(ByVal Value$)
            objCcy = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Value() As Decimal
        Get
            Return objValue
        End Get
        Set(ByVal Value As Decimal)
            objValue = Value
            objValueSpecified = True
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' Starts the flag at True, so a newly created amount counts as set even when only Ccy is
        ' assigned; nothing in this class sets it back to False.
        objValueSpecified = True
    End Sub
End Class

''' <summary>
''' Remittance details held as two independent repeating lists: free-text Ustrd lines and structured
''' Strd blocks. Either or both may be filled, and each collection is flattened into repeated
''' elements without a wrapper.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="RemittanceInformation5", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class RemittanceInformation5
    ''' <summary>
    ''' GetType([String]) with DataType "string" tells the serializer that each collection item is a
    ''' plain string, written as its own Ustrd element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(GetType([String]), ElementName:="Ustrd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objUstrdCollection As UstrdCollection
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(GetType(StructuredRemittanceInformation7), ElementName:="Strd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objStrdCollection As StructuredRemittanceInformation7Collection

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UstrdCollection() As UstrdCollection
        Get
            If objUstrdCollection Is Nothing Then
                objUstrdCollection = New UstrdCollection()
            End If
            Return objUstrdCollection
        End Get
        Set(ByVal Value As UstrdCollection)
            objUstrdCollection = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property StrdCollection() As StructuredRemittanceInformation7Collection
        Get
            If objStrdCollection Is Nothing Then
                objStrdCollection = New StructuredRemittanceInformation7Collection()
            End If
            Return objStrdCollection
        End Get
        Set(ByVal Value As StructuredRemittanceInformation7Collection)
            objStrdCollection = Value
        End Set
    End Property
End Class

''' <summary>
''' Identifies a bank by any mix of BIC, clearing-system membership, name with postal address, or
''' another identifier. Every part is optional here. String fields left as Nothing, and object
''' fields never read or assigned, produce no element.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="FinancialInstitutionIdentification7", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class FinancialInstitutionIdentification7
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="BIC", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objBIC As String
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(GetType(ClearingSystemMemberIdentification2), ElementName:="ClrSysMmbId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objClrSysMmbId As ClearingSystemMemberIdentification2
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objNm As String
    <System.Xml.Serialization.XmlElementAttribute(GetType(PostalAddress6), ElementName:="PstlAdr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPstlAdr As PostalAddress6
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(GetType(GenericFinancialIdentification1), ElementName:="Othr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objOthr As GenericFinancialIdentification1

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property BIC$()
        Get
            Return objBIC
        End Get
        Set(ByVal Value$)
            objBIC = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading ClrSysMmbId, PstlAdr or Othr only to inspect them leaves an empty object behind,
    ''' which then appears as an empty element in the output; test the obj field for Nothing
    ''' instead.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ClrSysMmbId() As ClearingSystemMemberIdentification2
        Get
            If objClrSysMmbId Is Nothing Then
                objClrSysMmbId = New ClearingSystemMemberIdentification2()
            End If
            Return objClrSysMmbId
        End Get
        Set(ByVal Value As ClearingSystemMemberIdentification2)
            objClrSysMmbId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Nm$()
        Get
            Return objNm
        End Get
        Set(ByVal Value$)
            objNm = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PstlAdr() As PostalAddress6
        Get
            If objPstlAdr Is Nothing Then
                objPstlAdr = New PostalAddress6()
            End If
            Return objPstlAdr
        End Get
        Set(ByVal Value As PostalAddress6)
            objPstlAdr = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Othr() As GenericFinancialIdentification1
        Get
            If objOthr Is Nothing Then
                objOthr = New GenericFinancialIdentification1()
            End If
            Return objOthr
        End Get
        Set(ByVal Value As GenericFinancialIdentification1)
            objOthr = Value
        End Set
    End Property
End Class

''' <summary>
''' Regulatory reporting entry with a type, date, country, code, amount and free-text lines. The
''' date is the only value-type member, so it alone needs a Specified flag; absent strings and
''' objects are left as Nothing.
''' </summary>
<System.Serializable(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="StructuredRegulatoryReporting3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class StructuredRegulatoryReporting3
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTp As String
    ''' <summary>
    ''' DataType "date" makes the serializer write only the calendar part in yyyy-MM-dd form,
    ''' dropping the time of day; a value read back carries midnight.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="Dt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objDt As Date
    ''' <summary>
    ''' Must be True for Dt to be written. The Dt and DtUtc setters raise it; the constructor does
    ''' not.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> Public objDtSpecified As Boolean
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="Ctry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objCtry As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As String
    ''' <summary>
    ''' Reading the Amt property once creates an amount whose value counts as present, so an Amt
    ''' element carrying 0 is written unless Value is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAmt As ActiveOrHistoricCurrencyAndAmount
    ''' <summary>
    ''' Flattened like Ustrd: each string becomes its own Inf element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(GetType([String]), ElementName:="Inf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objInfCollection As InfCollection

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tp$()
        Get
            Return objTp
        End Get
        Set(ByVal Value$)
            objTp = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Dt() As Date
        Get
            Return Me.objDt
        End Get
        Set(ByVal Value As Date)
            Me.objDt = Value
            Me.objDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' UTC view of the same stored date. Both accessors convert through the time zone of the
    ''' machine running the code, so the same call can give different results on machines in
    ''' different zones.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DtUtc() As Date
        Get
            ' ToUniversalTime treats a value whose Kind is Unspecified as local time, which is the
            ' Kind a date read back from XML may have.
            Return Me.objDt.ToUniversalTime()
        End Get
        Set(ByVal Value As Date)
            ' ToLocalTime treats a Kind Unspecified value as UTC and leaves a Local value
            ' unchanged. For example, on a machine at UTC+2, assigning 23:00 UTC on day D stores
            ' 01:00 on day D+1. Since only the date part is serialized, the element then shows day
            ' D+1.
            Me.objDt = Value.ToLocalTime()
            Me.objDtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Ctry$()
        Get
            Return objCtry
        End Get
        Set(ByVal Value$)
            objCtry = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd$()
        Get
            Return objCd
        End Get
        Set(ByVal Value$)
            objCd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
        Get
            If objAmt Is Nothing Then
                objAmt = New ActiveOrHistoricCurrencyAndAmount()
            End If
            Return objAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            objAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InfCollection() As InfCollection
        Get
            If objInfCollection Is Nothing Then
                objInfCollection = New InfCollection()
            End If
            Return objInfCollection
        End Get
        Set(ByVal Value As InfCollection)
            objInfCollection = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' Seeds the stored date with the current local moment (Kind Local), so DtUtc gives a real
        ' conversion before anything is assigned. The seed only reaches the XML once
        ' objDtSpecified becomes True.
        objDt = Date.Now
    End Sub
End Class

''' <summary>
''' Document type given either as a code (Cd, an enum) or as proprietary text (Prtry). Setting one
''' does not clear the other, so if objCdSpecified is True and objPrtry is not Nothing, both
''' elements are written.
''' </summary>
<System.Serializable(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentType1Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class ReferredDocumentType1Choice
    ''' <summary>
    ''' Written using the names the DocumentType5Code enum defines. An enum field defaults to 0, so
    ''' objCdSpecified is what separates "not chosen" from that default.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As DocumentType5Code
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> Public objCdSpecified As Boolean
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objPrtry As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As DocumentType5Code
        Get
            Return objCd
        End Get
        Set(ByVal Value As DocumentType5Code)
            objCd = Value
            objCdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry$()
        Get
            Return objPrtry
        End Get
        Set(ByVal Value$)
            objPrtry = Value
        End Set
    End Property
End Class

''' <summary>
''' Tax party details as three optional strings. Each is written only when not Nothing and is
''' carried exactly as given, with no format checks.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxParty1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class TaxParty1
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objTaxId As String
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="RegnId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objRegnId As String
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxTp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public objTaxTp As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxId$()
        Get
            Return objTaxId
        End Get
        Set(ByVal Value$)
            objTaxId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RegnId$()
        Get
            Return objRegnId
        End Get
        Set(ByVal Value$)
            objRegnId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxTp$()
        Get
            Return objTaxTp
        End Get
        Set(ByVal Value$)
            objTaxTp = Value
        End Set
    End Property
End Class
End Namespace
