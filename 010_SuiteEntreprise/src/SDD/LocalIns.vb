' Maps part of the ISO 20022 pain.008.001.02 customer direct debit initiation schema onto classes
' that System.Xml.Serialization.XmlSerializer can write and read, with Document as the XML root
' holding the CstmrDrctDbtInitn message. Each class keeps its data in public fields whose
' attributes fix the element name, namespace, form and XML data type, while same-named properties
' marked XmlIgnore wrap those fields for program code. Getters of object-typed and collection
' properties create an empty child on first read. Setters of value-typed properties (dates,
' decimals, enumerations) also raise a companion Boolean flag, because a value type cannot be
' Nothing and so cannot show absence by itself.
Namespace SDD
#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Holds a debit/credit reporting indicator, a regulatory authority and any number of
    ''' structured detail entries. The namespace on the type and on each element attribute is the
    ''' same string, and a changed copy would move that element into a different namespace from the
    ''' rest of the message.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="RegulatoryReporting3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class RegulatoryReporting3

        ''' <summary>
        ''' As an enumeration this field is never Nothing; a new instance holds the value whose
        ''' underlying number is zero, whether or not any code was chosen.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="DbtCdtRptgInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDbtCdtRptgInd As RegulatoryReportingType1Code

        ''' <summary>
        ''' Becomes True only through the DbtCdtRptgInd setter; assigning objDbtCdtRptgInd directly
        ''' leaves it unchanged, and nothing in this class resets it to False. XmlIgnore keeps it
        ''' out of the XML itself.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlIgnore()> _
        Public blnDbtCdtRptgIndSpecified As Boolean

        ''' <summary>
        ''' With IsNullable False, a Nothing value here means no Authrty element is written at all,
        ''' rather than an element marked nil.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(Type:=GetType(RegulatoryAuthority2), ElementName:="Authrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public objAuthrty As RegulatoryAuthority2

        ''' <summary>
        ''' XmlElement naming the item type on a collection field makes each item a separate Dtls
        ''' element placed directly under the parent, with no wrapping list element; an empty
        ''' collection therefore writes nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(Type:=GetType(StructuredRegulatoryReporting3), ElementName:="Dtls", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public objDtlsCollection As StructuredRegulatoryReporting3Collection

        ''' <summary>
        ''' XmlIgnore on this and every other wrapper property keeps the serializer from seeing each
        ''' value twice, once through the field and once through the property, so only the field's
        ''' element name reaches the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DbtCdtRptgInd() As RegulatoryReportingType1Code
            Get
                Return objDbtCdtRptgInd
            End Get
            Set(ByVal value As RegulatoryReportingType1Code)
                objDbtCdtRptgInd = value
                ' Raising the flag here is the only record that a code was deliberately chosen,
                ' since the enumeration field cannot tell an unset value from the zero member.
                blnDbtCdtRptgIndSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Authrty() As RegulatoryAuthority2
            Get
                ' Reading Authrty creates an empty RegulatoryAuthority2 and stores it, so after a
                ' mere read the field is no longer Nothing and the serializer writes an Authrty
                ' element even if none of its members were filled; test objAuthrty directly to
                ' check presence without this side effect.
                If objAuthrty Is Nothing Then
                    objAuthrty = New RegulatoryAuthority2()
                End If
                Return objAuthrty
            End Get
            Set(ByVal value As RegulatoryAuthority2)
                objAuthrty = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DtlsCollection() As StructuredRegulatoryReporting3Collection
            Get
                ' Unlike a lazily created child object, a lazily created empty collection adds no
                ' Dtls elements, so callers can read DtlsCollection and call its members without a
                ' Nothing check and without changing the output.
                If objDtlsCollection Is Nothing Then
                    objDtlsCollection = New StructuredRegulatoryReporting3Collection()
                End If
                Return objDtlsCollection
            End Get
            Set(ByVal value As StructuredRegulatoryReporting3Collection)
                ' Accepts Nothing; the next read of DtlsCollection then creates a fresh empty
                ' collection rather than returning Nothing.
                objDtlsCollection = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' One structured regulatory detail: type, date, country, code, amount and free-text lines. Its
    ''' date is the only member here whose output the serializer gates through a Specified
    ''' companion.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="StructuredRegulatoryReporting3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class StructuredRegulatoryReporting3

        ''' <summary>
        ''' String fields with IsNullable False are omitted when Nothing; an empty string, by
        ''' contrast, still produces an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strTp As String

        ''' <summary>
        ''' DataType "date" makes the serializer write only the calendar date in yyyy-MM-dd form, so
        ''' any time-of-day part, including the one set by the constructor, is dropped on output and
        ''' is midnight after reading back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="Dt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public dtDt As System.DateTime

        ''' <summary>
        ''' Only the Dt, DtUtc and dtDtSpecified setters raise this flag. The constructor's default value in dtDt
        ''' leaves it False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public blnDtSpecified As Boolean

        ''' <summary>
        ''' The name is the field name dtDt followed by Specified, which is the XmlSerializer
        ''' convention for optional value members: while it returns False the Dt element is left
        ''' out, and when reading XML the serializer sets it True if a Dt element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Property dtDtSpecified() As Boolean
            Get
                Return blnDtSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting False suppresses the Dt element while keeping whatever value dtDt holds,
                ' so the date can be hidden and shown again without re-entering it.
                blnDtSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(ElementName:="Ctry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strCtry As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public strCd As String

        ''' <summary>
        ''' Reading Amt through its property creates an empty amount object, after which an Amt
        ''' element is written; check objAmt to test for an amount without creating one.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Type GetType(String) with DataType "string" makes each entry of the collection its own
        ''' Inf text element, repeated in collection order directly under this element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(String), ElementName:="Inf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objInfCollection As InfCollection

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Tp() As String
            Get
                Return strTp
            End Get
            Set(ByVal value As String)
                strTp = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored value as is; for a fresh instance that is the local time captured by
        ''' the constructor, even though no Dt element is written until the flag is raised.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Dt() As System.DateTime
            Get
                Return dtDt
            End Get
            Set(ByVal value As System.DateTime)
                ' Stores the value without converting its Kind, so a UTC value given here is
                ' written with its own calendar date, which can differ from the date DtUtc would
                ' have produced.
                dtDt = value
                blnDtSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DtUtc() As System.DateTime
            Get
                ' ToUniversalTime treats a value of Kind Local or Unspecified as local time and
                ' shifts it by the machine's offset, while a value already of Kind Utc comes back
                ' unchanged.
                Return dtDt.ToUniversalTime()
            End Get
            Set(ByVal value As System.DateTime)
                ' The stored value is converted to local time first, which can change the calendar
                ' date written out; for example on a machine at UTC+1, assigning 23:30 UTC on 10
                ' March stores 00:30 local on 11 March, so Dt is serialized as the 11th.
                dtDt = value.ToLocalTime()
                blnDtSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Ctry() As String
            Get
                Return strCtry
            End Get
            Set(ByVal value As String)
                strCtry = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Cd() As String
            Get
                Return strCd
            End Get
            Set(ByVal value As String)
                strCd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Same lazy creation as the other object properties: the first read stores a new
                ' empty amount, which from then on is serialized as an Amt element.
                If objAmt Is Nothing Then
                    objAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return objAmt
            End Get
            Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
                objAmt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property InfCollection() As InfCollection
            Get
                ' Lazily creating the collection changes nothing in the XML while it stays empty,
                ' because zero entries produce zero Inf elements.
                If objInfCollection Is Nothing Then
                    objInfCollection = New InfCollection()
                End If
                Return objInfCollection
            End Get
            Set(ByVal value As InfCollection)
                objInfCollection = value
            End Set
        End Property

        ''' <summary>
        ''' The XmlSerializer needs this public parameterless constructor to build instances when
        ''' reading XML; it runs before any element is applied.
        ''' </summary>
        Public Sub New()
            ' Gives dtDt a current value so Dt and DtUtc do not return DateTime.MinValue on a
            ' fresh instance; a deserialized instance keeps this value when its XML had no Dt
            ' element.
            dtDt = System.DateTime.Now
        End Sub
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Tax rate, taxable base amount, total amount and any number of tax record details for one tax
    ''' entry.
    ''' </summary>
    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlType(TypeName:="TaxAmount1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    Public Class TaxAmount1

        ''' <summary>
        ''' DataType "decimal" writes the rate in invariant XML decimal form, with a period as
        ''' separator regardless of the current culture.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public decRate As Decimal

        ''' <summary>
        ''' Raised only by the Rate setter, so a rate of 0 assigned through the property can be told
        ''' apart from the default 0 of an untouched field; writing decRate directly leaves the flag
        ''' as it was.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlIgnore()> _
        Public blnRateSpecified As Boolean

        ''' <summary>
        ''' A Nothing value means no TaxblBaseAmt element; the property getter below replaces
        ''' Nothing with an empty amount on first read.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TaxblBaseAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTaxblBaseAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Serialized after TaxblBaseAmt, since the serializer writes fields in declaration order;
        ''' reordering these fields changes the element order in the XML.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TtlAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public objTtlAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Each TaxRecordDetails1 item becomes its own Dtls element directly under this one, in
        ''' collection order.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(TaxRecordDetails1), ElementName:="Dtls", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDtlsCollection As TaxRecordDetails1Collection

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Rate() As Decimal
            Get
                Return decRate
            End Get
            Set(ByVal value As Decimal)
                decRate = value
                ' Rate is a Decimal value type, so this flag is the only sign that a rate was set
                ' on purpose.
                blnRateSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TaxblBaseAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Reading TaxblBaseAmt or TtlAmt to inspect it creates and keeps an empty amount,
                ' which then appears as an element when serialized.
                If objTaxblBaseAmt Is Nothing Then
                    objTaxblBaseAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return objTaxblBaseAmt
            End Get
            Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
                objTaxblBaseAmt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TtlAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                If objTtlAmt Is Nothing Then
                    objTtlAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return objTtlAmt
            End Get
            Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
                objTtlAmt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DtlsCollection() As TaxRecordDetails1Collection
            Get
                ' The empty collection created here writes no Dtls elements, so callers can add
                ' details straight away without a Nothing check.
                If objDtlsCollection Is Nothing Then
                    objDtlsCollection = New TaxRecordDetails1Collection()
                End If
                Return objDtlsCollection
            End Get
            Set(ByVal value As TaxRecordDetails1Collection)
                objDtlsCollection = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Birth date plus province, city and country of birth for identifying a private person.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="DateAndPlaceOfBirth", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class DateAndPlaceOfBirth

        ''' <summary>
        ''' Written as a date only; the time part of the stored value is ignored on output, so two
        ''' values on the same day serialize identically.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="BirthDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public dtBirthDt As System.DateTime

        ''' <summary>
        ''' Raised by BirthDt and BirthDtUtc setters only; assigning dtBirthDt directly leaves it
        ''' unchanged, and the constructor's default birth date does not set it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public blnBirthDtSpecified As Boolean

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="PrvcOfBirth", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public strPrvcOfBirth As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="CityOfBirth", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public strCityOfBirth As String

        ''' <summary>
        ''' Like the other strings here, Nothing means the CtryOfBirth element is omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="CtryOfBirth", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strCtryOfBirth As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property BirthDt() As System.DateTime
            Get
                ' Returns the stored value unchanged; on a fresh instance that is the creation
                ' time from the constructor, not a real birth date.
                Return dtBirthDt
            End Get
            Set(ByVal value As System.DateTime)
                dtBirthDt = value
                blnBirthDtSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property BirthDtUtc() As System.DateTime
            Get
                ' ToUniversalTime shifts a local or unspecified value by the machine offset, so
                ' the returned date can be one day off from the stored one.
                Return dtBirthDt.ToUniversalTime()
            End Get
            Set(ByVal value As System.DateTime)
                ' Converting to local time can move the calendar day; on a machine at UTC-5,
                ' assigning midnight UTC of 1 June stores 19:00 on 31 May, and BirthDt then
                ' serializes as 31 May.
                dtBirthDt = value.ToLocalTime()
                blnBirthDtSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PrvcOfBirth() As String
            Get
                Return strPrvcOfBirth
            End Get
            Set(ByVal value As String)
                strPrvcOfBirth = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CityOfBirth() As String
            Get
                Return strCityOfBirth
            End Get
            Set(ByVal value As String)
                strCityOfBirth = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CtryOfBirth() As String
            Get
                Return strCtryOfBirth
            End Get
            Set(ByVal value As String)
                strCtryOfBirth = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls this parameterless constructor before applying the elements it
        ''' reads.
        ''' </summary>
        Public Sub New()
            ' Fills the date with the current local time so the field is never DateTime.MinValue;
            ' the flag stays False, keeping it distinct from a birth date actually supplied.
            dtBirthDt = System.DateTime.Now
        End Sub
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Describes the type of a creditor reference: a coded or proprietary type plus an optional
    ''' issuer.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="CreditorReferenceType2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CreditorReferenceType2

        <System.Xml.Serialization.XmlElement(Type:=GetType(CreditorReferenceType1Choice), ElementName:="CdOrPrtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdOrPrtry As CreditorReferenceType1Choice

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public strIssr As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CdOrPrtry() As CreditorReferenceType1Choice
            Get
                ' Reading CdOrPrtry creates an empty choice object and keeps it, so a CdOrPrtry
                ' element is written afterwards even if neither branch was filled; use
                ' objCdOrPrtry to check presence without side effects.
                If objCdOrPrtry Is Nothing Then
                    objCdOrPrtry = New CreditorReferenceType1Choice()
                End If
                Return objCdOrPrtry
            End Get
            Set(ByVal value As CreditorReferenceType1Choice)
                objCdOrPrtry = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Issr() As String
            Get
                Return strIssr
            End Get
            Set(ByVal value As String)
                strIssr = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Two alternative ways to name a service level: a code in Cd or a proprietary text in Prtry.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="ServiceLevel8Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ServiceLevel8Choice

        ''' <summary>
        ''' Cd and Prtry are stored independently; each non-Nothing string is written, so which
        ''' alternative of the choice appears depends only on which field the caller fills.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strCd As String

        <System.Xml.Serialization.XmlElement(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strPrtry As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Cd() As String
            Get
                Return strCd
            End Get
            Set(ByVal value As String)
                strCd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Prtry() As String
            Get
                Return strPrtry
            End Get
            Set(ByVal value As String)
                strPrtry = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Identifies an organisation by an identifier, an optional scheme name and an optional issuer.
    ''' </summary>
    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlType(TypeName:="GenericOrganisationIdentification1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    Public Class GenericOrganisationIdentification1

        ''' <summary>
        ''' Nothing means no Id element is written; the class itself does not require the value.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strId As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(Type:=GetType(OrganisationIdentificationSchemeName1Choice), ElementName:="SchmeNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public objSchmeNm As OrganisationIdentificationSchemeName1Choice

        <System.Xml.Serialization.XmlElement(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strIssr As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Id() As String
            Get
                Return strId
            End Get
            Set(ByVal value As String)
                strId = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property SchmeNm() As OrganisationIdentificationSchemeName1Choice
            Get
                ' Reading SchmeNm creates an empty scheme-name choice and keeps it, after which a
                ' SchmeNm element is serialized; check objSchmeNm to test for a scheme without
                ' creating one.
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New OrganisationIdentificationSchemeName1Choice()
                End If
                Return objSchmeNm
            End Get
            Set(ByVal value As OrganisationIdentificationSchemeName1Choice)
                objSchmeNm = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Issr() As String
            Get
                Return strIssr
            End Get
            Set(ByVal value As String)
                strIssr = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Identifies a private person by an identifier, an optional scheme name and an optional
    ''' issuer, mirroring GenericOrganisationIdentification1 with a person scheme-name type.
    ''' </summary>
    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlType(TypeName:="GenericPersonIdentification1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    Public Class GenericPersonIdentification1

        <System.Xml.Serialization.XmlElement(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strId As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(Type:=GetType(PersonIdentificationSchemeName1Choice), ElementName:="SchmeNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public objSchmeNm As PersonIdentificationSchemeName1Choice

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public strIssr As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Id() As String
            Get
                Return strId
            End Get
            Set(ByVal value As String)
                strId = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property SchmeNm() As PersonIdentificationSchemeName1Choice
            Get
                ' Reading the property to inspect the scheme name creates it, and the resulting
                ' empty object then appears as a SchmeNm element.
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New PersonIdentificationSchemeName1Choice()
                End If
                Return objSchmeNm
            End Get
            Set(ByVal value As PersonIdentificationSchemeName1Choice)
                objSchmeNm = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Issr() As String
            Get
                Return strIssr
            End Get
            Set(ByVal value As String)
                strIssr = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' Identifies a branch of a financial institution by identifier, name and postal address.
    ''' </summary>
    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlType(TypeName:="BranchData2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    Public Class BranchData2

        <System.Xml.Serialization.XmlElement(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strId As String

        <System.Xml.Serialization.XmlElement(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strNm As String

        ''' <summary>
        ''' Declared last, so PstlAdr is written after Id and Nm; the serializer follows field
        ''' declaration order.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(PostalAddress6), ElementName:="PstlAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPstlAdr As PostalAddress6

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Id() As String
            Get
                Return strId
            End Get
            Set(ByVal value As String)
                strId = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Nm() As String
            Get
                Return strNm
            End Get
            Set(ByVal value As String)
                strNm = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PstlAdr() As PostalAddress6
            Get
                ' Reading PstlAdr creates an empty postal address and stores it, which then
                ' produces a PstlAdr element when serialized; test objPstlAdr directly to avoid
                ' that.
                If objPstlAdr Is Nothing Then
                    objPstlAdr = New PostalAddress6()
                End If
                Return objPstlAdr
            End Get
            Set(ByVal value As PostalAddress6)
                objPstlAdr = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' A party identified either as an organisation (OrgId) or as a private person (PrvtId).
    ''' </summary>
    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlType(TypeName:="Party6Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    Public Class Party6Choice

        ''' <summary>
        ''' Both alternatives are separate fields; every non-Nothing one is serialized, so leaving
        ''' the unused branch as Nothing is what keeps only one of them in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(OrganisationIdentification4), ElementName:="OrgId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objOrgId As OrganisationIdentification4

        <System.Xml.Serialization.XmlElement(Type:=GetType(PersonIdentification5), ElementName:="PrvtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrvtId As PersonIdentification5

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property OrgId() As OrganisationIdentification4
            Get
                ' Reading OrgId merely to test it creates an empty OrganisationIdentification4, so
                ' both OrgId and PrvtId would then be serialized; check objOrgId or objPrvtId
                ' instead when deciding which branch is in use.
                If objOrgId Is Nothing Then
                    objOrgId = New OrganisationIdentification4()
                End If
                Return objOrgId
            End Get
            Set(ByVal value As OrganisationIdentification4)
                objOrgId = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PrvtId() As PersonIdentification5
            Get
                ' Same lazy creation as OrgId: after this getter runs, PrvtId is no longer Nothing
                ' and will be written, even if empty.
                If objPrvtId Is Nothing Then
                    objPrvtId = New PersonIdentification5()
                End If
                Return objPrvtId
            End Get
            Set(ByVal value As PersonIdentification5)
                objPrvtId = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' A payment category purpose named either by a code in Cd or by a proprietary text in Prtry.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="CategoryPurpose1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CategoryPurpose1Choice

        ''' <summary>
        ''' Cd and Prtry do not clear each other; both are written if both are non-Nothing, so
        ''' callers set only the one they mean.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public strCd As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElement(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        Public strPrtry As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Cd() As String
            Get
                Return strCd
            End Get
            Set(ByVal value As String)
                strCd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Prtry() As String
            Get
                Return strPrtry
            End Get
            Set(ByVal value As String)
                strPrtry = value
            End Set
        End Property
    End Class
#End Region

#Region "NameSpace urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
    ''' <summary>
    ''' XmlRoot makes this the top-level element named Document in the pain.008.001.02 namespace, so
    ''' an XmlSerializer built for this type writes and expects a root element of exactly that name
    ''' and namespace.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="Document", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.Xml.Serialization.XmlRoot(ElementName:="Document", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", IsNullable:=False)> _
    Public Class Document

        ''' <summary>
        ''' The only child of the root; when it is Nothing the serializer writes an empty Document
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Type:=GetType(CustomerDirectDebitInitiationV02), ElementName:="CstmrDrctDbtInitn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCstmrDrctDbtInitn As CustomerDirectDebitInitiationV02

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CstmrDrctDbtInitn() As CustomerDirectDebitInitiationV02
            Get
                ' Reading CstmrDrctDbtInitn creates the message object on first use, so callers
                ' can fill it through this property straight after constructing a Document.
                If objCstmrDrctDbtInitn Is Nothing Then
                    objCstmrDrctDbtInitn = New CustomerDirectDebitInitiationV02()
                End If
                Return objCstmrDrctDbtInitn
            End Get
            Set(ByVal value As CustomerDirectDebitInitiationV02)
                objCstmrDrctDbtInitn = value
            End Set
        End Property
    End Class
#End Region
End Namespace
