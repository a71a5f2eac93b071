' Holds eight optional string identifiers of an organisation and one proprietary identification.
' XmlSerializer reads and writes the public fields. Each property is marked XmlIgnore and passes
' its field through, except PrtryId, whose getter creates the nested object on demand. Null
' strings are left out of the output, so the written element carries only the identifiers that
' were set.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The identifiers of an organisation, each optional.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class OrganisationIdentification2

        ''' <summary>
        ''' Each string is written exactly as assigned, with no check of format or length, and any
        ''' number of them may be set together.
        ''' </summary>
        <XmlElement("BIC")>
        Public __BIC As String

        <XmlElement("IBEI")>
        Public __IBEI As String

        <XmlElement("BEI")>
        Public __BEI As String

        <XmlElement("EANGLN")>
        Public __EANGLN As String

        <XmlElement("USCHU")>
        Public __USCHU As String

        <XmlElement("DUNS")>
        Public __DUNS As String

        <XmlElement("BkPtyId")>
        Public __BkPtyId As String

        <XmlElement("TaxIdNb")>
        Public __TaxIdNb As String

        ''' <summary>
        ''' Unlike the strings, this field stays null only until PrtryId is read. Once the getter
        ''' has created an empty GenericIdentification3, the serializer writes a PrtryId element
        ''' even if its Id and Issr are still null.
        ''' </summary>
        <XmlElement("PrtryId")>
        Public __PrtryId As GenericIdentification3

        <XmlIgnore()>
        Public Property BIC As String
            Get
                Return __BIC
            End Get
            Set(value As String)
                __BIC = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property IBEI As String
            Get
                Return __IBEI
            End Get
            Set(value As String)
                __IBEI = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property BEI As String
            Get
                Return __BEI
            End Get
            Set(value As String)
                __BEI = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property EANGLN As String
            Get
                Return __EANGLN
            End Get
            Set(value As String)
                __EANGLN = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property USCHU As String
            Get
                Return __USCHU
            End Get
            Set(value As String)
                __USCHU = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property DUNS As String
            Get
                Return __DUNS
            End Get
            Set(value As String)
                __DUNS = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property BkPtyId As String
            Get
                Return __BkPtyId
            End Get
            Set(value As String)
                __BkPtyId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property TaxIdNb As String
            Get
                Return __TaxIdNb
            End Get
            Set(value As String)
                __TaxIdNb = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PrtryId As GenericIdentification3
            Get
                ' Reading PrtryId to test whether it exists always returns an object, so to check
                ' for absence, test __PrtryId for Nothing instead.
                If __PrtryId Is Nothing Then __PrtryId = New GenericIdentification3
                Return __PrtryId
            End Get
            Set(value As GenericIdentification3)
                __PrtryId = value
            End Set
        End Property

    End Class

End Namespace
