''' <summary>
''' Answers the program's windows from a timer on the test thread, where the program's modal
''' loops run: every tick hands each visible open form to the action. A window still open when
''' the time is up is closed with Ignore, so that a test never hangs.
''' </summary>
Friend NotInheritable Class Repondeur
    Implements IDisposable

    Private WithEvents Minuterie As New Timer With {.Interval = 50}
    Private ReadOnly Action As Action(Of Form)
    Private ReadOnly Fin As Date

    Public Sub New(ByVal action As Action(Of Form), Optional ByVal secondes As Integer = 20)
        Me.Action = action
        Fin = Now.AddSeconds(secondes)
        Minuterie.Start()
    End Sub

    Private Sub Minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Minuterie.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not frm.Visible Then Continue For
            If Now > Fin Then
                frm.DialogResult = DialogResult.Ignore
            Else
                Action(frm)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Minuterie.Dispose()
    End Sub
End Class
