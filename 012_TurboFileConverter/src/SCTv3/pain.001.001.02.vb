' Defines the object model that System.Xml.Serialization.XmlSerializer maps to and from elements
' in the pain.001.001.02 namespace: exchange-rate details, payment identifiers, postal addresses,
' person identifiers, referred document types, structured remittance information, name-and-address
' pairs and two small identifier types. Each class keeps its data in public underscore fields that
' carry the XmlElement mappings, while the same-named properties are marked XmlIgnore, so the
' serializer reads and writes the fields directly and other code goes through the properties.
' Optional value-type fields have a companion Specified flag that the property setters raise, and
' properties of class or collection type create an empty child on first read. Classes nest through
' these fields, for example a PostalAddress1 inside NameAndAddress7.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace SCTv3
    
    ''' <summary>
    ''' Maps to the ExchangeRateInformation1 schema type. The EditorBrowsable Advanced setting only
    ''' hides members from default IntelliSense lists and has no effect on serialization. XchgRate
    ''' and RateTp need Specified flags because a Decimal or an enum can never be Nothing, while
    ''' CtrctId, a String, is simply omitted when Nothing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ExchangeRateInformation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class ExchangeRateInformation1
        
        ''' <summary>
        ''' Written as an xs:decimal XchgRate element. Its default is 0, so without the flag below
        ''' the serializer could not tell an unset rate from a real rate of 0.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="XchgRate", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _XchgRate As Decimal
        
        ''' <summary>
        ''' XmlSerializer pairs a public Boolean named after a member plus Specified with that
        ''' member: when False the XchgRate element is left out on write, and on read the flag is
        ''' set True when the element is present. XmlIgnore keeps the flag itself out of the XML.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public _XchgRateSpecified As Boolean
        
        ''' <summary>
        ''' Enum fields default to their first member, so this value alone cannot show whether a
        ''' caller chose a rate type; _RateTpSpecified records that instead.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="RateTp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _RateTp As ExchangeRateType1Code
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public _RateTpSpecified As Boolean
        
        ''' <summary>
        ''' With IsNullable False the serializer writes no element at all when this field is
        ''' Nothing, rather than an xsi:nil element.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="CtrctId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _CtrctId As String
        
        ''' <summary>
        ''' Setting through this property is what makes the rate appear in output, because the
        ''' setter stores the value and also raises _XchgRateSpecified. Assigning 1.25 to _XchgRate
        ''' directly leaves the flag False, and the rate would be silently dropped on serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property XchgRate() As Decimal
            Get
                Return Me._XchgRate
            End Get
            Set
                Me._XchgRate = value
                Me._XchgRateSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning any code, including the enum's first member, marks RateTp for output. No
        ''' setter path turns it back off; only setting _RateTpSpecified to False does that.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RateTp() As ExchangeRateType1Code
            Get
                Return Me._RateTp
            End Get
            Set
                Me._RateTp = value
                Me._RateTpSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through to the field; setting Nothing removes CtrctId from the next serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CtrctId() As String
            Get
                Return Me._CtrctId
            End Get
            Set
                Me._CtrctId = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the instruction identifier and the end-to-end identifier of a payment as two
    ''' optional strings. No property here checks presence, length or content, so a Nothing value
    ''' just drops that element from the XML.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PaymentIdentification1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class PaymentIdentification1
        
        ''' <summary>
        ''' Written as InstrId only when not Nothing; it is independent of _EndToEndId.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _InstrId As String
        
        ''' <summary>
        ''' Written as EndToEndId only when not Nothing; nothing links it to InstrId or checks it
        ''' for uniqueness.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="EndToEndId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _EndToEndId As String
        
        ''' <summary>
        ''' Plain accessor over _InstrId with no validation or side effect.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InstrId() As String
            Get
                Return Me._InstrId
            End Get
            Set
                Me._InstrId = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain accessor over _EndToEndId; whatever string is set is serialized unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndToEndId() As String
            Get
                Return Me._EndToEndId
            End Get
            Set
                Me._EndToEndId = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Postal address with an optional address-type code, a repeating list of free address lines
    ''' and structured street, building, postcode, town, subdivision and country strings. Only AdrTp
    ''' is a value type, so it alone carries a Specified flag.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PostalAddress1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class PostalAddress1
        
        ''' <summary>
        ''' Emitted only when _AdrTpSpecified is True, which the AdrTp setter arranges.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="AdrTp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _AdrTp As AddressType2Code
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public _AdrTpSpecified As Boolean
        
        ''' <summary>
        ''' XmlElement on a collection with item type String makes the serializer write each line as
        ''' its own AdrLine element directly under the address, with no wrapping list element; an
        ''' empty or Nothing collection produces no AdrLine elements.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(String), ElementName:="AdrLine", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _AdrLineCollection As AdrLineCollection
        
        ''' <summary>
        ''' StrtNm through Ctry are independent strings; nothing keeps them consistent with the
        ''' AdrLine entries, and any mix of set and unset parts is written as it stands.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="StrtNm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _StrtNm As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="BldgNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _BldgNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="PstCd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _PstCd As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="TwnNm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _TwnNm As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="CtrySubDvsn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _CtrySubDvsn As String
        
        ''' <summary>
        ''' Held as free text; its form is not checked here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Ctry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Ctry As String
        
        ''' <summary>
        ''' Setting any address type marks it for output through _AdrTpSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdrTp() As AddressType2Code
            Get
                Return Me._AdrTp
            End Get
            Set
                Me._AdrTp = value
                Me._AdrTpSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' When no collection exists yet, reading the property creates an empty AdrLineCollection
        ''' and keeps it on the object, so callers can use the result straight away without a
        ''' Nothing check. The kept instance stays empty until lines are added, and then adds
        ''' AdrLine elements.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdrLineCollection() As AdrLineCollection
            Get
                If (Not (Me._AdrLineCollection) Is Nothing)  Then
                    Return Me._AdrLineCollection
                Else
                    Me._AdrLineCollection = New AdrLineCollection
                    Return Me._AdrLineCollection
                End If
            End Get
            Set
                ' Assigning Nothing is allowed; the next read through the getter replaces it with
                ' a fresh empty collection.
                Me._AdrLineCollection = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StrtNm() As String
            Get
                Return Me._StrtNm
            End Get
            Set
                Me._StrtNm = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BldgNb() As String
            Get
                Return Me._BldgNb
            End Get
            Set
                Me._BldgNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PstCd() As String
            Get
                Return Me._PstCd
            End Get
            Set
                Me._PstCd = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TwnNm() As String
            Get
                Return Me._TwnNm
            End Get
            Set
                Me._TwnNm = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CtrySubDvsn() As String
            Get
                Return Me._CtrySubDvsn
            End Get
            Set
                Me._CtrySubDvsn = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Ctry() As String
            Get
                Return Me._Ctry
            End Get
            Set
                Me._Ctry = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies a person by any of eight string numbers, a date-and-place-of-birth block, a
    ''' generic other identifier and an issuer string. None of these fields is treated as exclusive
    ''' of the others, so every field that is not Nothing is written.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PersonIdentification3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class PersonIdentification3
        
        ''' <summary>
        ''' Each identifier string from here to _MplyrIdNb is written only when not Nothing; the
        ''' serializer applies no length or format check to them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="DrvrsLicNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _DrvrsLicNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="CstmrNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _CstmrNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="SclSctyNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _SclSctyNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="AlnRegnNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _AlnRegnNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="PsptNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _PsptNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxIdNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _TaxIdNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="IdntyCardNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _IdntyCardNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="MplyrIdNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _MplyrIdNb As String
        
        ''' <summary>
        ''' Object-typed children have no Specified flag: the serializer omits the element when the
        ''' field is Nothing and writes a full element, even an empty one, otherwise.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(DateAndPlaceOfBirth), ElementName:="DtAndPlcOfBirth", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _DtAndPlcOfBirth As DateAndPlaceOfBirth
        
        ''' <summary>
        ''' Typed as GenericIdentification4 and written as OthrId under the same rule as the birth
        ''' block above.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(GenericIdentification4), ElementName:="OthrId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _OthrId As GenericIdentification4
        
        ''' <summary>
        ''' Written whenever set, independently of which identifier fields were filled.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Issr As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DrvrsLicNb() As String
            Get
                Return Me._DrvrsLicNb
            End Get
            Set
                Me._DrvrsLicNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CstmrNb() As String
            Get
                Return Me._CstmrNb
            End Get
            Set
                Me._CstmrNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SclSctyNb() As String
            Get
                Return Me._SclSctyNb
            End Get
            Set
                Me._SclSctyNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AlnRegnNb() As String
            Get
                Return Me._AlnRegnNb
            End Get
            Set
                Me._AlnRegnNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PsptNb() As String
            Get
                Return Me._PsptNb
            End Get
            Set
                Me._PsptNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TaxIdNb() As String
            Get
                Return Me._TaxIdNb
            End Get
            Set
                Me._TaxIdNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IdntyCardNb() As String
            Get
                Return Me._IdntyCardNb
            End Get
            Set
                Me._IdntyCardNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MplyrIdNb() As String
            Get
                Return Me._MplyrIdNb
            End Get
            Set
                Me._MplyrIdNb = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading this property when no birth details exist attaches a new empty
        ''' DateAndPlaceOfBirth, which from then on is serialized as a DtAndPlcOfBirth element.
        ''' Testing _DtAndPlcOfBirth for Nothing avoids that side effect when code only needs to
        ''' know whether birth details were supplied.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DtAndPlcOfBirth() As DateAndPlaceOfBirth
            Get
                If (Not (Me._DtAndPlcOfBirth) Is Nothing)  Then
                    Return Me._DtAndPlcOfBirth
                Else
                    Me._DtAndPlcOfBirth = New DateAndPlaceOfBirth
                    Return Me._DtAndPlcOfBirth
                End If
            End Get
            Set
                ' Setting Nothing removes the birth block from output until the getter is read
                ' again.
                Me._DtAndPlcOfBirth = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same lazy creation as DtAndPlcOfBirth: a read such as OthrId.Id on a fresh instance
        ''' creates an empty GenericIdentification4 first, so an OthrId element appears in later
        ''' output even though no value was ever set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OthrId() As GenericIdentification4
            Get
                If (Not (Me._OthrId) Is Nothing)  Then
                    Return Me._OthrId
                Else
                    Me._OthrId = New GenericIdentification4
                    Return Me._OthrId
                End If
            End Get
            Set
                Me._OthrId = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Issr() As String
            Get
                Return Me._Issr
            End Get
            Set
                Me._Issr = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes the kind of a referred document either by a code in Cd or by proprietary text in
    ''' Prtry, plus an optional issuer. Both alternatives are ordinary fields, so if a caller fills
    ''' both, both are serialized.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentType1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class ReferredDocumentType1
        
        ''' <summary>
        ''' Code form of the document type; its first enum member is the default, so _CdSpecified
        ''' decides whether Cd is written.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Cd As DocumentType2Code
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public _CdSpecified As Boolean
        
        ''' <summary>
        ''' Proprietary text form; written whenever not Nothing, whether or not Cd is also set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Prtry As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Issr As String
        
        ''' <summary>
        ''' Setting a code raises _CdSpecified, which is what makes Cd appear in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Cd() As DocumentType2Code
            Get
                Return Me._Cd
            End Get
            Set
                Me._Cd = value
                Me._CdSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Prtry() As String
            Get
                Return Me._Prtry
            End Get
            Set
                Me._Prtry = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Issr() As String
            Get
                Return Me._Issr
            End Get
            Set
                Me._Issr = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Structured remittance block linking a payment to referred documents: document details, a
    ''' related date, a list of amount choices, a creditor reference, invoicer and invoicee parties
    ''' and free additional text. It has the only explicit constructor among these classes, which
    ''' seeds the date field.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="StructuredRemittanceInformation6", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class StructuredRemittanceInformation6
        
        ''' <summary>
        ''' Written as RfrdDocInf when not Nothing; the lazy getter below can make it non-Nothing
        ''' just by being read.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(ReferredDocumentInformation1), ElementName:="RfrdDocInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _RfrdDocInf As ReferredDocumentInformation1
        
        ''' <summary>
        ''' DataType date makes the serializer write only the calendar date of this Date, in
        ''' yyyy-MM-dd form, so any time of day held here is dropped from the XML.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="RfrdDocRltdDt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _RfrdDocRltdDt As Date
        
        ''' <summary>
        ''' Starts False even though the constructor fills _RfrdDocRltdDt, so a new instance emits
        ''' no date until RfrdDocRltdDt or RfrdDocRltdDtUtc is set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public _RfrdDocRltdDtSpecified As Boolean
        
        ''' <summary>
        ''' Flattened like the address lines: one RfrdDocAmt element per
        ''' ReferredDocumentAmount1Choice item, with no wrapper, and none when the collection is
        ''' empty or Nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(ReferredDocumentAmount1Choice), ElementName:="RfrdDocAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _RfrdDocAmtCollection As ReferredDocumentAmount1ChoiceCollection
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(CreditorReferenceInformation1), ElementName:="CdtrRefInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _CdtrRefInf As CreditorReferenceInformation1
        
        ''' <summary>
        ''' Invcr and Invcee share the PartyIdentification8 type and differ only in the element name
        ''' they are written under.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(PartyIdentification8), ElementName:="Invcr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Invcr As PartyIdentification8
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(PartyIdentification8), ElementName:="Invcee", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Invcee As PartyIdentification8
        
        ''' <summary>
        ''' Free text written as AddtlRmtInf when not Nothing; it is independent of the structured
        ''' fields above.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="AddtlRmtInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _AddtlRmtInf As String
        
        ''' <summary>
        ''' Creates and keeps an empty ReferredDocumentInformation1 on first read, after which
        ''' RfrdDocInf is always serialized as an element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RfrdDocInf() As ReferredDocumentInformation1
            Get
                If (Not (Me._RfrdDocInf) Is Nothing)  Then
                    Return Me._RfrdDocInf
                Else
                    Me._RfrdDocInf = New ReferredDocumentInformation1
                    Return Me._RfrdDocInf
                End If
            End Get
            Set
                Me._RfrdDocInf = value
            End Set
        End Property
        
        ''' <summary>
        ''' Local-time view of the stored date; setting it raises the flag so the date is
        ''' serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RfrdDocRltdDt() As Date
            Get
                Return Me._RfrdDocRltdDt
            End Get
            Set
                Me._RfrdDocRltdDt = value
                Me._RfrdDocRltdDtSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' UTC view of the same field: the getter returns the stored value through ToUniversalTime
        ''' and the setter stores value.ToLocalTime. ToLocalTime treats a Date of Unspecified kind
        ''' as UTC, while ToUniversalTime treats it as local. Since only the date part is written,
        ''' the conversion can move the day: on a UTC+2 machine, setting 23:30 UTC stores 01:30 on
        ''' the next day, and that next day is what appears in RfrdDocRltdDt.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RfrdDocRltdDtUtc() As Date
            Get
                Return Me._RfrdDocRltdDt.ToUniversalTime
            End Get
            Set
                Me._RfrdDocRltdDt = value.ToLocalTime
                Me._RfrdDocRltdDtSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' Lazily creates and keeps an empty amount collection so callers can use it without a
        ''' Nothing check; that empty collection still writes no RfrdDocAmt elements.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RfrdDocAmtCollection() As ReferredDocumentAmount1ChoiceCollection
            Get
                If (Not (Me._RfrdDocAmtCollection) Is Nothing)  Then
                    Return Me._RfrdDocAmtCollection
                Else
                    Me._RfrdDocAmtCollection = New ReferredDocumentAmount1ChoiceCollection
                    Return Me._RfrdDocAmtCollection
                End If
            End Get
            Set
                ' Setting Nothing is allowed; a later read through the getter replaces it with a
                ' new empty collection.
                Me._RfrdDocAmtCollection = value
            End Set
        End Property
        
        ''' <summary>
        ''' On first read an empty CreditorReferenceInformation1 is created and kept, and from then
        ''' on it is written as a CdtrRefInf element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CdtrRefInf() As CreditorReferenceInformation1
            Get
                If (Not (Me._CdtrRefInf) Is Nothing)  Then
                    Return Me._CdtrRefInf
                Else
                    Me._CdtrRefInf = New CreditorReferenceInformation1
                    Return Me._CdtrRefInf
                End If
            End Get
            Set
                Me._CdtrRefInf = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading Invcr on a block with no invoicer attaches an empty PartyIdentification8, which
        ''' then serializes as an Invcr element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Invcr() As PartyIdentification8
            Get
                If (Not (Me._Invcr) Is Nothing)  Then
                    Return Me._Invcr
                Else
                    Me._Invcr = New PartyIdentification8
                    Return Me._Invcr
                End If
            End Get
            Set
                Me._Invcr = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same lazy pattern as Invcr, but kept in its own field, so reading one party never
        ''' creates the other.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Invcee() As PartyIdentification8
            Get
                If (Not (Me._Invcee) Is Nothing)  Then
                    Return Me._Invcee
                Else
                    Me._Invcee = New PartyIdentification8
                    Return Me._Invcee
                End If
            End Get
            Set
                Me._Invcee = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AddtlRmtInf() As String
            Get
                Return Me._AddtlRmtInf
            End Get
            Set
                Me._AddtlRmtInf = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fills the date with the current local date and time, so the field does not keep Date's
        ''' default of year 1. The Specified flag stays False, so this value is left out of the XML
        ''' until a date property is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me._RfrdDocRltdDt = Date.Now
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs a name string with a PostalAddress1; both are optional and are written independently.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="NameAndAddress7", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class NameAndAddress7
        
        ''' <summary>
        ''' Written as Nm when not Nothing; it is not checked against the address.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Nm As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(GetType(PostalAddress1), ElementName:="PstlAdr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _PstlAdr As PostalAddress1
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Nm() As String
            Get
                Return Me._Nm
            End Get
            Set
                Me._Nm = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading PstlAdr.Ctry on an instance with no address first creates an empty
        ''' PostalAddress1; Ctry returns Nothing, but an empty PstlAdr element now appears in later
        ''' output. Testing _PstlAdr for Nothing avoids this.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PstlAdr() As PostalAddress1
            Get
                If (Not (Me._PstlAdr) Is Nothing)  Then
                    Return Me._PstlAdr
                Else
                    Me._PstlAdr = New PostalAddress1
                    Return Me._PstlAdr
                End If
            End Get
            Set
                ' Setting Nothing drops the address from output until the getter is read again.
                Me._PstlAdr = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Generic identifier made of an Id string and the issuer that assigned it; both are optional
    ''' strings written only when not Nothing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericIdentification3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GenericIdentification3
        
        ''' <summary>
        ''' Identifier value; no format or length rule is applied here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Id As String
        
        ''' <summary>
        ''' Issuer of the identifier; it can be set without an Id, and both are then written as
        ''' given.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Issr As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Id() As String
            Get
                Return Me._Id
            End Get
            Set
                Me._Id = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Issr() As String
            Get
                Return Me._Issr
            End Get
            Set
                Me._Issr = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Models a choice between a member Id and a proprietary code Prtry as two plain string fields.
    ''' Nothing in the class keeps only one of them set; whichever fields are not Nothing are
    ''' written, so callers decide which alternative to fill.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ClearingSystemMemberIdentification3Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class ClearingSystemMemberIdentification3Choice
        
        ''' <summary>
        ''' Member identifier alternative, omitted from the XML when Nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Id As String
        
        ''' <summary>
        ''' Proprietary alternative, omitted from the XML when Nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
        Public _Prtry As String
        
        ''' <summary>
        ''' Setting Id does not clear Prtry; leaving Prtry as Nothing is up to the caller when Id is
        ''' the chosen alternative.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Id() As String
            Get
                Return Me._Id
            End Get
            Set
                Me._Id = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting Prtry likewise leaves Id untouched, so both can end up in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Prtry() As String
            Get
                Return Me._Prtry
            End Get
            Set
                Me._Prtry = value
            End Set
        End Property
    End Class
    
End Namespace
