' Stand-in for the bank's telemaintenance server (see Serveur.vb): starts the server on 127.0.0.1
' and serves until Enter or the end of the process.
'   ServeurTelemaintenance.exe [port] [dossier] [numéro de série...]
' Each serial number given opens an intervention for it at start (its number is written).
Module Lancement

    Sub Main(ByVal CmdArgs() As String)
        Dim port As Integer = 8086
        If CmdArgs.Length > 0 Then port = CInt(CmdArgs(0))
        Dim dossier As String = If(CmdArgs.Length > 1, CmdArgs(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServeurTelemaintenance"))
        Using serveur As New Serveur(port, dossier)
            serveur.Demarrer()
            Console.WriteLine("ServeurTelemaintenance : " & serveur.Adresse & " (fichiers dans " & dossier & ")")
            For i As Integer = 2 To CmdArgs.Length - 1
                Console.WriteLine("Intervention " & serveur.OuvrirIntervention(CmdArgs(i)) & " ouverte pour " & CmdArgs(i))
            Next
            ' Without a console (started in the background), the server runs until it is stopped.
            If Console.In.ReadLine() Is Nothing Then Thread.Sleep(Timeout.Infinite)
        End Using
    End Sub

End Module
