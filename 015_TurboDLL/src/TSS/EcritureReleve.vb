Partial Public Module TSS

    ''' <summary>An entry of a statement as the smartphones receive it (signed amount, credit positive).</summary>
    Public Class EcritureReleve
        Public Property Date_Operation As Date
        Public Property Date_Valeur As Date
        Public Property Code_Operation As String
        Public Property Libelle As String
        Public Property Reference As String
        Public Property Montant As Double
    End Class

End Module
