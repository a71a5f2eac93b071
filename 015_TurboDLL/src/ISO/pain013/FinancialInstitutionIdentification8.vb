Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of a bank: its BIC.
    ''' </summary>
    Public Class FinancialInstitutionIdentification8

        Public Property BICFI As String

    End Class

End Namespace
