' Stand-in for the Ellisphere rating service (see Serveur.vb): starts the server on 127.0.0.1 and
' serves until Enter or the end of the process; each request is written on the console.
'   ServeurEllisphere.exe [port] [dossier]
' (defaults: 8088, ServeurEllisphere beside the exe: Comptes.txt and Entreprises.txt).
Module Lancement

    Sub Main(ByVal CmdArgs() As String)
        Dim port As Integer = 8088
        If CmdArgs.Length > 0 Then port = CInt(CmdArgs(0))
        Dim dossier As String = If(CmdArgs.Length > 1, CmdArgs(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServeurEllisphere"))
        Using serveur As New Serveur(port, dossier)
            AddHandler serveur.Requete, Sub(service, utilisateur) Console.WriteLine(service & " " & utilisateur)
            serveur.Demarrer()
            Console.WriteLine("ServeurEllisphere : " & serveur.Adresse & " (données dans " & dossier & ")")
            ' Without a console (started in the background), the server runs until it is stopped.
            If Console.In.ReadLine() Is Nothing Then Thread.Sleep(Timeout.Infinite)
        End Using
    End Sub

End Module
