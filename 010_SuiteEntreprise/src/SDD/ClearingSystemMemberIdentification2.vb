' Pairs a clearing-system identifier with a member identifier for pain.008.001.02 XML. ClrSysId is
' a child object reached through a property that creates it on first read, while MmbId is a plain
' string. XmlSerializer works on the public fields and ignores both properties.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class ClearingSystemMemberIdentification2.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ClearingSystemMemberIdentification2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public Class ClearingSystemMemberIdentification2

        ''' <summary>
        ''' Left out of the XML while Nothing; the ClrSysId getter below fills it on first read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ClearingSystemIdentification2Choice), ElementName:="ClrSysId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objClrSysId As ClearingSystemIdentification2Choice
        ''' <summary>
        ''' A Nothing MmbId is omitted, but an empty string is still written as an empty MmbId
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MmbId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strMmbId As String

        ''' <summary>
        ''' Property ClrSysId.Type: SuiteEntreprise.SDD.ClearingSystemIdentification2Choice
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClrSysId() As SuiteEntreprise.SDD.ClearingSystemIdentification2Choice
            Get
                ' Reading ClrSysId, for instance to test its content, creates and keeps an empty
                ' ClearingSystemIdentification2Choice. From then on it is serialized as an empty
                ' ClrSysId element, so test objClrSysId directly to avoid that.
                If objClrSysId Is Nothing Then
                    objClrSysId = New SuiteEntreprise.SDD.ClearingSystemIdentification2Choice
                End If
                Return objClrSysId
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.ClearingSystemIdentification2Choice)
                objClrSysId = value
            End Set
        End Property

        ''' <summary>
        ''' Property MmbId.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MmbId() As String
            Get
                Return strMmbId
            End Get
            Set(ByVal value As String)
                strMmbId = value
            End Set
        End Property
    End Class
End Namespace
