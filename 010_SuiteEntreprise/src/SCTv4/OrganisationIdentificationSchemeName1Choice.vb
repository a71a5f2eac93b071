' Carries an organisation identification scheme name as two strings, Cd and Prtry, which
' XmlSerializer maps into the pain.001.001.03 namespace. The properties are ignored by the
' serializer and pass values straight to and from the public fields that carry the XML mapping.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="OrganisationIdentificationSchemeName1Choice", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class OrganisationIdentificationSchemeName1Choice

        ''' <summary>
        ''' Both Cd and Prtry are strings, so only a Nothing value keeps an element out of the
        ''' output. Setting one does not clear the other, and if both are set, both are written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objCd As [String]

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objPrtry As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As [String]
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As [String])
                Me.objCd = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prtry() As [String]
            Get
                Return Me.objPrtry
            End Get
            Set(ByVal Value As [String])
                ' No trimming or validation happens here.
                Me.objPrtry = Value
            End Set
        End Property
    End Class
End Namespace
