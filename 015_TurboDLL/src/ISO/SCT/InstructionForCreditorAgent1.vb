' Pairs a coded instruction with free text.
Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' An instruction for the creditor's bank.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class InstructionForCreditorAgent1
    Public Cd As Instruction3Code

    ''' <summary>
    ''' Cd is written only while this is True, so its default value, CHQB, stays out of the file.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public CdSpecified As Boolean

    Public InstrInf As String
End Class

End Namespace
