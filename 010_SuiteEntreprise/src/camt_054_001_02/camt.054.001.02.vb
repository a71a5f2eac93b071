' Defines the data classes that XmlSerializer uses for the ISO 20022 camt.054.001.02 namespace,
' one .NET class per schema complex type. Each class keeps its data in public obj-prefixed fields
' that carry the XmlElement attributes, so the serializer reads and writes those fields directly,
' while the matching properties are marked XmlIgnore and exist only for calling code. Getters for
' nested objects and collections create an empty instance on first read and store it in the field,
' so merely reading such a property adds an element to any later output. Value-type members (dates
' and a decimal) each pair with a Specified flag that their setters raise and that decides whether
' the element is written at all.
Namespace camt_054_001_02

'''<summary>
'''Information about a party.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="NameAndAddress10")> Public Class NameAndAddress10

    ''' <summary>
    ''' When objNm is Nothing, no Nm element is written, because IsNullable:=False makes the
    ''' serializer omit the member rather than emit xsi:nil. An empty string is not Nothing, so it
    ''' still produces an empty Nm element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNm As String
    ''' <summary>
    ''' Maps to the Adr child using the PostalAddress6 type. This field can hold Nothing, but the
    ''' Adr property never returns Nothing because its getter fills the field on demand.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.PostalAddress6), ElementName:="Adr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAdr As SuiteEntreprise.camt_054_001_02.PostalAddress6

    '''<summary>
    '''Name by which a party is known and which is usually used to identify that party.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Nm() As String
        Get
            Return Me.objNm
        End Get
        Set(ByVal Value As String)
            Me.objNm = Value
        End Set
    End Property

    '''<summary>
    '''Information that locates and identifies a specific address, as defined by postal services.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Adr() As SuiteEntreprise.camt_054_001_02.PostalAddress6
        Get
            ' Reading Adr on an instance that has no address stores a fresh, empty PostalAddress6
            ' here, so the next serialization writes an Adr element even if the caller only looked
            ' at it. Test objAdr for Nothing when you need to know whether an address was really
            ' supplied.
            If (Me.objAdr Is Nothing) Then
                Me.objAdr = New SuiteEntreprise.camt_054_001_02.PostalAddress6
            End If
            Return Me.objAdr
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.PostalAddress6)
            ' Assigning Nothing clears the address and drops Adr from output, but only until the
            ' getter is read again and allocates a new one.
            Me.objAdr = Value
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor to build instances while reading XML.
    ''' Nothing is initialized here, so both fields start as Nothing and neither element is written
    ''' for a fresh instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Provides information about the period of time.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="DateTimePeriodDetails")> Public Class DateTimePeriodDetails

    ''' <summary>
    ''' Held as local time. The DataType "dateTime" makes the serializer write it as an xsd:dateTime
    ''' string. Whether it is written at all depends on objFrDtTmSpecified, not on the date value
    ''' itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="FrDtTm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFrDtTm As System.DateTime
    ''' <summary>
    ''' The serializer pairs a public Boolean named after a member plus "Specified" with that
    ''' member. When the flag is False, objFrDtTm is left out of the output; when reading, the
    ''' serializer sets the flag to True if FrDtTm is present. XmlIgnore keeps the flag itself out
    ''' of the XML.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> Public objFrDtTmSpecified As Boolean
    ''' <summary>
    ''' Follows the same pattern as objFrDtTm: the end date reaches the XML only when
    ''' objToDtTmSpecified is True, whatever value the field holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ToDtTm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objToDtTm As System.DateTime
    ''' <summary>
    ''' Raised by both the ToDtTm and ToDtTmUtc setters. Nothing in this class lowers it again, so
    ''' clearing it means writing the field directly.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> Public objToDtTmSpecified As Boolean

    '''<summary>
    '''Start date and time of the period, in local time (not UTC).
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrDtTm() As System.DateTime
        Get
            Return Me.objFrDtTm
        End Get
        Set(ByVal Value As System.DateTime)
            Me.objFrDtTm = Value
            ' Raising the flag is what makes the start date appear in output. Writing objFrDtTm
            ' directly skips this step, and the new value is then silently left out of the
            ' serialized document.
            Me.objFrDtTmSpecified = True
        End Set
    End Property

    '''<summary>
    '''Start date and time of the period, converted to the UTC.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrDtTmUtc() As System.DateTime
        Get
            ' Converts the stored local value on every read; ToUniversalTime treats a value whose
            ' Kind is Unspecified as local. Example: with a local zone of UTC+2, a stored 12:00
            ' reads back as 10:00 UTC.
            Return Me.objFrDtTm.ToUniversalTime
        End Get
        Set(ByVal Value As System.DateTime)
            ' Converts the incoming value to local time before storing it, so FrDtTm and FrDtTmUtc
            ' view the same instant. ToLocalTime treats a value of Kind Unspecified as UTC and
            ' returns a Kind Local value unchanged. At UTC+2, passing 10:00 UTC stores 12:00
            ' local, while passing 10:00 Local stores 10:00.
            Me.objFrDtTm = Value.ToLocalTime
            ' Shares the flag with the FrDtTm setter, so assigning either property marks the start
            ' date for output.
            Me.objFrDtTmSpecified = True
        End Set
    End Property

    '''<summary>
    '''End date and time of the period, in local time (not UTC).
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ToDtTm() As System.DateTime
        Get
            Return Me.objToDtTm
        End Get
        Set(ByVal Value As System.DateTime)
            ' Stores the value as given, with no conversion and no check that it falls after
            ' FrDtTm; the class accepts an end date that is earlier than the start date.
            Me.objToDtTm = Value
            ' Without this flag the end date would be kept in memory but never serialized.
            Me.objToDtTmSpecified = True
        End Set
    End Property

    '''<summary>
    '''End date and time of the period, converted to the UTC.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ToDtTmUtc() As System.DateTime
        Get
            ' Mirrors FrDtTmUtc: the stored local end date is converted to UTC on each read and is
            ' never cached.
            Return Me.objToDtTm.ToUniversalTime
        End Get
        Set(ByVal Value As System.DateTime)
            ' Mirrors the FrDtTmUtc setter. At UTC+2, passing 22:00 UTC on one day stores 00:00
            ' local on the next day, so the calendar date can change across the conversion.
            Me.objToDtTm = Value.ToLocalTime
            Me.objToDtTmSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Both dates default to the current local time, but neither Specified flag is raised. A new
    ''' instance therefore serializes with no FrDtTm or ToDtTm element until a setter runs. Reading
    ''' the properties before that returns the construction time, not a value taken from any XML.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.objFrDtTm = System.DateTime.Now
        ' The two calls to Now are made separately, so the default end date can be a few ticks
        ' later than the default start date.
        Me.objToDtTm = System.DateTime.Now
    End Sub

