Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The type of a balance as a code (Cd) or a proprietary text (Prtry).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class BalanceType5Choice

        <XmlElement("Cd")>
        Public objCd As BalanceType12Code

        <XmlIgnore()>
        Public objCdSpecified As Boolean

        <XmlElement("Prtry")>
        Public objPrtry As String

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property Cd As BalanceType12Code
            Get
                Return objCd
            End Get
            Set(value As BalanceType12Code)
                objCd = value
                objCdSpecified = True
            End Set
        End Property

        <XmlIgnore()>
        Public Property Prtry As String
            Get
                Return objPrtry
            End Get
            Set(value As String)
                objPrtry = value
            End Set
        End Property

    End Class

End Namespace
