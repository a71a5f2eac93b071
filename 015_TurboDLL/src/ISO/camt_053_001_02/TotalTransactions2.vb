Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The totals of the entries of a statement.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class TotalTransactions2

        <XmlElement("TtlNtries")>
        Public objTtlNtries As NumberAndSumOfTransactions2

        <XmlElement("TtlCdtNtries")>
        Public objTtlCdtNtries As NumberAndSumOfTransactions1

        <XmlElement("TtlDbtNtries")>
        Public objTtlDbtNtries As NumberAndSumOfTransactions1

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TtlNtries As NumberAndSumOfTransactions2
            Get
                If objTtlNtries Is Nothing Then objTtlNtries = New NumberAndSumOfTransactions2
                Return objTtlNtries
            End Get
            Set(value As NumberAndSumOfTransactions2)
                objTtlNtries = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TtlCdtNtries As NumberAndSumOfTransactions1
            Get
                If objTtlCdtNtries Is Nothing Then objTtlCdtNtries = New NumberAndSumOfTransactions1
                Return objTtlCdtNtries
            End Get
            Set(value As NumberAndSumOfTransactions1)
                objTtlCdtNtries = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TtlDbtNtries As NumberAndSumOfTransactions1
            Get
                If objTtlDbtNtries Is Nothing Then objTtlDbtNtries = New NumberAndSumOfTransactions1
                Return objTtlDbtNtries
            End Get
            Set(value As NumberAndSumOfTransactions1)
                objTtlDbtNtries = value
            End Set
        End Property

    End Class

End Namespace
