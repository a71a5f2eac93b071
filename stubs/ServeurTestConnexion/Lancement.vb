' Stand-in for the connection-test web site and the company proxy (see Serveur.vb): starts the
' server on 127.0.0.1 and serves until Enter or the end of the process.
'   ServeurTestConnexion.exe [port] [utilisateur:motdepasse]
Module Lancement

    Sub Main(ByVal CmdArgs() As String)
        Dim port As Integer = 8085
        If CmdArgs.Length > 0 Then port = CInt(CmdArgs(0))
        Dim identifiants As String = If(CmdArgs.Length > 1, CmdArgs(1), "")
        Using serveur As New Serveur(port, identifiants)
            serveur.Demarrer()
            Console.WriteLine("ServeurTestConnexion : http://127.0.0.1:" & serveur.Port & "/" & If(identifiants <> "", " (proxy avec authentification)", ""))
            ' Without a console (started in the background), the server runs until it is stopped.
            If Console.In.ReadLine() Is Nothing Then Thread.Sleep(Timeout.Infinite)
        End Using
    End Sub

End Module
