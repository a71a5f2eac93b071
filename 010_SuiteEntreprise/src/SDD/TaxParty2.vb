' Describes a tax party in pain.008.001.02 XML by tax id, registration id and tax type strings,
' plus an optional TaxAuthorisation1 object. XmlSerializer writes the four public fields, omitting
' any that is Nothing, and ignores the properties. The string properties pass values straight
' through with no checks, while Authstn creates an empty authorisation on first read. Order of
' calls therefore matters: reading Authstn before deciding whether to send an authorisation
' already commits an Authstn element to the output.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class TaxParty2.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxParty2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public Class TaxParty2

        ''' <summary>
        ''' Stored and written exactly as assigned. A Nothing value drops TaxId, and an empty string
        ''' writes an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strTaxId As String
        ''' <summary>
        ''' Independent of TaxId: either, both or neither may be set, and each appears only when
        ''' non-Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="RegnId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strRegnId As String
        ''' <summary>
        ''' Free-text tax type under the same rule that Nothing means absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strTaxTp As String
        ''' <summary>
        ''' Written as Authstn only while non-Nothing. Assign Nothing to drop it after the getter
        ''' has created one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(TaxAuthorisation1), ElementName:="Authstn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAuthstn As TaxAuthorisation1

        ''' <summary>
        ''' Property TaxId.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TaxId() As String
            Get
                Return strTaxId
            End Get
            Set(ByVal value As String)
                strTaxId = value
            End Set
        End Property

        ''' <summary>
        ''' Property RegnId.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RegnId() As String
            Get
                Return strRegnId
            End Get
            Set(ByVal value As String)
                strRegnId = value
            End Set
        End Property

        ''' <summary>
        ''' Property TaxTp.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TaxTp() As String
            Get
                Return strTaxTp
            End Get
            Set(ByVal value As String)
                strTaxTp = value
            End Set
        End Property

        ''' <summary>
        ''' Property Authstn.Type: SuiteEntreprise.SDD.TaxAuthorisation1
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Authstn() As SuiteEntreprise.SDD.TaxAuthorisation1
            Get
                ' Creates and keeps an empty TaxAuthorisation1 so callers can fill its members
                ' through the property. A read used only to check its content has the same effect,
                ' so test objAuthstn for that instead.
                If objAuthstn Is Nothing Then
                    objAuthstn = New SuiteEntreprise.SDD.TaxAuthorisation1
                End If
                Return objAuthstn
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.TaxAuthorisation1)
                objAuthstn = value
            End Set
        End Property
    End Class
End Namespace
