Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The root of a pain.002.001.02 file (payment status report, 2006 version of the schema): one
    ''' pain.002.001.02 element.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02"), XmlRoot("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02", IsNullable:=False)>
    Public Class Document

        <XmlElement("pain.002.001.02")>
        Public __pain_002_001_02 As pain00200102

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property pain_002_001_02 As pain00200102
            Get
                If __pain_002_001_02 Is Nothing Then __pain_002_001_02 = New pain00200102
                Return __pain_002_001_02
            End Get
            Set(value As pain00200102)
                __pain_002_001_02 = value
            End Set
        End Property

    End Class

End Namespace
