' Maps part of the ISO 20022 camt.054.001.02 debit/credit notification schema onto classes for
' XmlSerializer, with Document as the XML root that holds the notification. Each class has one
' public field per schema element, which carries the element name and namespace, and a matching
' property marked XmlIgnore, so the serializer reads and writes only the fields. Reference-typed
' properties create an empty child on first read, so callers can build nested structures by
' chaining property gets. Value-typed optional elements in TaxPeriod1 use a paired Specified flag
' that the property setters raise. String properties pass values through unchanged, and a Nothing
' string is left out of the output because IsNullable is false. Option Strict Off lets callers
' rely on late binding and implicit narrowing conversions when they fill these objects.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel



Namespace camt_054_001_02
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute("TaxRecordDetails1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
    Public Class TaxRecordDetails1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(TaxPeriod1), ElementName:="Prd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrd As TaxPeriod1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount
        
        ''' <summary>
        ''' Marked XmlIgnore so the serializer handles only objPrd; without it, a second member
        ''' would map to the same Prd element in the same namespace, and building the serializer for
        ''' this type would fail.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prd() As TaxPeriod1
            Get
                ' The first read on an instance whose field is Nothing stores a new empty
                ' TaxPeriod1, so chained writes such as record.Prd.Tp = value land in this object
                ' rather than in a throwaway. Because the field is then non-null, a Prd element is
                ' written on the next serialization even if nothing inside it was set. To test
                ' whether the element is present without this side effect, check objPrd directly.
                If objPrd Is Nothing Then objPrd = New TaxPeriod1()
                Return objPrd
            End Get
            Set(ByVal Value As TaxPeriod1)
                ' Assigning Nothing clears the field so that Prd is dropped from the output, but
                ' the next read of the property recreates an empty TaxPeriod1 and brings the
                ' element back.
                objPrd = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' Same pattern as Prd: XmlIgnore keeps objAmt as the only member the serializer maps to
        ''' the Amt element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Reading Amt on a record with no amount creates an empty
                ' ActiveOrHistoricCurrencyAndAmount, which is then written as an Amt element. Code
                ' that only inspects a deserialized record should look at objAmt to tell a missing
                ' amount from one that is present.
                If objAmt Is Nothing Then objAmt = New ActiveOrHistoricCurrencyAndAmount()
                Return objAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                ' The instance is stored as passed, not copied. Later changes made through the
                ' caller's reference show up in this record's output.
                objAmt = Value
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute("TaxPeriod1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
    Public Class TaxPeriod1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Yr", DataType:="date", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objYr As Date = System.DateTime.Now
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objYrSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As TaxRecordPeriod1Code
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTpSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(DatePeriodDetails), ElementName:="FrToDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFrToDt As DatePeriodDetails
        
        ''' <summary>
        ''' Yr is a value type, so presence is tracked by objYrSpecified rather than by Nothing.
        ''' XmlSerializer writes objYr only when the flag is True, and it sets the flag to True when
        ''' it reads a Yr element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Yr() As Date
            Get
                ' The getter ignores objYrSpecified. On a new instance it returns the construction
                ' time from the field initializer, even though no Yr element would be written for
                ' it, so callers must check objYrSpecified to know whether a year was really
                ' supplied.
                Return Me.objYr
            End Get
            Set(ByVal Value As Date)
                ' The field's DataType is date, so only the calendar date of this value is
                ' written. Any time of day set here is lost on a round trip through XML.
                Me.objYr = Value
                ' Raising the flag is what makes the value appear in the output. Writing objYr
                ' directly leaves the flag False, and the date is then silently dropped from the
                ' serialized document.
                Me.objYrSpecified = True
            End Set
        End Property
        
        
        ''' <summary>
        ''' Tp is an enum field with its own Specified flag. Before any assignment the field holds
        ''' the enum's zero value and objTpSpecified is False, so no Tp element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Tp() As TaxRecordPeriod1Code
            Get
                ' Like Yr, the getter returns the stored value whether or not it was specified. A
                ' default enum value cannot be told apart from an explicitly set one without
                ' reading objTpSpecified.
                Return Me.objTp
            End Get
            Set(ByVal Value As TaxRecordPeriod1Code)
                ' Assigning any value, including the enum's default, counts as explicit. The Tp
                ' element is written from then on.
                Me.objTp = Value
                ' The setter never clears the flag. To remove Tp from the output after setting it,
                ' set objTpSpecified to False directly.
                Me.objTpSpecified = True
            End Set
        End Property
        
        
        ''' <summary>
        ''' FrToDt follows the lazy-object pattern rather than the Specified flag, because a
        ''' reference field can use Nothing to mean absent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FrToDt() As DatePeriodDetails
            Get
                ' Reading FrToDt creates an empty DatePeriodDetails, which is written as an FrToDt
                ' element from then on. Inspect objFrToDt when only checking for presence.
                If objFrToDt Is Nothing Then objFrToDt = New DatePeriodDetails()
                Return objFrToDt
            End Get
            Set(ByVal Value As DatePeriodDetails)
                ' Setting Nothing removes FrToDt from the output until the getter is read again.
                objFrToDt = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Utlistation en UTC
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property YrUtc() As Date
            Get
                ' ToUniversalTime applies the machine's current time-zone rules to objYr. A value
                ' whose Kind is already Utc is returned unchanged, and Local or Unspecified values
                ' are shifted by the local offset, so the result depends on where the code runs.
                Return Me.objYr.ToUniversalTime
            End Get
            Set(ByVal Value As Date)
                ' The setter stores local time, so Yr and YrUtc describe the same instant. For
                ' example, on a machine at UTC+2, setting YrUtc to 23:00 UTC stores 01:00 local on
                ' the following day. Because only the date part of objYr is serialized, the Yr
                ' written out is then one day later than the UTC date passed in. A value with Kind
                ' Unspecified is treated as UTC by ToLocalTime.
                Me.objYr = Value.ToLocalTime
                ' Like the Yr setter, raising the flag ensures that the converted year is actually
                ' emitted.
                Me.objYrSpecified = True
            End Set
        End Property

    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"),  _
     System.Xml.Serialization.XmlRootAttribute("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=false)>  _
    Public Class Document

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BankToCustomerDebitCreditNotificationV02), ElementName:="BkToCstmrDbtCdtNtfctn", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objBkToCstmrDbtCdtNtfctn As BankToCustomerDebitCreditNotificationV02

        ''' <summary>
        ''' Document is the XML root element. Serializing it yields a Document element in the
        ''' camt.054.001.02 namespace with the notification as its only child. XmlIgnore keeps the
        ''' property from being mapped a second time to BkToCstmrDbtCdtNtfctn.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property BkToCstmrDbtCdtNtfctn() As BankToCustomerDebitCreditNotificationV02
            Get
                ' When the input lacked a BkToCstmrDbtCdtNtfctn element, reading this property on
                ' the deserialized Document returns a new empty notification instead of Nothing.
                ' Callers that need to detect the missing element must test the field.
                If objBkToCstmrDbtCdtNtfctn Is Nothing Then objBkToCstmrDbtCdtNtfctn = New BankToCustomerDebitCreditNotificationV02()
                Return objBkToCstmrDbtCdtNtfctn
            End Get
            Set(ByVal Value As BankToCustomerDebitCreditNotificationV02)
                ' Replacing the notification swaps the whole subtree; nothing from the previous
                ' instance is kept.
                objBkToCstmrDbtCdtNtfctn = Value
            End Set
        End Property


    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute("TransactionReferences2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public Class TransactionReferences2
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MsgId", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objMsgId As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="AcctSvcrRef", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAcctSvcrRef As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtInfId", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPmtInfId As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrId", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objInstrId As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="EndToEndId", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objEndToEndId As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="TxId", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTxId As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MndtId", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objMndtId As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChqNb", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objChqNb As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ClrSysRef", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objClrSysRef As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ProprietaryReference1), ElementName:="Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrtry As ProprietaryReference1
        
        ''' <summary>
        ''' Unlike the object-typed properties, the string properties here have no lazy default.
        ''' They return Nothing until set, and Nothing means the element is omitted, while an empty
        ''' string still writes an empty MsgId element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MsgId() As String
            Get
                ' The value is returned exactly as stored. No trimming, length check or schema
                ' pattern check is applied here or by the serializer.
                Return ( _
                    Me.objMsgId)
            End Get
            Set(ByVal Value As String)
                ' Whatever string is assigned is what the serializer writes. Schema limits on
                ' length or allowed characters must be enforced by the caller.
                Me.objMsgId = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pass-through pattern as MsgId. XmlIgnore prevents a second mapping of AcctSvcrRef.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AcctSvcrRef() As String
            Get
                Return ( _
                    Me.objAcctSvcrRef)
            End Get
            Set(ByVal Value As String)
                Me.objAcctSvcrRef = Value
            End Set
        End Property
        
        ''' <summary>
        ''' PmtInfId is independent of the other references; setting it neither requires nor changes
        ''' any sibling field.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PmtInfId() As String
            Get
                Return ( _
                    Me.objPmtInfId)
            End Get
            Set(ByVal Value As String)
                Me.objPmtInfId = Value
            End Set
        End Property
        
        ''' <summary>
        ''' InstrId follows the same rule: Nothing omits the element, and an empty string writes an
        ''' empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property InstrId() As String
            Get
                Return ( _
                    Me.objInstrId)
            End Get
            Set(ByVal Value As String)
                Me.objInstrId = Value
            End Set
        End Property
        
        ''' <summary>
        ''' EndToEndId is passed through unchanged. The value read back after deserialization is the
        ''' element text as parsed by the serializer.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EndToEndId() As String
            Get
                Return ( _
                    Me.objEndToEndId)
            End Get
            Set(ByVal Value As String)
                Me.objEndToEndId = Value
            End Set
        End Property
        
        ''' <summary>
        ''' TxId uses the same pass-through get and set as the other string references.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TxId() As String
            Get
                Return ( _
                    Me.objTxId)
            End Get
            Set(ByVal Value As String)
                Me.objTxId = Value
            End Set
        End Property
        
        ''' <summary>
        ''' MndtId is stored as given; clearing it to Nothing removes the element from the next
        ''' serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MndtId() As String
            Get
                Return ( _
                    Me.objMndtId)
            End Get
            Set(ByVal Value As String)
                Me.objMndtId = Value
            End Set
        End Property
        
        ''' <summary>
        ''' ChqNb is declared as a string, so leading zeros or other formatting in the value are
        ''' preserved as written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ChqNb() As String
            Get
                Return ( _
                    Me.objChqNb)
            End Get
            Set(ByVal Value As String)
                Me.objChqNb = Value
            End Set
        End Property
        
        ''' <summary>
        ''' ClrSysRef is the last plain string reference. Its field sits before objPrtry, matching
        ''' the order in which the fields are declared in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClrSysRef() As String
            Get
                Return ( _
                    Me.objClrSysRef)
            End Get
            Set(ByVal Value As String)
                Me.objClrSysRef = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Prtry is the only object-typed reference in this class, so it is also the only one that
        ''' creates a value when read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prtry() As ProprietaryReference1
            Get
                ' Reading Prtry creates an empty ProprietaryReference1 that is then serialized as
                ' a Prtry element. Use objPrtry to check whether a proprietary reference exists.
                If objPrtry Is Nothing Then objPrtry = New ProprietaryReference1()
                Return objPrtry
            End Get
            Set(ByVal Value As ProprietaryReference1)
                objPrtry = Value
            End Set
        End Property

    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute("PartyIdentification32", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
     Public Class PartyIdentification32
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNm As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(PostalAddress6), ElementName:="PstlAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPstlAdr As PostalAddress6
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(Party6Choice), ElementName:="Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As Party6Choice
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtryOfRes", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCtryOfRes As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ContactDetails2), ElementName:="CtctDtls", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCtctDtls As ContactDetails2
        
        ''' <summary>
        ''' The name is a plain string with the same Nothing-means-absent rule as the transaction
        ''' references.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Nm() As String
            Get
                Return Me.objNm
            End Get
            Set(ByVal Value As String)
                Me.objNm = Value
            End Set
        End Property
        
        ''' <summary>
        ''' PstlAdr, Id and CtctDtls below use lazy creation, while Nm and CtryOfRes do not. Reading
        ''' the object properties can add elements that reading the string properties never does.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PstlAdr() As PostalAddress6
            Get
                ' The first read stores an empty PostalAddress6, and it is then written as a
                ' PstlAdr element even if no address lines are filled in.
                If objPstlAdr Is Nothing Then objPstlAdr = New PostalAddress6()
                Return objPstlAdr
            End Get
            Set(ByVal Value As PostalAddress6)
                objPstlAdr = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Id holds a Party6Choice object. This property only supplies an instance; it does not
        ''' choose between alternatives.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As Party6Choice
            Get
                ' Reading Id on a party without an identification creates an empty Party6Choice
                ' that will be serialized. Test objId when only checking presence.
                If objId Is Nothing Then objId = New Party6Choice()
                Return objId
            End Get
            Set(ByVal Value As Party6Choice)
                objId = Value
            End Set
        End Property
        
        ''' <summary>
        ''' CtryOfRes is not validated. Any string assigned, including one of the wrong length, is
        ''' written as is.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CtryOfRes() As String
            Get
                Return ( _
                    Me.objCtryOfRes)
            End Get
            Set(ByVal Value As String)
                Me.objCtryOfRes = Value
            End Set
        End Property
        
        ''' <summary>
        ''' CtctDtls follows the same lazy pattern as PstlAdr and Id.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CtctDtls() As ContactDetails2
            Get
                ' A new empty ContactDetails2 is stored on first read and will appear as a
                ' CtctDtls element in the output.
                If objCtctDtls Is Nothing Then objCtctDtls = New ContactDetails2()
                Return objCtctDtls
            End Get
            Set(ByVal Value As ContactDetails2)
                objCtctDtls = Value
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute("TransactionAgents2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
     Public Class TransactionAgents2
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="DbtrAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDbtrAgt As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="CdtrAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtrAgt As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="IntrmyAgt1", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIntrmyAgt1 As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="IntrmyAgt2", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIntrmyAgt2 As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="IntrmyAgt3", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIntrmyAgt3 As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="RcvgAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRcvgAgt As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="DlvrgAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDlvrgAgt As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="IssgAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssgAgt As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="SttlmPlc", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objSttlmPlc As BranchAndFinancialInstitutionIdentification4
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Prtry", GetType(ProprietaryAgent2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrtryCollection As ProprietaryAgent2Collection
        
        ''' <summary>
        ''' Each of the nine agent slots is a separate field of the same type. They are independent:
        ''' filling DbtrAgt does not touch CdtrAgt or any intermediary.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DbtrAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                ' Reading DbtrAgt creates an empty BranchAndFinancialInstitutionIdentification4
                ' that is then written as a DbtrAgt element. Iterating over all agent properties
                ' just to look at them would therefore add all nine elements to the output.
                If objDbtrAgt Is Nothing Then objDbtrAgt = New BranchAndFinancialInstitutionIdentification4()
                Return objDbtrAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objDbtrAgt = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' CdtrAgt uses the same lazy creation as DbtrAgt. Test objCdtrAgt to see whether a
        ''' creditor agent was supplied.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CdtrAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                If objCdtrAgt Is Nothing Then objCdtrAgt = New BranchAndFinancialInstitutionIdentification4()
                Return objCdtrAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objCdtrAgt = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' IntrmyAgt1, IntrmyAgt2 and IntrmyAgt3 are three distinct fields, not a list. Filling
        ''' IntrmyAgt2 does not require IntrmyAgt1 to be set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IntrmyAgt1() As BranchAndFinancialInstitutionIdentification4
            Get
                If objIntrmyAgt1 Is Nothing Then objIntrmyAgt1 = New BranchAndFinancialInstitutionIdentification4()
                Return objIntrmyAgt1
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objIntrmyAgt1 = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' Same lazy pattern: the first read of IntrmyAgt2 creates the instance and makes the
        ''' element appear.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IntrmyAgt2() As BranchAndFinancialInstitutionIdentification4
            Get
                If objIntrmyAgt2 Is Nothing Then objIntrmyAgt2 = New BranchAndFinancialInstitutionIdentification4()
                Return objIntrmyAgt2
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objIntrmyAgt2 = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' IntrmyAgt3 is the last intermediary slot. There is no fourth field, so more agents
        ''' cannot be represented here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IntrmyAgt3() As BranchAndFinancialInstitutionIdentification4
            Get
                If objIntrmyAgt3 Is Nothing Then objIntrmyAgt3 = New BranchAndFinancialInstitutionIdentification4()
                Return objIntrmyAgt3
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objIntrmyAgt3 = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' RcvgAgt follows the shared pattern; assigning Nothing removes it until the next read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RcvgAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                If objRcvgAgt Is Nothing Then objRcvgAgt = New BranchAndFinancialInstitutionIdentification4()
                Return objRcvgAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objRcvgAgt = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' DlvrgAgt is created on first read like the other agents.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DlvrgAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                If objDlvrgAgt Is Nothing Then objDlvrgAgt = New BranchAndFinancialInstitutionIdentification4()
                Return objDlvrgAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objDlvrgAgt = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' IssgAgt is created on first read and serialized from then on.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IssgAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                If objIssgAgt Is Nothing Then objIssgAgt = New BranchAndFinancialInstitutionIdentification4()
                Return objIssgAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objIssgAgt = Value
            End Set
        End Property
        
        
        ''' <summary>
        ''' SttlmPlc reuses the agent type even though it is named as a place. Reading it behaves
        ''' exactly like the agent properties above.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SttlmPlc() As BranchAndFinancialInstitutionIdentification4
            Get
                If objSttlmPlc Is Nothing Then objSttlmPlc = New BranchAndFinancialInstitutionIdentification4()
                Return objSttlmPlc
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objSttlmPlc = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The field's XmlElement attribute names each item Prtry of type ProprietaryAgent2. Items
        ''' are therefore written as repeated Prtry elements directly inside this element, with no
        ''' wrapping element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PrtryCollection() As ProprietaryAgent2Collection
            Get
                ' Lazy creation here yields an empty collection. An empty collection contributes
                ' no Prtry elements, so unlike the single-object getters above, merely reading
                ' this property does not change the output.
                If objPrtryCollection Is Nothing Then objPrtryCollection = New ProprietaryAgent2Collection()
                Return objPrtryCollection
            End Get
            Set(ByVal Value As ProprietaryAgent2Collection)
                ' The caller's collection instance is stored as passed. Items added to it later
                ' are included in subsequent serialization.
                objPrtryCollection = Value
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute("CreditorReferenceType2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
     Public Class CreditorReferenceType2
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(GetType(CreditorReferenceType1Choice), ElementName:="CdOrPrtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdOrPrtry As CreditorReferenceType1Choice
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssr As String
        
        ''' <summary>
        ''' CdOrPrtry holds a CreditorReferenceType1Choice object. This property only supplies the
        ''' instance; which alternative is filled is decided inside that type.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CdOrPrtry() As CreditorReferenceType1Choice
            Get
                ' The first read creates an empty CreditorReferenceType1Choice, which is then
                ' written as a CdOrPrtry element. Check objCdOrPrtry to detect whether the input
                ' carried one.
                If objCdOrPrtry Is Nothing Then objCdOrPrtry = New CreditorReferenceType1Choice()
                Return objCdOrPrtry
            End Get
            Set(ByVal Value As CreditorReferenceType1Choice)
                objCdOrPrtry = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Issr is a plain string with no lazy default. Nothing leaves out the Issr element, while
        ''' an empty string writes an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Issr() As String
            Get
                Return ( _
                    Me.objIssr)
            End Get
            Set(ByVal Value As String)
                ' The issuer string is stored unchanged and is serialized exactly as assigned.
                Me.objIssr = Value
            End Set
        End Property
        
    End Class
    
End Namespace
