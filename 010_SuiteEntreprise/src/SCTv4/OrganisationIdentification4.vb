' Identifies an organisation for XmlSerializer in the pain.001.001.03 namespace by a BICOrBEI
' string and a collection of GenericOrganisationIdentification1 entries written as Othr elements.
' The public fields carry the mapping, and the serializer ignores the properties. OthrCollection
' creates an empty collection on first read so entries can be added straight away.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="OrganisationIdentification4", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class OrganisationIdentification4

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="BICOrBEI", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objBICOrBEI As [String]

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Othr", IsNullable:=False, Type:=GetType(GenericOrganisationIdentification1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objOthrCollection As GenericOrganisationIdentification1Collection


        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property BICOrBEI() As [String]
            Get
                Return Me.objBICOrBEI
            End Get
            Set(ByVal Value As [String])
                ' Setting BICOrBEI leaves OthrCollection as it was.
                Me.objBICOrBEI = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OthrCollection() As GenericOrganisationIdentification1Collection
            Get
                ' Later reads return this same instance, so whatever is added through the property
                ' is what gets serialized. Setting Nothing removes every Othr entry until the next
                ' read creates a new empty collection.
                If objOthrCollection Is Nothing Then
                    objOthrCollection = New GenericOrganisationIdentification1Collection
                End If
                Return objOthrCollection
            End Get
            Set(ByVal Value As GenericOrganisationIdentification1Collection)
                Me.objOthrCollection = Value
            End Set
        End Property
    End Class
End Namespace
