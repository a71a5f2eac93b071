Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A SEPAmail missive: its header (sender, receiver) and its body (the message).
    ''' </summary>
    Public Class sepamail_missive_001

        Public Property MsvHdr As MissiveHeader
        Public Property MsvBdy As MissiveBody

    End Class

End Namespace
