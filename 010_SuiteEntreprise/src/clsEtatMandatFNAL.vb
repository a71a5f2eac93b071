''' <summary>
''' Supplies the fixed code "FNAL" and its label, the last-use state among the four mandate states
''' clsEtatMandat lists.
''' </summary>
Friend Class clsEtatMandatFNAL
    Inherits clsBaseEtatMandat

    Private strCodeFNAL As String = "FNAL"
    Private strLibelleFNAL As String = "Dernière utilisation du mandat (FNAL)"

    Public Overrides ReadOnly Property Code() As String
        Get
            Return strCodeFNAL
        End Get
    End Property

    Public Overrides ReadOnly Property Libelle() As String
        Get
            Return strLibelleFNAL
        End Get
    End Property

End Class
