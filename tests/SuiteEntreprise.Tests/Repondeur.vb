''' <summary>
''' Answers the program's windows from the test thread, as a user would: a Windows Forms timer
''' takes the window on top (the last visible one) and hands it to the test's answer. A window
''' still open when the time is up is closed (a dialog with Ignore), so that a test never hangs.
''' </summary>
Public NotInheritable Class Repondeur
    Implements IDisposable

    Private WithEvents minuterie As New Timer With {.Interval = 60}
    Private ReadOnly reponse As Func(Of Form, Boolean)
    Private fin As DateTime
    Private destruction As DateTime = DateTime.MaxValue
    Private ReadOnly traitees As New HashSet(Of Form)
    Private ReadOnly vues As New HashSet(Of Form)
    Private ReadOnly enCours As New HashSet(Of Form)
    ''' <summary>The texts of the message boxes met, in their order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The windows met, by the name of their type, in their order.</summary>
    Public ReadOnly Fenetres As New List(Of String)
    ''' <summary>An error raised by the test's answer (or the time running out), kept for the test.</summary>
    Public Erreur As Exception

    ''' <summary>
    ''' The answer returns True once it has acted on the window, which is then left alone; False
    ''' to be asked again at the next tick.
    ''' </summary>
    Public Sub New(ByVal reponse As Func(Of Form, Boolean), Optional ByVal intSecondes As Integer = 20)
        Me.reponse = reponse
        fin = DateTime.Now.AddSeconds(intSecondes)
        minuterie.Start()
    End Sub

    ''' <summary>The text of a message box (Mono's message box form keeps it in a field).</summary>
    Public Shared Function TexteMessage(ByVal f As Form) As String
        Dim champ = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(champ Is Nothing, f.Text, CStr(champ.GetValue(f)))
    End Function

    ''' <summary>The text of a report's pages, as its text export writes them.</summary>
    Public Shared Function TexteApercu(ByVal ps As DevExpress.XtraPrinting.PrintingSystem) As String
        Using ms As New MemoryStream()
            ps.ExportToText(ms)
            Return Text.Encoding.UTF8.GetString(ms.ToArray())
        End Using
    End Function

    ''' <summary>The text of the report that a print preview window (FormImpressionDevExpress) shows.</summary>
    Public Shared Function TexteApercu(ByVal f As Form) As String
        Return TexteApercu(DirectCast(f, FormImpressionDevExpress).PrintControl1.PrintingSystem)
    End Function

    ''' <summary>
    ''' The text of the report that a print preview window shows, then that of the report built a
    ''' second time, as the preview does when it is printed or exported again (or the message of what
    ''' that second build threw); the time of day, which changes from one build to the next, is left out.
    ''' </summary>
    Public Shared Function TexteApercuEtSecondeConstruction(ByVal f As Form) As Tuple(Of String, String)
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = DirectCast(f, FormImpressionDevExpress).PrintControl1.PrintingSystem
        Dim strPremier As String = Text.RegularExpressions.Regex.Replace(TexteApercu(ps), "\d\d:\d\d", "")
        Try
            DirectCast(ps.Document, DevExpress.XtraReports.UI.XtraReport).CreateDocument()
            Return Tuple.Create(strPremier, Text.RegularExpressions.Regex.Replace(TexteApercu(ps), "\d\d:\d\d", ""))
        Catch ex As Exception
            Return Tuple.Create(strPremier, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Chooses an item of a menu as the menu gives the click (ItemClicked): Mono's PerformClick
    ''' leaves ItemClicked out.
    ''' </summary>
    Public Shared Sub ChoisirDansLeMenu(ByVal menu As ToolStrip, ByVal item As ToolStripItem)
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menu, {New ToolStripItemClickedEventArgs(item)})
    End Sub

    Public Shared Function EstMessage(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Sub minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles minuterie.Tick
        Dim dessus As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible Then dessus = f
        Next
        If DateTime.Now > fin Then
            If Erreur Is Nothing Then Erreur = New TimeoutException("Fenêtre restée ouverte : " & If(dessus Is Nothing, "(aucune)", dessus.GetType().Name & " " & If(EstMessage(dessus), TexteMessage(dessus), dessus.Text)))
            ' Every window is closed, at each tick while any opens (the main window's closing may ask a question).
            If Application.OpenForms.Count = 0 Then minuterie.Stop()
            ' A window whose closing refuses Ignore (a check in its Closing) is disposed after 5 s.
            If destruction = DateTime.MaxValue Then destruction = DateTime.Now.AddSeconds(5)
            Dim blnDetruire As Boolean = DateTime.Now > destruction
            For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                f.DialogResult = DialogResult.Ignore
                If Not f.Modal Then f.Close()
                If blnDetruire Then f.Dispose()
            Next
            Return
        End If
        If dessus Is Nothing OrElse traitees.Contains(dessus) OrElse enCours.Contains(dessus) Then Return
        If vues.Add(dessus) Then
            Fenetres.Add(dessus.GetType().Name)
            If EstMessage(dessus) Then Messages.Add(TexteMessage(dessus))
        End If
        ' The answer runs from the window's message loop, not inside this tick: a window that it
        ' opens (a message box) is then answered at the next ticks.
        enCours.Add(dessus)
        dessus.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     If reponse(dessus) Then traitees.Add(dessus)
                                                 Catch ex As Exception
                                                     If Erreur Is Nothing Then Erreur = ex
                                                     fin = DateTime.MinValue
                                                 Finally
                                                     enCours.Remove(dessus)
                                                 End Try
                                             End Sub))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        minuterie.Stop()
        minuterie.Dispose()
    End Sub
End Class
