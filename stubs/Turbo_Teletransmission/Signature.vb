' Stand-in for the signing of Turbo_Teletransmission.exe, the suite's transmission program (no part
' holds it): the signing book's Signer starts it with /sign /pathfichier=<file> /profils+<profile>,
' Tout signer with /msign /profils+<profile> and the files listed in Files_To_Sign.XML of its
' technical log folder. With Config.XML beside it, it works on the profile's data folder and signs
' for the profile each file that the profile may sign now (TurboDLL's ParapheurValideur: the file's
' rule, the profile's right and limits): a "profil|date" line in the file's signature file
' (<file>.SIG) and the signature in the journal (LOG, action 6, with the file's hash), which the
' suite reads. A file the profile may not sign is refused and nothing is written for it; each
' signature and refusal is a line of Turbo_Teletransmission.log. No certificate signature (EBICS
' ES) is computed.
Imports System.IO
Imports System.Xml.Serialization
Imports TurboDLL

Module Signature

    Public Sub Signer(ByVal CmdArgs() As String, ByVal strDossier As String)
        Dim strJournal As String = Path.Combine(strDossier, "Turbo_Teletransmission.log")
        Dim strProfil As String = ""
        Dim lstFichiers As New List(Of String)
        For Each strArgument As String In CmdArgs
            If strArgument.StartsWith("/profils+") Then strProfil = strArgument.Substring(9).Trim(""""c)
            If strArgument.StartsWith("/pathfichier=") Then lstFichiers.Add(strArgument.Substring(13).Trim(""""c))
        Next
        If CmdArgs(0) = "/msign" Then
            ' The log folder as the suite writes the list there: bp_etew.ini's, or log beside the program.
            Dim strIni As String = Path.Combine(strDossier, "bp_etew.ini")
            Dim strLog As String = If(File.Exists(strIni), New GestionDesFichiersIni.GestionFichierIni(strIni).LireINI("LOG", "PATH_LOG_TECHNIQUE", Path.Combine(strDossier, "log")), Path.Combine(strDossier, "log"))
            Using flux As New FileStream(Path.Combine(strLog, "Files_To_Sign.XML"), FileMode.Open, FileAccess.Read)
                For Each objFichier As ListeFichier.Fichier In CType(New XmlSerializer(GetType(ListeFichier.Liste_Fichier)).Deserialize(flux), ListeFichier.Liste_Fichier)
                    lstFichiers.Add(objFichier.Value)
                Next
            End Using
        End If
        If strProfil = "" OrElse Not LanceurGeneral.ChargementConfigXML(strProfil) Then
            File.AppendAllText(strJournal, "Signature refusée : le profil '" & strProfil & "' est inconnu" & Environment.NewLine)
            Exit Sub
        End If
        General.gstrNomUtilisateurProfilEnCours = strProfil
        For Each strFichier As String In lstFichiers
            Dim objParapheur As New ParapheurValideur.ClassParapheurValideur(strFichier, Nothing)
            If Not objParapheur.IsProfilAutoriseSignature(strProfil) Then
                File.AppendAllText(strJournal, "Signature refusée : le profil '" & strProfil & "' ne peut pas signer le fichier " & strFichier & Environment.NewLine)
                Continue For
            End If
            File.AppendAllText(strFichier & ".SIG", strProfil & "|" & Now.ToString("s") & Environment.NewLine)
            GestionLogs.GestionLog.InsertLog(AccesModules.ListeModule.ModuleParapheur.ValeurModule, GestionLogs.CodeActionLog.Signature, GestionLogs.TypeElementLog.ASigner, Path.GetFileName(strFichier), True, Nothing, True,
                                             objParapheur.Contenu_Fichier.Hash_Fichier, Nothing, "Signature du fichier '" & Path.GetFileName(strFichier) & "'", False, Nothing, strProfil)
            File.AppendAllText(strJournal, "Fichier " & strFichier & " signé par le profil '" & strProfil & "'" & Environment.NewLine)
        Next
    End Sub

End Module
