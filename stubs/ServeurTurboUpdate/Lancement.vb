' Stand-in for the suite's update server (see Serveur.vb): starts the server on 127.0.0.1 and
' serves until Enter or the end of the process; each request is written on the console.
'   ServeurTurboUpdate.exe [port] [dossier] [places] [attente en ms] [ARRET]
' (defaults: 8087, ServeurTurboUpdate beside the exe, 1 place, 10000 ms; ARRET stops the
' background downloads).
Module Lancement

    Sub Main(ByVal CmdArgs() As String)
        Dim port As Integer = 8087
        If CmdArgs.Length > 0 Then port = CInt(CmdArgs(0))
        Dim dossier As String = If(CmdArgs.Length > 1, CmdArgs(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServeurTurboUpdate"))
        Using serveur As New Serveur(port, dossier)
            If CmdArgs.Length > 2 Then serveur.Attente.Places = CInt(CmdArgs(2))
            If CmdArgs.Length > 3 Then serveur.TempsAttente = CInt(CmdArgs(3))
            serveur.Arret = CmdArgs.Length > 4 AndAlso CmdArgs(4).ToUpperInvariant() = "ARRET"
            AddHandler serveur.Requete, Sub(page, parametres) Console.WriteLine(page & " " & String.Join("&", parametres.AllKeys.Select(Function(cle) cle & "=" & parametres(cle))))
            serveur.Demarrer()
            Console.WriteLine("ServeurTurboUpdate : " & serveur.Adresse & " (mises à jour dans " & dossier & ", version courante " & If(serveur.VersionCourante, "aucune") & ")")
            ' Without a console (started in the background), the server runs until it is stopped.
            If Console.In.ReadLine() Is Nothing Then Thread.Sleep(Timeout.Infinite)
        End Using
    End Sub

End Module
