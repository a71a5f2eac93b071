' Holds an account identifier for ISO 20022 pain.008.001.02 XML, either as an IBAN string or as a
' nested GenericAccountIdentification1. XmlSerializer writes and reads the public fields, which
' carry the element attributes. The XmlIgnore properties only wrap those fields for code. Every
' field that is not Nothing is written, so the caller chooses the branch by filling only one of
' them.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class AccountIdentification4Choice.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="AccountIdentification4Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class AccountIdentification4Choice

        ''' <summary>
        ''' Because IsNullable is False, a Nothing IBAN is left out of the XML entirely, so leaving
        ''' it unset is how the Othr branch alone gets written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="IBAN", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objIBAN As String
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(GenericAccountIdentification1), ElementName:="Othr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objOthr As GenericAccountIdentification1

        ''' <summary>
        ''' Property IBAN.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IBAN() As String
            Get
                Return objIBAN
            End Get
            Set(ByVal value As String)
                objIBAN = value
            End Set
        End Property

        ''' <summary>
        ''' Property Othr.Type: SuiteEntreprise.SDD.GenericAccountIdentification1
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Othr() As SuiteEntreprise.SDD.GenericAccountIdentification1
            Get
                ' Reading Othr creates and keeps an empty child when none exists. Even a read-only
                ' check through this property therefore makes the field non-Nothing, and an empty
                ' Othr element is then serialized next to any IBAN. Test objOthr directly when
                ' only checking for presence.
                If objOthr Is Nothing Then
                    objOthr = New SuiteEntreprise.SDD.GenericAccountIdentification1
                End If
                Return objOthr
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.GenericAccountIdentification1)
                objOthr = value
            End Set
        End Property
    End Class
End Namespace
