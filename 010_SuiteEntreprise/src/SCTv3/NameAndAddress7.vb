' Has the same shape as NameAndAddress3, but the address element is named PstlAdr. A name string
' and a PostalAddress1 reach XmlSerializer through attributed public fields, with XmlIgnore
' properties in front of them.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="NameAndAddress7", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class NameAndAddress7

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Nm As String

    ''' <summary>
    ''' While this field is Nothing, no PstlAdr element is written, because IsNullable False tells
    ''' the serializer to skip null values.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PostalAddress1), ElementName:="PstlAdr", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _PstlAdr As PostalAddress1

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
    Public Property PstlAdr() As PostalAddress1
        Get
            ' Creating the address on first read lets callers set its members through PstlAdr
            ' directly. Assigning Nothing to the property undoes this and drops the element again.
            If _PstlAdr Is Nothing Then
                _PstlAdr = New PostalAddress1
            End If
            Return _PstlAdr
        End Get
        Set(ByVal value As PostalAddress1)
            _PstlAdr = value
        End Set
    End Property
End Class
End Namespace
