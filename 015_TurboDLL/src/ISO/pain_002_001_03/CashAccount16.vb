' Describes an account for XmlSerializer. The public obj fields carry the Id, Ccy and Nm elements,
' and the matching properties are excluded from serialization and only read or write those fields,
' so each value appears once in the XML.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' An account: its identification, currency and name.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class CashAccount16

        <XmlElement("Id")>
        Public objId As AccountIdentification4Choice

        <XmlElement("Ccy")>
        Public objCcy As String

        <XmlElement("Nm")>
        Public objNm As String

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Id As AccountIdentification4Choice
            Get
                ' Reading Id on a fresh account stores an empty identification, so an Id element
                ' is written from then on even if neither IBAN nor Othr is filled. A Ccy or Nm
                ' left Nothing is not written.
                If objId Is Nothing Then objId = New AccountIdentification4Choice
                Return objId
            End Get
            Set(value As AccountIdentification4Choice)
                objId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Ccy As String
            Get
                Return objCcy
            End Get
            Set(value As String)
                objCcy = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Nm As String
            Get
                Return objNm
            End Get
            Set(value As String)
                objNm = value
            End Set
        End Property

    End Class

End Namespace
