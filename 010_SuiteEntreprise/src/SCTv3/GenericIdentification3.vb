Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericIdentification3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class GenericIdentification3

    ''' <summary>
    ''' EditorBrowsable Advanced hides this field from ordinary IntelliSense, which steers code
    ''' toward the Id property. It stays public because XmlSerializer maps only public members.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Id As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Issr As String

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal value As String)
            _Id = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the object-typed properties in these classes, a string getter never creates a value.
    ''' Issr stays Nothing, and is not written, until it is set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Issr() As String
        Get
            Return _Issr
        End Get
        Set(ByVal value As String)
            _Issr = value
        End Set
    End Property
End Class
End Namespace
