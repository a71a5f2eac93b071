Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' An account: its identification (IBAN by default, see ItemChoiceType3), type, currency and name.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class CashAccount7
    Public Id As AccountIdentification3Choice

    Public Tp As CashAccountType2

    Public Ccy As String

    Public Nm As String
End Class

End Namespace
