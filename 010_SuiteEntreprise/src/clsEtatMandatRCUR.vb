''' <summary>
''' Supplies the fixed code "RCUR" and its label, the in-use state among the four mandate states
''' clsEtatMandat lists.
''' </summary>
Friend Class clsEtatMandatRCUR
    Inherits clsBaseEtatMandat

    Private strCodeRCUR As String = "RCUR"
    Private strLibelleRCUR As String = "Mandat en cours d'utilisation (RCUR)"

    Public Overrides ReadOnly Property Code() As String
        Get
            Return strCodeRCUR
        End Get
    End Property

    Public Overrides ReadOnly Property Libelle() As String
        Get
            Return strLibelleRCUR
        End Get
    End Property

End Class
