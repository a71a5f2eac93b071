' Holds one identification of a person: the Id and Issr strings plus a nested scheme-name choice.
' XmlSerializer works on the obj fields, and the properties are hidden from it and only forward to
' those fields, creating the scheme object when first read.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' Another identification of a person, with its scheme and issuer.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class GenericPersonIdentification1

        <XmlElement("Id")>
        Public objId As String

        <XmlElement("SchmeNm")>
        Public objSchmeNm As PersonIdentificationSchemeName1Choice

        <XmlElement("Issr")>
        Public objIssr As String

        <XmlIgnore()>
        Public Property Id As String
            Get
                Return objId
            End Get
            Set(value As String)
                objId = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property SchmeNm As PersonIdentificationSchemeName1Choice
            Get
                ' The first read of SchmeNm stores a new empty scheme object, so a SchmeNm element
                ' is written from then on even if nothing in it is set. Assigning Nothing drops it
                ' again.
                If objSchmeNm Is Nothing Then objSchmeNm = New PersonIdentificationSchemeName1Choice
                Return objSchmeNm
            End Get
            Set(value As PersonIdentificationSchemeName1Choice)
                objSchmeNm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Issr As String
            Get
                Return objIssr
            End Get
            Set(value As String)
                objIssr = value
            End Set
        End Property

    End Class

End Namespace
