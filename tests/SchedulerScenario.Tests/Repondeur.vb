''' <summary>
''' Answers the program's windows from a timer on the test thread, where the program's modal
''' loops run: every tick hands each visible open form to the action.
''' </summary>
Friend NotInheritable Class Repondeur
    Implements IDisposable

    Private WithEvents Minuterie As New Timer With {.Interval = 50}
    Private ReadOnly Action As Action(Of Form)

    Public Sub New(ByVal action As Action(Of Form))
        Me.Action = action
        Minuterie.Start()
    End Sub

    Private Sub Minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Minuterie.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If frm.Visible Then Action(frm)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Minuterie.Dispose()
    End Sub
End Class
