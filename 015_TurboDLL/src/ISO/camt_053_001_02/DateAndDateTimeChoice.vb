Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A date (Dt) or a date and time (DtTm); the one that is set is written.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class DateAndDateTimeChoice

        <XmlElement("Dt", DataType:="date")>
        Public objDt As Date

        <XmlIgnore()>
        Public objDtSpecified As Boolean

        <XmlElement("DtTm", DataType:="dateTime")>
        Public objDtTm As Date

        <XmlIgnore()>
        Public objDtTmSpecified As Boolean

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property Dt As Date
            Get
                Return objDt
            End Get
            Set(value As Date)
                objDt = value
                objDtSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property DtTm As Date
            Get
                Return objDtTm
            End Get
            Set(value As Date)
                objDtTm = value
                objDtTmSpecified = True
            End Set
        End Property

    End Class

End Namespace
