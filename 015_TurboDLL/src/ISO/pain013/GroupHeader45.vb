Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The header of a request: its identification, its time, the number of transactions, their
    ''' total and the initiating party (the creditor).
    ''' </summary>
    Public Class GroupHeader45

        <XmlElement("MsgId")>
        Public __MsgId As String

        <XmlElement("CreDtTm", DataType:="dateTime")>
        Public __CreDtTm As Date

        <XmlElement("NbOfTxs")>
        Public __NbOfTxs As String

        <XmlElement("CtrlSum", DataType:="decimal")>
        Public __CtrlSum As Decimal

        <XmlIgnore()>
        Public __CtrlSumSpecified As Boolean

        <XmlElement("InitgPty")>
        Public __InitgPty As PartyIdentification43

        <XmlIgnore()>
        Public Property MsgId As String
            Get
                Return __MsgId
            End Get
            Set(value As String)
                __MsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CreDtTm As Date
            Get
                Return __CreDtTm
            End Get
            Set(value As Date)
                __CreDtTm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property NbOfTxs As String
            Get
                Return __NbOfTxs
            End Get
            Set(value As String)
                __NbOfTxs = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property CtrlSum As Decimal
            Get
                Return __CtrlSum
            End Get
            Set(value As Decimal)
                __CtrlSum = value
                __CtrlSumSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property InitgPty As PartyIdentification43
            Get
                If __InitgPty Is Nothing Then __InitgPty = New PartyIdentification43
                Return __InitgPty
            End Get
            Set(value As PartyIdentification43)
                __InitgPty = value
            End Set
        End Property

    End Class

End Namespace
