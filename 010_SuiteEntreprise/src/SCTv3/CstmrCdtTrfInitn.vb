' Defines classes that XmlSerializer maps to elements in the ISO 20022 pain.001.001.02 namespace.
' Each class stores its data in public fields, and the field attributes set the element name, the
' namespace and the element type. The matching properties carry XmlIgnore, so the serializer reads
' and writes only the fields. A property of a class type creates an empty object the first time it
' is read. A string property returns its field as it is. Where a field has a companion Specified
' flag, that flag decides whether the element is written, and the property setter is what raises
' it.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel

Namespace SCTv3

''' <summary>
''' Holds a service level, given either by the Cd field or by the Prtry string. The class does not
''' check which one is filled: any populated member is written.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="ServiceLevel2Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class ServiceLevel2Choice
    
    ''' <summary>
    ''' _Cd is never tested for Nothing, so its presence in the output depends on _CdSpecified and
    ''' not on the field's own value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Cd As ServiceLevel1Code
    
    ''' <summary>
    ''' XmlSerializer pairs a member named X with a Boolean named XSpecified, here _Cd with
    ''' _CdSpecified. The flag starts False, so Cd is left out until something sets it. XmlIgnore
    ''' keeps the flag out of the XML itself.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _CdSpecified As Boolean
    
    ''' <summary>
    ''' IsNullable is false, so a Nothing string is left out entirely rather than written as an
    ''' xsi:nil element. An empty string still produces an empty Prtry element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Prtry As String
    
    ''' <summary>
    ''' XmlIgnore on every property stops each value from being serialized twice, once through the
    ''' field and once through the property.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As ServiceLevel1Code
        Get
            Return Me._Cd
        End Get
        Set
            ' Assigning _Cd directly leaves the flag unchanged. Code that fills the field without
            ' the property must also set _CdSpecified, or Cd is silently dropped.
            Me._Cd = value
            ' The setter marks the value present on any assignment, including the type's default
            ' value. For example, a new instance with Cd set once serializes a Cd element even if
            ' the assigned value equals the field's initial value.
            Me._CdSpecified = true
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As String
        Get
            Return Me._Prtry
        End Get
        Set
            ' No flag is needed here, because a Nothing string already tells the serializer to
            ' skip the element.
            Me._Prtry = value
        End Set
    End Property
End Class

''' <summary>
''' Groups five CurrencyAndAmount slots, each written as its own element name. Any slot whose field
''' is non-null is serialized, so populating two slots writes two elements.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="ReferredDocumentAmount1Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class ReferredDocumentAmount1Choice
    
    ''' <summary>
    ''' The Type argument names the exact runtime class the serializer expects in this field.
    ''' Assigning a subclass would need that subclass declared as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="DuePyblAmt", IsNullable:=false, [Type]:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _DuePyblAmt As CurrencyAndAmount
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="DscntApldAmt", IsNullable:=false, [Type]:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _DscntApldAmt As CurrencyAndAmount
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="RmtdAmt", IsNullable:=false, [Type]:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _RmtdAmt As CurrencyAndAmount
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtNoteAmt", IsNullable:=false, [Type]:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _CdtNoteAmt As CurrencyAndAmount
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxAmt", IsNullable:=false, [Type]:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _TaxAmt As CurrencyAndAmount
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DuePyblAmt() As CurrencyAndAmount
        Get
            ' Reading the property has a side effect. On a fresh instance, the first Get stores a
            ' new empty CurrencyAndAmount, which makes _DuePyblAmt non-null. From then on
            ' DuePyblAmt is serialized even if no value was filled in. To test for presence
            ' without creating it, check the field.
            If (Me._DuePyblAmt Is Nothing) Then
                Me._DuePyblAmt = New CurrencyAndAmount()
            End If
            Return Me._DuePyblAmt
        End Get
        Set
            ' Setting Nothing removes the element from the output. A later Get then creates a
            ' fresh empty object again.
            Me._DuePyblAmt = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DscntApldAmt() As CurrencyAndAmount
        Get
            ' Same lazy creation as DuePyblAmt. Code that only inspects this amount still adds a
            ' DscntApldAmt element to the XML.
            If (Me._DscntApldAmt Is Nothing) Then
                Me._DscntApldAmt = New CurrencyAndAmount()
            End If
            Return Me._DscntApldAmt
        End Get
        Set
            Me._DscntApldAmt = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RmtdAmt() As CurrencyAndAmount
        Get
            ' Lazy creation here turns a read of RmtdAmt into an output element.
            If (Me._RmtdAmt Is Nothing) Then
                Me._RmtdAmt = New CurrencyAndAmount()
            End If
            Return Me._RmtdAmt
        End Get
        Set
            Me._RmtdAmt = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CdtNoteAmt() As CurrencyAndAmount
        Get
            ' Reading CdtNoteAmt on an empty instance creates and keeps an empty amount object.
            If (Me._CdtNoteAmt Is Nothing) Then
                Me._CdtNoteAmt = New CurrencyAndAmount()
            End If
            Return Me._CdtNoteAmt
        End Get
        Set
            Me._CdtNoteAmt = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TaxAmt() As CurrencyAndAmount
        Get
            ' Same rule for TaxAmt: after one Get, the field stays non-null until it is set to
            ' Nothing.
            If (Me._TaxAmt Is Nothing) Then
                Me._TaxAmt = New CurrencyAndAmount()
            End If
            Return Me._TaxAmt
        End Get
        Set
            Me._TaxAmt = value
        End Set
    End Property
