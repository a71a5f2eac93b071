Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' One transaction made on the former account: the parties to it.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class EntryTransaction4

        <XmlElement("RltdPties")>
        Public objRltdPties As TransactionParties3

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property RltdPties As TransactionParties3
            Get
                If objRltdPties Is Nothing Then objRltdPties = New TransactionParties3
                Return objRltdPties
            End Get
            Set(value As TransactionParties3)
                objRltdPties = value
            End Set
        End Property

    End Class

End Namespace
