' Holds a generic financial identifier for pain.008.001.02 XML: an Id string, an optional
' scheme-name object and an optional issuer string. XmlSerializer writes the three public fields,
' skipping any left Nothing, and ignores the properties. The properties pass values through
' unchanged, except that the SchmeNm getter creates an empty scheme-name object on first read.
' Callers therefore set Id and Issr through plain setters and reach into SchmeNm through its
' getter, and that getter alone adds a SchmeNm element to the output.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class GenericFinancialIdentification1.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="GenericFinancialIdentification1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public Class GenericFinancialIdentification1

        ''' <summary>
        ''' Holds a string despite the obj prefix and is serialized as Id; a Nothing value is
        ''' omitted.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public objId As String
        ''' <summary>
        ''' Written as SchmeNm only when non-Nothing; the lazy getter below is the usual way it
        ''' becomes non-Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(FinancialIdentificationSchemeName1Choice), ElementName:="SchmeNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSchmeNm As FinancialIdentificationSchemeName1Choice
        ''' <summary>
        ''' Issuer text, written as Issr. A Nothing value is omitted, while an empty string gives an
        ''' empty element.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> _
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public objIssr As String

        ''' <summary>
        ''' Property Id.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Id() As String
            Get
                Return objId
            End Get
            Set(ByVal value As String)
                objId = value
            End Set
        End Property

        ''' <summary>
        ''' Property SchmeNm.Type: SuiteEntreprise.SDD.FinancialIdentificationSchemeName1Choice
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SchmeNm() As SuiteEntreprise.SDD.FinancialIdentificationSchemeName1Choice
            Get
                ' If SchmeNm is not meant to be sent, check objSchmeNm instead of this property.
                ' The getter stores a new, empty FinancialIdentificationSchemeName1Choice, and
                ' that object is then serialized.
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New SuiteEntreprise.SDD.FinancialIdentificationSchemeName1Choice
                End If
                Return objSchmeNm
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.FinancialIdentificationSchemeName1Choice)
                objSchmeNm = value
            End Set
        End Property

        ''' <summary>
        ''' Property Issr.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Issr() As String
            Get
                Return objIssr
            End Get
            Set(ByVal value As String)
                objIssr = value
            End Set
        End Property
    End Class
End Namespace
