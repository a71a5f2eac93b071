Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A reason of a status: who gave it, its code and its free texts.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class StatusReasonInformation8

        <XmlElement("Orgtr")>
        Public objOrgtr As PartyIdentification32

        <XmlElement("Rsn")>
        Public objRsn As StatusReason6Choice

        <XmlElement("AddtlInf", GetType(String))>
        Public objAddtlInfCollection As AddtlInfCollection = New AddtlInfCollection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Orgtr As PartyIdentification32
            Get
                If objOrgtr Is Nothing Then objOrgtr = New PartyIdentification32
                Return objOrgtr
            End Get
            Set(value As PartyIdentification32)
                objOrgtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Rsn As StatusReason6Choice
            Get
                If objRsn Is Nothing Then objRsn = New StatusReason6Choice
                Return objRsn
            End Get
            Set(value As StatusReason6Choice)
                objRsn = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property AddtlInfCollection As AddtlInfCollection
            Get
                If objAddtlInfCollection Is Nothing Then objAddtlInfCollection = New AddtlInfCollection
                Return objAddtlInfCollection
            End Get
            Set(value As AddtlInfCollection)
                objAddtlInfCollection = value
            End Set
        End Property

    End Class

End Namespace
