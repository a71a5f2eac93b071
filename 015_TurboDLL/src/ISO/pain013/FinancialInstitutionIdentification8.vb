' Wraps a bank's BIC for XmlSerializer: the public field gives the BICFI element, and the
' XmlIgnore property reads and writes that same field; a value of Nothing writes no element.
Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of a bank: its BIC.
    ''' </summary>
    Public Class FinancialInstitutionIdentification8

        <XmlElement("BICFI")>
        Public __BICFI As String

        <XmlIgnore()>
        Public Property BICFI As String
            Get
                Return __BICFI
            End Get
            Set(value As String)
                __BICFI = value
            End Set
        End Property

    End Class

End Namespace
