Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A party: its name, its postal address and its identification.
    ''' </summary>
    Public Class PartyIdentification43

        <XmlElement("Nm")>
        Public __Nm As String

        <XmlElement("PstlAdr")>
        Public __PstlAdr As PostalAddress6

        <XmlElement("Id")>
        Public __Id As Party11Choice

        <XmlElement("CtryOfRes")>
        Public __CtryOfRes As String

        <XmlIgnore()>
        Public Property Nm As String
            Get
                Return __Nm
            End Get
            Set(value As String)
                __Nm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PstlAdr As PostalAddress6
            Get
                If __PstlAdr Is Nothing Then __PstlAdr = New PostalAddress6
                Return __PstlAdr
            End Get
            Set(value As PostalAddress6)
                __PstlAdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Id As Party11Choice
            Get
                If __Id Is Nothing Then __Id = New Party11Choice
                Return __Id
            End Get
            Set(value As Party11Choice)
                __Id = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CtryOfRes As String
            Get
                Return __CtryOfRes
            End Get
            Set(value As String)
                __CtryOfRes = value
            End Set
        End Property

    End Class

End Namespace
