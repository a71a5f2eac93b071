' Carries either a CashAccountType4Code value (Cd) or a string (Prtry) for XmlSerializer in the
' pain.001.001.03 namespace. The serializer works on the public obj fields. The properties are
' excluded from serialization, and the Cd setter also marks the code as present.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
     , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="CashAccountType2", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class CashAccountType2

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
        > _
        Public objCd As CashAccountType4Code

        ''' <summary>
        ''' Its name ties this flag to objCd for XmlSerializer. While it is False no Cd element is
        ''' written, whatever objCd holds. On reading, it becomes True only if Cd was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objCdSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPrtry As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As CashAccountType4Code
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As CashAccountType4Code)
                ' Prtry is not cleared here, so both elements are written if both were set.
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
