Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' An identification of an organisation, with its scheme (SEPAMAIL.EU for the creditor's
    ''' emitter number) and its issuer.
    ''' </summary>
    Public Class GenericOrganisationIdentification1

        <XmlElement("Id")>
        Public __Id As String

        <XmlElement("SchmeNm")>
        Public __SchmeNm As OrganisationIdentificationSchemeName1Choice

        <XmlElement("Issr")>
        Public __Issr As String

        <XmlIgnore()>
        Public Property Id As String
            Get
                Return __Id
            End Get
            Set(value As String)
                __Id = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property SchmeNm As OrganisationIdentificationSchemeName1Choice
            Get
                If __SchmeNm Is Nothing Then __SchmeNm = New OrganisationIdentificationSchemeName1Choice
                Return __SchmeNm
            End Get
            Set(value As OrganisationIdentificationSchemeName1Choice)
                __SchmeNm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Issr As String
            Get
                Return __Issr
            End Get
            Set(value As String)
                __Issr = value
            End Set
        End Property

    End Class

End Namespace
