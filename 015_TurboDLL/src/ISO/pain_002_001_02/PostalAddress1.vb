' Holds a postal address either as free lines or as separate street, building, post code, town,
' subdivision and country strings. Both kinds may be filled at once, since nothing here enforces
' one. XmlSerializer reads and writes the public fields, the properties pass values through, and
' the line list is created with the object and again by its getter if set to Nothing.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A postal address: its lines or its parts.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class PostalAddress1

        ''' <summary>
        ''' Each string in the list becomes its own AdrLine element placed directly inside the
        ''' address, in list order; an empty list writes no lines.
        ''' </summary>
        <XmlElement("AdrLine", GetType(String))>
        Public __AdrLineCollection As AdrLineCollection = New AdrLineCollection

        ''' <summary>
        ''' Each part string below is optional and is written only when it is not null.
        ''' </summary>
        <XmlElement("StrtNm")>
        Public __StrtNm As String

        <XmlElement("BldgNb")>
        Public __BldgNb As String

        <XmlElement("PstCd")>
        Public __PstCd As String

        <XmlElement("TwnNm")>
        Public __TwnNm As String

        <XmlElement("CtrySubDvsn")>
        Public __CtrySubDvsn As String

        <XmlElement("Ctry")>
        Public __Ctry As String

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property AdrLineCollection As AdrLineCollection
            Get
                ' Because the field starts with an empty list, this replaces only a list set to
                ' Nothing; add lines through AdrLineCollection.Add.
                If __AdrLineCollection Is Nothing Then __AdrLineCollection = New AdrLineCollection
                Return __AdrLineCollection
            End Get
            Set(value As AdrLineCollection)
                __AdrLineCollection = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property StrtNm As String
            Get
                Return __StrtNm
            End Get
            Set(value As String)
                __StrtNm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property BldgNb As String
            Get
                Return __BldgNb
            End Get
            Set(value As String)
                __BldgNb = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property PstCd As String
            Get
                Return __PstCd
            End Get
            Set(value As String)
                __PstCd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property TwnNm As String
            Get
                Return __TwnNm
            End Get
            Set(value As String)
                __TwnNm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CtrySubDvsn As String
            Get
                Return __CtrySubDvsn
            End Get
            Set(value As String)
                __CtrySubDvsn = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Ctry As String
            Get
                Return __Ctry
            End Get
            Set(value As String)
                __Ctry = value
            End Set
        End Property

    End Class

End Namespace
