Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Partial Public Module TSS

    ''' <summary>Forgets the id that the server gave the suite on this data folder (AUTH_SEV2.ID_SUITE).</summary>
    Public Sub SupprimerID()
        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ID_SUITE = NULL", AccesModules.ListeModule.ModuleTSS.BDD, False)
        gstrId = Nothing
        BaseDeDonnees.PurgeBddMemoire(AccesModules.ListeModule.ModuleTSS.BDD)
    End Sub

    ''' <summary>
    ''' Forgets what the suite knows of the server on this data folder: its smartphones, the files
    ''' and statements exchanged, its reference date (the validation rules and profiles stay).
    ''' </summary>
    Public Sub SupprimerDonneeTSS()
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        BaseDeDonnees.ExecuterTransaction(New List(Of String) From {
            "DELETE FROM SMARTPHONES", "DELETE FROM DESTINATAIRE_FILE_TSS", "DELETE FROM LISTEUR_FILE_TSS", "DELETE FROM SYNC_FILE_TSS", "DELETE FROM SYNC_REL_TSS",
            "UPDATE AUTH_SEV2 SET DATE_REFERENCE = NULL"}, bdd)
        lstIdValnotraToResendData.Clear()
        ghtSmartList = Nothing
        BaseDeDonnees.PurgeBddMemoire(bdd)
    End Sub

    ''' <summary>
    ''' The public key of the suite (its certificate for TSS, RecupererP12SuiteTSS): its exponent,
    ''' and its modulus in bytModulo; Nothing, with the reason in the report, when the suite has no
    ''' certificate.
    ''' </summary>
    Public Function RecuperationMatricule(Optional ByRef bytModulo As Byte() = Nothing) As Byte()
        Dim certificat As X509Certificate2 = RecupererP12SuiteTSS()
        If certificat Is Nothing Then
            AddEntreeRapport("Aucun certificat TSS pour le matricule " & AccesModules.AccesModule.NumeroSerie.Matricule, , True, True)
            Return Nothing
        End If
        Dim parametres As RSAParameters = certificat.GetRSAPublicKey().ExportParameters(False)
        bytModulo = parametres.Modulus
        Return parametres.Exponent
    End Function

    ''' <summary>
    ''' Enrols the suite on the server for this data folder: the key given must be that of the
    ''' suite's certificate; the suite takes its Matricule as id (AUTH_SEV2.ID_SUITE) and asks the
    ''' server for its smartphones, which it answers only for a suite whose certificate it holds.
    ''' On its answer the suite is active, with the server's reference date. False, with the reason
    ''' in the report, otherwise.
    ''' </summary>
    Public Function EnregistrementSuiteSurTss(ByVal bytExposant As Byte(), ByVal bytModulo As Byte()) As Boolean
        Dim bytModuloSuite As Byte() = Nothing
        Dim bytExposantSuite As Byte() = RecuperationMatricule(bytModuloSuite)
        If bytExposantSuite Is Nothing OrElse bytExposant Is Nothing OrElse bytModulo Is Nothing OrElse Not bytExposant.SequenceEqual(bytExposantSuite) OrElse Not bytModulo.SequenceEqual(bytModuloSuite) Then
            AddEntreeRapport("La clé présentée n'est pas celle du certificat de la suite", , True, True)
            Return False
        End If
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        Dim strId As String = AccesModules.AccesModule.NumeroSerie.Matricule
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT ID_SUITE FROM AUTH_SEV2", bdd)
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ID_SUITE = @P1, DATE_REFERENCE = NULL", bdd, False, Nothing, True, -1, ParametresTSS(strId))
        Else
            BaseDeDonnees.ExecuterRequete("INSERT INTO AUTH_SEV2 (ID_SUITE, ACTIF) VALUES (@P1, @P2)", bdd, False, Nothing, True, -1, ParametresTSS(strId, False))
        End If
        gstrId = strId
        BaseDeDonnees.PurgeBddMemoire(bdd)
        Dim strErreur As String = Nothing
        Dim tsXReponse As Tss_Xml = EnvoyerATSS(New Tss_Xml(Type_Message_TSS.USERS, True), strErreur)
        If tsXReponse Is Nothing OrElse tsXReponse.Messages.Count <> 1 Then
            AddEntreeRapport("Enregistrement impossible sur TSS : " & strErreur, , True, True)
            Return False
        End If
        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ACTIF = @P1, DATE_REFERENCE = @P2, DERNIERE_ACTIVITE = @P3", bdd, False, Nothing, True, -1, ParametresTSS(True, tsXReponse.Messages(0).GetTssResponse().Date_Reference, Now))
        BaseDeDonnees.PurgeBddMemoire(bdd)
        AddEntreeRapport("Suite enregistrée sur TSS sous l'identifiant " & strId, , True)
        Return True
    End Function

    ''' <summary>
    ''' Makes the one-time code with which a smartphone of the profile enrols, nine digits; the
    ''' caller records the smartphone waiting for it (SMARTPHONES, STATE WAITING, with its name).
    ''' </summary>
    Public Function ActivationSmartphone(ByVal strProfil As String) As String
        Dim octets(3) As Byte
        Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
            rng.GetBytes(octets)
        End Using
        Return (BitConverter.ToUInt32(octets, 0) Mod 1000000000UI).ToString("000000000")
    End Function

    ''' <summary>A one-time code as shown: its digits in groups of intTailleGroupe separated by spaces (123 456 789).</summary>
    Public Function PrettyOTA(ByVal strOTA As String, Optional ByVal intTailleGroupe As Integer = 3) As String
        Dim strCode As String = TransformeCStr(strOTA).Replace(" ", "")
        If intTailleGroupe <= 0 OrElse strCode.Length <= intTailleGroupe Then Return strCode
        Dim lst As New List(Of String)
        For i As Integer = 0 To strCode.Length - 1 Step intTailleGroupe
            lst.Add(strCode.Substring(i, Math.Min(intTailleGroupe, strCode.Length - i)))
        Next
        Return String.Join(" ", lst)
    End Function

End Module
