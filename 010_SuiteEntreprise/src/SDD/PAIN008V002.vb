' Defines XML-serializable data classes for part of an ISO 20022 pain.008.001.02 message: referred
' documents, contact details, structured remittance information, tax records and mandate amendment
' details. Most classes keep their content in public fields that carry the XmlElement mappings, so
' XmlSerializer reads and writes those fields, while same-named properties marked XmlIgnore give
' callers a simpler surface. Getters of complex-typed properties create an empty child object on
' first read, so merely inspecting such a property can add an element to the next serialized
' output. Setters of dates, NmPrfx and OrgnlFrqcy also raise a matching boolean flag. The classes
' nest: StructuredRemittanceInformation7 holds ReferredDocumentInformation3 items and parties, and
' TaxRecord1 and TaxRecordDetails1 both use TaxPeriod1.
Imports System.Xml.Serialization
Namespace SDD
    
    ''' <summary>
    ''' Identifies one document that a remittance refers to, by type, number and related date;
    ''' inside StructuredRemittanceInformation7 several of these appear as repeated RfrdDocInf
    ''' elements.
    ''' </summary>
    <Serializable(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentInformation3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public Class ReferredDocumentInformation3
        
        ''' <summary>
        ''' Written as the Tp child element only while non-null; with IsNullable false a null field
        ''' is left out rather than written as a nil element.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ReferredDocumentType2), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objTp As ReferredDocumentType2
        
        ''' <summary>
        ''' A null number omits the Nb element entirely, while an empty string still writes an empty
        ''' Nb element; no format or length is checked here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Nb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strNb As String
        
        ''' <summary>
        ''' Initialised to the local clock when the object is constructed, so an instance that never
        ''' has RltdDt assigned still holds a date. DataType date writes only the calendar day, so
        ''' any time of day stored here is dropped on output.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="RltdDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public dtRltdDt As Date = System.DateTime.Now
        
        ''' <summary>
        ''' Raised by both the RltdDt and RltdDtUtc setters and never cleared by them; because it is
        ''' a public field, a caller can reset it directly.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public blnRltdDtSpecified As Boolean
        
        ''' <summary>
        ''' Lazy getter: reading Tp on a fresh object stores a new, empty ReferredDocumentType2 in
        ''' objTp, and from then on the next serialization writes a Tp element even if nothing was
        ''' filled in. To test presence without that side effect, check objTp directly.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Tp() As ReferredDocumentType2
            Get
                If (Me.objTp Is Nothing) Then
                    Me.objTp = New ReferredDocumentType2
                End If
                Return Me.objTp
            End Get
            Set
                ' Assigning Nothing removes the Tp element from output, but only until the getter
                ' is read again and recreates it.
                Me.objTp = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain pass-through to strNb with no validation or trimming.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Nb() As String
            Get
                Return Me.strNb
            End Get
            Set
                Me.strNb = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the value exactly as given, whatever its DateTimeKind, with no conversion.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RltdDt() As Date
            Get
                Return Me.dtRltdDt
            End Get
            Set
                Me.dtRltdDt = value
                ' The flag is raised on every assignment, including one that repeats the current
                ' value or passes the default.
                Me.blnRltdDtSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' Converts between the stored local value and UTC. Near midnight the calendar day can
        ''' differ: on a machine at UTC+2, a stored 01:00 is returned by this getter as 23:00 on the
        ''' previous day.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RltdDtUtc() As Date
            Get
                Return Me.dtRltdDt.ToUniversalTime
            End Get
            Set
                ' ToLocalTime treats a value whose Kind is Unspecified as UTC and returns a Local
                ' value unchanged, so passing a value already marked local here does not shift it.
                Me.dtRltdDt = value.ToLocalTime
                Me.blnRltdDtSpecified = true
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Contact data for a party: an optional name prefix plus free-text name, phone, mobile, fax,
    ''' email and other fields, each written only when its field is non-null.
    ''' </summary>
    <Serializable(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ContactDetails2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public Class ContactDetails2
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="NmPrfx", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objNmPrfx As NamePrefix1Code
        
        ''' <summary>
        ''' Raised by the NmPrfx setter and otherwise left false; it is not cleared when the prefix
        ''' is assigned again.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public blnNmPrfxSpecified As Boolean
        
        ''' <summary>
        ''' Every string member of this class follows one pattern: a null field omits its element,
        ''' an empty string writes an empty element, and nothing here checks format or length.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strNm As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="PhneNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strPhneNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="MobNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strMobNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="FaxNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strFaxNb As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="EmailAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strEmailAdr As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Othr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strOthr As String
        
        ''' <summary>
        ''' Unlike the string properties beside it, assigning a prefix also raises
        ''' blnNmPrfxSpecified, even when the assigned value is the type's default.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NmPrfx() As NamePrefix1Code
            Get
                Return Me.objNmPrfx
            End Get
            Set
                Me.objNmPrfx = value
                Me.blnNmPrfxSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Nm() As String
            Get
                Return Me.strNm
            End Get
            Set
                Me.strNm = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PhneNb() As String
            Get
                Return Me.strPhneNb
            End Get
            Set
                Me.strPhneNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MobNb() As String
            Get
                Return Me.strMobNb
            End Get
            Set
                Me.strMobNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FaxNb() As String
            Get
                Return Me.strFaxNb
            End Get
            Set
                Me.strFaxNb = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EmailAdr() As String
            Get
                Return Me.strEmailAdr
            End Get
            Set
                Me.strEmailAdr = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Othr() As String
            Get
                Return Me.strOthr
            End Get
            Set
                Me.strOthr = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Structured remittance data: referred documents, their amounts, a creditor reference, the
    ''' Invcr and Invcee parties and free-text additional lines.
    ''' </summary>
    <Serializable(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="StructuredRemittanceInformation7", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public Class StructuredRemittanceInformation7
        
        ''' <summary>
        ''' XmlElement on a collection field flattens it: each item becomes its own RfrdDocInf
        ''' element directly under this one with no wrapper element, and a null or empty collection
        ''' writes nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="RfrdDocInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ReferredDocumentInformation3), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objRfrdDocInfCollection As ReferredDocumentInformation3Collection
        
        ''' <summary>
        ''' A single RemittanceAmount1 child, written as RfrdDocAmt only while the field is
        ''' non-null.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="RfrdDocAmt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(RemittanceAmount1), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objRfrdDocAmt As RemittanceAmount1
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtrRefInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(CreditorReferenceInformation2), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objCdtrRefInf As CreditorReferenceInformation2
        
        ''' <summary>
        ''' Invcr and Invcee share the PartyIdentification32 type but are separate fields, so
        ''' filling one never fills the other.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Invcr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(PartyIdentification32), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objInvcr As PartyIdentification32
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Invcee", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(PartyIdentification32), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objInvcee As PartyIdentification32
        
        ''' <summary>
        ''' Type String with DataType string turns each entry of the collection into a separate
        ''' AddtlRmtInf text element, written in collection order.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="AddtlRmtInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(String), IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objAddtlRmtInfCollection As AddtlRmtInfCollection
        
        ''' <summary>
        ''' Creates an empty collection on first read. Unlike the single-object getters below, this
        ''' adds no output, because an empty flattened collection writes no elements.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RfrdDocInfCollection() As ReferredDocumentInformation3Collection
            Get
                If (Me.objRfrdDocInfCollection Is Nothing) Then
                    Me.objRfrdDocInfCollection = New ReferredDocumentInformation3Collection
                End If
                Return Me.objRfrdDocInfCollection
            End Get
            Set
                Me.objRfrdDocInfCollection = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading this on an object built only for inspection stores a new RemittanceAmount1, and
        ''' that empty object is then serialized as an RfrdDocAmt element; check objRfrdDocAmt
        ''' directly to test presence without that side effect.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RfrdDocAmt() As RemittanceAmount1
            Get
                If (Me.objRfrdDocAmt Is Nothing) Then
                    Me.objRfrdDocAmt = New RemittanceAmount1
                End If
                Return Me.objRfrdDocAmt
            End Get
            Set
                Me.objRfrdDocAmt = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same create-on-read pattern; assigning Nothing removes the CdtrRefInf element until the
        ''' next read recreates it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CdtrRefInf() As CreditorReferenceInformation2
            Get
                If (Me.objCdtrRefInf Is Nothing) Then
                    Me.objCdtrRefInf = New CreditorReferenceInformation2
                End If
                Return Me.objCdtrRefInf
            End Get
            Set
                Me.objCdtrRefInf = value
            End Set
        End Property
        
        ''' <summary>
        ''' Getters for Invcr and Invcee each create their own PartyIdentification32 on first read,
        ''' so reading either one makes that party appear in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Invcr() As PartyIdentification32
            Get
                If (Me.objInvcr Is Nothing) Then
                    Me.objInvcr = New PartyIdentification32
                End If
                Return Me.objInvcr
            End Get
            Set
                Me.objInvcr = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Invcee() As PartyIdentification32
            Get
                If (Me.objInvcee Is Nothing) Then
                    Me.objInvcee = New PartyIdentification32
                End If
                Return Me.objInvcee
            End Get
            Set
                Me.objInvcee = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter hands back the stored instance, so adding to it appends lines, whereas
        ''' assigning a new collection through the setter replaces all earlier lines.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AddtlRmtInfCollection() As AddtlRmtInfCollection
            Get
                If (Me.objAddtlRmtInfCollection Is Nothing) Then
                    Me.objAddtlRmtInfCollection = New AddtlRmtInfCollection
                End If
                Return Me.objAddtlRmtInfCollection
            End Get
            Set
                Me.objAddtlRmtInfCollection = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs one TaxPeriod1 with one ActiveOrHistoricCurrencyAndAmount; both are written only while
    ''' their fields are non-null, and both getters create them on first read.
    ''' </summary>
    <Serializable(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxRecordDetails1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public Class TaxRecordDetails1
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Prd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(TaxPeriod1), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objPrd As TaxPeriod1
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Amt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ActiveOrHistoricCurrencyAndAmount), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Prd() As TaxPeriod1
            Get
                If (Me.objPrd Is Nothing) Then
                    Me.objPrd = New TaxPeriod1
                End If
                Return Me.objPrd
            End Get
            Set
                Me.objPrd = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading Amt on a fresh object stores a default ActiveOrHistoricCurrencyAndAmount, which
        ''' is then serialized as an Amt element built from that default object.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                If (Me.objAmt Is Nothing) Then
                    Me.objAmt = New ActiveOrHistoricCurrencyAndAmount
                End If
                Return Me.objAmt
            End Get
            Set
                Me.objAmt = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Original values of a mandate before amendment: its id, creditor scheme id, parties, agents,
    ''' accounts, final collection date and frequency. Unlike the other classes, its date and
    ''' frequency fields are private, so XmlSerializer, which handles only public members, maps them
    ''' through the public OrgnlFnlColltnDt and OrgnlFrqcy properties that carry the XmlElement
    ''' attributes, and pairs each with its public Specified property by name.
    ''' </summary>
    <Serializable(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="AmendmentInformationDetails6", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public Class AmendmentInformationDetails6
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlMndtId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strOrgnlMndtId As String
        
        ''' <summary>
        ''' OrgnlCdtrSchmeId reuses PartyIdentification32, so the scheme identifier is carried in
        ''' the same party structure as OrgnlDbtr.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlCdtrSchmeId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(PartyIdentification32), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objOrgnlCdtrSchmeId As PartyIdentification32
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlCdtrAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(BranchAndFinancialInstitutionIdentification4), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objOrgnlCdtrAgt As BranchAndFinancialInstitutionIdentification4
        
        ''' <summary>
        ''' OrgnlCdtrAgtAcct, OrgnlDbtrAcct and OrgnlDbtrAgtAcct are independent CashAccount16
        ''' fields; each is emitted only when non-null, which happens once it is assigned or read
        ''' through its getter.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlCdtrAgtAcct", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(CashAccount16), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objOrgnlCdtrAgtAcct As CashAccount16
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlDbtr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(PartyIdentification32), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objOrgnlDbtr As PartyIdentification32
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlDbtrAcct", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(CashAccount16), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objOrgnlDbtrAcct As CashAccount16
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlDbtrAgt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(BranchAndFinancialInstitutionIdentification4), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objOrgnlDbtrAgt As BranchAndFinancialInstitutionIdentification4
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlDbtrAgtAcct", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(CashAccount16), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objOrgnlDbtrAgtAcct As CashAccount16
        
        ''' <summary>
        ''' Private, so the serializer ignores this field and its attribute; the element is produced
        ''' through the OrgnlFnlColltnDt property. It starts at the construction-time local clock,
        ''' and that value is what gets written if the flag is raised without a date being assigned.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlFnlColltnDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Private dtOrgnlFnlColltnDt As Date = System.DateTime.Now
        
        ''' <summary>
        ''' Backing store for OrgnlFnlColltnDtSpecified; as a public field it can also be changed
        ''' directly, with the same effect on output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public blnOrgnlFnlColltnDtSpecified As Boolean
        
        ''' <summary>
        ''' Private like the date field and reached only through OrgnlFrqcy; it holds its type's
        ''' default until assigned.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlFrqcy", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Private objOrgnlFrqcy As Frequency1Code
        
        ''' <summary>
        ''' Backing store for OrgnlFrqcySpecified, raised only by the OrgnlFrqcy setter.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public blnOrgnlFrqcySpecified As Boolean
        
        ''' <summary>
        ''' Plain pass-through; a null id leaves the OrgnlMndtId element out.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlMndtId() As String
            Get
                Return Me.strOrgnlMndtId
            End Get
            Set
                Me.strOrgnlMndtId = value
            End Set
        End Property
        
        ''' <summary>
        ''' This and each agent, party and account getter below create an empty object on first
        ''' read, so reading one only to check it adds that element to the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlCdtrSchmeId() As PartyIdentification32
            Get
                If (Me.objOrgnlCdtrSchmeId Is Nothing) Then
                    Me.objOrgnlCdtrSchmeId = New PartyIdentification32
                End If
                Return Me.objOrgnlCdtrSchmeId
            End Get
            Set
                Me.objOrgnlCdtrSchmeId = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlCdtrAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                If (Me.objOrgnlCdtrAgt Is Nothing) Then
                    Me.objOrgnlCdtrAgt = New BranchAndFinancialInstitutionIdentification4
                End If
                Return Me.objOrgnlCdtrAgt
            End Get
            Set
                Me.objOrgnlCdtrAgt = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlCdtrAgtAcct() As CashAccount16
            Get
                If (Me.objOrgnlCdtrAgtAcct Is Nothing) Then
                    Me.objOrgnlCdtrAgtAcct = New CashAccount16
                End If
                Return Me.objOrgnlCdtrAgtAcct
            End Get
            Set
                Me.objOrgnlCdtrAgtAcct = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlDbtr() As PartyIdentification32
            Get
                If (Me.objOrgnlDbtr Is Nothing) Then
                    Me.objOrgnlDbtr = New PartyIdentification32
                End If
                Return Me.objOrgnlDbtr
            End Get
            Set
                Me.objOrgnlDbtr = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlDbtrAcct() As CashAccount16
            Get
                If (Me.objOrgnlDbtrAcct Is Nothing) Then
                    Me.objOrgnlDbtrAcct = New CashAccount16
                End If
                Return Me.objOrgnlDbtrAcct
            End Get
            Set
                Me.objOrgnlDbtrAcct = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlDbtrAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                If (Me.objOrgnlDbtrAgt Is Nothing) Then
                    Me.objOrgnlDbtrAgt = New BranchAndFinancialInstitutionIdentification4
                End If
                Return Me.objOrgnlDbtrAgt
            End Get
            Set
                Me.objOrgnlDbtrAgt = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlDbtrAgtAcct() As CashAccount16
            Get
                If (Me.objOrgnlDbtrAgtAcct Is Nothing) Then
                    Me.objOrgnlDbtrAgtAcct = New CashAccount16
                End If
                Return Me.objOrgnlDbtrAgtAcct
            End Get
            Set
                Me.objOrgnlDbtrAgtAcct = value
            End Set
        End Property
        
        ''' <summary>
        ''' This property, not the private field, is the serialized member. DataType date writes
        ''' only the calendar day, so a time of day set here is dropped on output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlFnlColltnDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public Property OrgnlFnlColltnDt() As Date
            Get
                Return Me.dtOrgnlFnlColltnDt
            End Get
            Set
                Me.dtOrgnlFnlColltnDt = value
                Me.blnOrgnlFnlColltnDtSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this conversion view out of the XML. For a stored local 00:30 on a
        ''' machine at UTC+1 the getter returns 23:30 of the previous day, and assigning that UTC
        ''' value back yields 00:30 again through ToLocalTime.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrgnlFnlColltnDtUtc() As Date
            Get
                Return Me.dtOrgnlFnlColltnDt.ToUniversalTime
            End Get
            Set
                Me.dtOrgnlFnlColltnDt = value.ToLocalTime
                Me.blnOrgnlFnlColltnDtSpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized member for the frequency; the setter raises blnOrgnlFrqcySpecified, which the
        ''' serializer reads through OrgnlFrqcySpecified to decide whether to write the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="OrgnlFrqcy", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public Property OrgnlFrqcy() As Frequency1Code
            Get
                Return Me.objOrgnlFrqcy
            End Get
            Set
                Me.objOrgnlFrqcy = value
                Me.blnOrgnlFrqcySpecified = true
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer writes OrgnlFnlColltnDt only while this is true, so an unset date is left
        ''' out. Reading the element sets it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property OrgnlFnlColltnDtSpecified() As Boolean
            Get
                Return Me.blnOrgnlFnlColltnDtSpecified
            End Get
            Set
                ' Setting this to false suppresses the element on output but keeps the stored
                ' date, so raising it again restores the same value.
                Me.blnOrgnlFnlColltnDtSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Counterpart of OrgnlFnlColltnDtSpecified for the frequency: while false the serializer
        ''' skips OrgnlFrqcy, so a frequency that was never assigned is not written, and clearing
        ''' the flag after an assignment hides the element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property OrgnlFrqcySpecified() As Boolean
            Get
                Return Me.blnOrgnlFrqcySpecified
            End Get
            Set
                Me.blnOrgnlFrqcySpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One tax record: free-text type, category and related codes, a period, a tax amount and
    ''' additional information. Strings are written only when non-null, and the TaxPeriod1 and
    ''' TaxAmount1 children are created on first read through their getters.
    ''' </summary>
    <Serializable(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxRecord1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public Class TaxRecord1
        
        ''' <summary>
        ''' Here Tp is a plain string, whereas in ReferredDocumentInformation3 the element of the
        ''' same name maps to a nested object; the element name alone does not fix the type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strTp As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Ctgy", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strCtgy As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="CtgyDtls", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strCtgyDtls As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="DbtrSts", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strDbtrSts As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="CertId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strCertId As String
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="FrmsCd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strFrmsCd As String
        
        ''' <summary>
        ''' Same TaxPeriod1 type as TaxRecordDetails1.Prd but a separate field on a separate object;
        ''' nothing here copies one into the other.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Prd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(TaxPeriod1), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objPrd As TaxPeriod1
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxAmt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(TaxAmount1), IsNullable:=false, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public objTaxAmt As TaxAmount1
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="AddtlInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=false, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
        Public strAddtlInf As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Tp() As String
            Get
                Return Me.strTp
            End Get
            Set
                Me.strTp = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Ctgy() As String
            Get
                Return Me.strCtgy
            End Get
            Set
                Me.strCtgy = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CtgyDtls() As String
            Get
                Return Me.strCtgyDtls
            End Get
            Set
                Me.strCtgyDtls = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DbtrSts() As String
            Get
                Return Me.strDbtrSts
            End Get
            Set
                Me.strDbtrSts = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CertId() As String
            Get
                Return Me.strCertId
            End Get
            Set
                Me.strCertId = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FrmsCd() As String
            Get
                Return Me.strFrmsCd
            End Get
            Set
                Me.strFrmsCd = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Prd() As TaxPeriod1
            Get
                If (Me.objPrd Is Nothing) Then
                    Me.objPrd = New TaxPeriod1
                End If
                Return Me.objPrd
            End Get
            Set
                Me.objPrd = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading TaxAmt creates a TaxAmount1 on first read, so a record that is inspected but
        ''' never filled still serializes an empty TaxAmt element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TaxAmt() As TaxAmount1
            Get
                If (Me.objTaxAmt Is Nothing) Then
                    Me.objTaxAmt = New TaxAmount1
                End If
                Return Me.objTaxAmt
            End Get
            Set
                Me.objTaxAmt = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through like the other strings of this class; a null value omits AddtlInf and an
        ''' empty one writes an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AddtlInf() As String
            Get
                Return Me.strAddtlInf
            End Get
            Set
                Me.strAddtlInf = value
            End Set
        End Property
    End Class
    
End Namespace
