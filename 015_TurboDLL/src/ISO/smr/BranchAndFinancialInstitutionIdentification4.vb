Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A bank: its identification.
    ''' </summary>
    Public Class BranchAndFinancialInstitutionIdentification4

        <XmlElement("FinInstnId")>
        Public __FinInstnId As FinancialInstitutionIdentification7

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FinInstnId As FinancialInstitutionIdentification7
            Get
                If __FinInstnId Is Nothing Then __FinInstnId = New FinancialInstitutionIdentification7
                Return __FinInstnId
            End Get
            Set(value As FinancialInstitutionIdentification7)
                __FinInstnId = value
            End Set
        End Property

    End Class

End Namespace
