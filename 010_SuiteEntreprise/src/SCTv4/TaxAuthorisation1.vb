' Holds a tax authorisation as a title string (Titl) and a name string (Nm) for XmlSerializer in
' the pain.001.001.03 namespace. The properties are ignored by the serializer and pass values
' straight to and from the public fields that carry the XML mapping.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema


Namespace SCTv4

    <Serializable _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxAuthorisation1", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03") _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class TaxAuthorisation1

        ''' <summary>
        ''' With IsNullable set to False, a Nothing field is left out rather than written with
        ''' xsi:nil. Either element can therefore be absent independently of the other.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Titl", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
        Public objTitl As [String]

        <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
        Public objNm As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Titl() As [String]
            Get
                Return Me.objTitl
            End Get
            Set(ByVal Value As [String])
                Me.objTitl = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Nm() As [String]
            Get
                Return Me.objNm
            End Get
            Set(ByVal Value As [String])
                Me.objNm = Value
            End Set
        End Property
    End Class
End Namespace