End Class

'''<summary>
'''Set of elements used to provide the total of all individual entries included in the report.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="TotalTransactions2")> Public Class TotalTransactions2

    ''' <summary>
    ''' TtlNtries uses NumberAndSumOfTransactions2, while the credit and debit totals below use
    ''' NumberAndSumOfTransactions1. An object built for one kind of total cannot be assigned to the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions2), ElementName:="TtlNtries", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTtlNtries As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions2
    ''' <summary>
    ''' Credit totals are kept apart from objTtlNtries, and the code does not recompute one from the
    ''' other; callers must keep the grand total consistent with the credit and debit totals
    ''' themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1), ElementName:="TtlCdtNtries", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTtlCdtNtries As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1), ElementName:="TtlDbtNtries", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTtlDbtNtries As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1
    ''' <summary>
    ''' Named as a collection but mapped with the item type TotalsPerBankTransactionCode2, so its
    ''' entries are written as repeated TtlNtriesPerBkTxCd elements directly under this type, with
    ''' no wrapper element around them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.TotalsPerBankTransactionCode2), ElementName:="TtlNtriesPerBkTxCd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTtlNtriesPerBkTxCdCollection As SuiteEntreprise.camt_054_001_02.TotalsPerBankTransactionCode2Collection

    '''<summary>
    '''Total number of entries, and the sum of all the entries for either credits or debits or both, included in the message.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TtlNtries() As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions2
        Get
            ' Creating the totals lazily means that reading TtlNtries, even just to inspect it,
            ' commits an empty TtlNtries element to the next serialization.
            If (Me.objTtlNtries Is Nothing) Then
                Me.objTtlNtries = New SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions2
            End If
            Return Me.objTtlNtries
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions2)
            Me.objTtlNtries = Value
        End Set
    End Property

    '''<summary>
    '''Total number of entries, and the sum of all the entries for credits, included in the message.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TtlCdtNtries() As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1
        Get
            ' The credit and debit getters each allocate their own NumberAndSumOfTransactions1.
            ' They never share an instance, so filling one leaves the other empty.
            If (Me.objTtlCdtNtries Is Nothing) Then
                Me.objTtlCdtNtries = New SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1
            End If
            Return Me.objTtlCdtNtries
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1)
            Me.objTtlCdtNtries = Value
        End Set
    End Property

    '''<summary>
    '''Total number of entries, and the sum of all the entries for debits, included in the message.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TtlDbtNtries() As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1
        Get
            ' Same lazy creation as TtlCdtNtries; reading it once is enough to make an empty
            ' TtlDbtNtries element appear in output.
            If (Me.objTtlDbtNtries Is Nothing) Then
                Me.objTtlDbtNtries = New SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1
            End If
            Return Me.objTtlDbtNtries
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.NumberAndSumOfTransactions1)
            Me.objTtlDbtNtries = Value
        End Set
    End Property

    '''<summary>
    '''Total number of entries, and the sum of all the entries, per bank transaction code.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TtlNtriesPerBkTxCdCollection() As SuiteEntreprise.camt_054_001_02.TotalsPerBankTransactionCode2Collection
        Get
            ' An absent collection becomes an empty one on first read, so callers can add entries
            ' without a null check. An empty collection adds no TtlNtriesPerBkTxCd elements.
            If (Me.objTtlNtriesPerBkTxCdCollection Is Nothing) Then
                Me.objTtlNtriesPerBkTxCdCollection = New SuiteEntreprise.camt_054_001_02.TotalsPerBankTransactionCode2Collection
            End If
            Return Me.objTtlNtriesPerBkTxCdCollection
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.TotalsPerBankTransactionCode2Collection)
            ' Setting Nothing returns the property to its unread state, and the next read
            ' allocates a new empty collection.
            Me.objTtlNtriesPerBkTxCdCollection = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. All four fields start as Nothing, so a new instance produces
    ''' an empty element until its properties are read or set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Identifies the type of account.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="AccountSchemeName1Choice")> Public Class AccountSchemeName1Choice

    ''' <summary>
    ''' Cd and Prtry are separate fields, and no code here links them. Each one that is not Nothing
    ''' is written, so a caller that wants only one form must leave the other as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As String
    ''' <summary>
    ''' Free-form scheme name, written as the Prtry element. Its content is passed through as given,
    ''' with no validation in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtry As String

    '''<summary>
    '''Name of the identification scheme, in a coded form as published in an external list.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As String
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As String)
            Me.objCd = Value
        End Set
    End Property

    '''<summary>
    '''Name of the identification scheme, in a proprietary form.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Return Me.objPrtry
        End Get
        Set(ByVal Value As String)
            Me.objPrtry = Value
        End Set
    End Property

    ''' <summary>
    ''' Both strings start as Nothing, so a new instance serializes as an empty element with no
    ''' children.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Set of elemenets to indicate the price of the securities.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="TransactionPrice2Choice")> Public Class TransactionPrice2Choice

    ''' <summary>
    ''' DealPric holds a single amount object, while the Prtry member below is a collection. Both
    ''' can be filled at once, and each one that holds data is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount), ElementName:="DealPric", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDealPric As SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount
    ''' <summary>
    ''' The field name ends in Collection, but the element name is Prtry and the Type argument is
    ''' ProprietaryPrice2, so each item is written as its own Prtry element instead of being wrapped
    ''' in a container element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.ProprietaryPrice2), ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtryCollection As SuiteEntreprise.camt_054_001_02.ProprietaryPrice2Collection

    '''<summary>
    '''Price of the security obtained by the securities trader.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DealPric() As SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount
        Get
            ' A first read stores an empty ActiveOrHistoricCurrencyAndAmount. From then on
            ' DealPric appears in output, even if its amount and currency are never set.
            If (Me.objDealPric Is Nothing) Then
                Me.objDealPric = New SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount
            End If
            Return Me.objDealPric
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount)
            Me.objDealPric = Value
        End Set
    End Property

    '''<summary>
    '''Price of the security provided in a proprietary form.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PrtryCollection() As SuiteEntreprise.camt_054_001_02.ProprietaryPrice2Collection
        Get
            ' Allocates an empty collection on first read, so callers can add prices directly. An
            ' empty collection writes no Prtry elements, unlike DealPric, which writes an empty
            ' element once created.
            If (Me.objPrtryCollection Is Nothing) Then
                Me.objPrtryCollection = New SuiteEntreprise.camt_054_001_02.ProprietaryPrice2Collection
            End If
            Return Me.objPrtryCollection
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.ProprietaryPrice2Collection)
            Me.objPrtryCollection = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. Both members start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Identification of the type of rate.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="RateType4Choice")> Public Class RateType4Choice

    ''' <summary>
    ''' A Decimal cannot be Nothing, so presence is tracked by objPctgSpecified instead. A value of
    ''' 0 with the flag False is omitted entirely, while 0 with the flag True is written as an
    ''' explicit zero.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Pctg", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPctg As System.Decimal
    ''' <summary>
    ''' When reading XML, the serializer sets this flag to True only if a Pctg element was present.
    ''' A False flag after reading therefore means the element was missing, not that its value is
    ''' zero.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> Public objPctgSpecified As Boolean
    ''' <summary>
    ''' As a reference type, Othr needs no flag: Nothing omits the element. It is not tied to Pctg,
    ''' so both can be written together.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Othr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objOthr As String

    '''<summary>
    '''Percentage value used in a calculation.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Pctg() As System.Decimal
        Get
            Return Me.objPctg
        End Get
        Set(ByVal Value As System.Decimal)
            Me.objPctg = Value
            ' Only this setter raises the flag. Assigning objPctg directly leaves the element out
            ' of output, even when the value is non-zero.
            Me.objPctgSpecified = True
        End Set
    End Property

    '''<summary>
    '''Name of the rate type, in a proprietary form.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Othr() As String
        Get
            Return Me.objOthr
        End Get
        Set(ByVal Value As String)
            Me.objOthr = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. The percentage starts at 0 with its flag False, so nothing is
    ''' written for it until Pctg is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Agent in a proprietary form.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="ProprietaryAgent2")> Public Class ProprietaryAgent2

    ''' <summary>
    ''' Plain string written as the Tp element whenever it is not Nothing; no code restricts its
    ''' content.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTp As String
    ''' <summary>
    ''' Holds the agent identity. It is created lazily by the Agt getter, so read access alone makes
    ''' an Agt element appear in output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.BranchAndFinancialInstitutionIdentification4), ElementName:="Agt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAgt As SuiteEntreprise.camt_054_001_02.BranchAndFinancialInstitutionIdentification4

    '''<summary>
    '''Nature, or use of the agent.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tp() As String
        Get
            Return Me.objTp
        End Get
        Set(ByVal Value As String)
            Me.objTp = Value
        End Set
    End Property

    '''<summary>
    '''Financial institution in a proprietary form.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Agt() As SuiteEntreprise.camt_054_001_02.BranchAndFinancialInstitutionIdentification4
        Get
            ' A first read stores an empty BranchAndFinancialInstitutionIdentification4. Callers
            ' can then fill its members in place without assigning a new object first.
            If (Me.objAgt Is Nothing) Then
                Me.objAgt = New SuiteEntreprise.camt_054_001_02.BranchAndFinancialInstitutionIdentification4
            End If
            Return Me.objAgt
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.BranchAndFinancialInstitutionIdentification4)
            ' The assigned object is stored by reference, so changes a caller makes to it
            ' afterwards show up when this instance is serialized.
            Me.objAgt = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. Both members start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Information related to an identification of a private individual, using a scheme.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="GenericFinancialIdentification1")> Public Class GenericFinancialIdentification1

    ''' <summary>
    ''' Written as the Id element when not Nothing. This class does not check for emptiness or
    ''' uniqueness.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objId As String
    ''' <summary>
    ''' SchmeNm is the only member of this type that is created lazily; Id and Issr stay Nothing
    ''' unless they are assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.FinancialIdentificationSchemeName1Choice), ElementName:="SchmeNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSchmeNm As SuiteEntreprise.camt_054_001_02.FinancialIdentificationSchemeName1Choice
    ''' <summary>
    ''' Written as the Issr element when not Nothing; it is independent of SchmeNm, and either one
    ''' can appear without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objIssr As String

    '''<summary>
    '''Unique and unambiguous identification of a party.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Id() As String
        Get
            Return Me.objId
        End Get
        Set(ByVal Value As String)
            Me.objId = Value
        End Set
    End Property

    '''<summary>
    '''Name of the identification scheme.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SchmeNm() As SuiteEntreprise.camt_054_001_02.FinancialIdentificationSchemeName1Choice
        Get
            ' Reading SchmeNm to check whether a scheme was given creates an empty one. Compare
            ' objSchmeNm with Nothing instead if output must stay unchanged.
            If (Me.objSchmeNm Is Nothing) Then
                Me.objSchmeNm = New SuiteEntreprise.camt_054_001_02.FinancialIdentificationSchemeName1Choice
            End If
            Return Me.objSchmeNm
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.FinancialIdentificationSchemeName1Choice)
            Me.objSchmeNm = Value
        End Set
    End Property

    '''<summary>
    '''Entity that assigns the identification.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Issr() As String
        Get
            Return Me.objIssr
        End Get
        Set(ByVal Value As String)
            Me.objIssr = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. All three members start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Provides further identification of the counterparty.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="TransactionParty2")> Public Class TransactionParty2

    ''' <summary>
    ''' Six of the nine members share the PartyIdentification32 type and two share CashAccount16.
    ''' Only the element name tells them apart in XML, so the field a party is placed in decides
    ''' which role it is written under.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.PartyIdentification32), ElementName:="InitgPty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objInitgPty As SuiteEntreprise.camt_054_001_02.PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.PartyIdentification32), ElementName:="Dbtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDbtr As SuiteEntreprise.camt_054_001_02.PartyIdentification32
    ''' <summary>
    ''' The debtor account is stored separately from objDbtr; no code checks that the account
    ''' belongs to the party in objDbtr.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.CashAccount16), ElementName:="DbtrAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDbtrAcct As SuiteEntreprise.camt_054_001_02.CashAccount16
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.PartyIdentification32), ElementName:="UltmtDbtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objUltmtDbtr As SuiteEntreprise.camt_054_001_02.PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.PartyIdentification32), ElementName:="Cdtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCdtr As SuiteEntreprise.camt_054_001_02.PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.CashAccount16), ElementName:="CdtrAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCdtrAcct As SuiteEntreprise.camt_054_001_02.CashAccount16
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.PartyIdentification32), ElementName:="UltmtCdtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objUltmtCdtr As SuiteEntreprise.camt_054_001_02.PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.PartyIdentification32), ElementName:="TradgPty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTradgPty As SuiteEntreprise.camt_054_001_02.PartyIdentification32
    ''' <summary>
    ''' Collection member mapped with the item type ProprietaryParty2, so each entry is written as
    ''' its own Prtry element at this level.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.ProprietaryParty2), ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtryCollection As SuiteEntreprise.camt_054_001_02.ProprietaryParty2Collection

    '''<summary>
    '''Party that initiates the payment.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InitgPty() As SuiteEntreprise.camt_054_001_02.PartyIdentification32
        Get
            ' Each party getter creates its own PartyIdentification32, so InitgPty, Dbtr and the
            ' others never point to the same object unless a caller assigns one object to several
            ' of them.
            If (Me.objInitgPty Is Nothing) Then
                Me.objInitgPty = New SuiteEntreprise.camt_054_001_02.PartyIdentification32
            End If
            Return Me.objInitgPty
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.PartyIdentification32)
            ' Storing one object in two roles, for example InitgPty and Dbtr, keeps a single
            ' reference in both fields. A later edit through either property then shows in both
            ' elements.
            Me.objInitgPty = Value
        End Set
    End Property

    '''<summary>
    '''Party that owes an amount of money to the (ultimate) creditor.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Dbtr() As SuiteEntreprise.camt_054_001_02.PartyIdentification32
        Get
            ' Lazy creation here means code that only reads Dbtr, for example to display it, still
            ' adds an empty Dbtr element to the next serialization.
            If (Me.objDbtr Is Nothing) Then
                Me.objDbtr = New SuiteEntreprise.camt_054_001_02.PartyIdentification32
            End If
            Return Me.objDbtr
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.PartyIdentification32)
            Me.objDbtr = Value
        End Set
    End Property

    '''<summary>
    '''Account of the debtor.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DbtrAcct() As SuiteEntreprise.camt_054_001_02.CashAccount16
        Get
            ' The same lazy pattern as the party getters, but it yields a CashAccount16; DbtrAcct
            ' and CdtrAcct each get their own instance.
            If (Me.objDbtrAcct Is Nothing) Then
                Me.objDbtrAcct = New SuiteEntreprise.camt_054_001_02.CashAccount16
            End If
            Return Me.objDbtrAcct
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.CashAccount16)
            Me.objDbtrAcct = Value
        End Set
    End Property

    '''<summary>
    '''Ultimate debtor of this transaction.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UltmtDbtr() As SuiteEntreprise.camt_054_001_02.PartyIdentification32
        Get
            ' UltmtDbtr is kept apart from Dbtr. Nothing copies one into the other, so a document
            ' with only Dbtr filled has an empty UltmtDbtr only if this getter was read.
            If (Me.objUltmtDbtr Is Nothing) Then
                Me.objUltmtDbtr = New SuiteEntreprise.camt_054_001_02.PartyIdentification32
            End If
            Return Me.objUltmtDbtr
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.PartyIdentification32)
            Me.objUltmtDbtr = Value
        End Set
    End Property

    '''<summary>
    '''Party to which an amount of money is due.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cdtr() As SuiteEntreprise.camt_054_001_02.PartyIdentification32
        Get
            ' Reading Cdtr creates an empty creditor party if none is stored, which then appears
            ' as an empty Cdtr element.
            If (Me.objCdtr Is Nothing) Then
                Me.objCdtr = New SuiteEntreprise.camt_054_001_02.PartyIdentification32
            End If
            Return Me.objCdtr
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.PartyIdentification32)
            Me.objCdtr = Value
        End Set
    End Property

    '''<summary>
    '''Account of the creditor.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrAcct() As SuiteEntreprise.camt_054_001_02.CashAccount16
        Get
            ' Creates an empty creditor account on first read, independent of DbtrAcct.
            If (Me.objCdtrAcct Is Nothing) Then
                Me.objCdtrAcct = New SuiteEntreprise.camt_054_001_02.CashAccount16
            End If
            Return Me.objCdtrAcct
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.CashAccount16)
            Me.objCdtrAcct = Value
        End Set
    End Property

    '''<summary>
    '''Party that received the amount of money in final settlement.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UltmtCdtr() As SuiteEntreprise.camt_054_001_02.PartyIdentification32
        Get
            ' Like UltmtDbtr, this is filled only by callers or by deserialization; it is never
            ' derived from Cdtr.
            If (Me.objUltmtCdtr Is Nothing) Then
                Me.objUltmtCdtr = New SuiteEntreprise.camt_054_001_02.PartyIdentification32
            End If
            Return Me.objUltmtCdtr
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.PartyIdentification32)
            Me.objUltmtCdtr = Value
        End Set
    End Property

    '''<summary>
    '''Details about a trading party.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TradgPty() As SuiteEntreprise.camt_054_001_02.PartyIdentification32
        Get
            ' A first read stores an empty trading party, after which TradgPty is written even if
            ' none of its members is set.
            If (Me.objTradgPty Is Nothing) Then
                Me.objTradgPty = New SuiteEntreprise.camt_054_001_02.PartyIdentification32
            End If
            Return Me.objTradgPty
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.PartyIdentification32)
            Me.objTradgPty = Value
        End Set
    End Property

    '''<summary>
    '''Unique and unambiguous identification of a party, in a proprietary form.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PrtryCollection() As SuiteEntreprise.camt_054_001_02.ProprietaryParty2Collection
        Get
            ' Allocates an empty collection on first read, so entries can be added directly. An
            ' empty collection writes no Prtry elements.
            If (Me.objPrtryCollection Is Nothing) Then
                Me.objPrtryCollection = New SuiteEntreprise.camt_054_001_02.ProprietaryParty2Collection
            End If
            Return Me.objPrtryCollection
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.ProprietaryParty2Collection)
            Me.objPrtryCollection = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. All nine members start as Nothing, so a new instance has no
    ''' child elements.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Identification of a person/entity, can be by name and address or any unique identification.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="PersonIdentification5")> Public Class PersonIdentification5

    ''' <summary>
    ''' Holds a single birth record, created lazily by its getter.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.DateAndPlaceOfBirth), ElementName:="DtAndPlcOfBirth", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDtAndPlcOfBirth As SuiteEntreprise.camt_054_001_02.DateAndPlaceOfBirth
    ''' <summary>
    ''' Collection member mapped with the item type GenericPersonIdentification1, so each
    ''' identification is written as its own Othr element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(SuiteEntreprise.camt_054_001_02.GenericPersonIdentification1), ElementName:="Othr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objOthrCollection As SuiteEntreprise.camt_054_001_02.GenericPersonIdentification1Collection

    '''<summary>
    '''Date and place of birth of a person.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DtAndPlcOfBirth() As SuiteEntreprise.camt_054_001_02.DateAndPlaceOfBirth
        Get
            ' Reading the birth details creates an empty DateAndPlaceOfBirth. From then on a
            ' DtAndPlcOfBirth element is written even if it has no content.
            If (Me.objDtAndPlcOfBirth Is Nothing) Then
                Me.objDtAndPlcOfBirth = New SuiteEntreprise.camt_054_001_02.DateAndPlaceOfBirth
            End If
            Return Me.objDtAndPlcOfBirth
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.DateAndPlaceOfBirth)
            Me.objDtAndPlcOfBirth = Value
        End Set
    End Property

    '''<summary>
    '''Unique and unambiguous way of identifying a person.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property OthrCollection() As SuiteEntreprise.camt_054_001_02.GenericPersonIdentification1Collection
        Get
            ' Allocates an empty collection on first read. An empty collection writes no Othr
            ' elements, so reading it does not change the output.
            If (Me.objOthrCollection Is Nothing) Then
                Me.objOthrCollection = New SuiteEntreprise.camt_054_001_02.GenericPersonIdentification1Collection
            End If
            Return Me.objOthrCollection
        End Get
        Set(ByVal Value As SuiteEntreprise.camt_054_001_02.GenericPersonIdentification1Collection)
            Me.objOthrCollection = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. Both members start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class

'''<summary>
'''Gives the elements used for corporate action information.
'''  
''' 
'''XML Schema: complexType/element
'''</summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="CorporateAction1")> Public Class CorporateAction1

    ''' <summary>
    ''' Written as the Cd element when not Nothing. Like Prtry below, it has no code tying it to the
    ''' other fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As String
    ''' <summary>
    ''' Held as a string with DataType "string", so the event number is written exactly as given,
    ''' keeping leading zeros or letters; no numeric check is applied.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNb As String
    ''' <summary>
    ''' Free-form alternative to Cd. Both can be set at once, and each one that is not Nothing is
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtry As String

    '''<summary>
    '''The nature of the corporate action.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As String
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As String)
            Me.objCd = Value
        End Set
    End Property

    '''<summary>
    '''Identifies the event number assigned to a corporate action.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Nb() As String
        Get
            Return Me.objNb
        End Get
        Set(ByVal Value As String)
            Me.objNb = Value
        End Set
    End Property

    '''<summary>
    '''Nature of the corporate action, in a proprietary form.
    '''  
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Return Me.objPrtry
        End Get
        Set(ByVal Value As String)
            Me.objPrtry = Value
        End Set
    End Property

    ''' <summary>
    ''' Required for deserialization. All three strings start as Nothing, so a new instance
    ''' serializes with no children.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class


End Namespace
