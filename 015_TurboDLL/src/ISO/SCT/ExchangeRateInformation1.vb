' Optional value-type fields are paired with Specified flags, because they cannot be left Nothing.
Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' The exchange rate agreed for a transfer.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class ExchangeRateInformation1
    Public XchgRate As Decimal

    ''' <summary>
    ''' While this is False, XchgRate is not written whatever its value; reading sets it to True
    ''' when the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public XchgRateSpecified As Boolean

    Public RateTp As ExchangeRateType1Code

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public RateTpSpecified As Boolean

    Public CtrctId As String
End Class

End Namespace
