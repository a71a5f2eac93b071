' Holds the start and end of a statement period as two dateTime elements, each behind a plain
' property over its field.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The period a statement covers.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class DateTimePeriodDetails

        ''' <summary>
        ''' No Specified flags here, so both are always written; an unset one goes out as
        ''' Date.MinValue, 0001-01-01T00:00:00, and nothing checks that FrDtTm precedes ToDtTm.
        ''' </summary>
        <XmlElement("FrDtTm", DataType:="dateTime")>
        Public objFrDtTm As Date

        <XmlElement("ToDtTm", DataType:="dateTime")>
        Public objToDtTm As Date

        <XmlIgnore()>
        Public Property FrDtTm As Date
            Get
                Return objFrDtTm
            End Get
            Set(value As Date)
                objFrDtTm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property ToDtTm As Date
            Get
                Return objToDtTm
            End Get
            Set(value As Date)
                objToDtTm = value
            End Set
        End Property

    End Class

End Namespace
