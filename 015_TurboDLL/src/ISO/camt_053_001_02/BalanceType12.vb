Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The type of a balance.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class BalanceType12

        <XmlElement("CdOrPrtry")>
        Public objCdOrPrtry As BalanceType5Choice

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdOrPrtry As BalanceType5Choice
            Get
                If objCdOrPrtry Is Nothing Then objCdOrPrtry = New BalanceType5Choice
                Return objCdOrPrtry
            End Get
            Set(value As BalanceType5Choice)
                objCdOrPrtry = value
            End Set
        End Property

    End Class

End Namespace
