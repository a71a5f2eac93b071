Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' The root of an acmt.022.001.02 file (identification modification advice: the bank details of
    ''' customers that changed).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02"), XmlRoot("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02", IsNullable:=False)>
    Public Class Document

        <XmlElement("IdModAdvc")>
        Public objIdModAdvc As IdentificationModificationAdviceV02

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property IdModAdvc As IdentificationModificationAdviceV02
            Get
                If objIdModAdvc Is Nothing Then objIdModAdvc = New IdentificationModificationAdviceV02
                Return objIdModAdvc
            End Get
            Set(value As IdentificationModificationAdviceV02)
                objIdModAdvc = value
            End Set
        End Property

    End Class

End Namespace
