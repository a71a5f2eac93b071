Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of an organisation: its BIC, or its other identifications (Othr).
    ''' </summary>
    Public Class OrganisationIdentification8

        <XmlElement("AnyBIC")>
        Public __AnyBIC As String

        <XmlElement("Othr")>
        Public __OthrCollection As List(Of GenericOrganisationIdentification1) = New List(Of GenericOrganisationIdentification1)

        <XmlIgnore()>
        Public Property AnyBIC As String
            Get
                Return __AnyBIC
            End Get
            Set(value As String)
                __AnyBIC = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OthrCollection As List(Of GenericOrganisationIdentification1)
            Get
                If __OthrCollection Is Nothing Then __OthrCollection = New List(Of GenericOrganisationIdentification1)
                Return __OthrCollection
            End Get
            Set(value As List(Of GenericOrganisationIdentification1))
                __OthrCollection = value
            End Set
        End Property

    End Class

End Namespace
