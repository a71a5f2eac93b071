Imports System.Xml
Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' One missive of a SEPAmail file (an Msv element). Its content (the sepamail_missive_001
    ''' element and whatever it holds) is kept as read, so that a file can be cut into several
    ''' without losing anything; typed members added to this Partial class take their own elements
    ''' and leave the rest here.
    ''' </summary>
    Partial Public Class Missive

        <XmlAnyElement()>
        Public Property AutresElements As XmlElement()

        <XmlAnyAttribute()>
        Public Property AutresAttributs As XmlAttribute()

    End Class

End Namespace
