' Pairs a ClearingSystemIdentification2Choice (ClrSysId) with a member identifier string (MmbId)
' for XmlSerializer in the pain.001.001.03 namespace. The serializer uses the public fields. The
' ClrSysId property creates an empty ClearingSystemIdentification2Choice the first time it is read
' while unset, and MmbId is a plain pass-through.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
     , System.Xml.Serialization.XmlTypeAttribute(TypeName:="ClearingSystemMemberIdentification2", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class ClearingSystemMemberIdentification2

        <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(ElementName:="ClrSysId", IsNullable:=False, Type:=GetType(ClearingSystemIdentification2Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
        Public objClrSysId As ClearingSystemIdentification2Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MmbId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objMmbId As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClrSysId() As ClearingSystemIdentification2Choice
            Get
                ' After this runs the serializer writes a ClrSysId element. If neither Cd nor
                ' Prtry of the new object is set, that element comes out empty.
                If objClrSysId Is Nothing Then
                    objClrSysId = New ClearingSystemIdentification2Choice()
                End If
                Return Me.objClrSysId
            End Get
            Set(ByVal Value As ClearingSystemIdentification2Choice)
                Me.objClrSysId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MmbId() As [String]
            Get
                Return Me.objMmbId
            End Get
            Set(ByVal Value As [String])
                ' Nothing here keeps MmbId out of the XML except a Nothing value; an empty string
                ' still writes an empty MmbId element.
                Me.objMmbId = Value
            End Set
        End Property
    End Class
End Namespace
