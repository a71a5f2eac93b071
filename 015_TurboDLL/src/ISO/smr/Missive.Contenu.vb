Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The content of a missive read in types: the sepamail_missive_001 element (the other
    ''' elements stay in AutresElements).
    ''' </summary>
    Partial Public Class Missive

        <XmlElement("sepamail_missive_001")>
        Public Property sepamail_missive_001 As sepamail_missive_001

    End Class

End Namespace
