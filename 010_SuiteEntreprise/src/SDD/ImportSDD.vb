' Defines XmlSerializer classes for two elements of the ISO 20022 pain.008.001.02 direct-debit
' schema. In each class, the public str-prefixed fields carry the XmlElement mappings, and these
' fields are what the serializer reads and writes. Properties of the matching names only pass
' values through to the fields and are marked XmlIgnore, so each value appears once in the XML.
Imports System.Xml.Serialization

Namespace SDD

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxAuthorisation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class TaxAuthorisation1
    
    ''' <summary>
    ''' Because IsNullable is false, a Nothing value omits the Titl element instead of writing a nil
    ''' element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlElementAttribute(ElementName:="Titl", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public strTitl As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public strNm As String
    
    ''' <summary>
    ''' XmlIgnore keeps this wrapper from being serialized a second time next to strTitl.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Titl() As String
        Get
            Return Me.strTitl
        End Get
        Set
            Me.strTitl = value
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
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="LocalInstrument2Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class LocalInstrument2Choice
    
    ''' <summary>
    ''' strCd and strPrtry are separate fields, so the class itself does not choose between them;
    ''' each field that is not Nothing gets its own element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")>  _
    Public strCd As String
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public strPrtry As String
    
    ''' <summary>
    ''' Cd and Prtry read and write the backing fields directly, with no checks.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As String
        Get
            Return Me.strCd
        End Get
        Set
            Me.strCd = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As String
        Get
            Return Me.strPrtry
        End Get
        Set
            Me.strPrtry = value
        End Set
    End Property
End Class
End Namespace
