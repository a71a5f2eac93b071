' Names the scheme of an organisation identification for XmlSerializer, as a Cd element, a Prtry
' element, or both; each field left as Nothing is not written.
Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The scheme of an identification, as a code or a proprietary name.
    ''' </summary>
    Public Class OrganisationIdentificationSchemeName1Choice

        <XmlElement("Cd")>
        Public __Cd As String

        ''' <summary>
        ''' The serializer writes this element after Cd, following the order in which the fields are
        ''' declared.
        ''' </summary>
        <XmlElement("Prtry")>
        Public __Prtry As String

        <XmlIgnore()>
        Public Property Cd As String
            Get
                Return __Cd
            End Get
            Set(value As String)
                __Cd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Prtry As String
            Get
                Return __Prtry
            End Get
            Set(value As String)
                __Prtry = value
            End Set
        End Property

    End Class

End Namespace
