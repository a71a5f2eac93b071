''' <summary>
''' Supplies the fixed code "FRST" and its label, the first-use state among the four mandate states
''' clsEtatMandat lists.
''' </summary>
Friend Class clsEtatMandatFRST
    Inherits clsBaseEtatMandat

    Private strCodeFRST As String = "FRST"
    Private strLibelleFRST As String = "Première utilisation du mandat (FRST)"

    Public Overrides ReadOnly Property Code() As String
        Get
            Return strCodeFRST
        End Get
    End Property

    Public Overrides ReadOnly Property Libelle() As String
        Get
            Return strLibelleFRST
        End Get
    End Property

End Class
