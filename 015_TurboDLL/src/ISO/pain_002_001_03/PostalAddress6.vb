' Holds a postal address for XmlSerializer, either as separate parts (street, building number,
' post code, town, country subdivision, country) or as free address lines. Each public obj field
' carries its element name, and each XmlIgnore property wraps one field for code. Only fields that
' are not Nothing are written, so unused parts leave no empty elements.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A postal address: its parts or its lines.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class PostalAddress6

        <XmlElement("StrtNm")>
        Public objStrtNm As String

        <XmlElement("BldgNb")>
        Public objBldgNb As String

        <XmlElement("PstCd")>
        Public objPstCd As String

        <XmlElement("TwnNm")>
        Public objTwnNm As String

        <XmlElement("CtrySubDvsn")>
        Public objCtrySubDvsn As String

        ''' <summary>
        ''' A plain String, so any text is written as given; no country code format is checked here.
        ''' </summary>
        <XmlElement("Ctry")>
        Public objCtry As String

        ''' <summary>
        ''' Each String in the list becomes one AdrLine element in list order, with no wrapper
        ''' element around them; an empty list writes none.
        ''' </summary>
        <XmlElement("AdrLine", GetType(String))>
        Public objAdrLineCollection As AdrLineCollection = New AdrLineCollection

        <XmlIgnore()>
        Public Property StrtNm As String
            Get
                Return objStrtNm
            End Get
            Set(value As String)
                objStrtNm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property BldgNb As String
            Get
                Return objBldgNb
            End Get
            Set(value As String)
                objBldgNb = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property PstCd As String
            Get
                Return objPstCd
            End Get
            Set(value As String)
                objPstCd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property TwnNm As String
            Get
                Return objTwnNm
            End Get
            Set(value As String)
                objTwnNm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CtrySubDvsn As String
            Get
                Return objCtrySubDvsn
            End Get
            Set(value As String)
                objCtrySubDvsn = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Ctry As String
            Get
                Return objCtry
            End Get
            Set(value As String)
                objCtry = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property AdrLineCollection As AdrLineCollection
            Get
                ' Because a Nothing set here is replaced on the next read, this property cannot
                ' tell an unset list from an empty one; check objAdrLineCollection for that.
                If objAdrLineCollection Is Nothing Then objAdrLineCollection = New AdrLineCollection
                Return objAdrLineCollection
            End Get
            Set(value As AdrLineCollection)
                objAdrLineCollection = value
            End Set
        End Property

    End Class

End Namespace
