Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A party: its name, postal address, identification and country of residence.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class PartyIdentification8

        <XmlElement("Nm")>
        Public __Nm As String

        <XmlElement("PstlAdr")>
        Public __PstlAdr As PostalAddress1

        <XmlElement("Id")>
        Public __Id As Party2Choice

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
        Public Property PstlAdr As PostalAddress1
            Get
                If __PstlAdr Is Nothing Then __PstlAdr = New PostalAddress1
                Return __PstlAdr
            End Get
            Set(value As PostalAddress1)
                __PstlAdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Id As Party2Choice
            Get
                If __Id Is Nothing Then __Id = New Party2Choice
                Return __Id
            End Get
            Set(value As Party2Choice)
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
