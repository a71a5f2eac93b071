''' <summary>
''' Answers the program's windows from a timer on the test thread, where the program's modal loops
''' run: the window on top (the last visible one) is handed to the test's answer, which returns
''' True once it has acted on it. A message box is answered by the test's answer to its text (OK
''' when the test gives none); the texts are kept. A window still open when the time is up is
''' closed with Ignore, so that a test never hangs.
''' </summary>
Public NotInheritable Class Repondeur
    Implements IDisposable

    Private WithEvents Minuterie As New Timer With {.Interval = 50}
    Private ReadOnly Reponse As Func(Of Form, Boolean)
    Private ReadOnly ReponseMessage As Func(Of String, DialogResult)
    Private ReadOnly Fin As Date
    Private ReadOnly Traitees As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public Erreur As Exception

    Public Sub New(ByVal reponse As Func(Of Form, Boolean), Optional ByVal reponseMessage As Func(Of String, DialogResult) = Nothing, Optional ByVal secondes As Integer = 20)
        Me.Reponse = reponse
        Me.ReponseMessage = reponseMessage
        Fin = Now.AddSeconds(secondes)
        Minuterie.Start()
    End Sub

    ''' <summary>The text of a message box (Mono's message box form keeps it in a field), or Nothing.</summary>
    Public Shared Function TexteMessage(ByVal frm As Form) As String
        Dim champ = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(champ Is Nothing, Nothing, CStr(champ.GetValue(frm)))
    End Function

    ''' <summary>A control of the window by its name.</summary>
    Public Shared Function Controle(Of T As Control)(ByVal frm As Form, ByVal nom As String) As T
        Return CType(frm.Controls.Find(nom, True)(0), T)
    End Function

    Private Sub Minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Minuterie.Tick
        Dim dessus As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
        If Now > Fin Then
            Minuterie.Stop()
            If Erreur Is Nothing Then Erreur = New TimeoutException("Fenêtre restée ouverte : " & If(dessus Is Nothing, "(aucune)", dessus.Text))
            For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                f.DialogResult = DialogResult.Ignore
            Next
            Return
        End If
        If dessus Is Nothing OrElse Traitees.Contains(dessus) Then Return
        Dim texte As String = TexteMessage(dessus)
        Try
            If texte IsNot Nothing Then
                Messages.Add(texte)
                Traitees.Add(dessus)
                Dim resultat As DialogResult = If(ReponseMessage Is Nothing, DialogResult.OK, ReponseMessage(texte))
                dessus.BeginInvoke(New MethodInvoker(Sub() dessus.DialogResult = resultat))
            ElseIf Reponse(dessus) Then
                Traitees.Add(dessus)
            End If
        Catch ex As Exception
            If Erreur Is Nothing Then Erreur = ex
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Minuterie.Dispose()
        If Erreur IsNot Nothing Then Throw New Exception("Réponse aux fenêtres : " & Erreur.Message, Erreur)
    End Sub
End Class
