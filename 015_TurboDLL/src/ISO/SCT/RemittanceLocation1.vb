' Combines a remittance identifier, a sending method and an electronic or postal address; each
' member is optional.
Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Where the remittance advice is sent.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class RemittanceLocation1
    Public RmtId As String

    Public RmtLctnMtd As RemittanceLocationMethod1Code

    ''' <summary>
    ''' RmtLctnMtd is written only while this is True, so its default value, FAXI, is otherwise left
    ''' out.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public RmtLctnMtdSpecified As Boolean

    Public RmtLctnElctrncAdr As String

    Public RmtLctnPstlAdr As NameAndAddress3
End Class

End Namespace
