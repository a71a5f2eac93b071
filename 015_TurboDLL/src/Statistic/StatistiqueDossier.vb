Partial Public Module Statistic

    ''' <summary>What a data folder holds, for the statistics (no names, no amounts).</summary>
    Public Class StatistiqueDossier
        Public Property Id_Suite As String
        Public Property Nb_Societes As Integer
        Public Property Nb_Comptes As Integer
        Public Property Nb_Releves As Integer
        Public Property Nb_Ecritures As Integer
        Public Property Nb_Operations As Integer
        Public Property Nb_Smartphones As Integer
    End Class

End Module
