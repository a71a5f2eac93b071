Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A SEPAmail missive: its identification, kind (a message, or the acknowledgement of one),
    ''' priority and order, its header (sender, receiver, time sent), its body (the message) and,
    ''' for an acknowledgement, its status.
    ''' </summary>
    Public Class sepamail_missive_001

        <XmlElement("MsvId")>
        Public __MsvId As String

        <XmlElement("MsvTyp")>
        Public __MsvTyp As MissiveType

        <XmlElement("MsvPri")>
        Public __MsvPri As PriorityCode

        <XmlElement("MsvOrd")>
        Public __MsvOrd As String

        <XmlElement("MsvHdr")>
        Public __MsvHdr As MissiveHeader

        <XmlElement("MsvBdy")>
        Public __MsvBdy As MissiveBody

        <XmlElement("MsvAcq")>
        Public __MsvAcq As MissiveAcquittement

        <XmlIgnore()>
        Public Property MsvId As String
            Get
                Return __MsvId
            End Get
            Set(value As String)
                __MsvId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property MsvTyp As MissiveType
            Get
                Return __MsvTyp
            End Get
            Set(value As MissiveType)
                __MsvTyp = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property MsvPri As PriorityCode
            Get
                Return __MsvPri
            End Get
            Set(value As PriorityCode)
                __MsvPri = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property MsvOrd As String
            Get
                Return __MsvOrd
            End Get
            Set(value As String)
                __MsvOrd = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property MsvHdr As MissiveHeader
            Get
                If __MsvHdr Is Nothing Then __MsvHdr = New MissiveHeader
                Return __MsvHdr
            End Get
            Set(value As MissiveHeader)
                __MsvHdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property MsvBdy As MissiveBody
            Get
                If __MsvBdy Is Nothing Then __MsvBdy = New MissiveBody
                Return __MsvBdy
            End Get
            Set(value As MissiveBody)
                __MsvBdy = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property MsvAcq As MissiveAcquittement
            Get
                If __MsvAcq Is Nothing Then __MsvAcq = New MissiveAcquittement
                Return __MsvAcq
            End Get
            Set(value As MissiveAcquittement)
                __MsvAcq = value
            End Set
        End Property

    End Class

End Namespace
