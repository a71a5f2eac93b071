' Holds a count and an optional sum of entries; NbOfNtries is kept as text, so no number is
' checked or parsed here.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A number of entries and their sum.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class NumberAndSumOfTransactions1

        <XmlElement("NbOfNtries")>
        Public objNbOfNtries As String

        <XmlElement("Sum", DataType:="decimal")>
        Public objSum As Decimal

        ''' <summary>
        ''' The XmlSerializer pairs this flag with objSum by its name: Sum is written only while the
        ''' flag is True, and reading XML sets it when a Sum element is present. While it is unset,
        ''' the Sum getter returns 0.
        ''' </summary>
        <XmlIgnore()>
        Public objSumSpecified As Boolean

        <XmlIgnore()>
        Public Property NbOfNtries As String
            Get
                Return objNbOfNtries
            End Get
            Set(value As String)
                objNbOfNtries = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property Sum As Decimal
            Get
                Return objSum
            End Get
            Set(value As Decimal)
                objSum = value
                objSumSpecified = True
            End Set
        End Property

    End Class

End Namespace
