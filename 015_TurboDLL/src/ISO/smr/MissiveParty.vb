Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A party of a missive: the BIC of its bank and its account (an IBAN or a QXBAN).
    ''' </summary>
    Public Class MissiveParty

        <XmlElement("BIC")>
        Public __BIC As String

        <XmlElement("IBAN")>
        Public __IBAN As String

        <XmlIgnore()>
        Public Property BIC As String
            Get
                Return __BIC
            End Get
            Set(value As String)
                __BIC = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property IBAN As String
            Get
                Return __IBAN
            End Get
            Set(value As String)
                __IBAN = value
            End Set
        End Property

    End Class

End Namespace
