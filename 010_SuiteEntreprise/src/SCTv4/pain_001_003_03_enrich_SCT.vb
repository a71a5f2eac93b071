' Maps part of the ISO 20022 pain.001.001.03 credit transfer initiation schema onto classes for
' System.Xml.Serialization, covering tax amounts, category purpose, regulatory reporting, parties
' and their contact details, creditor reference types, referred documents, structured remittance
' and the Document root. Each class has public obj-prefixed fields, which carry the XmlElement
' mappings and are what the serializer actually reads and writes. Each also has XmlIgnore
' properties for callers to use. Getters of object-typed members create an empty child on first
' read, so a caller can build a whole message by chaining reads down from Document. Value-typed
' optional members rely instead on a matching Specified flag, which only the property setters
' raise. At serialization time, every field that is non-Nothing or flagged ends up as an element.
Option Explicit On 
Option Strict Off

Namespace SCTv4

    ''' <summary>
    ''' Groups a tax rate, a taxable base amount, a total amount and a list of detail records. Only
    ''' the rate is a value type, so it is the only member that needs a Specified flag; the others
    ''' are present exactly when their field is non-Nothing.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxAmount1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class TaxAmount1

        ''' <summary>
        ''' Decimal can never be Nothing, so its value alone cannot show whether a rate was
        ''' supplied: a fresh instance holds 0. Presence is therefore carried by objRateSpecified.
        ''' DataType decimal makes the serializer write and parse it as an xs:decimal.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRate As Decimal

        ''' <summary>
        ''' XmlSerializer pairs a public Boolean named after a field plus Specified with that field.
        ''' Rate is written only while this flag is True, and when reading, the flag is set True if
        ''' a Rate element was present. XmlIgnore keeps the flag itself out of the XML. Renaming
        ''' either member breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRateSpecified As Boolean

        ''' <summary>
        ''' IsNullable False means a Nothing field yields no TaxblBaseAmt element at all, rather
        ''' than an element marked xsi:nil. The same holds for every reference-typed field in these
        ''' classes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TaxblBaseAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTaxblBaseAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Has the same mapping as the taxable base amount but a different element name. The two
        ''' fields hold separate instances, so changing one amount never alters the other unless the
        ''' caller assigns the same object to both.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TtlAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTtlAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' The attribute names the item type, TaxRecordDetails1, rather than the collection type.
        ''' The serializer therefore writes each item of the collection as its own Dtls element
        ''' directly inside the TaxAmount1 element, with no wrapper element around the list.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(TaxRecordDetails1), ElementName:="Dtls", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDtlsCollection As TaxRecordDetails1Collection

        ''' <summary>
        ''' Only this setter raises objRateSpecified; assigning objRate directly leaves the flag
        ''' False, and the rate is then dropped from the output. Example: setting Rate to 0 still
        ''' produces a Rate element holding 0, because the flag, not the value, decides.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Rate() As Decimal
            Get
                Return objRate
            End Get
            Set(ByVal value As Decimal)
                objRate = value
                objRateSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TaxblBaseAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Reading the property is enough to create an empty amount, which is then
                ' non-Nothing and will be serialized as a TaxblBaseAmt element. A test like
                ' x.TaxblBaseAmt Is Nothing is therefore always False, so code that must check for
                ' absence has to look at objTaxblBaseAmt.
                If (Me.objTaxblBaseAmt Is Nothing) Then
                    Me.objTaxblBaseAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objTaxblBaseAmt
            End Get
            Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
                ' Assigning Nothing removes the element from the output, until the next read of
                ' the getter creates a fresh empty instance again.
                Me.objTaxblBaseAmt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TtlAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Uses the same on-demand creation as TaxblBaseAmt. A caller who fills only the
                ' total through this getter gets TtlAmt written, while a base amount that was
                ' never read stays absent.
                If (Me.objTtlAmt Is Nothing) Then
                    Me.objTtlAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objTtlAmt
            End Get
            Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
                Me.objTtlAmt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DtlsCollection() As TaxRecordDetails1Collection
            Get
                ' An empty collection is created on first read, so callers can add detail records
                ' straight away. Those records land in objDtlsCollection, which is what the
                ' serializer reads. Once created, the collection stays non-Nothing, so the Dtls
                ' elements are written for each item it holds.
                If (Me.objDtlsCollection Is Nothing) Then
                    Me.objDtlsCollection = New TaxRecordDetails1Collection()
                End If
                Return Me.objDtlsCollection
            End Get
            Set(ByVal value As TaxRecordDetails1Collection)
                Me.objDtlsCollection = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Keeps the two alternatives of the choice in two independent string fields. Setting one does
    ''' not clear the other, so whichever of Cd and Prtry is non-Nothing at serialization time gets
    ''' written, and keeping only one filled is left to the caller.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CategoryPurpose1Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class CategoryPurpose1Choice

        ''' <summary>
        ''' A String field needs no Specified flag: Nothing alone is enough to leave the Cd element
        ''' out of the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCd As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrtry As String

        ''' <summary>
        ''' The string properties here have no on-demand creation. Reading Cd on a fresh instance
        ''' returns Nothing and does not change what gets serialized, unlike the getters of
        ''' object-typed members.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As String
            Get
                Return objCd
            End Get
            Set(ByVal value As String)
                objCd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prtry() As String
            Get
                Return objPrtry
            End Get
            Set(ByVal value As String)
                objPrtry = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds a debit/credit reporting indicator, an authority and a list of structured detail
    ''' entries. The indicator is an enum, so like Rate it depends on a Specified flag to be
    ''' written.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RegulatoryReporting3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class RegulatoryReporting3

        ''' <summary>
        ''' Being an enum, this field holds the value 0 until assigned. That 0 value is what would
        ''' be written if objDbtCdtRptgIndSpecified were raised without a real assignment.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="DbtCdtRptgInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDbtCdtRptgInd As RegulatoryReportingType1Code

        ''' <summary>
        ''' Tied to objDbtCdtRptgInd by the FieldName plus Specified naming rule. It starts False,
        ''' so a new instance emits no DbtCdtRptgInd element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDbtCdtRptgIndSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(RegulatoryAuthority2), ElementName:="Authrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAuthrty As RegulatoryAuthority2

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(StructuredRegulatoryReporting3), ElementName:="Dtls", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDtlsCollection As StructuredRegulatoryReporting3Collection

        ''' <summary>
        ''' Any assignment through this setter raises the flag, even one that stores the value
        ''' already held. Nothing in the property can lower the flag again; only setting
        ''' objDbtCdtRptgIndSpecified to False directly removes the indicator from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DbtCdtRptgInd() As RegulatoryReportingType1Code
            Get
                Return objDbtCdtRptgInd
            End Get
            Set(ByVal value As RegulatoryReportingType1Code)
                objDbtCdtRptgInd = value
                objDbtCdtRptgIndSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Authrty() As RegulatoryAuthority2
            Get
                ' Creates an empty authority on first read; from then on an Authrty element is
                ' written, even if the caller sets nothing on it.
                If (Me.objAuthrty Is Nothing) Then
                    Me.objAuthrty = New RegulatoryAuthority2()
                End If
                Return Me.objAuthrty
            End Get
            Set(ByVal value As RegulatoryAuthority2)
                Me.objAuthrty = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DtlsCollection() As StructuredRegulatoryReporting3Collection
            Get
                ' Each StructuredRemittanceInformation7-style item rule applies here as well:
                ' items added to the collection this getter creates are written as repeated Dtls
                ' elements of type StructuredRegulatoryReporting3, with no wrapper.
                If (Me.objDtlsCollection Is Nothing) Then
                    Me.objDtlsCollection = New StructuredRegulatoryReporting3Collection()
                End If
                Return Me.objDtlsCollection
            End Get
            Set(ByVal value As StructuredRegulatoryReporting3Collection)
                Me.objDtlsCollection = value
            End Set
        End Property
    End Class

    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
     System.Xml.Serialization.XmlRootAttribute(ElementName:="Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False)> _
    Partial Public Class Document

        ''' <summary>
        ''' Document is the only class here with an XmlRoot attribute, so a serializer built for it
        ''' reads and writes a root element named Document in the pain.001.001.03 namespace. It is
        ''' also the only class not marked EditorBrowsable Advanced. Because it is declared Partial,
        ''' further members may come from another declaration of the same class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CustomerCreditTransferInitiationV03), ElementName:="CstmrCdtTrfInitn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCstmrCdtTrfInitn As CustomerCreditTransferInitiationV03

        ''' <summary>
        ''' Serves as the usual entry point for building a message: chaining reads from here creates
        ''' each level of the tree as it is reached.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CstmrCdtTrfInitn() As CustomerCreditTransferInitiationV03
            Get
                ' Reading CstmrCdtTrfInitn on a new Document creates the initiation object. After
                ' that, serializing the Document always produces a CstmrCdtTrfInitn element.
                If (Me.objCstmrCdtTrfInitn Is Nothing) Then
                    Me.objCstmrCdtTrfInitn = New CustomerCreditTransferInitiationV03()
                End If
                Return Me.objCstmrCdtTrfInitn
            End Get
            Set(ByVal value As CustomerCreditTransferInitiationV03)
                Me.objCstmrCdtTrfInitn = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Serves as the type of both Invcr and Invcee in StructuredRemittanceInformation7. Each
    ''' instance owns its own address, identification and contact objects, and the getters create
    ''' these on demand.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PartyIdentification32", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class PartyIdentification32

        ''' <summary>
        ''' The name is a plain string mapped to Nm; it is left out when Nothing. No length or
        ''' character checks are made here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNm As String

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PostalAddress6), ElementName:="PstlAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPstlAdr As PostalAddress6

        ''' <summary>
        ''' The identification is a choice type. Which of its alternatives appears is decided by
        ''' what the caller sets on the Party6Choice instance.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(Party6Choice), ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As Party6Choice

        ''' <summary>
        ''' Country of residence is stored as given. The class does not validate it against any code
        ''' list, so any check on its format has to happen before serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtryOfRes", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCtryOfRes As String

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ContactDetails2), ElementName:="CtctDtls", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCtctDtls As ContactDetails2

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Nm() As String
            Get
                Return objNm
            End Get
            Set(ByVal value As String)
                objNm = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PstlAdr() As PostalAddress6
            Get
                ' Reading PstlAdr makes the party emit a PstlAdr element, even if no address line
                ' is ever filled in, because the created object is non-Nothing.
                If (Me.objPstlAdr Is Nothing) Then
                    Me.objPstlAdr = New PostalAddress6()
                End If
                Return Me.objPstlAdr
            End Get
            Set(ByVal value As PostalAddress6)
                Me.objPstlAdr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As Party6Choice
            Get
                ' Creates an empty Party6Choice. Code that only inspects whether a party has an Id
                ' should test objId, because this getter never returns Nothing.
                If (Me.objId Is Nothing) Then
                    Me.objId = New Party6Choice()
                End If
                Return Me.objId
            End Get
            Set(ByVal value As Party6Choice)
                Me.objId = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CtryOfRes() As String
            Get
                Return objCtryOfRes
            End Get
            Set(ByVal value As String)
                objCtryOfRes = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CtctDtls() As ContactDetails2
            Get
                ' Works like the other on-demand getters: after the first read, a CtctDtls element
                ' is written for this party.
                If (Me.objCtctDtls Is Nothing) Then
                    Me.objCtctDtls = New ContactDetails2()
                End If
                Return Me.objCtctDtls
            End Get
            Set(ByVal value As ContactDetails2)
                Me.objCtctDtls = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs a code-or-proprietary choice with an optional issuer string; each is written only when
    ''' non-Nothing.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CreditorReferenceType2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class CreditorReferenceType2

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CreditorReferenceType1Choice), ElementName:="CdOrPrtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdOrPrtry As CreditorReferenceType1Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssr As String

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CdOrPrtry() As CreditorReferenceType1Choice
            Get
                ' Creates the choice object empty; the caller then fills one of its alternatives.
                If (Me.objCdOrPrtry Is Nothing) Then
                    Me.objCdOrPrtry = New CreditorReferenceType1Choice()
                End If
                Return Me.objCdOrPrtry
            End Get
            Set(ByVal value As CreditorReferenceType1Choice)
                Me.objCdOrPrtry = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Issr() As String
            Get
                ' Returns the field unchanged, so a fresh instance yields Nothing and no Issr
                ' element.
                Return objIssr
            End Get
            Set(ByVal value As String)
                objIssr = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one referenced document: a type, a number and a related date. The date is a value
    ''' type, so it is guarded by objRltdDtSpecified.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentInformation3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class ReferredDocumentInformation3

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReferredDocumentType2), ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As ReferredDocumentType2

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNb As String

        ''' <summary>
        ''' The field starts as the local date and time when the object is constructed. Since
        ''' objRltdDtSpecified starts False, that initial value is not written unless a setter runs.
        ''' DataType date makes the serializer write only the date part, so any time of day is
        ''' dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="RltdDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRltdDt As Date = Now

        ''' <summary>
        ''' Follows the FieldName plus Specified rule for objRltdDt. It is raised by both RltdDt and
        ''' RltdDtUtc setters and set by the serializer when a RltdDt element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRltdDtSpecified As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Tp() As ReferredDocumentType2
            Get
                ' Creates an empty document type on first read, which from then on is written as a
                ' Tp element.
                If (Me.objTp Is Nothing) Then
                    Me.objTp = New ReferredDocumentType2()
                End If
                Return Me.objTp
            End Get
            Set(ByVal value As ReferredDocumentType2)
                Me.objTp = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Nb() As String
            Get
                Return objNb
            End Get
            Set(ByVal value As String)
                objNb = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RltdDt() As Date
            Get
                ' Returns the stored value as is, including when the flag is False. In that case
                ' it is the construction-time value, not something taken from the XML.
                Return objRltdDt
            End Get
            Set(ByVal value As Date)
                ' Stores the value unchanged, with no time zone conversion, and makes RltdDt part
                ' of the output.
                objRltdDt = value
                objRltdDtSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Exposes the same field in UTC while the field itself stays in local time. Example in a
        ''' zone at UTC-5: setting 00:00 UTC stores 19:00 local on the previous day, so the date
        ''' written to RltdDt is one day earlier than the date of the UTC input. In a zone ahead of
        ''' UTC, a midnight input keeps its date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RltdDtUtc() As Date
            Get
                ' ToUniversalTime treats Local and Unspecified values as local time and shifts
                ' them by the machine offset. The result therefore depends on the time zone of the
                ' running machine.
                Return objRltdDt.ToUniversalTime()
            End Get
            Set(ByVal value As Date)
                ' ToLocalTime treats an Unspecified input as UTC and returns a Local input
                ' unchanged, so the caller must pass a UTC value for the conversion to mean
                ' anything.
                objRltdDt = value.ToLocalTime()
                objRltdDtSpecified = True
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds contact data for a party: an optional name prefix enum plus several free-text strings.
    ''' Only the prefix needs a Specified flag.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ContactDetails2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class ContactDetails2

        ''' <summary>
        ''' Enum field holding 0 until assigned; it is written only while objNmPrfxSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="NmPrfx", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNmPrfx As NamePrefix1Code

        ''' <summary>
        ''' Pairs with objNmPrfx by name, so NmPrfx is omitted on a new instance.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNmPrfxSpecified As Boolean

        ''' <summary>
        ''' These string fields map one to one to Nm, PhneNb, MobNb, FaxNb, EmailAdr and Othr. Each
        ''' is omitted while Nothing, and none is format-checked here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNm As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PhneNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPhneNb As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MobNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objMobNb As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FaxNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFaxNb As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="EmailAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objEmailAdr As String

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Othr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objOthr As String

        ''' <summary>
        ''' Setting any prefix raises objNmPrfxSpecified for good. Removing the prefix later
        ''' requires setting that flag to False directly.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property NmPrfx() As NamePrefix1Code
            Get
                Return objNmPrfx
            End Get
            Set(ByVal value As NamePrefix1Code)
                objNmPrfx = value
                objNmPrfxSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Nm() As String
            Get
                Return objNm
            End Get
            Set(ByVal value As String)
                objNm = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PhneNb() As String
            Get
                Return objPhneNb
            End Get
            Set(ByVal value As String)
                objPhneNb = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MobNb() As String
            Get
                Return objMobNb
            End Get
            Set(ByVal value As String)
                objMobNb = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FaxNb() As String
            Get
                Return objFaxNb
            End Get
            Set(ByVal value As String)
                objFaxNb = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EmailAdr() As String
            Get
                Return objEmailAdr
            End Get
            Set(ByVal value As String)
                objEmailAdr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Othr() As String
            Get
                Return objOthr
            End Get
            Set(ByVal value As String)
                objOthr = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Collects the remittance data for one payment: referred documents, referred amounts, a
    ''' creditor reference, the invoicer and invoicee, and free-text lines. The two list members are
    ''' filled through collections that the getters create on demand.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="StructuredRemittanceInformation7", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class StructuredRemittanceInformation7

        ''' <summary>
        ''' Each ReferredDocumentInformation3 in the collection is written as its own RfrdDocInf
        ''' element directly under this element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReferredDocumentInformation3), ElementName:="RfrdDocInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRfrdDocInfCollection As ReferredDocumentInformation3Collection

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(RemittanceAmount1), ElementName:="RfrdDocAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRfrdDocAmt As RemittanceAmount1

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CreditorReferenceInformation2), ElementName:="CdtrRefInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtrRefInf As CreditorReferenceInformation2

        ''' <summary>
        ''' Invcr and Invcee share the PartyIdentification32 type and differ only in element name.
        ''' Assigning one party object to both would write the same data twice.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PartyIdentification32), ElementName:="Invcr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objInvcr As PartyIdentification32

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PartyIdentification32), ElementName:="Invcee", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objInvcee As PartyIdentification32

        ''' <summary>
        ''' Type String with DataType string tells the serializer that each item is a plain string.
        ''' Each item is written as one AddtlRmtInf element whose text is that string, in collection
        ''' order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(String), ElementName:="AddtlRmtInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAddtlRmtInfCollection As AddtlRmtInfCollection

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RfrdDocInfCollection() As ReferredDocumentInformation3Collection
            Get
                ' An empty list is created on first read, so items can be added without a Nothing
                ' check.
                If (Me.objRfrdDocInfCollection Is Nothing) Then
                    Me.objRfrdDocInfCollection = New ReferredDocumentInformation3Collection()
                End If
                Return Me.objRfrdDocInfCollection
            End Get
            Set(ByVal value As ReferredDocumentInformation3Collection)
                Me.objRfrdDocInfCollection = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RfrdDocAmt() As RemittanceAmount1
            Get
                ' Creates an empty RemittanceAmount1; from then on a RfrdDocAmt element is emitted
                ' for this remittance.
                If (Me.objRfrdDocAmt Is Nothing) Then
                    Me.objRfrdDocAmt = New RemittanceAmount1()
                End If
                Return Me.objRfrdDocAmt
            End Get
            Set(ByVal value As RemittanceAmount1)
                Me.objRfrdDocAmt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CdtrRefInf() As CreditorReferenceInformation2
            Get
                ' Creates an empty creditor reference on first read, which is then written as
                ' CdtrRefInf.
                If (Me.objCdtrRefInf Is Nothing) Then
                    Me.objCdtrRefInf = New CreditorReferenceInformation2()
                End If
                Return Me.objCdtrRefInf
            End Get
            Set(ByVal value As CreditorReferenceInformation2)
                Me.objCdtrRefInf = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Invcr() As PartyIdentification32
            Get
                ' Creates a separate PartyIdentification32 for the invoicer, so later reads return
                ' the same object and changes made through it persist.
                If (Me.objInvcr Is Nothing) Then
                    Me.objInvcr = New PartyIdentification32()
                End If
                Return Me.objInvcr
            End Get
            Set(ByVal value As PartyIdentification32)
                Me.objInvcr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Invcee() As PartyIdentification32
            Get
                ' Works like Invcr but fills objInvcee; the two parties never share an instance
                ' unless a caller assigns one.
                If (Me.objInvcee Is Nothing) Then
                    Me.objInvcee = New PartyIdentification32()
                End If
                Return Me.objInvcee
            End Get
            Set(ByVal value As PartyIdentification32)
                Me.objInvcee = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AddtlRmtInfCollection() As AddtlRmtInfCollection
            Get
                ' Creating the collection on read means callers can add lines at once. Each
                ' non-Nothing item then becomes an AddtlRmtInf element.
                If (Me.objAddtlRmtInfCollection Is Nothing) Then
                    Me.objAddtlRmtInfCollection = New AddtlRmtInfCollection()
                End If
                Return Me.objAddtlRmtInfCollection
            End Get
            Set(ByVal value As AddtlRmtInfCollection)
                Me.objAddtlRmtInfCollection = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One entry of TaxAmount1's Dtls list, pairing a tax period with an amount. Both are optional
    ''' objects that are created on demand.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxRecordDetails1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class TaxRecordDetails1
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(TaxPeriod1), ElementName:="Prd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrd As TaxPeriod1

        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prd() As TaxPeriod1
            Get
                ' Creates an empty TaxPeriod1 on first read; from then on a Prd element is written
                ' for this record.
                If (Me.objPrd Is Nothing) Then
                    Me.objPrd = New TaxPeriod1()
                End If
                Return Me.objPrd
            End Get
            Set(ByVal value As TaxPeriod1)
                Me.objPrd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Creates an empty amount on first read; the Amt element is written from then on,
                ' even if no value is set on it.
                If (Me.objAmt Is Nothing) Then
                    Me.objAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objAmt
            End Get
            Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
                Me.objAmt = value
            End Set
        End Property
    End Class
End Namespace
