' Carries the reason for a status either as an enum code, which is flagged so it is written only
' once set, or as free text. Both can be set at once, since neither setter clears the other.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The reason of a status, as an ISO code or a proprietary one.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class StatusReason1Choice

        <XmlElement("Cd")>
        Public __Cd As TransactionRejectReason2Code

        ''' <summary>
        ''' XmlSerializer pairs this flag with __Cd by name; while it is false, only Prtry is
        ''' written, and only if it is not null.
        ''' </summary>
        <XmlIgnore()>
        Public __CdSpecified As Boolean

        <XmlElement("Prtry")>
        Public __Prtry As String

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property Cd As TransactionRejectReason2Code
            Get
                Return __Cd
            End Get
            Set(value As TransactionRejectReason2Code)
                __Cd = value
                __CdSpecified = True
            End Set
        End Property

        <XmlIgnore()>
        Public Property Prtry As String
            Get
                Return __Prtry
            End Get
            Set(value As String)
                __Prtry = value
            End Set
        End Property

    End Class

End Namespace
