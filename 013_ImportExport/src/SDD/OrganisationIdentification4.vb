' Maps pain.008.001.02 OrganisationIdentification4 for XmlSerializer. An organisation is
' identified by a BICOrBEI string, a list of Othr identifications, or both. Both are held in
' public fields that the serializer reads and writes, and the XmlIgnore properties wrap them for
' code.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="OrganisationIdentification4", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class OrganisationIdentification4
        ''' <summary>
        ''' A Nothing value omits BICOrBEI. No format check is made here, so any stored string is
        ''' written as given.
        ''' </summary>
        <XmlElement("BICOrBEI", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strBICOrBEI As String
        ''' <summary>
        ''' Because the attribute names the item type GenericOrganisationIdentification1, each entry
        ''' is written as its own Othr element, with no wrapper element around the list.
        ''' </summary>
        <XmlElement("Othr", GetType(GenericOrganisationIdentification1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objOthrCollection As GenericOrganisationIdentification1Collection

        <XmlIgnore()> _
        Public Property BICOrBEI() As String
            Get
                Return strBICOrBEI
            End Get
            Set(ByVal Value As String)
                strBICOrBEI = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property OthrCollection() As GenericOrganisationIdentification1Collection
            Get
                ' Creates an empty collection on first read and keeps it, so callers can add Othr
                ' entries without assigning a collection first.
                If objOthrCollection Is Nothing Then
                    objOthrCollection = New GenericOrganisationIdentification1Collection
                End If

                Return objOthrCollection
            End Get
            Set(ByVal Value As GenericOrganisationIdentification1Collection)
                objOthrCollection = Value
            End Set
        End Property

    End Class

End Namespace
