' Stands in for the TSS (VALNOTRA) smartphone server: the command that starts the local
' replacement. ServeurTSS.exe [--port 8421] [--dossier <folder>] listens on
' http://127.0.0.1:<port>/ until stopped, its state in the folder (by default ServeurTSS beside
' the program): its key (cle_serveur.xml; cle_publique.xml is what a suite keeps in
' AUTH_SEV2.CLE_TSS), the suites it knows (suites\<id>.cer), its smartphones and files
' (etat.xml) and the messages received (recus\).
Module Program

    Sub Main(ByVal args As String())
        Dim intPort As Integer = 8421
        Dim strDossier As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServeurTSS")
        For i As Integer = 0 To args.Length - 2
            If args(i) = "--port" Then intPort = CInt(args(i + 1))
            If args(i) = "--dossier" Then strDossier = args(i + 1)
        Next
        Dim serveur As New ServeurTSS(strDossier, intPort)
        serveur.Demarrer()
        Console.WriteLine("Serveur TSS sur " & serveur.Url & " (dossier " & strDossier & ")")
        Console.WriteLine("Clé publique à garder dans AUTH_SEV2.CLE_TSS : " & Path.Combine(strDossier, "cle_publique.xml"))
        Dim arret As New Threading.ManualResetEvent(False)
        AddHandler Console.CancelKeyPress, Sub(s, e)
                                               e.Cancel = True
                                               arret.Set()
                                           End Sub
        arret.WaitOne()
        serveur.Arreter()
    End Sub

End Module
