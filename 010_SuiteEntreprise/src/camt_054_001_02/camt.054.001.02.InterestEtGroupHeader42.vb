' Maps parts of the camt.054.001.02 schema onto classes that
' System.Xml.Serialization.XmlSerializer reads and writes: party tax data, cash account,
' transaction and account interest, entry counts and sums, currency exchange, tax authorisation
' and the group header. In each class the public obj-prefixed fields carry the XmlElement mapping
' and are what the serializer reads and fills. The same-named properties are marked XmlIgnore, so
' no element is written twice, and they only wrap those fields for calling code. Getters whose
' type is another class create and store an empty instance when the field is Nothing, so merely
' reading one makes that element appear on the next serialization. Decimal, DateTime and enum
' members are paired with a Specified flag that the serializer checks before writing the element.
' Only the property setters raise that flag, so code that assigns a raw field must set the flag
' itself.
Namespace camt_054_001_02

    '''<summary>
    '''Corresponds to the TaxParty1 in XML.
    '''</summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="TaxParty1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class TaxParty1

        ''' <summary>
        ''' XmlSerializer writes these three public fields as the TaxId, RegnId and TaxTp child
        ''' elements, in declaration order, qualified with the schema namespace. Because IsNullable
        ''' is False, a field left as Nothing is omitted entirely rather than written as an xsi:nil
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="TaxId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTaxId As String
        ''' <summary>
        ''' Registration id is plain text like TaxId. It is written only when non-Nothing, and no
        ''' format check is made on it anywhere in this class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="RegnId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objRegnId As String
        ''' <summary>
        ''' Tax type is also kept as a free string; no list of allowed codes is enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="TaxTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTaxTp As String
        '''<summary>
        '''Returns or sets the objTaxId Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TaxId() As String
            Get
                ' Plain pass-through with no lazy creation for strings, so Nothing here means the
                ' TaxId element was absent from parsed XML or was never assigned.
                Return objTaxId
            End Get
            Set(ByVal Value As String)
                ' Assigning Nothing drops TaxId from the next serialized output, since the field
                ' is not nullable in the XML mapping.
                objTaxId = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objRegnId Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property RegnId() As String
            Get
                Return objRegnId
            End Get
            Set(ByVal Value As String)
                objRegnId = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objTaxTp Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TaxTp() As String
            Get
                ' Returned exactly as stored. Schema constraints on the value, such as allowed
                ' codes or length, are not enforced by this class.
                Return objTaxTp
            End Get
            Set(ByVal Value As String)
                objTaxTp = Value
            End Set
        End Property

    End Class

    '''<summary>
    '''Corresponds to the CashAccount16 in XML.
    '''</summary>
    <System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="CashAccount16", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CashAccount16

        '''<summary>
        '''Corresponds to the AccountIdentification4Choice in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(AccountIdentification4Choice), ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As AccountIdentification4Choice
        '''<summary>
        '''Corresponds to the CashAccountType2 in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(Type:=GetType(CashAccountType2), ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objTp As CashAccountType2
        '''<summary>
        '''Corresponds to the CurrencyCode in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(ElementName:="Ccy", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCcy As String
        '''<summary>
        '''Corresponds to the Max70Text in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objNm As String

        '''<summary>
        '''Returns or sets the objId Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Id() As AccountIdentification4Choice
            Get
                ' The first read of Id on an instance without one stores a new empty
                ' AccountIdentification4Choice in objId. Callers can then fill nested members
                ' through Id directly, but the serializer sees a non-Nothing field and writes an
                ' Id element even if nothing inside it was filled.
                If objId Is Nothing Then
                    objId = New AccountIdentification4Choice()
                End If
                Return objId
            End Get
            Set(ByVal Value As AccountIdentification4Choice)
                ' Setting Nothing removes the Id element from output; the next read of Id will
                ' quietly create a fresh empty one again.
                objId = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objTp Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Tp() As CashAccountType2
            Get
                ' The account type uses the same lazy creation. Reading Tp only to test it already
                ' adds a Tp element to the output, so test objTp against Nothing when presence
                ' must be checked without side effects.
                If objTp Is Nothing Then
                    objTp = New CashAccountType2()
                End If
                Return objTp
            End Get
            Set(ByVal Value As CashAccountType2)
                objTp = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objCcy Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Ccy() As String
            Get
                ' The currency is held as free text. No check against a currency code list or
                ' length is made before it is written as Ccy.
                Return objCcy
            End Get
            Set(ByVal Value As String)
                objCcy = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objNm Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Nm() As String
            Get
                ' The account name is stored as given. The Max70Text length limit named in the
                ' field's summary is not enforced here.
                Return objNm
            End Get
            Set(ByVal Value As String)
                objNm = Value
            End Set
        End Property

    End Class

    '''<summary>
    '''Corresponds to the TransactionInterest2 in XML.
    '''</summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="TransactionInterest2", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class TransactionInterest2

        '''<summary>
        '''Corresponds to the ActiveOrHistoricCurrencyAndAmount in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount
        '''<summary>
        '''Corresponds to the CreditDebitCode in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(ElementName:="CdtDbtInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtInd As CreditDebitCode
        ''' <summary>
        ''' Flag paired with objCdtDbtInd. An enum field can never be Nothing, so XmlSerializer
        ''' matches this field by name (member name plus Specified) and writes CdtDbtInd only while
        ''' it is True. When reading a document that contains the element, the serializer sets it to
        ''' True. XmlIgnore keeps the flag itself out of the XML.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> _
        Public objCdtDbtIndSpecified As Boolean
        '''<summary>
        '''Corresponds to the InterestType1Choice in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(InterestType1Choice), ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As InterestType1Choice
        '''<summary>
        '''Corresponds to the Rate3 in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(Rate3), ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRateCollection As Rate3Collection
        '''<summary>
        '''Corresponds to the DateTimePeriodDetails in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(Type:=GetType(DateTimePeriodDetails), ElementName:="FrToDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objFrToDt As DateTimePeriodDetails
        '''<summary>
        '''Corresponds to the Max140Text in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="Rsn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objRsn As String

        '''<summary>
        '''Returns or sets the objAmt Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Reading Amt on a fresh instance creates an empty
                ' ActiveOrHistoricCurrencyAndAmount and keeps it in objAmt. From then on the Amt
                ' element is serialized even if no amount or currency was ever put into it.
                If objAmt Is Nothing Then
                    objAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return objAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                objAmt = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objCdtDbtInd Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CdtDbtInd() As CreditDebitCode
            Get
                ' Returns the stored enum value even when objCdtDbtIndSpecified is False. In that
                ' case it is just the enum's default value and does not come from any XML.
                Return objCdtDbtInd
            End Get
            Set(ByVal Value As CreditDebitCode)
                objCdtDbtInd = Value
                ' Raising the flag here is what lets the assigned value reach the XML. Assigning
                ' objCdtDbtInd directly leaves the flag False and the element is dropped. The
                ' property offers no way to clear the flag, so reset objCdtDbtIndSpecified to
                ' False to omit the element again.
                objCdtDbtIndSpecified = True
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objTp Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Tp() As InterestType1Choice
            Get
                ' The interest type uses the same lazy creation as Amt. The empty
                ' InterestType1Choice made here will be written as a Tp element.
                If objTp Is Nothing Then
                    objTp = New InterestType1Choice()
                End If
                Return objTp
            End Get
            Set(ByVal Value As InterestType1Choice)
                objTp = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objRateCollection Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property RateCollection() As Rate3Collection
            Get
                ' The first read yields and keeps a new empty Rate3Collection, and rates are
                ' attached by adding Rate3 items to it. The XmlElement on objRateCollection names
                ' Rate3 as the item type, so entries are written as repeated sibling Rate elements
                ' with no wrapping element.
                If objRateCollection Is Nothing Then
                    objRateCollection = New Rate3Collection()
                End If
                Return objRateCollection
            End Get
            Set(ByVal Value As Rate3Collection)
                objRateCollection = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objFrToDt Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property FrToDt() As DateTimePeriodDetails
            Get
                ' A read on an instance without a period creates an empty DateTimePeriodDetails,
                ' which is then serialized as an FrToDt element.
                If objFrToDt Is Nothing Then
                    objFrToDt = New DateTimePeriodDetails()
                End If
                Return objFrToDt
            End Get
            Set(ByVal Value As DateTimePeriodDetails)
                objFrToDt = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objRsn Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Rsn() As String
            Get
                ' The reason text is plain and optional. Nothing leaves the Rsn element out, and
                ' the Max140Text length is not checked here.
                Return objRsn
            End Get
            Set(ByVal Value As String)
                objRsn = Value
            End Set
        End Property

    End Class

    '''<summary>
    '''Corresponds to the AccountInterest2 in XML.
    '''</summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="AccountInterest2", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class AccountInterest2

        '''<summary>
        '''Corresponds to the InterestType1Choice in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(InterestType1Choice), ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As InterestType1Choice
        '''<summary>
        '''Corresponds to the Rate3 in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(Rate3), ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRateCollection As Rate3Collection
        '''<summary>
        '''Corresponds to the DateTimePeriodDetails in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(Type:=GetType(DateTimePeriodDetails), ElementName:="FrToDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objFrToDt As DateTimePeriodDetails
        '''<summary>
        '''Corresponds to the Max140Text in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="Rsn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objRsn As String

        '''<summary>
        '''Returns or sets the objTp Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Tp() As InterestType1Choice
            Get
                ' Same lazy creation as in TransactionInterest2, which this class mirrors without
                ' Amt and CdtDbtInd. Reading Tp stores an empty InterestType1Choice that will then
                ' be written.
                If objTp Is Nothing Then
                    objTp = New InterestType1Choice()
                End If
                Return objTp
            End Get
            Set(ByVal Value As InterestType1Choice)
                objTp = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objRateCollection Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property RateCollection() As Rate3Collection
            Get
                ' Reading RateCollection here also creates and keeps an empty collection, so items
                ' added to the returned object are the ones serialized as repeated Rate elements.
                If objRateCollection Is Nothing Then
                    objRateCollection = New Rate3Collection()
                End If
                Return objRateCollection
            End Get
            Set(ByVal Value As Rate3Collection)
                objRateCollection = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objFrToDt Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property FrToDt() As DateTimePeriodDetails
            Get
                ' The period object is created on first read and kept, so callers can set its
                ' members through FrToDt without a separate assignment.
                If objFrToDt Is Nothing Then
                    objFrToDt = New DateTimePeriodDetails()
                End If
                Return objFrToDt
            End Get
            Set(ByVal Value As DateTimePeriodDetails)
                objFrToDt = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objRsn Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Rsn() As String
            Get
                ' Reason text returned as stored; Nothing means no Rsn element.
                Return objRsn
            End Get
            Set(ByVal Value As String)
                objRsn = Value
            End Set
        End Property

    End Class

    '''<summary>
    '''Corresponds to the NumberAndSumOfTransactions2 in XML.
    '''</summary>
    <System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="NumberAndSumOfTransactions2", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class NumberAndSumOfTransactions2

        '''<summary>
        '''Corresponds to the Max15NumericText in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="NbOfNtries", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objNbOfNtries As String
        '''<summary>
        '''Corresponds to the DecimalNumber in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="Sum", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objSum As Decimal
        ''' <summary>
        ''' Flag read by XmlSerializer for objSum. objSum is a Decimal and defaults to 0, so without
        ''' this flag an absent Sum could not be told apart from a real zero. Sum is written only
        ''' while this is True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objSumSpecified As Boolean
        '''<summary>
        '''Corresponds to the DecimalNumber in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="TtlNetNtryAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objTtlNetNtryAmt As Decimal
        ''' <summary>
        ''' Flag for objTtlNetNtryAmt, working the same way: the net amount element appears only
        ''' while this is True, whatever value the Decimal holds.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> _
        Public objTtlNetNtryAmtSpecified As Boolean
        '''<summary>
        '''Corresponds to the CreditDebitCode in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="CdtDbtInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objCdtDbtInd As CreditDebitCode
        ''' <summary>
        ''' Flag for objCdtDbtInd in this class. The enum's value is written as CdtDbtInd only after
        ''' the CdtDbtInd setter runs, the flag is set by hand, or parsed XML contained the element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtIndSpecified As Boolean

        '''<summary>
        '''Returns or sets the objNbOfNtries Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property NbOfNtries() As String
            Get
                ' The entry count is kept as text, not a number, so leading zeros and the exact
                ' digits survive a round trip. No numeric or length check is made.
                Return objNbOfNtries
            End Get
            Set(ByVal Value As String)
                objNbOfNtries = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objSum Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
         Public Property Sum() As Decimal
            Get
                ' Returns 0 when Sum was never set or was absent from parsed XML; check
                ' objSumSpecified to tell that from a genuine zero.
                Return objSum
            End Get
            Set(ByVal Value As Decimal)
                objSum = Value
                ' Worked case: setting Sum to 0D stores 0 and raises the flag, so the output
                ' contains a Sum element holding 0. Never touching Sum omits the element entirely.
                objSumSpecified = True
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objTtlNetNtryAmt Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TtlNetNtryAmt() As Decimal
            Get
                Return objTtlNetNtryAmt
            End Get
            Set(ByVal Value As Decimal)
                objTtlNetNtryAmt = Value
                ' The setter raises the flag in the same way, so any value assigned through this
                ' property, including 0 or a negative number, is written as TtlNetNtryAmt.
                objTtlNetNtryAmtSpecified = True
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objCdtDbtInd Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CdtDbtInd() As CreditDebitCode
            Get
                Return objCdtDbtInd
            End Get
            Set(ByVal Value As CreditDebitCode)
                objCdtDbtInd = Value
                ' Assigning through the property is the only path here that both stores the
                ' direction and marks it for output.
                objCdtDbtIndSpecified = True
            End Set
        End Property

    End Class

    '''<summary>
    '''Corresponds to the CurrencyExchange5 in XML.
    '''</summary>
    <System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="CurrencyExchange5", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CurrencyExchange5

        '''<summary>
        '''Corresponds to the ActiveOrHistoricCurrencyCode in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="SrcCcy", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objSrcCcy As String
        '''<summary>
        '''Corresponds to the ActiveOrHistoricCurrencyCode in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="TrgtCcy", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objTrgtCcy As String
        '''<summary>
        '''Corresponds to the ActiveOrHistoricCurrencyCode in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="UnitCcy", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objUnitCcy As String
        '''<summary>
        '''Corresponds to the BaseOneRate in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="XchgRate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objXchgRate As Decimal
        ''' <summary>
        ''' Flag for the Decimal exchange rate. While it is False the XchgRate element is left out,
        ''' so an unset rate is never written as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objXchgRateSpecified As Boolean
        '''<summary>
        '''Corresponds to the ExchangeContractIdentification in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="CtrctId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objCtrctId As String
        '''<summary>
        '''Corresponds to the _ISODateTime in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="QtnDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objQtnDt As DateTime = DateTime.Now
        ''' <summary>
        ''' Flag for objQtnDt. The field starts at DateTime.Now when the object is built, but that
        ''' timestamp is not written while this stays False. QtnDt appears in the XML only after
        ''' QtnDt or QtnDtUtc is set, or after this flag is raised directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> _
        Public objQtnDtSpecified As Boolean

        '''<summary>
        '''Returns or sets the objSrcCcy Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property SrcCcy() As String
            Get
                ' The currency codes in this class are plain strings with no lazy creation and no
                ' validation; Nothing omits the matching element.
                Return objSrcCcy
            End Get
            Set(ByVal Value As String)
                objSrcCcy = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objTrgtCcy Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TrgtCcy() As String
            Get
                Return objTrgtCcy
            End Get
            Set(ByVal Value As String)
                objTrgtCcy = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objUnitCcy Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property UnitCcy() As String
            Get
                Return objUnitCcy
            End Get
            Set(ByVal Value As String)
                objUnitCcy = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objXchgRate Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
         Public Property XchgRate() As Decimal
            Get
                ' Returns 0 when no rate was set or parsed; objXchgRateSpecified distinguishes
                ' that case.
                Return objXchgRate
            End Get
            Set(ByVal Value As Decimal)
                objXchgRate = Value
                objXchgRateSpecified = True
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objCtrctId Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CtrctId() As String
            Get
                ' The contract id is stored and returned unchanged; it is omitted from output when
                ' Nothing.
                Return objCtrctId
            End Get
            Set(ByVal Value As String)
                objCtrctId = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objQtnDt Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
         Public Property QtnDt() As DateTime
            Get
                ' Without a prior set or a parsed QtnDt, this returns the moment the object was
                ' constructed, not a value from any document. objQtnDtSpecified tells the two
                ' apart.
                Return objQtnDt
            End Get
            Set(ByVal Value As DateTime)
                objQtnDt = Value
                ' Raising the flag makes the stored quotation date part of the output.
                objQtnDtSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' UTC view of the same field, which holds local time. The getter converts with
        ''' ToUniversalTime and the setter stores Value.ToLocalTime(). Example in a zone one hour
        ''' ahead of UTC with no daylight shift: setting 10:00 UTC stores 11:00 local, and reading
        ''' QtnDtUtc gives back 10:00.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property QtnDtUtc() As DateTime
            Get
                ' A stored value whose Kind is Unspecified is treated as local time by
                ' ToUniversalTime, so it is shifted by the local offset.
                Return objQtnDt.ToUniversalTime()
            End Get
            Set(ByVal Value As DateTime)
                ' An incoming value with Kind Unspecified is treated as UTC by ToLocalTime, and a
                ' value already marked Local is stored unchanged.
                objQtnDt = Value.ToLocalTime()
                ' Sets the same flag as QtnDt, so either property makes the QtnDt element appear
                ' in the output.
                objQtnDtSpecified = True
            End Set
        End Property

    End Class

    '''<summary>
    '''Corresponds to the TaxAuthorisation1 in XML.
    '''</summary>
    <System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="TaxAuthorisation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class TaxAuthorisation1

        '''<summary>
        '''Corresponds to the Max35Text in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="Titl", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objTitl As String
        '''<summary>
        '''Corresponds to the Max140Text in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objNm As String

        '''<summary>
        '''Returns or sets the objTitl Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Titl() As String
            Get
                ' Title and name are plain strings with no lazy creation; Nothing leaves Titl or
                ' Nm out of the XML, and their text-type length limits are not checked.
                Return objTitl
            End Get
            Set(ByVal Value As String)
                objTitl = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objNm Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Nm() As String
            Get
                ' Returned as stored; assigning Nothing through the setter removes the Nm element
                ' from the next output.
                Return objNm
            End Get
            Set(ByVal Value As String)
                objNm = Value
            End Set
        End Property

    End Class

    '''<summary>
    '''Corresponds to the GroupHeader42 in XML.
    '''</summary>
    <System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="GroupHeader42", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class GroupHeader42

        '''<summary>
        '''Corresponds to the Max35Text in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(ElementName:="MsgId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objMsgId As String
        '''<summary>
        '''Corresponds to the _ISODateTime in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="CreDtTm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objCreDtTm As DateTime = DateTime.Now
        ''' <summary>
        ''' Flag for objCreDtTm. The creation timestamp defaults to DateTime.Now at construction but
        ''' is omitted from the XML until CreDtTm or CreDtTmUtc is set, or this flag is raised
        ''' directly. On deserialization it becomes True when CreDtTm is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCreDtTmSpecified As Boolean
        '''<summary>
        '''Corresponds to the PartyIdentification32 in XML.
        '''</summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(PartyIdentification32), ElementName:="MsgRcpt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objMsgRcpt As PartyIdentification32
        '''<summary>
        '''Corresponds to the Pagination in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(Type:=GetType(Pagination), ElementName:="MsgPgntn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objMsgPgntn As Pagination
        '''<summary>
        '''Corresponds to the Max500Text in XML.
        '''</summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElement(ElementName:="AddtlInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        Public objAddtlInf As String

        '''<summary>
        '''Returns or sets the objMsgId Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property MsgId() As String
            Get
                ' The message id is stored as given. The Max35Text limit is not enforced, so
                ' overlong values reach the XML unchanged.
                Return objMsgId
            End Get
            Set(ByVal Value As String)
                objMsgId = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objCreDtTm Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
         Public Property CreDtTm() As DateTime
            Get
                ' Returns the construction time when the header was neither set nor parsed; check
                ' objCreDtTmSpecified before trusting it as a document value.
                Return objCreDtTm
            End Get
            Set(ByVal Value As DateTime)
                objCreDtTm = Value
                ' Without this line the assigned creation time would be kept but never serialized.
                objCreDtTmSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Works like QtnDtUtc. objCreDtTm holds local time and this property converts to and from
        ''' UTC. For example, one hour ahead of UTC, setting 08:30 UTC stores 09:30 local, and
        ''' reading gives 08:30 again.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CreDtTmUtc() As DateTime
            Get
                ' An Unspecified Kind in the stored value is taken as local time for the
                ' conversion.
                Return objCreDtTm.ToUniversalTime()
            End Get
            Set(ByVal Value As DateTime)
                ' An Unspecified incoming Kind is taken as UTC before conversion, then the result
                ' is stored and flagged like the plain setter.
                objCreDtTm = Value.ToLocalTime()
                objCreDtTmSpecified = True
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objMsgRcpt Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property MsgRcpt() As PartyIdentification32
            Get
                ' Reading MsgRcpt creates and keeps an empty PartyIdentification32, after which a
                ' MsgRcpt element is written. Test objMsgRcpt for Nothing to check presence
                ' without this side effect.
                If objMsgRcpt Is Nothing Then
                    objMsgRcpt = New PartyIdentification32()
                End If
                Return objMsgRcpt
            End Get
            Set(ByVal Value As PartyIdentification32)
                objMsgRcpt = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objMsgPgntn Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property MsgPgntn() As Pagination
            Get
                ' Pagination follows the same lazy pattern. A read alone is enough to add an empty
                ' MsgPgntn element to the output.
                If objMsgPgntn Is Nothing Then
                    objMsgPgntn = New Pagination()
                End If
                Return objMsgPgntn
            End Get
            Set(ByVal Value As Pagination)
                objMsgPgntn = Value
            End Set
        End Property
        '''<summary>
        '''Returns or sets the objAddtlInf Object
        '''</summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property AddtlInf() As String
            Get
                ' Free text returned as stored; Nothing omits AddtlInf, and the Max500Text length
                ' is not checked here.
                Return objAddtlInf
            End Get
            Set(ByVal Value As String)
                objAddtlInf = Value
            End Set
        End Property

    End Class

End Namespace
