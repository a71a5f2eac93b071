' Holds a postal address for pain.008.001.02 XML: an optional address-type code; department,
' street, building, postcode, town, subdivision and country strings; and a collection of free
' address lines. XmlSerializer writes the public fields. String fields are omitted when Nothing,
' the enum objAdrTp is written only while objAdrTpSpecified is True, and the address lines become
' repeated AdrLine elements. The properties pass values straight through, except that AdrTp raises
' its flag on set and AdrLineCollection builds an empty collection on first read.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class PostalAddress6.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PostalAddress6", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public Class PostalAddress6

        ''' <summary>
        ''' An enum cannot be Nothing, so whether it appears in the output is controlled by
        ''' objAdrTpSpecified rather than by its value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="AdrTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAdrTp As AddressType2Code
        ''' <summary>
        ''' XmlSerializer matches this to objAdrTp through the field name plus "Specified". It is
        ''' False on a new object and is set True by the AdrTp setter or when an AdrTp element is
        ''' read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAdrTpSpecified As Boolean
        ''' <summary>
        ''' Every string field from here to strCtry follows one rule: Nothing leaves the element
        ''' out, while an empty string writes an empty element. To clear part of the address, assign
        ''' Nothing, not "".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Dept", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strDept As String
        ''' <summary>
        ''' Written as SubDept independently of Dept; either may be present without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="SubDept", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strSubDept As String
        ''' <summary>
        ''' StrtNm and BldgNb are separate elements. Splitting a street line into the two is left to
        ''' the caller, since the setters store whatever text they receive.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="StrtNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strStrtNm As String
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="BldgNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strBldgNb As String
        ''' <summary>
        ''' PstCd and TwnNm are stored and written as given. This class does no trimming, case
        ''' change or length check.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PstCd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strPstCd As String
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="TwnNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strTwnNm As String
        ''' <summary>
        ''' Subdivision text, written as CtrySubDvsn under the same Nothing-means-absent rule.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtrySubDvsn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strCtrySubDvsn As String
        ''' <summary>
        ''' Country is held as free text. Nothing here checks its format, so whatever string is
        ''' assigned appears in the Ctry element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ctry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strCtry As String
        ''' <summary>
        ''' Type:=GetType(String) gives the item type of the collection. Each line therefore becomes
        ''' its own AdrLine element directly inside the address, in collection order, and an empty
        ''' collection writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(String), ElementName:="AdrLine", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAdrLineCollection As AdrLineCollection

        ''' <summary>
        ''' Property AdrTp.Type: SuiteEntreprise.SDD.AddressType2Code
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AdrTp() As SuiteEntreprise.SDD.AddressType2Code
            Get
                ' Returns the enum's default member until AdrTp is set or deserialized. Use
                ' objAdrTpSpecified to tell an absent type from that default.
                Return Me.objAdrTp
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.AddressType2Code)
                Me.objAdrTp = value
                ' Raised on every assignment, so AdrTp cannot remove the element again. To remove
                ' it, reset objAdrTpSpecified to False.
                Me.objAdrTpSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Property Dept.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Dept() As String
            Get
                Return Me.strDept
            End Get
            Set(ByVal value As String)
                Me.strDept = value
            End Set
        End Property

        ''' <summary>
        ''' Property SubDept.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SubDept() As String
            Get
                Return Me.strSubDept
            End Get
            Set(ByVal value As String)
                Me.strSubDept = value
            End Set
        End Property

        ''' <summary>
        ''' Property StrtNm.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property StrtNm() As String
            Get
                Return Me.strStrtNm
            End Get
            Set(ByVal value As String)
                Me.strStrtNm = value
            End Set
        End Property

        ''' <summary>
        ''' Property BldgNb.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property BldgNb() As String
            Get
                Return Me.strBldgNb
            End Get
            Set(ByVal value As String)
                Me.strBldgNb = value
            End Set
        End Property

        ''' <summary>
        ''' Property PstCd.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PstCd() As String
            Get
                Return Me.strPstCd
            End Get
            Set(ByVal value As String)
                Me.strPstCd = value
            End Set
        End Property

        ''' <summary>
        ''' Property TwnNm.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TwnNm() As String
            Get
                Return Me.strTwnNm
            End Get
            Set(ByVal value As String)
                Me.strTwnNm = value
            End Set
        End Property

        ''' <summary>
        ''' Property CtrySubDvsn.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CtrySubDvsn() As String
            Get
                Return Me.strCtrySubDvsn
            End Get
            Set(ByVal value As String)
                Me.strCtrySubDvsn = value
            End Set
        End Property

        ''' <summary>
        ''' Property Ctry.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Ctry() As String
            Get
                Return Me.strCtry
            End Get
            Set(ByVal value As String)
                Me.strCtry = value
            End Set
        End Property

        ''' <summary>
        ''' Property AdrLineCollection.Type: SuiteEntreprise.SDD.AdrLineCollection 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AdrLineCollection() As SuiteEntreprise.SDD.AdrLineCollection
            Get
                ' Builds an empty AdrLineCollection on first read so lines can be added through
                ' the property. Because an empty collection writes nothing, this read alone does
                ' not change the output.
                If Me.objAdrLineCollection Is Nothing Then
                    Me.objAdrLineCollection = New SuiteEntreprise.SDD.AdrLineCollection
                End If
                Return Me.objAdrLineCollection
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.AdrLineCollection)
                ' Assigning Nothing drops all address lines from the output, and the next read of
                ' the property starts a new, empty collection.
                Me.objAdrLineCollection = value
            End Set
        End Property
    End Class
End Namespace
