' Describes an authorisation in pain.008.001.02 XML as either a code from Authorisation1Code or a
' free-text proprietary string. XmlSerializer writes the public fields objCd and strPrtry, while
' Cd and Prtry are XmlIgnore wrappers for code. An enum cannot be Nothing, so whether Cd appears
' is decided by a separate Boolean flag, which the Cd setter raises.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class Authorisation1Choice.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Authorisation1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public Class Authorisation1Choice

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As SuiteEntreprise.SDD.Authorisation1Code
        ''' <summary>
        ''' Backing store for objCdSpecified. In this class only that property and the Cd setter
        ''' write to it, so it stays False until one of them is used.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public blnCdSpecified As Boolean
        ''' <summary>
        ''' XmlSerializer looks for a public Boolean named after the serialized member plus
        ''' "Specified", here objCd plus Specified. It writes Cd only while this is True, and sets
        ''' it True when a Cd element is read. If the name stopped matching the field, Cd would
        ''' always be written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Property objCdSpecified() As Boolean
            Get
                Return blnCdSpecified
            End Get
            Set(ByVal value As Boolean)
                blnCdSpecified = value
            End Set
        End Property
        ''' <summary>
        ''' A Nothing Prtry is omitted, so which branch appears depends on whether Cd's flag is
        ''' raised and whether Prtry is filled.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public strPrtry As String

        ''' <summary>
        ''' Property Cd.Type: SuiteEntreprise.SDD.Authorisation1Code
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
            Public Property Cd() As SuiteEntreprise.SDD.Authorisation1Code
            Get
                Return Me.objCd
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.Authorisation1Code)
                ' Any assignment through Cd puts a Cd element in the output, even when the value
                ' equals the enum default. Writing objCd directly leaves the flag as it was.
                Me.objCd = value
                blnCdSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Property Prtry.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
            Public Property Prtry() As String
            Get
                Return strPrtry
            End Get
            Set(ByVal value As String)
                strPrtry = value
            End Set
        End Property
    End Class
End Namespace
