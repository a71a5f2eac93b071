' Holds the reference of a direct-debit mandate and its optional signature date. The date is
' written only while its flag is set.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The mandate of a direct debit: its reference and the date it was signed.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class MandateRelatedInformation6

        <XmlElement("MndtId")>
        Public objMndtId As String

        <XmlElement("DtOfSgntr", DataType:="date")>
        Public objDtOfSgntr As Date

        ''' <summary>
        ''' XmlSerializer pairs this flag with objDtOfSgntr by its name. While it is False the date
        ''' is not written, and on reading it becomes True when the element is present.
        ''' </summary>
        <XmlIgnore()>
        Public objDtOfSgntrSpecified As Boolean

        <XmlIgnore()>
        Public Property MndtId As String
            Get
                Return objMndtId
            End Get
            Set(value As String)
                objMndtId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property DtOfSgntr As Date
            Get
                Return objDtOfSgntr
            End Get
            Set(value As Date)
                objDtOfSgntr = value
                ' Assigning objDtOfSgntr directly leaves this flag unchanged.
                objDtOfSgntrSpecified = True
            End Set
        End Property

    End Class

End Namespace
