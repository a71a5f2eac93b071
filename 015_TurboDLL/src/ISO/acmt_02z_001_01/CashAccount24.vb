Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' An account: its identification and name.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class CashAccount24

        <XmlElement("Id")>
        Public objId As AccountIdentification4Choice

        <XmlElement("Nm")>
        Public objNm As String

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Id As AccountIdentification4Choice
            Get
                If objId Is Nothing Then objId = New AccountIdentification4Choice
                Return objId
            End Get
            Set(value As AccountIdentification4Choice)
                objId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Nm As String
            Get
                Return objNm
            End Get
            Set(value As String)
                objNm = value
            End Set
        End Property

    End Class

End Namespace
