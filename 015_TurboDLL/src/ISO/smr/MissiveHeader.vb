Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The header of a missive (MsvHdr): the sender's bank and account.
    ''' </summary>
    Public Class MissiveHeader

        Public Property Snd As MissiveParty

    End Class

End Namespace
