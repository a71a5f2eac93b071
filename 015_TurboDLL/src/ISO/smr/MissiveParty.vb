Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A party of a missive: the BIC of its bank and its account (an IBAN or a QXBAN).
    ''' </summary>
    Public Class MissiveParty

        Public Property BIC As String
        Public Property IBAN As String

    End Class

End Namespace
