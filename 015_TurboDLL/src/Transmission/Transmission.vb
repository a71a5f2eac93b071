''' <summary>
''' TurboDLL.Transmission: the sending of the files of the outgoing operations (OPERATION of
''' SE_ETEW), which the teletransmission program (Turbo_Teletransmission.exe, beside the
''' programs) carries out, one operation at a time.
''' </summary>
Partial Public Module Transmission

    ''' <summary>
    ''' The outgoing operations (SENS_TRANSFERT A) that have files ready to go, by operation name:
    ''' files needing no validation, or whose validation was given (ACCEPTED).
    ''' </summary>
    Friend Function FichiersEnvoyables() As Dictionary(Of String, List(Of String))
        Dim dic As New Dictionary(Of String, List(Of String))
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT NOM_OPERATION, NOM_FICHIER FROM OPERATION WHERE SENS_TRANSFERT = 'A'", AccesModules.ListeModule.ModuleTransmission.BDD)
        If dt Is Nothing Then Return dic
        For Each dr As DataRow In dt.Rows
            Dim strModele As String = TransformeCStr(dr("NOM_FICHIER"))
            Dim intSeparateur As Integer = Math.Max(strModele.LastIndexOf("\"c), strModele.LastIndexOf("/"c))
            If intSeparateur <= 0 OrElse Not Directory.Exists(strModele.Substring(0, intSeparateur)) Then Continue For
            For Each strFichier As String In Directory.GetFiles(strModele.Substring(0, intSeparateur), strModele.Substring(intSeparateur + 1))
                Dim objFichier As New ParapheurValideur.ClassParapheurValideur(strFichier, Nothing)
                If objFichier.RecupInfosValideurs("PROFIL_SE", True).Count = 0 OrElse objFichier.EtatValidation = TSS.Action.ACCEPTED.ToString() Then
                    Dim strOperation As String = TransformeCStr(dr("NOM_OPERATION"))
                    If Not dic.ContainsKey(strOperation) Then dic.Add(strOperation, New List(Of String))
                    dic(strOperation).Add(strFichier)
                End If
            Next
        Next
        Return dic
    End Function

    ''' <summary>
    ''' Sends every file ready to go for the profile: the teletransmission program is run for each
    ''' operation that has some (/ope+"file pattern" /profils+"profile" /auto+ /autoclose+), one after
    ''' the other. False when it is missing or an operation fails.
    ''' </summary>
    Public Function EnvoyerToutFichiers(ByVal strProfil As String) As Boolean
        Dim strExe As String = Path.Combine(RepertoireProgramme(), "Turbo_Teletransmission.exe")
        If Not File.Exists(strExe) Then
            AddEntreeRapport("Télétransmission impossible : " & strExe & " absent", , True, True)
            Return False
        End If
        Dim blnOK As Boolean = True
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT NOM_OPERATION, NOM_FICHIER FROM OPERATION WHERE SENS_TRANSFERT = 'A'", AccesModules.ListeModule.ModuleTransmission.BDD)
        Dim dicEnvoyables As Dictionary(Of String, List(Of String)) = FichiersEnvoyables()
        For Each dr As DataRow In dt.Rows
            Dim strOperation As String = TransformeCStr(dr("NOM_OPERATION"))
            If Not dicEnvoyables.ContainsKey(strOperation) Then Continue For
            Dim strArguments As String = "/ope+""" & TransformeCStr(dr("NOM_FICHIER")) & """ /profils+""" & strProfil & """ /auto+ /autoclose+"
            AddEntreeRapport("Télétransmission de l'opération '" & strOperation & "' (" & dicEnvoyables(strOperation).Count & " fichier" & Pluriel(dicEnvoyables(strOperation).Count) & ") pour " & strProfil, , True)
            Try
                Using p As Process = Process.Start(New ProcessStartInfo(strExe, strArguments) With {.UseShellExecute = False, .WorkingDirectory = RepertoireProgramme()})
                    p.WaitForExit()
                    If p.ExitCode <> 0 Then
                        blnOK = False
                        AddEntreeRapport("La télétransmission de l'opération '" & strOperation & "' s'est terminée avec le code " & p.ExitCode, , True, True)
                    End If
                End Using
            Catch ex As Exception
                blnOK = False
                AddEntreeRapport("Télétransmission de l'opération '" & strOperation & "' impossible : " & ex.Message, , True, True)
            End Try
        Next
        Return blnOK
    End Function

End Module
