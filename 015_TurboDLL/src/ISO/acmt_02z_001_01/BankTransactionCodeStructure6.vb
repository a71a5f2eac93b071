Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The family of a bank transaction code (ICDT for transfers, IDDT for direct debits) and its
    ''' sub-family.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class BankTransactionCodeStructure6

        <XmlElement("Cd")>
        Public objCd As String

        <XmlElement("SubFmlyCd")>
        Public objSubFmlyCd As String

        <XmlIgnore()>
        Public Property Cd As String
            Get
                Return objCd
            End Get
            Set(value As String)
                objCd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property SubFmlyCd As String
            Get
                Return objSubFmlyCd
            End Get
            Set(value As String)
                objSubFmlyCd = value
            End Set
        End Property

    End Class

End Namespace
