Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The number of entries of one bank transaction code.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class TotalsPerBankTransactionCode3

        <XmlElement("NbOfNtries")>
        Public objNbOfNtries As String

        <XmlElement("BkTxCd")>
        Public objBkTxCd As BankTransactionCodeStructure4

        <XmlIgnore()>
        Public Property NbOfNtries As String
            Get
                Return objNbOfNtries
            End Get
            Set(value As String)
                objNbOfNtries = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property BkTxCd As BankTransactionCodeStructure4
            Get
                If objBkTxCd Is Nothing Then objBkTxCd = New BankTransactionCodeStructure4
                Return objBkTxCd
            End Get
            Set(value As BankTransactionCodeStructure4)
                objBkTxCd = value
            End Set
        End Property

    End Class

End Namespace
