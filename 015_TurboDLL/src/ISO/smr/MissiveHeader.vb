Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The header of a missive (MsvHdr): the sender's bank and account, the time it was sent (as
    ''' written, ISO 8601) and the receiver's bank and account.
    ''' </summary>
    Public Class MissiveHeader

        <XmlElement("Snd")>
        Public __Snd As MissiveParty

        <XmlElement("SndDtTm")>
        Public __SndDtTm As String

        <XmlElement("Rcv")>
        Public __Rcv As MissiveParty

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Snd As MissiveParty
            Get
                If __Snd Is Nothing Then __Snd = New MissiveParty
                Return __Snd
            End Get
            Set(value As MissiveParty)
                __Snd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property SndDtTm As String
            Get
                Return __SndDtTm
            End Get
            Set(value As String)
                __SndDtTm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Rcv As MissiveParty
            Get
                If __Rcv Is Nothing Then __Rcv = New MissiveParty
                Return __Rcv
            End Get
            Set(value As MissiveParty)
                __Rcv = value
            End Set
        End Property

    End Class

End Namespace
