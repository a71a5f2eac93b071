' Holds the scheme name of an organisation identification in pain.008.001.02, either as a Cd
' string or as a Prtry string. XmlSerializer maps the public fields, and the XmlIgnore properties
' wrap them one to one.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="OrganisationIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class OrganisationIdentificationSchemeName1Choice
        <XmlElement("Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strCd As String
        ''' <summary>
        ''' Cd and Prtry are independent fields, and nothing here makes them exclusive. If both are
        ''' set, both elements are written, Cd first; set the other one to Nothing to keep a single
        ''' choice. Each is omitted while it is Nothing.
        ''' </summary>
        <XmlElement("Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strPrtry As String

        <XmlIgnore()> _
        Public Property Cd() As String
            Get
                Return strCd
            End Get
            Set(ByVal Value As String)
                strCd = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Prtry() As String
            Get
                Return strPrtry
            End Get
            Set(ByVal Value As String)
                strPrtry = Value
            End Set
        End Property
    End Class

End Namespace
