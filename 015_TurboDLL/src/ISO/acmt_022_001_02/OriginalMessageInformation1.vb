' Carries the identification, name and creation time of an original message for XML serialization.
' XmlSerializer writes the fields, the properties wrap them, and the CreDtTm setter also marks the
' time as present.
Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' The original message the advice answers: its identification, its name (pain.001 for
    ''' transfers, pain.008 for direct debits) and its date.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class OriginalMessageInformation1

        <XmlElement("MsgId")>
        Public objMsgId As String

        <XmlElement("MsgNmId")>
        Public objMsgNmId As String

        ''' <summary>
        ''' The dateTime data type keeps both the date and the time of day.
        ''' </summary>
        <XmlElement("CreDtTm", DataType:="dateTime")>
        Public objCreDtTm As Date

        ''' <summary>
        ''' XmlSerializer pairs this flag with objCreDtTm by name: while it is False, CreDtTm is not
        ''' written, and reading the element sets it to True.
        ''' </summary>
        <XmlIgnore()>
        Public objCreDtTmSpecified As Boolean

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
        Public Property MsgNmId As String
            Get
                Return objMsgNmId
            End Get
            Set(value As String)
                objMsgNmId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property CreDtTm As Date
            Get
                Return objCreDtTm
            End Get
            Set(value As Date)
                objCreDtTm = value
                objCreDtTmSpecified = True
            End Set
        End Property

    End Class

End Namespace
