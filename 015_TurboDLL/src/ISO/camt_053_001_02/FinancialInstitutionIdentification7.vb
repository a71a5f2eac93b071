' Holds a bank's identification as three XML elements in the camt.053 namespace: BIC and Nm as
' plain text, and PstlAdr as a nested address. The public fields carry the XmlElement names, and
' the XmlSerializer reads and writes them. The properties over those fields are XmlIgnore, so each
' value is serialized once.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A bank by its BIC, name and address.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class FinancialInstitutionIdentification7

        <XmlElement("BIC")>
        Public objBIC As String

        <XmlElement("Nm")>
        Public objNm As String

        <XmlElement("PstlAdr")>
        Public objPstlAdr As PostalAddress6

        <XmlIgnore()>
        Public Property BIC As String
            Get
                Return objBIC
            End Get
            Set(value As String)
                objBIC = value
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

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PstlAdr As PostalAddress6
            Get
                ' Reading PstlAdr, even only to test it, leaves an empty address that is then
                ' written as a PstlAdr element; check objPstlAdr for Nothing to test presence
                ' without creating one.
                If objPstlAdr Is Nothing Then objPstlAdr = New PostalAddress6
                Return objPstlAdr
            End Get
            Set(value As PostalAddress6)
                objPstlAdr = value
            End Set
        End Property

    End Class

End Namespace
