' Declares XML-serializable data classes for parts of an ISO 20022 pain.001.001.03 message, all
' bound to that schema namespace. Each class keeps its XML content in public fields that carry
' XmlElementAttribute, because XmlSerializer reads and writes only public members. Matching
' properties marked XmlIgnore wrap those fields for code that builds or reads a message. Getters
' for nested objects and collections create an empty instance on first read. Setters for
' enumeration and date values raise a companion Specified flag that decides whether the element is
' written. The classes nest through these fields; for example, BranchData2 holds a PostalAddress6.
Namespace SCTv4
#Region " RemittanceAmount1 "
    '*******************************************************************************************************************************
    '      RemittanceAmount1
    '*******************************************************************************************************************************
    <System.Serializable(), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="RemittanceAmount1")> _
Public Class RemittanceAmount1

        ''' <summary>
        ''' Holds the amounts of one remittance document. A field left Nothing is omitted from the
        ''' XML because IsNullable is False, so an amount appears only once its field has been
        ''' assigned or its property has been read. No Order is given on the attributes, so element
        ''' order depends on how the serializer enumerates the fields, and moving declarations can
        ''' change the written order.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("DuePyblAmt", Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified)> _
        Public objDuePyblAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Same optional single-element mapping as DuePyblAmt, using the same amount type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("DscntApldAmt", Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDscntApldAmt As ActiveOrHistoricCurrencyAndAmount

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("CdtNoteAmt", Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified)> _
        Public objCdtNoteAmt As ActiveOrHistoricCurrencyAndAmount

        <System.Xml.Serialization.XmlElementAttribute("TaxAmt", Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTaxAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' Because this attribute sits on a collection field, XmlSerializer writes each item as its
        ''' own AdjstmntAmtAndRsn element directly inside this one, with no wrapping element. On
        ''' reading, it collects repeated elements back into the collection, and Type tells it that
        ''' the items are DocumentAdjustment1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("AdjstmntAmtAndRsn", Type:=GetType(DocumentAdjustment1), Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAdjstmntAmtAndRsnCollection As DocumentAdjustment1Collection

        ''' <summary>
        ''' Remitted amount, mapped like the other amounts: written only while the field is not
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RmtdAmt", Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRmtdAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>
        ''' XmlIgnore keeps the serializer away from the property, so only the field above is mapped
        ''' to the DuePyblAmt element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DuePyblAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' The getter creates an empty amount when the field is Nothing, so callers can set
                ' members on DuePyblAmt without creating it first. The new object stays in the
                ' field, and XmlSerializer writes any non-Nothing field, so a mere read adds a
                ' DuePyblAmt element to the output. To check presence without that effect, test
                ' objDuePyblAmt for Nothing.
                If objDuePyblAmt Is Nothing Then
                    objDuePyblAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                ' The check above ensures this never returns Nothing.
                Return Me.objDuePyblAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                ' Assigning Nothing takes the element out of the output again, until the getter is
                ' next read.
                Me.objDuePyblAmt = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DscntApldAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Same lazy creation as DuePyblAmt: reading DscntApldAmt is enough to make its
                ' element appear.
                If objDscntApldAmt Is Nothing Then
                    objDscntApldAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objDscntApldAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                Me.objDscntApldAmt = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CdtNoteAmt() As ActiveOrHistoricCurrencyAndAmount
            Get

                ' Reading CdtNoteAmt creates and keeps an empty amount, which then counts as
                ' present when serializing.
                If objCdtNoteAmt Is Nothing Then
                    objCdtNoteAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objCdtNoteAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                Me.objCdtNoteAmt = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TaxAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Lazy creation as above; a read-only check of TaxAmt still leaves a TaxAmt
                ' element behind.
                If objTaxAmt Is Nothing Then
                    objTaxAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objTaxAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                Me.objTaxAmt = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property AdjstmntAmtAndRsnCollection() As DocumentAdjustment1Collection
            Get
                ' A newly created collection is empty, and the repeated AdjstmntAmtAndRsn elements
                ' come only from items added to it.
                If objAdjstmntAmtAndRsnCollection Is Nothing Then
                    objAdjstmntAmtAndRsnCollection = New DocumentAdjustment1Collection()
                End If
                Return Me.objAdjstmntAmtAndRsnCollection
            End Get
            Set(ByVal Value As DocumentAdjustment1Collection)
                ' Code still holding the collection returned by an earlier get keeps adding to an
                ' object this field no longer references.
                Me.objAdjstmntAmtAndRsnCollection = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property RmtdAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Creates the remitted amount on first read, with the same effect on output as the
                ' other amount getters.
                If objRmtdAmt Is Nothing Then
                    objRmtdAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objRmtdAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                Me.objRmtdAmt = Value
            End Set
        End Property

    End Class
#End Region

#Region " PostalAddress6 "
    '*******************************************************************************************************************************
    '      PostalAddress6
    '*******************************************************************************************************************************


    <System.Serializable(), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="PostalAddress6")> _
    Public Class PostalAddress6
        ''' <summary>
        ''' Holds one postal address. AdrTp is an enumeration, a value type that can never be
        ''' Nothing, so XmlSerializer decides whether to write it from objAdrTpSpecified. It looks
        ''' for a Boolean member named after the field plus Specified and writes the element only
        ''' while that member is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("AdrTp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAdrTp As AddressType2Code
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. On reading, XmlSerializer sets it to
        ''' True when an AdrTp element is present, so after deserialization it tells whether an
        ''' address type was given.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
            System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAdrTpSpecified As Boolean
        ''' <summary>
        ''' String fields need no flag: Nothing leaves the element out, while an empty string is
        ''' written as an empty element.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("Dept", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string")> _
        Public objDept As String

        <System.Xml.Serialization.XmlElementAttribute("SubDept", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objSubDept As String

        <System.Xml.Serialization.XmlElementAttribute("StrtNm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objStrtNm As String

        <System.Xml.Serialization.XmlElementAttribute("BldgNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objBldgNb As String

        <System.Xml.Serialization.XmlElementAttribute("PstCd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPstCd As String

        <System.Xml.Serialization.XmlElementAttribute("TwnNm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTwnNm As String

        <System.Xml.Serialization.XmlElementAttribute("CtrySubDvsn", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCtrySubDvsn As String

        <System.Xml.Serialization.XmlElementAttribute("Ctry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCtry As String

        ''' <summary>
        ''' The AdrLine mapping on a collection field flattens it, so each string item becomes a
        ''' separate AdrLine element and no element wraps the list. GetType(String) with DataType
        ''' string marks the items as plain text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("AdrLine", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAdrLineCollection As AdrLineCollection


        ''' <summary>
        ''' The property declarations here have no access modifier, which makes them Public in a
        ''' Visual Basic class.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
    Property AdrTp() As AddressType2Code
            Get
                ' While the flag is False, this returns the field's default enumeration value,
                ' which cannot be told apart from a value that was really chosen; check
                ' objAdrTpSpecified first.
                Return Me.objAdrTp
            End Get
            Set(ByVal Value As AddressType2Code)
                Me.objAdrTp = Value
                ' Any assignment, even of the default value, marks AdrTp as present. No property
                ' clears the flag; to drop the element after setting it, set objAdrTpSpecified to
                ' False directly.
                Me.objAdrTpSpecified = True

            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
            Property Dept() As String

            Get
                ' String getters return the field unchanged, so an unset value reads as Nothing
                ' rather than an empty string.
                Return Me.objDept
            End Get
            Set(ByVal Value As String)
                Me.objDept = Value

            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property SubDept() As String
            Get
                Return Me.objSubDept
            End Get
            Set(ByVal Value As String)
                Me.objSubDept = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Property StrtNm() As String
            Get
                Return Me.objStrtNm
            End Get
            Set(ByVal Value As String)
                Me.objStrtNm = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Property BldgNb() As String
            Get
                Return Me.objBldgNb
            End Get
            Set(ByVal Value As String)
                Me.objBldgNb = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property PstCd() As String
            Get
                Return Me.objPstCd
            End Get
            Set(ByVal Value As String)
                Me.objPstCd = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property TwnNm() As String
            Get
                Return Me.objTwnNm
            End Get
            Set(ByVal Value As String)
                Me.objTwnNm = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property CtrySubDvsn() As String
            Get
                Return Me.objCtrySubDvsn
            End Get
            Set(ByVal Value As String)
                Me.objCtrySubDvsn = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
    Property Ctry() As String
            Get
                Return Me.objCtry
            End Get
            Set(ByVal Value As String)
                Me.objCtry = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property AdrLineCollection() As AdrLineCollection
            Get
                ' Creates an empty collection on first read. Unlike the nested objects, an empty
                ' flattened list adds no element by itself, because only its items are written.
                If objAdrLineCollection Is Nothing Then
                    objAdrLineCollection = New AdrLineCollection()
                End If
                Return Me.objAdrLineCollection
            End Get
            Set(ByVal Value As AdrLineCollection)
                Me.objAdrLineCollection = Value
            End Set
        End Property
    End Class

#End Region

#Region " DateAndPlaceOfBirth "
    '*************************************************************************************************************************
    '     DateAndPlaceOfBirth
    '*************************************************************************************************************************


    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="DateAndPlaceOfBirth")> _
Public Class DateAndPlaceOfBirth
        ''' <summary>
        ''' Holds a date and place of birth. The field starts at the time of construction, but
        ''' objBirthDtSpecified starts False, so that initial value is not written unless a setter
        ''' or the flag says so. DataType date makes XmlSerializer write only the calendar date of
        ''' the value, dropping the time part.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("BirthDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="date")> _
        Public objBirthDt As Date = DateTime.Now

        ''' <summary>
        ''' Presence flag for the BirthDt element, found by XmlSerializer through its name; on
        ''' reading it becomes True when the element was present.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public objBirthDtSpecified As Boolean


        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("PrvcOfBirth", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string")> _
        Public objPrvcOfBirth As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("CityOfBirth", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string")> _
        Public objCityOfBirth As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("CtryOfBirth", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string")> _
        Public objCtryOfBirth As String

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Property BirthDt() As Date
            Get
                ' Returns the stored value whatever its Kind. Before any setter or
                ' deserialization, this is the construction-time local value rather than a birth
                ' date.
                Return Me.objBirthDt
            End Get
            Set(ByVal Value As Date)

                Me.objBirthDt = Value
                ' The flag is shared with BirthDtUtc, so either setter makes the element be
                ' written.
                Me.objBirthDtSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Stores the value as UTC, so the written date is the UTC calendar date of the value.
        ''' Reading converts a stored local value to UTC.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Property BirthDtUtc() As Date
            Get
                ' ToUniversalTime treats a value of Kind Unspecified as local, so a value stored
                ' through BirthDt without a Kind is shifted as well. For example, on a machine at
                ' UTC+2, a stored 2000-01-01 00:00 Unspecified reads back as 1999-12-31 22:00 UTC.
                ' A value stored through the setter below already has Kind Utc and comes back
                ' unchanged.
                Return Me.objBirthDt.ToUniversalTime()
            End Get
            Set(ByVal Value As Date)
                ' A value of Kind Unspecified is taken as UTC, and a Local value is converted to
                ' UTC, so the stored calendar date is the UTC one.
                Me.objBirthDt = If(Value.Kind = DateTimeKind.Local, Value.ToUniversalTime(), DateTime.SpecifyKind(Value, DateTimeKind.Utc))
                ' Worked case: at UTC+2, setting local 2000-01-01 01:00 stores 1999-12-31 23:00
                ' UTC, so the written date is 1999-12-31.
                Me.objBirthDtSpecified = True
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Property PrvcOfBirth() As String
            Get
                Return Me.objPrvcOfBirth
            End Get
            Set(ByVal Value As String)
                Me.objPrvcOfBirth = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Property CityOfBirth() As String
            Get
                Return Me.objCityOfBirth
            End Get
            Set(ByVal Value As String)
                Me.objCityOfBirth = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Property CtryOfBirth() As String
            Get
                Return Me.objCtryOfBirth
            End Get
            Set(ByVal Value As String)
                Me.objCtryOfBirth = Value
            End Set
        End Property

    End Class
#End Region

#Region " GenericPersonIdentification1 "
    '*************************************************************************************************************************
    '     GenericPersonIdentification1
    '*************************************************************************************************************************


    <System.Serializable(), _
        System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="GenericPersonIdentification1"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class GenericPersonIdentification1
        ''' <summary>
        ''' Holds one identifier of a person, with an optional scheme name and issuer. Each of the
        ''' three fields is written only when it is not Nothing, and the class itself does not
        ''' require Id to be set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("SchmeNm", Type:=GetType(PersonIdentificationSchemeName1Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False)> _
        Public objSchmeNm As PersonIdentificationSchemeName1Choice

        <System.Xml.Serialization.XmlElementAttribute("Issr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssr As String


        ''' <summary>
        ''' The identifier is stored exactly as given; nothing here trims it or checks its length.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
    Property Id() As String
            Get
                Return Me.objId
            End Get
            Set(ByVal Value As String)
                Me.objId = Value
            End Set
        End Property


        <System.Xml.Serialization.XmlIgnore()> _
    Property SchmeNm() As PersonIdentificationSchemeName1Choice
            Get
                ' Reading SchmeNm creates an empty scheme choice, which is then written as a
                ' SchmeNm element. Assign it only when a scheme applies, or test objSchmeNm for
                ' Nothing.
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New PersonIdentificationSchemeName1Choice()
                End If
                Return Me.objSchmeNm
            End Get
            Set(ByVal Value As PersonIdentificationSchemeName1Choice)
                Me.objSchmeNm = Value
            End Set
        End Property


        <System.Xml.Serialization.XmlIgnore()> _
    Property Issr() As String
            Get
                Return Me.objIssr
            End Get
            Set(ByVal Value As String)
                Me.objIssr = Value
            End Set
        End Property

    End Class
#End Region

#Region " BranchData2 "
    '*************************************************************************************************************************
    '      BranchData2 
    '*************************************************************************************************************************

    <System.Serializable(), _
        System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="BranchData2"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class BranchData2

        ''' <summary>
        ''' Holds the identification, name and postal address of a branch. PstlAdr nests a
        ''' PostalAddress6, so that class's Specified flag and AdrLine rules apply inside this
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As String

        <System.Xml.Serialization.XmlElementAttribute("Nm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNm As String


        <System.Xml.Serialization.XmlElementAttribute("PstlAdr", Type:=GetType(PostalAddress6), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPstlAdr As PostalAddress6


        <System.Xml.Serialization.XmlIgnore()> _
    Property Id() As String
            Get
                Return Me.objId
            End Get
            Set(ByVal Value As String)
                Me.objId = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Property Nm() As String
            Get
                Return Me.objNm
            End Get
            Set(ByVal Value As String)
                Me.objNm = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        Property PstlAdr() As PostalAddress6
            Get
                ' Reading PstlAdr creates an empty address, which is then written as a PstlAdr
                ' element with no children until its members are set.
                If objPstlAdr Is Nothing Then
                    objPstlAdr = New PostalAddress6()
                End If
                Return Me.objPstlAdr
            End Get
            Set(ByVal Value As PostalAddress6)
                Me.objPstlAdr = Value
            End Set
        End Property

    End Class

#End Region

#Region " GenericOrganisationIdentification1 "
    '*************************************************************************************************************************
    '     GenericOrganisationIdentification1
    '*************************************************************************************************************************

    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="GenericOrganisationIdentification1")> _
Public Class GenericOrganisationIdentification1
        ''' <summary>
        ''' Same shape as GenericPersonIdentification1, except that the scheme name is an
        ''' OrganisationIdentificationSchemeName1Choice.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("SchmeNm", Type:=GetType(OrganisationIdentificationSchemeName1Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False)> _
        Public objSchmeNm As OrganisationIdentificationSchemeName1Choice

        <System.Xml.Serialization.XmlElementAttribute("Issr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssr As String


        <System.Xml.Serialization.XmlIgnore()> _
    Property Id() As String
            Get
                Return Me.objId
            End Get
            Set(ByVal Value As String)
                Me.objId = Value
            End Set
        End Property


        <System.Xml.Serialization.XmlIgnore()> _
    Property SchmeNm() As OrganisationIdentificationSchemeName1Choice
            Get
                ' As with the person variant, reading SchmeNm is enough to add an empty SchmeNm
                ' element to the output.
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New OrganisationIdentificationSchemeName1Choice()
                End If
                Return Me.objSchmeNm
            End Get
            Set(ByVal Value As OrganisationIdentificationSchemeName1Choice)
                Me.objSchmeNm = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property Issr() As String
            Get
                Return Me.objIssr
            End Get
            Set(ByVal Value As String)
                Me.objIssr = Value
            End Set
        End Property


    End Class

#End Region

#Region " ServiceLevel8Choice "
    '*************************************************************************************************************************
    '      ServiceLevel8Choice
    '*************************************************************************************************************************
    <System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="ServiceLevel8Choice")> _
Public Class ServiceLevel8Choice

        ''' <summary>
        ''' Holds a service level as either a code in Cd or a proprietary value in Prtry. The class
        ''' keeps no rule between the two fields: each one that is not Nothing is written, so the
        ''' choice between them rests with the caller.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string")> _
        Public objCd As String
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string")> _
        Public objPrtry As String

        <System.Xml.Serialization.XmlIgnore()> _
        Property Cd() As String
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As String)
                Me.objCd = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
    Property Prtry() As String
            Get
                Return Me.objPrtry
            End Get
            Set(ByVal Value As String)
                Me.objPrtry = Value
            End Set
        End Property

    End Class

#End Region

#Region " Party6Choice "
    '*************************************************************************************************************************
    '     Party6Choice
    '*************************************************************************************************************************


    <System.Serializable(), _
        System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="Party6Choice"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class Party6Choice

        ''' <summary>
        ''' Holds a party identification as either an organisation in OrgId or a private person in
        ''' PrvtId. Both getters create their object on first read, and nothing clears the other
        ''' field, so reading both properties leaves both elements in the output.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("OrgId", Type:=GetType(OrganisationIdentification4), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False)> _
        Public objOrgId As OrganisationIdentification4

        <System.Xml.Serialization.XmlElementAttribute("PrvtId", Type:=GetType(PersonIdentification5), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrvtId As PersonIdentification5


        <System.Xml.Serialization.XmlIgnore()> _
    Property OrgId() As OrganisationIdentification4
            Get
                ' Creates the organisation object on first read so that its members can be filled
                ' in place.
                If objOrgId Is Nothing Then
                    objOrgId = New OrganisationIdentification4()
                End If
                Return Me.objOrgId
            End Get
            Set(ByVal Value As OrganisationIdentification4)
                ' Assigning Nothing here drops the OrgId element again after a read has created
                ' it.
                Me.objOrgId = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
    Property PrvtId() As PersonIdentification5
            Get
                ' Same lazy creation for the private-person branch; a read alone makes PrvtId
                ' appear.
                If objPrvtId Is Nothing Then
                    objPrvtId = New PersonIdentification5()
                End If
                Return Me.objPrvtId
            End Get
            Set(ByVal Value As PersonIdentification5)
                Me.objPrvtId = Value
            End Set
        End Property

    End Class

#End Region

#Region " RemittanceLocation2 "
    '*************************************************************************************************************************
    '     RemittanceLocation2 
    '*************************************************************************************************************************

    <System.Serializable(), _
        System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", TypeName:="RemittanceLocation2"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Class RemittanceLocation2
        ''' <summary>
        ''' Remittance identification, as published by the party to whom the remittance is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RmtId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRmtId As String

        ''' <summary>
        ''' RmtLctnMtd is an enumeration and follows the same Specified pattern as AdrTp in
        ''' PostalAddress6: the element is written only while objRmtLctnMtdSpecified is True.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> <System.Xml.Serialization.XmlElementAttribute("RmtLctnMtd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False)> _
        Public objRmtLctnMtd As RemittanceLocationMethod2Code
        ''' <summary>
        ''' Set to True by the RmtLctnMtd setter, or by XmlSerializer when the element is read.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> <System.Xml.Serialization.XmlIgnore()> _
        Public objRmtLctnMtdSpecified As Boolean

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("RmtLctnElctrncAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False, DataType:="string")> _
        Public objRmtLctnElctrncAdr As String

        <System.Xml.Serialization.XmlElementAttribute("RmtLctnPstlAdr", Type:=GetType(NameAndAddress10), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRmtLctnPstlAdr As NameAndAddress10

        <System.Xml.Serialization.XmlIgnore()> _
        Property RmtId() As String
            Get
                Return Me.objRmtId
            End Get
            Set(ByVal Value As String)
                Me.objRmtId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property RmtLctnMtd() As RemittanceLocationMethod2Code
            Get
                ' Without the flag, this returns the enumeration's default, which cannot be told
                ' apart from a chosen value.
                Return Me.objRmtLctnMtd
            End Get
            Set(ByVal Value As RemittanceLocationMethod2Code)
                Me.objRmtLctnMtd = Value
                ' Raising the flag on every assignment means the element is written even when the
                ' assigned value is the default. To leave it out, set objRmtLctnMtdSpecified to
                ' False directly.
                Me.objRmtLctnMtdSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property RmtLctnElctrncAdr() As String
            Get
                Return Me.objRmtLctnElctrncAdr
            End Get
            Set(ByVal Value As String)
                Me.objRmtLctnElctrncAdr = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
    Property RmtLctnPstlAdr() As NameAndAddress10
            Get
                ' Reading RmtLctnPstlAdr creates an empty object, which is then written as an
                ' element alongside any electronic address that is set.
                If objRmtLctnPstlAdr Is Nothing Then
                    objRmtLctnPstlAdr = New NameAndAddress10()
                End If
                Return Me.objRmtLctnPstlAdr
            End Get
            Set(ByVal Value As NameAndAddress10)
                Me.objRmtLctnPstlAdr = Value
            End Set
        End Property
    End Class

#End Region

End Namespace
