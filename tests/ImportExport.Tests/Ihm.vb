''' <summary>The controls of the program's windows, reached by their name as a user finds them on screen.</summary>
Public Module Ihm

    Public Function Ctrl(Of T As Class)(ByVal f As Control, ByVal strNom As String) As T
        Dim trouves As Control() = f.Controls.Find(strNom, True)
        If trouves.Length > 0 Then Return CType(CObj(trouves(0)), T)
        ' Components that are not controls (tab pages kept by their tab control...) are the form's fields.
        Dim p = f.GetType().GetProperty(strNom, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If p IsNot Nothing Then Return CType(p.GetValue(f, Nothing), T)
        Throw New ArgumentException("Contrôle introuvable : " & strNom & " dans " & f.GetType().Name)
    End Function

    Public Sub Clic(ByVal f As Control, ByVal strNom As String)
        Ctrl(Of Button)(f, strNom).PerformClick()
    End Sub

    Public Sub Repondre(ByVal f As Form, ByVal resultat As DialogResult)
        f.DialogResult = resultat
    End Sub

End Module
