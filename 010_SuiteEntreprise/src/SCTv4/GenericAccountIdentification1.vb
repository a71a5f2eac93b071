' Describes a generic account identification for XmlSerializer in the pain.001.001.03 namespace.
' It has an identifier string (Id), a scheme name (SchmeNm, an AccountSchemeName1Choice) and an
' issuer string (Issr). The serializer works on the three public fields, and the properties are
' hidden from it. SchmeNm creates an empty AccountSchemeName1Choice on first read, while Id and
' Issr pass their strings straight through.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
     , System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericAccountIdentification1", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class GenericAccountIdentification1

        ''' <summary>
        ''' A Nothing Id is simply left out of the XML; this class does not require it to be set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objId As [String]

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="SchmeNm", IsNullable:=False, Type:=GetType(AccountSchemeName1Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objSchmeNm As AccountSchemeName1Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objIssr As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As [String]
            Get
                Return Me.objId
            End Get
            Set(ByVal Value As [String])
                Me.objId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SchmeNm() As AccountSchemeName1Choice
            Get
                ' Touching SchmeNm, even only to test it, leaves a non-Nothing object that the
                ' serializer then writes as a SchmeNm element. Code that wants no scheme name
                ' should check objSchmeNm instead.
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New AccountSchemeName1Choice()
                End If
                Return Me.objSchmeNm
            End Get
            Set(ByVal Value As AccountSchemeName1Choice)
                Me.objSchmeNm = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Issr() As [String]
            Get
                Return Me.objIssr
            End Get
            Set(ByVal Value As [String])
                ' Like Id, Issr is written only when it is not Nothing.
                Me.objIssr = Value
            End Set
        End Property
    End Class
End Namespace
