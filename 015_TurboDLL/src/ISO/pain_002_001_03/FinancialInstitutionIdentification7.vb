' Carries a bank's BIC and name as two optional string elements. The XmlIgnore properties only
' read and write the obj fields that XmlSerializer handles, and a field left Nothing is not
' written, so setting only BIC yields just a BIC element.
Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The identification of a bank: its BIC, or its name.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class FinancialInstitutionIdentification7

        <XmlElement("BIC")>
        Public objBIC As String

        <XmlElement("Nm")>
        Public objNm As String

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

    End Class

End Namespace
