Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A reason of a status: who gave it, its code and its free texts.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class StatusReasonInformation1

        <XmlElement("StsOrgtr")>
        Public __StsOrgtr As PartyIdentification8

        <XmlElement("StsRsn")>
        Public __StsRsn As StatusReason1Choice

        <XmlElement("AddtlStsRsnInf", GetType(String))>
        Public __AddtlStsRsnInfCollection As AddtlStsRsnInfCollection = New AddtlStsRsnInfCollection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property StsOrgtr As PartyIdentification8
            Get
                If __StsOrgtr Is Nothing Then __StsOrgtr = New PartyIdentification8
                Return __StsOrgtr
            End Get
            Set(value As PartyIdentification8)
                __StsOrgtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property StsRsn As StatusReason1Choice
            Get
                If __StsRsn Is Nothing Then __StsRsn = New StatusReason1Choice
                Return __StsRsn
            End Get
            Set(value As StatusReason1Choice)
                __StsRsn = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property AddtlStsRsnInfCollection As AddtlStsRsnInfCollection
            Get
                If __AddtlStsRsnInfCollection Is Nothing Then __AddtlStsRsnInfCollection = New AddtlStsRsnInfCollection
                Return __AddtlStsRsnInfCollection
            End Get
            Set(value As AddtlStsRsnInfCollection)
                __AddtlStsRsnInfCollection = value
            End Set
        End Property

    End Class

End Namespace
