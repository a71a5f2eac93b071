' Holds a creditor reference type (Tp, a CreditorReferenceType2) and the reference text (Ref),
' which XmlSerializer maps into the pain.001.001.03 namespace. The public fields carry the XML
' mapping. The Tp property builds an empty CreditorReferenceType2 on first read so nested values
' can be set directly, and Ref wraps its field unchanged.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="CreditorReferenceInformation2", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class CreditorReferenceInformation2

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=False, Type:=GetType(CreditorReferenceType2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objTp As CreditorReferenceType2

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ref", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objRef As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Tp() As CreditorReferenceType2
            Get
                ' Reading Tp for any reason, even just to inspect it, leaves a non-Nothing field
                ' behind, so a Tp element is then written. To omit Tp, assign Nothing and don't
                ' read the property again before serializing.
                If objTp Is Nothing Then
                    objTp = New CreditorReferenceType2()
                End If
                Return Me.objTp
            End Get
            Set(ByVal Value As CreditorReferenceType2)
                Me.objTp = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Ref() As [String]
            Get
                Return Me.objRef
            End Get
            Set(ByVal Value As [String])
                Me.objRef = Value
            End Set
        End Property
    End Class
End Namespace
