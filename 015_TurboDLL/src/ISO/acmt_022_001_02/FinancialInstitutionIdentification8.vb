' The serialized fields objBICFI and objNm hold the data, and the ignored BICFI and Nm properties
' pass values to and from them unchanged, so the XML and the calling code see the same strings.
Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' The identification of a bank: its BIC, or its name.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class FinancialInstitutionIdentification8

        <XmlElement("BICFI")>
        Public objBICFI As String

        <XmlElement("Nm")>
        Public objNm As String

        ''' <summary>
        ''' XmlIgnore keeps this property from being written a second time beside objBICFI.
        ''' </summary>
        <XmlIgnore()>
        Public Property BICFI As String
            Get
                Return objBICFI
            End Get
            Set(value As String)
                objBICFI = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Nm As String
            Get
                Return objNm
            End Get
            Set(value As String)
                objNm = value
            End Set
        End Property

    End Class

End Namespace
