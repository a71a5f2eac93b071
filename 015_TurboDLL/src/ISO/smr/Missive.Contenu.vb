Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The content of a missive read in types: the sepamail_missive_001 element (the other elements
    ''' stay in AutresElements).
    ''' </summary>
    Partial Public Class Missive

        <XmlElement("sepamail_missive_001")>
        Public __sepamail_missive_001 As sepamail_missive_001

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property sepamail_missive_001 As sepamail_missive_001
            Get
                If __sepamail_missive_001 Is Nothing Then __sepamail_missive_001 = New sepamail_missive_001
                Return __sepamail_missive_001
            End Get
            Set(value As sepamail_missive_001)
                __sepamail_missive_001 = value
            End Set
        End Property

    End Class

End Namespace
