' Describes a message header for the XmlSerializer. The public fields carry the XML element names
' and are what gets read and written. The same-named properties are XmlIgnore and pass through to
' those fields, building the recipient and pagination objects on first read. No value is checked
' or filled in by this class; each one comes from the caller or from the parsed XML.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The identification and creation time of the message.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class GroupHeader42

        <XmlElement("MsgId")>
        Public objMsgId As String

        ''' <summary>
        ''' A Date has no Specified flag here, so CreDtTm is always written; if it is never set, it
        ''' goes out as Date.MinValue (year 1), formatted as xs:dateTime.
        ''' </summary>
        <XmlElement("CreDtTm", DataType:="dateTime")>
        Public objCreDtTm As Date

        <XmlElement("MsgRcpt")>
        Public objMsgRcpt As PartyIdentification32

        <XmlElement("MsgPgntn")>
        Public objMsgPgntn As Pagination

        <XmlElement("AddtlInf")>
        Public objAddtlInf As String

        <XmlIgnore()>
        Public Property MsgId As String
            Get
                Return objMsgId
            End Get
            Set(value As String)
                objMsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CreDtTm As Date
            Get
                Return objCreDtTm
            End Get
            Set(value As Date)
                objCreDtTm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property MsgRcpt As PartyIdentification32
            Get
                ' Reading MsgRcpt, even just to test it, leaves an empty object that is then
                ' written as an MsgRcpt element; test objMsgRcpt for Nothing to check presence
                ' without adding one.
                If objMsgRcpt Is Nothing Then objMsgRcpt = New PartyIdentification32
                Return objMsgRcpt
            End Get
            Set(value As PartyIdentification32)
                objMsgRcpt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property MsgPgntn As Pagination
            Get
                If objMsgPgntn Is Nothing Then objMsgPgntn = New Pagination
                Return objMsgPgntn
            End Get
            Set(value As Pagination)
                objMsgPgntn = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property AddtlInf As String
            Get
                Return objAddtlInf
            End Get
            Set(value As String)
                objAddtlInf = value
            End Set
        End Property

    End Class

End Namespace
