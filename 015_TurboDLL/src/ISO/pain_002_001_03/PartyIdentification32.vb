Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A party: its name, postal address, identification and country of residence.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class PartyIdentification32

        <XmlElement("Nm")>
        Public objNm As String

        <XmlElement("PstlAdr")>
        Public objPstlAdr As PostalAddress6

        <XmlElement("Id")>
        Public objId As Party6Choice

        <XmlElement("CtryOfRes")>
        Public objCtryOfRes As String

        <XmlIgnore()>
        Public Property Nm As String
            Get
                Return objNm
            End Get
            Set(value As String)
                objNm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PstlAdr As PostalAddress6
            Get
                If objPstlAdr Is Nothing Then objPstlAdr = New PostalAddress6
                Return objPstlAdr
            End Get
            Set(value As PostalAddress6)
                objPstlAdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Id As Party6Choice
            Get
                If objId Is Nothing Then objId = New Party6Choice
                Return objId
            End Get
            Set(value As Party6Choice)
                objId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CtryOfRes As String
            Get
                Return objCtryOfRes
            End Get
            Set(value As String)
                objCtryOfRes = value
            End Set
        End Property

    End Class

End Namespace
