' Maps a name string and a PostalAddress1 address to the Nm and Adr elements for XmlSerializer.
' The attributed public fields hold the serialized state, and XmlIgnore properties wrap them.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="NameAndAddress3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class NameAndAddress3

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Nm As String

    ''' <summary>
    ''' Type names PostalAddress1, so the serializer writes this as a nested Adr element using that
    ''' class's own mapping.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PostalAddress1), ElementName:="Adr", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Adr As PostalAddress1

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Nm() As String
        Get
            Return _Nm
        End Get
        Set(ByVal value As String)
            _Nm = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Adr() As PostalAddress1
        Get
            ' Because of this lazy creation, reading Adr once, even just to inspect it, leaves an
            ' empty Adr element in all later output.
            If _Adr Is Nothing Then
                _Adr = New PostalAddress1
            End If
            Return _Adr
        End Get
        Set(ByVal value As PostalAddress1)
            _Adr = value
        End Set
    End Property
End Class
End Namespace
