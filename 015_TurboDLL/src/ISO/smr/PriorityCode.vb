Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The priority of a missive.
    ''' </summary>
    Public Enum PriorityCode
        <XmlEnum("normal")> NORMAL
    End Enum

End Namespace
