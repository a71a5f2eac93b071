' Describes the type of a referred document in pain.008.001.02 XML as a code-or-proprietary choice
' object plus an optional issuer string. XmlSerializer writes the two public fields when they are
' non-Nothing. The CdOrPrtry property creates its choice object on first read, so callers can set
' a value through it directly.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class ReferredDocumentType2.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentType2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class ReferredDocumentType2

        ''' <summary>
        ''' Written as CdOrPrtry only while non-Nothing. It becomes non-Nothing by assignment, by
        ''' deserialization or on the first read of CdOrPrtry.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReferredDocumentType1Choice), ElementName:="CdOrPrtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCdOrPrtry As ReferredDocumentType1Choice

        ''' <summary>
        ''' Issuer text: omitted when Nothing, and written as an empty Issr element when it is an
        ''' empty string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objIssr As String

        ''' <summary>
        ''' Property CdOrPrtry.Type: SuiteEntreprise.SDD.ReferredDocumentType1Choice
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CdOrPrtry() As SuiteEntreprise.SDD.ReferredDocumentType1Choice
            Get
                ' Even reading CdOrPrtry to inspect it stores a new, empty
                ' ReferredDocumentType1Choice, which is then serialized. Check objCdOrPrtry when
                ' only testing for presence.
                If objCdOrPrtry Is Nothing Then
                    objCdOrPrtry = New SuiteEntreprise.SDD.ReferredDocumentType1Choice
                End If
                Return objCdOrPrtry
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.ReferredDocumentType1Choice)
                objCdOrPrtry = value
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
