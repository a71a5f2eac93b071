' Maps an XML element in the pain.001.001.03 namespace to either a code value (Cd) or a free-text
' value (Prtry) for XmlSerializer. The public obj fields carry the XML mapping. The properties are
' ignored by the serializer and only wrap those fields, except that the Cd setter also turns on
' objCdSpecified so the code is written out.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced),
    System.Xml.Serialization.XmlTypeAttribute(TypeName:="Authorisation1Choice", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class Authorisation1Choice

        <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
        Public objCd As Authorisation1Code

        ''' <summary>
        ''' XmlSerializer pairs this flag with objCd by its name. Cd is written only while this is
        ''' True, and the flag is set True when Cd is read from XML. Writing objCd directly leaves
        ''' the flag False.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public objCdSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPrtry As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As Authorisation1Code
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As Authorisation1Code)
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
