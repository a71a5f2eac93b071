' Declares XML-serializable classes for parts of an ISO 20022 camt.054.001.02 bank-to-customer
' notification, with every element qualified in that schema namespace. The serializer reads and
' writes only the public obj-prefixed fields, which carry the XmlElement attributes. The
' same-named properties are marked XmlIgnore and only wrap those fields for application code.
' Properties of the nested class types create and store an empty child object on first read, so
' reading one makes its element appear in the next serialized output. The Date, Decimal, Boolean
' and CreditDebitCode fields each have an objXxxSpecified flag that their setters raise, and the
' serializer writes such an element only while its flag is True.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace camt_054_001_02
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="BatchInformation2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
    Public Class BatchInformation2

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MsgId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objMsgId As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtInfId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPmtInfId As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="NbOfTxs", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNbOfTxs As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TtlAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTtlAmt As ActiveOrHistoricCurrencyAndAmount

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtDbtInd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtInd As CreditDebitCode

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtIndSpecified As Boolean

        ''' <summary>
        ''' Plain pass-through to objMsgId. Because the field is declared not nullable, a Nothing
        ''' value makes the serializer leave the MsgId element out entirely instead of writing an
        ''' xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MsgId() As String
            Get
                Return objMsgId
            End Get
            Set(ByVal value As String)
                objMsgId = value
            End Set
        End Property

        ''' <summary>
        ''' Same pass-through pattern as MsgId. The payment information id is kept independent of
        ''' MsgId, and nothing here links or checks the two.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PmtInfId() As String
            Get
                Return objPmtInfId
            End Get
            Set(ByVal value As String)
                objPmtInfId = value
            End Set
        End Property

        ''' <summary>
        ''' The transaction count is held as text. Nothing here parses it or compares it with the
        ''' batch's transactions or TtlAmt, so a value such as "3" is written exactly as given.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property NbOfTxs() As String
            Get
                Return objNbOfTxs
            End Get
            Set(ByVal value As String)
                objNbOfTxs = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the string members, this property never returns Nothing to callers, because of
        ''' the lazy creation in the getter.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TtlAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Reading TtlAmt on a batch that has no amount creates an empty
                ' ActiveOrHistoricCurrencyAndAmount and keeps it. The next serialization then
                ' emits a TtlAmt element even if nothing was filled in. To test for presence
                ' without this side effect, check objTtlAmt directly.
                If Me.objTtlAmt Is Nothing Then Me.objTtlAmt = New ActiveOrHistoricCurrencyAndAmount
                Return Me.objTtlAmt
            End Get
            Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
                ' Assigning Nothing removes the element from the output again. However, any later
                ' read of TtlAmt recreates an empty instance.
                objTtlAmt = value
            End Set
        End Property

        ''' <summary>
        ''' This member needs a Specified companion because a value-typed field is never Nothing.
        ''' Without the flag, it could not signal that the indicator is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CdtDbtInd() As CreditDebitCode
            Get
                ' Returns the stored field whether or not objCdtDbtIndSpecified is set. An
                ' indicator that was never set or read therefore comes back as the type's default
                ' value.
                Return objCdtDbtInd
            End Get
            Set(ByVal value As CreditDebitCode)
                objCdtDbtInd = value
                ' Any assignment marks the indicator as present, even one of the default value. No
                ' member here lowers the flag again, so to omit the element afterwards, set
                ' objCdtDbtIndSpecified to False directly.
                Me.objCdtDbtIndSpecified = True
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="AlternateSecurityIdentification2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class AlternateSecurityIdentification2

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As String

        ''' <summary>
        ''' Tp and Id are plain strings with no lazy creation and no Specified flag. Each is written
        ''' only while it is not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Tp() As String
            Get
                Return objTp
            End Get
            Set(ByVal value As String)
                objTp = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of Tp; setting one does not require or change the other.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As String
            Get
                Return objId
            End Get
            Set(ByVal value As String)
                objId = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="AccountIdentification4Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class AccountIdentification4Choice

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="IBAN", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIBAN As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(GenericAccountIdentification1), ElementName:="Othr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objOthr As GenericAccountIdentification1

        ''' <summary>
        ''' IBAN and Othr are alternative ways to identify the account. Which one is written depends
        ''' only on which fields are non-Nothing, because setting one here does not clear the other.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IBAN() As String
            Get
                Return objIBAN
            End Get
            Set(ByVal value As String)
                objIBAN = value
            End Set
        End Property

        ''' <summary>
        ''' The getter follows the lazy-creation pattern. This matters for a choice type because
        ''' presence alone decides which alternative is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Othr() As GenericAccountIdentification1
            Get
                ' Reading Othr just to test it, for example on an account already identified by
                ' IBAN, creates an empty GenericAccountIdentification1. After that, both
                ' alternatives are serialized. Inspect objOthr instead when only checking.
                If Me.objOthr Is Nothing Then Me.objOthr = New GenericAccountIdentification1
                Return Me.objOthr
            End Get
            Set(ByVal value As GenericAccountIdentification1)
                ' Assigning Nothing is the way to drop the Othr alternative from the output.
                objOthr = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericIdentification3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class GenericIdentification3

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssr As String

        ''' <summary>
        ''' Id and Issr are independent strings, and each is omitted from the XML while it is
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As String
            Get
                Return objId
            End Get
            Set(ByVal value As String)
                objId = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as given. Nothing ties the issuer to the Id value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Issr() As String
            Get
                Return objIssr
            End Get
            Set(ByVal value As String)
                objIssr = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="DateAndDateTimeChoice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class DateAndDateTimeChoice

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Dt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDt As Date

        ''' <summary>
        ''' Decides whether Dt is written. The serializer sets it True when it reads a Dt element,
        ''' and the Dt and DtUtc setters set it as well.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDtSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="DtTm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDtTm As Date

        ''' <summary>
        ''' Same role for DtTm. Dt and DtTm keep separate flags, and nothing here stops both from
        ''' being True at once.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDtTmSpecified As Boolean

        ''' <summary>
        ''' Dt and DtUtc share objDt, so a value set through one is read back through the other,
        ''' converted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Dt() As Date
            Get
                Return Me.objDt
            End Get
            Set(ByVal Value As Date)
                ' Stored exactly as passed, without any time zone conversion. For DataType "date",
                ' the serializer writes only the date part.
                Me.objDt = Value
                ' Raising the flag is what replaces the constructor's unflagged default with a
                ' written value.
                Me.objDtSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Converts on every access rather than storing UTC. The field itself always holds whatever
        ''' the setter produced with ToLocalTime.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DtUtc() As Date
            Get
                ' ToUniversalTime treats a Local or Unspecified Kind as local time. For example,
                ' in a UTC+2 zone a stored 00:00 becomes 22:00 of the previous day, so a date-only
                ' value can read back one day earlier.
                Return Me.objDt.ToUniversalTime
            End Get
            Set(ByVal Value As Date)
                ' ToLocalTime converts a Utc value, treats an Unspecified value as UTC, and leaves
                ' a Local value unchanged. For example, in UTC+2, 22:00 UTC on one day is stored
                ' as 00:00 of the next day.
                Me.objDt = Value.ToLocalTime
                ' Marks the date as present, as the plain Dt setter does.
                Me.objDtSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Same shared-field arrangement as Dt and DtUtc, applied to the date-time alternative.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DtTm() As Date
            Get
                Return Me.objDtTm
            End Get
            Set(ByVal Value As Date)
                ' Stored without conversion. The Kind of the value passed in is kept and affects
                ' how the serializer writes any offset.
                Me.objDtTm = Value
                ' Presence flag for the date-time alternative. Setting it does not lower
                ' objDtSpecified.
                Me.objDtTmSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DtTmUtc() As Date
            Get
                ' Same conversion as DtUtc: a Local or Unspecified stored value is shifted by the
                ' machine's offset, for example 12:00 at UTC+2 reads as 10:00.
                Return Me.objDtTm.ToUniversalTime
            End Get
            Set(ByVal Value As Date)
                ' Same rule as the DtUtc setter: a Utc value such as 10:00 is stored as 12:00 on a
                ' UTC+2 machine.
                Me.objDtTm = Value.ToLocalTime
                Me.objDtTmSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' The constructor seeds both alternatives with the current local time but leaves both
        ''' Specified flags False. A new instance therefore serializes with neither Dt nor DtTm
        ''' until one of the setters runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' The serializer also runs this constructor when reading XML. An element missing from
            ' the input therefore leaves its field at the time of reading rather than at Date's
            ' default value. Check the Specified flag, not the value, to know whether the element
            ' was present.
            Me.objDt = Date.Now
            Me.objDtTm = Date.Now
        End Sub

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentType2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ReferredDocumentType2

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ReferredDocumentType1Choice), ElementName:="CdOrPrtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdOrPrtry As ReferredDocumentType1Choice

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssr As String

        ''' <summary>
        ''' Lazy like the other nested types, so reading CdOrPrtry adds a CdOrPrtry element on the
        ''' next serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CdOrPrtry() As ReferredDocumentType1Choice
            Get
                ' The created ReferredDocumentType1Choice starts empty. Callers fill it through
                ' the returned reference, which is the same object stored in objCdOrPrtry.
                If Me.objCdOrPrtry Is Nothing Then Me.objCdOrPrtry = New ReferredDocumentType1Choice
                Return Me.objCdOrPrtry
            End Get
            Set(ByVal value As ReferredDocumentType1Choice)
                objCdOrPrtry = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string, omitted from the XML while Nothing; it does not depend on CdOrPrtry.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Issr() As String
            Get
                Return objIssr
            End Get
            Set(ByVal value As String)
                objIssr = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ClearingSystemMemberIdentification2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ClearingSystemMemberIdentification2

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ClearingSystemIdentification2Choice), ElementName:="ClrSysId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objClrSysId As ClearingSystemIdentification2Choice

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MmbId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objMmbId As String

        ''' <summary>
        ''' Returns the stored ClearingSystemIdentification2Choice, creating an empty one on first
        ''' read. The caller always gets an object to fill.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClrSysId() As ClearingSystemIdentification2Choice
            Get
                ' The side effect of this read is that ClrSysId is emitted even if the caller only
                ' looked at it.
                If Me.objClrSysId Is Nothing Then Me.objClrSysId = New ClearingSystemIdentification2Choice
                Return Me.objClrSysId
            End Get
            Set(ByVal value As ClearingSystemIdentification2Choice)
                objClrSysId = value
            End Set
        End Property

        ''' <summary>
        ''' The member id is kept as text, with no format check.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MmbId() As String
            Get
                Return objMmbId
            End Get
            Set(ByVal value As String)
                objMmbId = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="FinancialInstrumentQuantityChoice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class FinancialInstrumentQuantityChoice

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Unit", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objUnit As Decimal

        ''' <summary>
        ''' Unit, FaceAmt and AmtsdVal are alternative quantity forms, each with its own flag.
        ''' Setting one does not lower the others, so the serializer writes every flagged form.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objUnitSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FaceAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFaceAmt As Decimal

        ''' <summary>
        ''' Lets a FaceAmt of 0 be told apart from no FaceAmt, since a Decimal field is never
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFaceAmtSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="AmtsdVal", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmtsdVal As Decimal

        ''' <summary>
        ''' Raised by the AmtsdVal setter and by the serializer when an AmtsdVal element is read. It
        ''' is otherwise only changed by direct assignment.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmtsdValSpecified As Boolean

        ''' <summary>
        ''' Returns objUnit even when objUnitSpecified is False, in which case the value is 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Unit() As Decimal
            Get
                Return objUnit
            End Get
            Set(ByVal value As Decimal)
                objUnit = value
                ' Any assignment, including 0, makes Unit appear in the output.
                Me.objUnitSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Same value-plus-flag pattern as Unit, for the face amount.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FaceAmt() As Decimal
            Get
                Return objFaceAmt
            End Get
            Set(ByVal value As Decimal)
                objFaceAmt = value
                ' Raising this flag does not clear objUnitSpecified or objAmtsdValSpecified.
                Me.objFaceAmtSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Same value-plus-flag pattern again, for the amortised value alternative.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AmtsdVal() As Decimal
            Get
                Return objAmtsdVal
            End Get
            Set(ByVal value As Decimal)
                objAmtsdVal = value
                ' Once set, AmtsdVal stays in the output until objAmtsdValSpecified is cleared
                ' directly.
                Me.objAmtsdValSpecified = True
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CashAccount20", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class CashAccount20

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(AccountIdentification4Choice), ElementName:="Id", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As AccountIdentification4Choice

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(CashAccountType2), ElementName:="Tp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As CashAccountType2

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ccy", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCcy As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNm As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(PartyIdentification32), ElementName:="Ownr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objOwnr As PartyIdentification32

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="Svcr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objSvcr As BranchAndFinancialInstitutionIdentification4

        ''' <summary>
        ''' Reading Id creates an empty AccountIdentification4Choice when none is stored. The
        ''' returned object is the stored one, so filling it updates this account.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As AccountIdentification4Choice
            Get
                If Me.objId Is Nothing Then Me.objId = New AccountIdentification4Choice
                Return Me.objId
            End Get
            Set(ByVal value As AccountIdentification4Choice)
                objId = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy pattern for the account type. Reading Tp on an account without a type adds an
        ''' empty Tp element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Tp() As CashAccountType2
            Get
                If Me.objTp Is Nothing Then Me.objTp = New CashAccountType2
                Return Me.objTp
            End Get
            Set(ByVal value As CashAccountType2)
                objTp = value
            End Set
        End Property

        ''' <summary>
        ''' The currency code is stored as text and is not validated against any code list here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Ccy() As String
            Get
                Return objCcy
            End Get
            Set(ByVal value As String)
                objCcy = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string name, omitted while Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Nm() As String
            Get
                Return objNm
            End Get
            Set(ByVal value As String)
                objNm = value
            End Set
        End Property

        ''' <summary>
        ''' Lazily creates the owner's PartyIdentification32. Serializing an account after simply
        ''' reading Ownr, Svcr, Tp and Id emits all four elements, empty or not.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Ownr() As PartyIdentification32
            Get
                If Me.objOwnr Is Nothing Then Me.objOwnr = New PartyIdentification32
                Return Me.objOwnr
            End Get
            Set(ByVal value As PartyIdentification32)
                objOwnr = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation for the servicing institution.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Svcr() As BranchAndFinancialInstitutionIdentification4
            Get
                If Me.objSvcr Is Nothing Then Me.objSvcr = New BranchAndFinancialInstitutionIdentification4
                Return Me.objSvcr
            End Get
            Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
                objSvcr = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="BranchAndFinancialInstitutionIdentification4", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class BranchAndFinancialInstitutionIdentification4

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(FinancialInstitutionIdentification7), ElementName:="FinInstnId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFinInstnId As FinancialInstitutionIdentification7

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchData2), ElementName:="BrnchId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objBrnchId As BranchData2

        ''' <summary>
        ''' Lazily creates the FinancialInstitutionIdentification7. This is the usual way to fill
        ''' the institution id, since the getter guarantees a non-Nothing target.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FinInstnId() As FinancialInstitutionIdentification7
            Get
                If Me.objFinInstnId Is Nothing Then Me.objFinInstnId = New FinancialInstitutionIdentification7
                Return Me.objFinInstnId
            End Get
            Set(ByVal value As FinancialInstitutionIdentification7)
                objFinInstnId = value
            End Set
        End Property

        ''' <summary>
        ''' Lazy as well, so reading BrnchId to check for branch data adds an empty BrnchId element.
        ''' Use objBrnchId to test presence.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property BrnchId() As BranchData2
            Get
                If Me.objBrnchId Is Nothing Then Me.objBrnchId = New BranchData2
                Return Me.objBrnchId
            End Get
            Set(ByVal value As BranchData2)
                objBrnchId = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Pagination", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class Pagination

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PgNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPgNb As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="LastPgInd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="boolean", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objLastPgInd As Boolean

        ''' <summary>
        ''' Needed because False is both the Boolean default and a meaningful value. Without the
        ''' flag, an unset indicator could not be told from an explicit "not the last page".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objLastPgIndSpecified As Boolean

        ''' <summary>
        ''' The page number is kept as text and is not parsed, so "1" and "01" are written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PgNb() As String
            Get
                Return objPgNb
            End Get
            Set(ByVal value As String)
                objPgNb = value
            End Set
        End Property

        ''' <summary>
        ''' Returns False both for an explicit False and for a page whose indicator was never set.
        ''' objLastPgIndSpecified tells the two apart.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property LastPgInd() As Boolean
            Get
                Return objLastPgInd
            End Get
            Set(ByVal value As Boolean)
                objLastPgInd = value
                ' Setting False still marks the element present, so it is written as false rather
                ' than omitted.
                Me.objLastPgIndSpecified = True
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Rate3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class Rate3

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(RateType4Choice), ElementName:="Tp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As RateType4Choice

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(CurrencyAndAmountRange2), ElementName:="VldtyRg", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objVldtyRg As CurrencyAndAmountRange2

        ''' <summary>
        ''' Lazily creates the RateType4Choice on first read, storing it so later reads return the
        ''' same object.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Tp() As RateType4Choice
            Get
                If Me.objTp Is Nothing Then Me.objTp = New RateType4Choice
                Return Me.objTp
            End Get
            Set(ByVal value As RateType4Choice)
                objTp = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation for the validity range. Reading VldtyRg adds an empty VldtyRg element
        ''' even when no range applies.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property VldtyRg() As CurrencyAndAmountRange2
            Get
                If Me.objVldtyRg Is Nothing Then Me.objVldtyRg = New CurrencyAndAmountRange2
                Return Me.objVldtyRg
            End Get
            Set(ByVal value As CurrencyAndAmountRange2)
                objVldtyRg = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="BankTransactionCodeStructure4", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class BankTransactionCodeStructure4

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BankTransactionCodeStructure5), ElementName:="Domn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDomn As BankTransactionCodeStructure5

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ProprietaryBankTransactionCodeStructure1), ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrtry As ProprietaryBankTransactionCodeStructure1

        ''' <summary>
        ''' Domn and Prtry are both lazy. Reading either one just to test it makes that element
        ''' appear on output, even if only the other one is meant to carry the transaction code.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Domn() As BankTransactionCodeStructure5
            Get
                If Me.objDomn Is Nothing Then Me.objDomn = New BankTransactionCodeStructure5
                Return Me.objDomn
            End Get
            Set(ByVal value As BankTransactionCodeStructure5)
                objDomn = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored proprietary code structure, creating an empty one first if the field
        ''' is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prtry() As ProprietaryBankTransactionCodeStructure1
            Get
                If Me.objPrtry Is Nothing Then Me.objPrtry = New ProprietaryBankTransactionCodeStructure1
                Return Me.objPrtry
            End Get
            Set(ByVal value As ProprietaryBankTransactionCodeStructure1)
                ' Assigning Nothing drops the Prtry element again; a later read recreates an empty
                ' one.
                objPrtry = value
            End Set
        End Property
    End Class
End Namespace
