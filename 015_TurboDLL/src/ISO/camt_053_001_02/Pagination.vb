' Holds a page number as text and a last-page flag for the XmlSerializer, with properties that
' only pass through to the fields.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The page number of a message sent in several pages.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class Pagination

        <XmlElement("PgNb")>
        Public objPgNb As String

        ''' <summary>
        ''' No Specified flag goes with this Boolean, so LastPgInd is always written, as false when
        ''' it was never set.
        ''' </summary>
        <XmlElement("LastPgInd", DataType:="boolean")>
        Public objLastPgInd As Boolean

        <XmlIgnore()>
        Public Property PgNb As String
            Get
                Return objPgNb
            End Get
            Set(value As String)
                objPgNb = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property LastPgInd As Boolean
            Get
                Return objLastPgInd
            End Get
            Set(value As Boolean)
                objLastPgInd = value
            End Set
        End Property

    End Class

End Namespace
