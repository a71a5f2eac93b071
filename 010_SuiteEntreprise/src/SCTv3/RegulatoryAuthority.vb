' Maps a regulatory authority's name and country strings, AuthrtyNm and AuthrtyCtry, to
' pain.001.001.02 elements for XmlSerializer. It does this through attributed public fields with
' XmlIgnore properties over them. No Option statements appear here, so the project-level Option
' Strict and Option Explicit settings apply.
Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="RegulatoryAuthority", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class RegulatoryAuthority

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="AuthrtyNm", IsNullable:=False, _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _AuthrtyNm As String

    ''' <summary>
    ''' The country is stored and written as a plain string. Nothing here limits its format or
    ''' length.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="AuthrtyCtry", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _AuthrtyCtry As String

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property AuthrtyNm() As String
        Get
            Return _AuthrtyNm
        End Get
        Set(ByVal value As String)
            _AuthrtyNm = value
        End Set
    End Property

    ''' <summary>
    ''' Both properties only pass values through. A Nothing value leaves that element out of the
    ''' output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property AuthrtyCtry() As String
        Get
            Return _AuthrtyCtry
        End Get
        Set(ByVal value As String)
            _AuthrtyCtry = value
        End Set
    End Property
End Class
End Namespace
