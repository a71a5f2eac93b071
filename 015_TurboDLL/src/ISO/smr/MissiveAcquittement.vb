' Holds the status and description of an acknowledgement for XML serialization; the properties
' pass values straight to the fields.
Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The acknowledgement of a missive (MsvAcq): its status and its description.
    ''' </summary>
    Public Class MissiveAcquittement

        ''' <summary>
        ''' Both are plain strings with no allowed values checked here; Nothing means the element is
        ''' not written.
        ''' </summary>
        <XmlElement("AcqSta")>
        Public __AcqSta As String

        <XmlElement("AcqDes")>
        Public __AcqDes As String

        <XmlIgnore()>
        Public Property AcqSta As String
            Get
                Return __AcqSta
            End Get
            Set(value As String)
                __AcqSta = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property AcqDes As String
            Get
                Return __AcqDes
            End Get
            Set(value As String)
                __AcqDes = value
            End Set
        End Property

    End Class

End Namespace
