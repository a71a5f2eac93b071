''' <summary>
''' Supplies the fixed code "OOFF" and its label, the one-off state among the four mandate states
''' clsEtatMandat lists.
''' </summary>
Friend Class clsEtatMandatOOFF
    Inherits clsBaseEtatMandat

    Private strCodeOOFF As String = "OOFF"
    Private strLibelleOOFF As String = "Mandat ponctuel"

    Public Overrides ReadOnly Property Code() As String
        Get
            Return strCodeOOFF
        End Get
    End Property

    Public Overrides ReadOnly Property Libelle() As String
        Get
            Return strLibelleOOFF
        End Get
    End Property

End Class
