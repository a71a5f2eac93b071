Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization

Partial Public Module TSS

    Friend Const FORMAT_DATE_TSS As String = "yyyy-MM-dd'T'HH:mm:ss"

    ''' <summary>Parameters @P1, @P2... of a request, in order.</summary>
    Friend Function ParametresTSS(ByVal ParamArray valeurs() As Object) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        For i As Integer = 0 To valeurs.Length - 1
            lst.Add(New SqlParameter("@P" & (i + 1), If(valeurs(i), DBNull.Value)))
        Next
        Return lst
    End Function

    ''' <summary>
    ''' The id that the TSS server gave the suite on this data folder (AUTH_SEV2.ID_SUITE), Nothing
    ''' when the suite was never enrolled. Without TSS in the serial number the suite has no real
    ''' id: SUITE_PIPO, which nothing is synchronised for.
    ''' </summary>
    Public Function RecupererID() As String
        If Not AccesModules.AccesModule.NumeroSerie.TSS Then Return "SUITE_PIPO"
        Dim strId As String = TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTSS.BDD, "AUTH_SEV2", "ID_SUITE"))
        Return If(strId = "", Nothing, strId)
    End Function

    ''' <summary>True when the smartphone link is switched on for this data folder (AUTH_SEV2.ACTIF).</summary>
    Public Function IsSuiteActive() As Boolean
        Return TransformeCBool(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTSS.BDD, "AUTH_SEV2", "ACTIF"))
    End Function

    ''' <summary>
    ''' The suite's certificate and key for TSS (gstrCurrentCertificatePath, else
    ''' &lt;data&gt;\Keys\TSS\&lt;Matricule&gt;.p12), opened with the client's number of the
    ''' serial (the Matricule); Nothing when absent or when it can't be opened.
    ''' </summary>
    Public Function RecupererP12SuiteTSS() As X509Certificate2
        Dim strMatricule As String = AccesModules.AccesModule.NumeroSerie.Matricule
        Dim strChemin As String = If(IsEmpty(gstrCurrentCertificatePath), Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Keys\TSS\" & strMatricule & ".p12"), gstrCurrentCertificatePath)
        If IsEmpty(strMatricule) OrElse Not File.Exists(strChemin) Then Return Nothing
        Try
            Return New X509Certificate2(strChemin, strMatricule, X509KeyStorageFlags.Exportable)
        Catch ex As Exception
            AddErreurSev2ToLog("RecupererP12SuiteTSS > " & strChemin & " : " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Posts a message and gives back the server's answer once its signature is checked; Nothing
    ''' (with the reason in strErreur) when there is no answer, when the answer is an error code,
    ''' or when it is not the server's.
    ''' </summary>
    Friend Function EnvoyerATSS(ByVal tsX As Tss_Xml, Optional ByRef strErreur As String = Nothing) As Tss_Xml
        Dim reponse As Net.WebResponse = Internet.PostDonnee(gstrServeurTSS, tsX.Serialize.ToArray, strErreur)
        If reponse Is Nothing Then Return Nothing
        Dim strReponse As String
        Using lecteur As New StreamReader(reponse.GetResponseStream())
            strReponse = lecteur.ReadToEnd()
        End Using
        reponse.Close()
        Dim tsXReponse As Tss_Xml
        Try
            tsXReponse = CType(New XmlSerializer(GetType(Tss_Xml)).Deserialize(New MemoryStream(New Text.UTF8Encoding().GetBytes(strReponse))), Tss_Xml)
        Catch ex As Exception
            strErreur = strReponse & " (" & TraductionCodeErreur(strReponse) & ")"
            Return Nothing
        End Try
        If Not tsXReponse.VerificationAutenticite() Then
            strErreur = "Problème d'authentification de la réponse"
            Return Nothing
        End If
        Return tsXReponse
    End Function

    ''' <summary>
    ''' Brings the suite's smartphones in line with the server (USERS with Synchro): the server
    ''' gives the smartphones of the suite and its reference date. A reference date other than the
    ''' one kept (AUTH_SEV2.DATE_REFERENCE) means that another suite uses the same id: the data
    ''' folder is marked CONFLIT and False is returned (unless gblnDesactivationCheckSynchroTSS).
    ''' The smartphones are then added, updated or removed in SMARTPHONES; those that are new or
    ''' back in service go to lstIdValnotraToResendData. False when the server gives no valid answer.
    ''' </summary>
    Public Function SynchronisationVALNOTRA() As Boolean
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleTSS.BDD
        Try
            Dim strErreur As String = Nothing
            Dim tsXReponse As Tss_Xml = EnvoyerATSS(New Tss_Xml(Type_Message_TSS.USERS, True), strErreur)
            If tsXReponse Is Nothing OrElse tsXReponse.Messages.Count <> 1 Then
                AddEntreeRapport("Synchronisation impossible avec TSS : " & strErreur, , , True)
                Return False
            End If
            Dim rep As TssResponse = tsXReponse.Messages(0).GetTssResponse()

            Dim strReference As String = TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(bdd, "AUTH_SEV2", "DATE_REFERENCE"))
            If strReference = "" OrElse strReference = "RESYNCHRO" Then
                BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET DATE_REFERENCE = @P1", bdd, False, Nothing, True, -1, ParametresTSS(rep.Date_Reference))
            ElseIf strReference <> TransformeCStr(rep.Date_Reference) AndAlso Not gblnDesactivationCheckSynchroTSS Then
                BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET DATE_REFERENCE = 'CONFLIT'", bdd, False)
                AddEntreeRapport("Une autre suite utilise l'identifiant " & gstrId & " : suite en conflit", , True, True)
                BaseDeDonnees.PurgeBddMemoire(bdd)
                Return False
            End If

            Dim dtSmartphones As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SMARTPHONES", bdd)
            Dim lstRequetes As New List(Of String)
            Dim lstParametres As New List(Of Object)
            Dim lstConnus As New List(Of String)
            For Each smart As MiniSmart In rep.Smartphones
                lstConnus.Add(smart.Id_Valnotra)
                Dim drSmart As DataRow = dtSmartphones.Select().FirstOrDefault(Function(dr) TransformeCStr(dr("ID_TSS")) = smart.Id_Valnotra)
                If drSmart Is Nothing Then
                    lstRequetes.Add("INSERT INTO SMARTPHONES (ID_TSS, PROFIL_SE, STATE, CAPABLE_ZIP, COMMENTAIRE) VALUES (@P1, @P2, @P3, @P4, @P5)")
                    lstParametres.Add(ParametresTSS(smart.Id_Valnotra, smart.Profil_SE, smart.State, smart.Zip, smart.Commentaire))
                    If smart.State = "OK" Then lstIdValnotraToResendData.Add(smart.Id_Valnotra)
                    AddEntreeRapport("Nouveau smartphone " & smart.Id_Valnotra & " pour le profil " & smart.Profil_SE, , True)
                Else
                    If smart.State = "OK" AndAlso TransformeCStr(drSmart("STATE")) <> "OK" Then lstIdValnotraToResendData.Add(smart.Id_Valnotra)
                    lstRequetes.Add("UPDATE SMARTPHONES SET PROFIL_SE = @P1, STATE = @P2, CAPABLE_ZIP = @P3 WHERE ID_TSS = @P4")
                    lstParametres.Add(ParametresTSS(smart.Profil_SE, smart.State, smart.Zip, smart.Id_Valnotra))
                End If
            Next
            For Each drSmart As DataRow In dtSmartphones.Rows
                Dim strId As String = TransformeCStr(drSmart("ID_TSS"))
                If strId <> "" AndAlso Not lstConnus.Contains(strId) Then
                    AddEntreeRapport("Le smartphone " & strId & " n'est plus connu de TSS : suppression", , True)
                    For Each strRequete As String In {"DELETE FROM SMARTPHONES WHERE ID_TSS = @P1", "DELETE FROM DESTINATAIRE_FILE_TSS WHERE ID_SMARTPHONE = @P1", "DELETE FROM SYNC_REL_TSS WHERE ID_SMARTPHONE = @P1"}
                        lstRequetes.Add(strRequete)
                        lstParametres.Add(ParametresTSS(strId))
                    Next
                End If
            Next
            Dim blnOK As Boolean = BaseDeDonnees.ExecuterTransaction(lstRequetes, bdd, lstParametres) >= 0
            BaseDeDonnees.PurgeBddMemoire(bdd)
            Return blnOK
        Catch ex As Exception
            AddEntreeRapport("Problème de synchronisation avec TSS : " & ex.Message, , , True)
            BaseDeDonnees.PurgeBddMemoire(bdd)
            Return False
        End Try
    End Function

    ''' <summary>The meaning of an error code that the TSS server answers instead of a message.</summary>
    Public Function TraductionCodeErreur(ByVal strCode As String) As String
        Select Case TransformeCStr(strCode)
            Case "ERR-SUITE.1" : Return "Suite inconnue du serveur TSS"
            Case "ERR-SUITE.2" : Return "Signature de la suite invalide"
            Case "ERR-MESSAGE.3" : Return "Message illisible"
            Case "ERR-MESSAGE.4" : Return "Type de message inconnu"
            Case "ERR-SMARTPHONE.3" : Return "Smartphone inconnu"
            Case "" : Return "Aucune réponse"
        End Select
        Return "Erreur inconnue"
    End Function

    ''' <summary>
    ''' Starts the smartphone link agent (TSSLinker.exe, beside the programs) with its argument;
    ''' True when it was started.
    ''' </summary>
    Public Function LancementTSS_Linker(Optional ByVal strArgument As String = Nothing) As Boolean
        Try
            Dim strExe As String = Path.Combine(RepertoireProgramme(), "TSSLinker.exe")
            If Not File.Exists(strExe) Then Return False
            Process.Start(strExe, TransformeCStr(strArgument))
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("LancementTSS_Linker > " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Marks the statements to be sent again to the smartphones (AUTH_SEV2.ENVOI_RELEVE_NECESSAIRE),
    ''' or clears the mark; only when the serial number opens TSS.
    ''' </summary>
    Public Sub ActiverUpdateReleveTSS(Optional ByVal blnActiver As Boolean = True)
        If AccesModules.AccesModule.NumeroSerie.TSS Then
            If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleTSS.BDD) Then
                BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_RELEVE_NECESSAIRE = " & If(blnActiver, "1", "0"), AccesModules.ListeModule.ModuleTSS.BDD)
            Else
                BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_RELEVE_NECESSAIRE = " & blnActiver, AccesModules.ListeModule.ModuleTSS.BDD)
            End If
        End If
    End Sub

    ''' <summary>Removes the lines of the TSS report (LOG_TSS) older than 30 days.</summary>
    Public Sub PurgeLogTSS()
        BaseDeDonnees.ExecuterRequete("DELETE FROM LOG_TSS WHERE DATE_LOG < @P1", AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, True, -1, ParametresTSS(Now.AddDays(-30)))
    End Sub

End Module
