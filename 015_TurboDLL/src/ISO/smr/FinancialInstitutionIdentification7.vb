' Holds a bank's BIC for XML serialization; the property passes the value straight to the field,
' with no check of its format.
Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The identification of a bank: its BIC.
    ''' </summary>
    Public Class FinancialInstitutionIdentification7

        <XmlElement("BIC")>
        Public __BIC As String

        <XmlIgnore()>
        Public Property BIC As String
            Get
                Return __BIC
            End Get
            Set(value As String)
                __BIC = value
            End Set
        End Property

    End Class

End Namespace
