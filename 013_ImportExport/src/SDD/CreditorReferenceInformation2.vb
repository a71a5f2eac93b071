' Holds the pain.008.001.02 CreditorReferenceInformation2 pair, a reference type Tp and the
' reference text Ref. XmlSerializer reads and writes only the public fields objTp and strRef, and
' the XmlIgnore properties wrap them for code. Each field is omitted from output while it is
' Nothing.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="CreditorReferenceInformation2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CreditorReferenceInformation2
        <XmlElement("Tp", GetType(CreditorReferenceType2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As CreditorReferenceType2
        <XmlElement("Ref", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strRef As String

        <XmlIgnore()> _
        Public Property Tp() As CreditorReferenceType2
            Get
                ' The first read creates an empty CreditorReferenceType2 and keeps it. After that
                ' objTp is non-Nothing, so a Tp element is serialized even if nothing was filled
                ' in; test objTp directly when you only need to know whether a type was given.
                If objTp Is Nothing Then
                    objTp = New CreditorReferenceType2
                End If

                Return objTp
            End Get
            Set(ByVal Value As CreditorReferenceType2)
                objTp = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Ref() As String
            Get
                Return strRef
            End Get
            Set(ByVal Value As String)
                strRef = Value
            End Set
        End Property
    End Class

End Namespace
