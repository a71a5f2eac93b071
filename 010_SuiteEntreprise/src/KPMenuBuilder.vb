''' <summary>
''' Placeholder menu builder that keeps an empty Hashtable and has two menu-loading methods with no
''' bodies.
''' </summary>
Public Class KPMenuBuilder
    Private DicCode As Hashtable
    Sub New()
        DicCode = New Hashtable
    End Sub
    Sub LoadMenu()

    End Sub

    Sub LoadMenuReferentiel()
    End Sub

End Class
