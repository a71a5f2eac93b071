' Describes a referred document by a type, RfrdDocTp, and a number string, RfrdDocNb, for
' XmlSerializer. The attributed public fields hold the serialized state and the XmlIgnore
' properties wrap them. The type property builds an empty ReferredDocumentType1 on first read.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentInformation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class ReferredDocumentInformation1

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReferredDocumentType1), ElementName:="RfrdDocTp", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _RfrdDocTp As ReferredDocumentType1

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="RfrdDocNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _RfrdDocNb As String

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RfrdDocTp() As ReferredDocumentType1
        Get
            ' The new object is stored, so reading RfrdDocTp once makes an RfrdDocTp element
            ' appear in the output. Its Cd child still stays out until Cd is set, because
            ' ReferredDocumentType1 tracks that with _CdSpecified.
            If _RfrdDocTp Is Nothing Then
                _RfrdDocTp = New ReferredDocumentType1
            End If
            Return _RfrdDocTp
        End Get
        Set(ByVal value As ReferredDocumentType1)
            _RfrdDocTp = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RfrdDocNb() As String
        Get
            Return _RfrdDocNb
        End Get
        Set(ByVal value As String)
            _RfrdDocNb = value
        End Set
    End Property
End Class
End Namespace
