Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A bank: its identification.
    ''' </summary>
    Public Class BranchAndFinancialInstitutionIdentification5

        Public Property FinInstnId As FinancialInstitutionIdentification8

    End Class

End Namespace
