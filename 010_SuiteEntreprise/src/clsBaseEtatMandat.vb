''' <summary>
''' Base for the mandate states: each subclass supplies a fixed code and label.
''' </summary>
Friend MustInherit Class clsBaseEtatMandat

    Public MustOverride ReadOnly Property Code() As String
    Public MustOverride ReadOnly Property Libelle() As String

End Class
