Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A bank: its identification.
    ''' </summary>
    Public Class BranchAndFinancialInstitutionIdentification5

        <XmlElement("FinInstnId")>
        Public __FinInstnId As FinancialInstitutionIdentification8

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FinInstnId As FinancialInstitutionIdentification8
            Get
                If __FinInstnId Is Nothing Then __FinInstnId = New FinancialInstitutionIdentification8
                Return __FinInstnId
            End Get
            Set(value As FinancialInstitutionIdentification8)
                __FinInstnId = value
            End Set
        End Property

    End Class

End Namespace
