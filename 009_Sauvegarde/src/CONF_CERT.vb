' Describes the CONF_CERT XML element as two lists of text entries, NAME_CERT and VALUE_CERT. Each
' entry is a small class whose single string becomes the element's text. XmlSerializer fills the
' public collection fields, and the matching properties create an empty collection on first read
' so callers can add without a null check. Option Strict Off allows implicit narrowing and late
' binding in this file only.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml
Imports System.Xml.Serialization


<System.SerializableAttribute(), _
System.Xml.Serialization.XmlType(TypeName:="CONF_CERT")> _
Public Class CONF_CERT

    ''' <summary>
    ''' Because XmlElement is placed on a collection, each item is written as a repeated NAME_CERT
    ''' element directly inside CONF_CERT, with no wrapping list element. Nothing in this class ties
    ''' an entry here to an entry in the VALUE_CERT list.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(GetType(NAME_CERT), ElementName:="NAME_CERT", IsNullable:=True), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objNAME_CERTCollection As NAME_CERTCollection

    <System.Xml.Serialization.XmlElementAttribute(GetType(VALUE_CERT), ElementName:="VALUE_CERT", IsNullable:=True), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objVALUE_CERTCollection As VALUE_CERTCollection

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NAME_CERTCollection() As NAME_CERTCollection
        Get
            ' On a deserialized object that had no NAME_CERT elements, reading this property
            ' allocates an empty collection, which later serializes as zero elements.
            If objNAME_CERTCollection Is Nothing Then
                objNAME_CERTCollection = New NAME_CERTCollection()
            End If
            Return objNAME_CERTCollection
        End Get
        Set(ByVal Value As NAME_CERTCollection)
            objNAME_CERTCollection = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property VALUE_CERTCollection() As VALUE_CERTCollection
        Get
            If objVALUE_CERTCollection Is Nothing Then
                objVALUE_CERTCollection = New VALUE_CERTCollection()
            End If
            Return objVALUE_CERTCollection
        End Get
        Set(ByVal Value As VALUE_CERTCollection)
            objVALUE_CERTCollection = Value
        End Set
    End Property


End Class

<System.SerializableAttribute(), _
System.Xml.Serialization.XmlType(TypeName:="NAME_CERT")> _
Public Class NAME_CERT

    ''' <summary>
    ''' XmlText makes the string the element's text content. For example,
    ''' &lt;NAME_CERT&gt;abc&lt;/NAME_CERT&gt; gives Value "abc".
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="string"), _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objValue As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Value() As String
        Get
            Return objValue
        End Get
        Set(ByVal Value As String)
            objValue = Value
        End Set
    End Property
End Class


<System.SerializableAttribute(), _
System.Xml.Serialization.XmlType(TypeName:="VALUE_CERT")> _
Public Class VALUE_CERT

    <System.Xml.Serialization.XmlTextAttribute(DataType:="string"), _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objValue As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Value() As String
        Get
            Return objValue
        End Get
        Set(ByVal Value As String)
            objValue = Value
        End Set
    End Property
End Class
