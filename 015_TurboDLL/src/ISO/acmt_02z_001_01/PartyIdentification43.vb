Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' A party: its name, postal address, identification and country of residence.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class PartyIdentification43

        <XmlElement("Nm")>
        Public objNm As String

        <XmlElement("PstlAdr")>
        Public objPstlAdr As PostalAddress6

        <XmlElement("Id")>
        Public objId As Party11Choice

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
        Public Property Id As Party11Choice
            Get
                If objId Is Nothing Then objId = New Party11Choice
                Return objId
            End Get
            Set(value As Party11Choice)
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
