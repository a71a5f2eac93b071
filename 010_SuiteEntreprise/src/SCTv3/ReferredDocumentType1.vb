' Identifies a document type either by a DocumentType2Code enum value, Cd, or by a proprietary
' string, Prtry, with an optional issuer. All of these map to pain.001.001.02 elements for
' XmlSerializer. An enum field can never be Nothing, so a companion flag, _CdSpecified, decides
' whether Cd is written at all. Within this class, only the Cd property setter raises that flag.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentType1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class ReferredDocumentType1

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Cd As DocumentType2Code

    ''' <summary>
    ''' XmlSerializer pairs a Boolean named after a field plus Specified with that field. While the
    ''' flag is False, Cd is omitted from the output. On input, the serializer sets the flag True
    ''' when it reads a Cd element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
    System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _CdSpecified As Boolean

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Prtry As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Issr As String

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Cd() As DocumentType2Code
        Get
            Return _Cd
        End Get
        Set(ByVal value As DocumentType2Code)
            _Cd = value
            ' Because the flag is raised here, even assigning the enum's default value writes a Cd
            ' element. Writing _Cd directly skips this step and leaves Cd unserialized.
            _CdSpecified = True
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
