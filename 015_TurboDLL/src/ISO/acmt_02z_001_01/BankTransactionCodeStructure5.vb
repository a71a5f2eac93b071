Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The domain of a bank transaction code and its family.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class BankTransactionCodeStructure5

        <XmlElement("Cd")>
        Public objCd As String

        <XmlElement("Fmly")>
        Public objFmly As BankTransactionCodeStructure6

        <XmlIgnore()>
        Public Property Cd As String
            Get
                Return objCd
            End Get
            Set(value As String)
                objCd = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Fmly As BankTransactionCodeStructure6
            Get
                If objFmly Is Nothing Then objFmly = New BankTransactionCodeStructure6
                Return objFmly
            End Get
            Set(value As BankTransactionCodeStructure6)
                objFmly = value
            End Set
        End Property

    End Class

End Namespace
