' Holds the two alternative string forms, Id and Prtry, that the serializer writes inside this
' element. Each is a public field with the XML mapping, with a plain XmlIgnore property over it.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="ClearingSystemMemberIdentification3Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class ClearingSystemMemberIdentification3Choice

    ''' <summary>
    ''' With DataType string and IsNullable False, a Nothing value drops the Id element from the
    ''' output entirely.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Id As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Prtry As String

    ''' <summary>
    ''' The properties do no checking, so both fields can hold values at the same time, and then
    ''' both elements are written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal value As String)
            _Id = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Prtry() As String
        Get
            Return _Prtry
        End Get
        Set(ByVal value As String)
            _Prtry = value
        End Set
    End Property
End Class
End Namespace
