' Identifies a private person in pain.008.001.02 XML through an optional date-and-place-of-birth
' object and a collection of other identifiers. XmlSerializer works only on the two public fields
' and leaves out either one while it is Nothing. The XmlIgnore properties create an empty object
' or collection on first read, so callers can fill them in place.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class PersonIdentification5.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PersonIdentification5", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public Class PersonIdentification5

        ''' <summary>
        ''' Written as DtAndPlcOfBirth only when non-Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(DateAndPlaceOfBirth), ElementName:="DtAndPlcOfBirth", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDtAndPlcOfBirth As DateAndPlaceOfBirth
        ''' <summary>
        ''' The attribute names GenericPersonIdentification1 as the item type, so each entry becomes
        ''' its own Othr element directly under this one, with no wrapping list element. On reading,
        ''' repeated Othr elements are gathered back into the collection.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(GenericPersonIdentification1), ElementName:="Othr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objOthrCollection As GenericPersonIdentification1Collection
        ''' <summary>
        ''' Property DtAndPlcOfBirth.Type: SuiteEntreprise.SDD.DateAndPlaceOfBirth
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DtAndPlcOfBirth() As SuiteEntreprise.SDD.DateAndPlaceOfBirth
            Get
                ' Reading this property creates and keeps an empty DateAndPlaceOfBirth, which is
                ' then written as an empty element. Check objDtAndPlcOfBirth instead when only
                ' testing for presence.
                If objDtAndPlcOfBirth Is Nothing Then
                    objDtAndPlcOfBirth = New SuiteEntreprise.SDD.DateAndPlaceOfBirth
                End If
                Return objDtAndPlcOfBirth
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.DateAndPlaceOfBirth)
                objDtAndPlcOfBirth = value
            End Set
        End Property

        ''' <summary>
        ''' Property OthrCollection.Type: SuiteEntreprise.SDD.GenericPersonIdentification1Collection 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OthrCollection() As SuiteEntreprise.SDD.GenericPersonIdentification1Collection
            Get
                ' Creating the collection on first read lets callers add identifiers through
                ' OthrCollection without constructing it. An empty collection writes no Othr
                ' elements at all.
                If objOthrCollection Is Nothing Then
                    objOthrCollection = New SuiteEntreprise.SDD.GenericPersonIdentification1Collection
                End If
                Return objOthrCollection
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.GenericPersonIdentification1Collection)
                objOthrCollection = value
            End Set
        End Property
    End Class
End Namespace
