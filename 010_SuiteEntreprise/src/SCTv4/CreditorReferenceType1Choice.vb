' Carries either a DocumentType3Code value (Cd) or a string (Prtry) for XmlSerializer in the
' pain.001.001.03 namespace. The public fields hold the mapping. The properties are ignored by the
' serializer, and the Cd setter also sets objCdSpecified so the value is written.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="CreditorReferenceType1Choice", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class CreditorReferenceType1Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    > _
        Public objCd As DocumentType3Code

        ''' <summary>
        ''' The enum in objCd can never be Nothing, so this flag alone decides whether a Cd element
        ''' appears. Code that assigns objCd directly must set this flag too.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objCdSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPrtry As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As DocumentType3Code
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As DocumentType3Code)
                ' Setting Cd does not clear Prtry, so both are written if both hold values.
                Me.objCd = Value
                Me.objCdSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Prtry() As [String]
            Get
                Return Me.objPrtry
            End Get
            Set(ByVal Value As [String])
                Me.objPrtry = Value
            End Set
        End Property
    End Class
End Namespace
