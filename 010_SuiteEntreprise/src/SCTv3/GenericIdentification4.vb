' Pairs an identifier with a type string, IdTp, for XmlSerializer. The values live in the
' attributed public fields, and the XmlIgnore properties only read and write them.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericIdentification4", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class GenericIdentification4

    ''' <summary>
    ''' PersonIdentification3 also writes this class as the content of its OthrId element, and its
    ''' OthrId getter creates an empty instance of this class on first read.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Id As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="IdTp", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _IdTp As String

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
    ''' Setting IdTp to Nothing removes the element from the next serialized output, because
    ''' IsNullable is False on its field.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property IdTp() As String
        Get
            Return _IdTp
        End Get
        Set(ByVal value As String)
            _IdTp = value
        End Set
    End Property
End Class
End Namespace
