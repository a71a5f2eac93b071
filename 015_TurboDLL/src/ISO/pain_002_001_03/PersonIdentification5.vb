Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The identification of a person (or, for the creditor scheme, the creditor identifier): its
    ''' other identifications.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class PersonIdentification5

        <XmlElement("Othr", GetType(GenericPersonIdentification1))>
        Public objOthrCollection As GenericPersonIdentification1Collection = New GenericPersonIdentification1Collection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OthrCollection As GenericPersonIdentification1Collection
            Get
                If objOthrCollection Is Nothing Then objOthrCollection = New GenericPersonIdentification1Collection
                Return objOthrCollection
            End Get
            Set(value As GenericPersonIdentification1Collection)
                objOthrCollection = value
            End Set
        End Property

    End Class

End Namespace