End Class

''' <summary>
''' Carries regulatory reporting data: an indicator with a Specified flag, plus two nested objects
''' that are created on first read.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="RegulatoryReporting2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class RegulatoryReporting2
    
    ''' <summary>
    ''' Like Cd in ServiceLevel2Choice, this field is written only when _DbtCdtRptgIndSpecified is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="DbtCdtRptgInd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _DbtCdtRptgInd As RegulatoryReportingType1Code
    
    ''' <summary>
    ''' The name must stay exactly the field name plus Specified, or the serializer stops linking
    ''' the flag to _DbtCdtRptgInd and the element is always emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _DbtCdtRptgIndSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Authrty", IsNullable:=false, [Type]:=GetType(RegulatoryAuthority), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Authrty As RegulatoryAuthority
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="RgltryDtls", IsNullable:=false, [Type]:=GetType(StructuredRegulatoryReporting2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _RgltryDtls As StructuredRegulatoryReporting2
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DbtCdtRptgInd() As RegulatoryReportingType1Code
        Get
            Return Me._DbtCdtRptgInd
        End Get
        Set
            Me._DbtCdtRptgInd = value
            ' The flag is raised only through this setter. Deserialization sets it too, whenever
            ' the element appears in the input.
            Me._DbtCdtRptgIndSpecified = true
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Authrty() As RegulatoryAuthority
        Get
            ' The first read creates an empty RegulatoryAuthority. An Authrty element is then
            ' written even if none of its members are set.
            If (Me._Authrty Is Nothing) Then
                Me._Authrty = New RegulatoryAuthority()
            End If
            Return Me._Authrty
        End Get
        Set
            Me._Authrty = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RgltryDtls() As StructuredRegulatoryReporting2
        Get
            ' Lazy creation of RgltryDtls, same as Authrty. To omit the element after a read, set
            ' the property to Nothing.
            If (Me._RgltryDtls Is Nothing) Then
                Me._RgltryDtls = New StructuredRegulatoryReporting2()
            End If
            Return Me._RgltryDtls
        End Get
        Set
            Me._RgltryDtls = value
        End Set
    End Property
End Class

''' <summary>
''' Holds remittance text as two lists: plain strings under Ustrd and structured entries under Strd.
''' Both are written with no wrapper element.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="RemittanceInformation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class RemittanceInformation1
    
    ''' <summary>
    ''' XmlElement on a list field makes the serializer write one Ustrd element per item, with no
    ''' enclosing element. For example, two strings added to UstrdCollection produce two sibling
    ''' Ustrd elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ustrd", IsNullable:=false, [Type]:=GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _UstrdCollection As UstrdCollection
    
    ''' <summary>
    ''' Each item in this list becomes one Strd element, serialized as a
    ''' StructuredRemittanceInformation6.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Strd", IsNullable:=false, [Type]:=GetType(StructuredRemittanceInformation6), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _StrdCollection As StructuredRemittanceInformation6Collection
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UstrdCollection() As UstrdCollection
        Get
            ' Reading the property creates an empty list so callers can add to it without a null
            ' check. An empty list writes no Ustrd elements.
            If (Me._UstrdCollection Is Nothing) Then
                Me._UstrdCollection = New UstrdCollection()
            End If
            Return Me._UstrdCollection
        End Get
        Set
            ' Replacing the list swaps the whole reference. Any copy of the old collection held
            ' elsewhere no longer affects the output.
            Me._UstrdCollection = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StrdCollection() As StructuredRemittanceInformation6Collection
        Get
            ' As with the Ustrd list, a read guarantees a non-null collection to append to.
            If (Me._StrdCollection Is Nothing) Then
                Me._StrdCollection = New StructuredRemittanceInformation6Collection()
            End If
            Return Me._StrdCollection
        End Get
        Set
            Me._StrdCollection = value
        End Set
    End Property
End Class

''' <summary>
''' Identifies a financial institution through several optional parts at once: code strings, a
''' clearing member ID, a name, a postal address and a generic ID.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="FinancialInstitutionIdentification3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class FinancialInstitutionIdentification3
    
    ''' <summary>
    ''' Strings in this class are not lazily created, so BIC and Nm stay out of the XML until they
    ''' are assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BIC", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _BIC As String
    
    ''' <summary>
    ''' The declared Type is ClearingSystemMemberIdentification3Choice. The serializer expects
    ''' instances of exactly that class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ClrSysMmbId", IsNullable:=false, [Type]:=GetType(ClearingSystemMemberIdentification3Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _ClrSysMmbId As ClearingSystemMemberIdentification3Choice
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Nm As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="PstlAdr", IsNullable:=false, [Type]:=GetType(PostalAddress1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _PstlAdr As PostalAddress1
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="PrtryId", IsNullable:=false, [Type]:=GetType(GenericIdentification3), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _PrtryId As GenericIdentification3
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BIC() As String
        Get
            ' Returns Nothing until assigned. Unlike the class-typed properties, no default object
            ' is created.
            Return Me._BIC
        End Get
        Set
            Me._BIC = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClrSysMmbId() As ClearingSystemMemberIdentification3Choice
        Get
            ' The first read creates an empty clearing member object, which is then serialized as
            ' an empty ClrSysMmbId element.
            If (Me._ClrSysMmbId Is Nothing) Then
                Me._ClrSysMmbId = New ClearingSystemMemberIdentification3Choice()
            End If
            Return Me._ClrSysMmbId
        End Get
        Set
            Me._ClrSysMmbId = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Nm() As String
        Get
            Return Me._Nm
        End Get
        Set
            Me._Nm = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PstlAdr() As PostalAddress1
        Get
            ' Lazy creation means reading PstlAdr for display adds a PstlAdr element to the next
            ' serialized output.
            If (Me._PstlAdr Is Nothing) Then
                Me._PstlAdr = New PostalAddress1()
            End If
            Return Me._PstlAdr
        End Get
        Set
            Me._PstlAdr = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PrtryId() As GenericIdentification3
        Get
            ' Same lazy rule for PrtryId. Assigning Nothing is the way to drop it again.
            If (Me._PrtryId Is Nothing) Then
                Me._PrtryId = New GenericIdentification3()
            End If
            Return Me._PrtryId
        End Get
        Set
            Me._PrtryId = value
        End Set
    End Property
End Class

''' <summary>
''' Identifies an organisation by up to eight string codes and one structured proprietary ID. Every
''' non-null member is written, so several identifiers can appear together.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="OrganisationIdentification2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class OrganisationIdentification2
    
    ''' <summary>
    ''' No Order is given on these elements, so moving fields within the class can change the order
    ''' of elements in the produced XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BIC", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _BIC As String
    
    ''' <summary>
    ''' Each code string is stored and written as given. Nothing in this class checks format or
    ''' length.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="IBEI", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _IBEI As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BEI", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _BEI As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="EANGLN", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _EANGLN As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="USCHU", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _USCHU As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="DUNS", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _DUNS As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BkPtyId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _BkPtyId As String
    
    ''' <summary>
    ''' TaxIdNb follows the same rule as the other strings: Nothing means absent, while an empty
    ''' string yields an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxIdNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _TaxIdNb As String
    
    ''' <summary>
    ''' PrtryId is the only member here of a class type, and so the only one that its getter lazily
    ''' creates.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="PrtryId", IsNullable:=false, [Type]:=GetType(GenericIdentification3), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _PrtryId As GenericIdentification3
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BIC() As String
        Get
            Return Me._BIC
        End Get
        Set
            Me._BIC = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IBEI() As String
        Get
            Return Me._IBEI
        End Get
        Set
            Me._IBEI = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BEI() As String
        Get
            Return Me._BEI
        End Get
        Set
            Me._BEI = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EANGLN() As String
        Get
            Return Me._EANGLN
        End Get
        Set
            Me._EANGLN = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property USCHU() As String
        Get
            Return Me._USCHU
        End Get
        Set
            Me._USCHU = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DUNS() As String
        Get
            Return Me._DUNS
        End Get
        Set
            Me._DUNS = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BkPtyId() As String
        Get
            Return Me._BkPtyId
        End Get
        Set
            Me._BkPtyId = value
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
    Public Property PrtryId() As GenericIdentification3
        Get
            ' Reading PrtryId on a fresh instance stores an empty GenericIdentification3, which
            ' then appears in the output.
            If (Me._PrtryId Is Nothing) Then
                Me._PrtryId = New GenericIdentification3()
            End If
            Return Me._PrtryId
        End Get
        Set
            Me._PrtryId = value
        End Set
    End Property
End Class

''' <summary>
''' Offers five ways to identify a financial institution, including CmbndId, which nests the
''' multi-part FinancialInstitutionIdentification3. Populated alternatives are written side by side,
''' because the class enforces no single choice.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="FinancialInstitutionIdentification5Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class FinancialInstitutionIdentification5Choice
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BIC", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _BIC As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ClrSysMmbId", IsNullable:=false, [Type]:=GetType(ClearingSystemMemberIdentification3Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _ClrSysMmbId As ClearingSystemMemberIdentification3Choice
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="NmAndAdr", IsNullable:=false, [Type]:=GetType(NameAndAddress7), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _NmAndAdr As NameAndAddress7
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="PrtryId", IsNullable:=false, [Type]:=GetType(GenericIdentification3), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _PrtryId As GenericIdentification3
    
    ''' <summary>
    ''' CmbndId nests a full FinancialInstitutionIdentification3. Its own lazy getters apply one
    ''' level deeper, so reading CmbndId.PstlAdr creates two objects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CmbndId", IsNullable:=false, [Type]:=GetType(FinancialInstitutionIdentification3), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _CmbndId As FinancialInstitutionIdentification3
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BIC() As String
        Get
            ' BIC is not lazily created and stays Nothing until assigned.
            Return Me._BIC
        End Get
        Set
            Me._BIC = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClrSysMmbId() As ClearingSystemMemberIdentification3Choice
        Get
            ' Reading ClrSysMmbId, even just to test it, fills the field and adds the element to
            ' the output.
            If (Me._ClrSysMmbId Is Nothing) Then
                Me._ClrSysMmbId = New ClearingSystemMemberIdentification3Choice()
            End If
            Return Me._ClrSysMmbId
        End Get
        Set
            Me._ClrSysMmbId = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NmAndAdr() As NameAndAddress7
        Get
            ' NmAndAdr gets the same lazy creation. Set it to Nothing to remove it.
            If (Me._NmAndAdr Is Nothing) Then
                Me._NmAndAdr = New NameAndAddress7()
            End If
            Return Me._NmAndAdr
        End Get
        Set
            Me._NmAndAdr = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PrtryId() As GenericIdentification3
        Get
            ' PrtryId here behaves like the PrtryId getters in the other identification classes.
            If (Me._PrtryId Is Nothing) Then
                Me._PrtryId = New GenericIdentification3()
            End If
            Return Me._PrtryId
        End Get
        Set
            Me._PrtryId = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CmbndId() As FinancialInstitutionIdentification3
        Get
            ' Reading CmbndId on a fresh instance leaves a non-null combined ID. That makes two
            ' alternatives present if BIC was also set.
            If (Me._CmbndId Is Nothing) Then
                Me._CmbndId = New FinancialInstitutionIdentification3()
            End If
            Return Me._CmbndId
        End Get
        Set
            Me._CmbndId = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a cash account: an identifier choice, an account type, a currency string and a name.
''' The two class-typed parts are created on first read.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="CashAccount7", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class CashAccount7
    
    ''' <summary>
    ''' Id is serialized as AccountIdentification3Choice, and the declared Type must match the
    ''' object stored here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=false, [Type]:=GetType(AccountIdentification3Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Id As AccountIdentification3Choice
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=false, [Type]:=GetType(CashAccountType2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Tp As CashAccountType2
    
    ''' <summary>
    ''' The currency is a free string with no check on code or length.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ccy", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Ccy As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _Nm As String
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Id() As AccountIdentification3Choice
        Get
            ' The first read of Id stores an empty AccountIdentification3Choice, so an Id element
            ' is written from then on.
            If (Me._Id Is Nothing) Then
                Me._Id = New AccountIdentification3Choice()
            End If
            Return Me._Id
        End Get
        Set
            Me._Id = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Tp() As CashAccountType2
        Get
            ' Lazy creation of Tp: an empty CashAccountType2 is added on first access.
            If (Me._Tp Is Nothing) Then
                Me._Tp = New CashAccountType2()
            End If
            Return Me._Tp
        End Get
        Set
            Me._Tp = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Ccy() As String
        Get
            ' Returns Nothing until set, so Ccy is omitted by default.
            Return Me._Ccy
        End Get
        Set
            Me._Ccy = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Nm() As String
        Get
            Return Me._Nm
        End Get
        Set
            Me._Nm = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a payment amount, either as InstdAmt or as an EqvtAmt. Both use lazy getters, so reading
''' either one makes it present.
''' </summary>
<System.SerializableAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Xml.Serialization.XmlTypeAttribute([TypeName]:="AmountType2Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class AmountType2Choice
    
    ''' <summary>
    ''' InstdAmt is written as a CurrencyAndAmount under the element name InstdAmt.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="InstdAmt", IsNullable:=false, [Type]:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _InstdAmt As CurrencyAndAmount
    
    ''' <summary>
    ''' EqvtAmt is typed EquivalentAmount rather than CurrencyAndAmount, so the two alternatives
    ''' serialize different shapes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="EqvtAmt", IsNullable:=false, [Type]:=GetType(EquivalentAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public _EqvtAmt As EquivalentAmount
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InstdAmt() As CurrencyAndAmount
        Get
            ' Reading InstdAmt creates an empty amount. If EqvtAmt was already set, both elements
            ' would then be written.
            If (Me._InstdAmt Is Nothing) Then
                Me._InstdAmt = New CurrencyAndAmount()
            End If
            Return Me._InstdAmt
        End Get
        Set
            Me._InstdAmt = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EqvtAmt() As EquivalentAmount
        Get
            ' EqvtAmt gets the same lazy creation. A read alone makes the element appear.
            If (Me._EqvtAmt Is Nothing) Then
                Me._EqvtAmt = New EquivalentAmount()
            End If
            Return Me._EqvtAmt
        End Get
        Set
            ' Assigning Nothing here is how one alternative is cleared after switching to the
            ' other.
            Me._EqvtAmt = value
        End Set
    End Property
End Class

End Namespace
