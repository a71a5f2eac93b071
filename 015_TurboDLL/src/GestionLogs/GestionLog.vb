Imports System.Data.SqlClient

''' <summary>
''' TurboDLL.GestionLogs: the journal of the actions of the users (the LOG table of SE_LOGW),
''' that the action and teletransmission journals of the suite show.
''' </summary>
Partial Public Module GestionLogs

    Public Class GestionLog

        ''' <summary>
        ''' Writes a row of the journal: the module (MODULE_ACTION), the action (CODE_ACTION), the
        ''' kind of element (TYPE_ELEMENT), the element or file (FICHIER_ACTION), whether it
        ''' succeeded (SUCCES), whether the journals list it first (PRIORITAIRE), the hash of the
        ''' file (HASH_FICHIER), the label (LIBELLE_ACTION), with the profile (PROFIL, the profile
        ''' logged in unless strProfil), the workstation (NOM_MACHINE), the session and the time
        ''' (DATE_ACTION, now unless objDateAction). False when the row can't be written (message
        ''' 8108 with blnAfficherMessage).
        ''' </summary>
        Public Shared Function InsertLog(ByVal strModule As String, ByVal intCodeAction As CodeActionLog, ByVal intTypeElement As TypeElementLog, Optional ByVal strElement As String = "", Optional ByVal blnSucces As Boolean = True, Optional ByVal objConnexion As Object = Nothing, Optional ByVal blnPrioritaire As Boolean = True, Optional ByVal strHashFichier As String = Nothing, Optional ByVal objTransaction As Object = Nothing, Optional ByVal strObjetDATA As String = "", Optional ByVal blnAfficherMessage As Boolean = True, Optional ByVal objDateAction As Object = Nothing, Optional ByVal strProfil As String = Nothing) As Boolean
            Dim lstParametres As New List(Of SqlParameter) From {
                New SqlParameter("@CODE_ACTION", CInt(intCodeAction)),
                New SqlParameter("@MODULE_ACTION", TransformeCStr(strModule, False, False)),
                New SqlParameter("@TYPE_ELEMENT", CInt(intTypeElement)),
                New SqlParameter("@FICHIER_ACTION", TransformeCStr(strElement, False, False)),
                New SqlParameter("@LIBELLE_ACTION", TransformeCStr(strObjetDATA, False, False)),
                New SqlParameter("@SUCCES", blnSucces),
                New SqlParameter("@PRIORITAIRE", blnPrioritaire),
                New SqlParameter("@HASH_FICHIER", If(CObj(strHashFichier), DBNull.Value)),
                New SqlParameter("@PROFIL", If(strProfil, gstrNomUtilisateurProfilEnCours)),
                New SqlParameter("@NOM_MACHINE", Environment.MachineName),
                New SqlParameter("@ID_UTILISATEUR", CStr(gintIdUtilisateur)),
                New SqlParameter("@DATE_ACTION", If(objDateAction Is Nothing, Now, CDate(objDateAction)))}
            Dim strRequete As String = "INSERT INTO LOG (CODE_ACTION, MODULE_ACTION, TYPE_ELEMENT, FICHIER_ACTION, LIBELLE_ACTION, SUCCES, PRIORITAIRE, HASH_FICHIER, PROFIL, NOM_MACHINE, ID_UTILISATEUR, DATE_ACTION) " &
                                       "VALUES (@CODE_ACTION, @MODULE_ACTION, @TYPE_ELEMENT, @FICHIER_ACTION, @LIBELLE_ACTION, @SUCCES, @PRIORITAIRE, @HASH_FICHIER, @PROFIL, @NOM_MACHINE, @ID_UTILISATEUR, @DATE_ACTION)"
            If objTransaction IsNot Nothing Then
                Dim tr As DbTransaction = CType(objTransaction, DbTransaction)
                Try
                    Using cmd As DbCommand = tr.Connection.CreateCommand()
                        cmd.CommandText = strRequete
                        cmd.Transaction = tr
                        For Each p As SqlParameter In lstParametres
                            If TypeOf cmd Is OleDbCommand Then CType(cmd, OleDbCommand).Parameters.Add(New OleDbParameter(p.ParameterName, p.Value)) Else cmd.Parameters.Add(p)
                        Next
                        cmd.ExecuteNonQuery()
                    End Using
                    Return True
                Catch ex As Exception
                    AddErreurSev2ToLog("InsertLog > " & ex.Message)
                    If blnAfficherMessage Then Alerte1.AlerteAfficherMessage(8108, strRequete & vbCrLf & ex.Message, "")
                    Return False
                End Try
            End If
            Return BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.LOG, blnAfficherMessage, objConnexion, True, -1, lstParametres) = 1
        End Function

        ''' <summary>True when the journal already holds that action on the element of that hash.</summary>
        Public Shared Function ExistElementLog(ByVal strModule As String, ByVal intCodeAction As CodeActionLog, ByVal intTypeElement As TypeElementLog, ByVal strHashFichier As String) As Boolean
            Dim lstParametres As New List(Of SqlParameter) From {
                New SqlParameter("@MODULE_ACTION", TransformeCStr(strModule, False, False)),
                New SqlParameter("@CODE_ACTION", CInt(intCodeAction)),
                New SqlParameter("@TYPE_ELEMENT", CInt(intTypeElement)),
                New SqlParameter("@HASH_FICHIER", TransformeCStr(strHashFichier, False, False))}
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT COUNT(*) FROM LOG WHERE MODULE_ACTION = @MODULE_ACTION AND CODE_ACTION = @CODE_ACTION AND TYPE_ELEMENT = @TYPE_ELEMENT AND HASH_FICHIER = @HASH_FICHIER", BaseDeDonnees.ListeBDD.LOG, False, Nothing, -1, Nothing, lstParametres)
            Return dt IsNot Nothing AndAlso dt.Rows.Count > 0 AndAlso CInt(dt.Rows(0)(0)) > 0
        End Function

        ''' <summary>
        ''' Gives a new action (and element) to the rows of the journal of a file (its hash) logged
        ''' with another action in the module. False when the journal can't be written.
        ''' </summary>
        Public Shared Function UpdateLog(ByVal strModule As String, ByVal intCodeAction As CodeActionLog, ByVal strHashFichier As String, ByVal strElement As String, ByVal intCodeActionAncien As CodeActionLog) As Boolean
            Dim lstParametres As New List(Of SqlParameter) From {
                New SqlParameter("@CODE_ACTION", CInt(intCodeAction)),
                New SqlParameter("@FICHIER_ACTION", TransformeCStr(strElement, False, False)),
                New SqlParameter("@DATE_ACTION", Now),
                New SqlParameter("@MODULE_ACTION", TransformeCStr(strModule, False, False)),
                New SqlParameter("@HASH_FICHIER", TransformeCStr(strHashFichier, False, False)),
                New SqlParameter("@CODE_ACTION_ANCIEN", CInt(intCodeActionAncien))}
            Return BaseDeDonnees.ExecuterRequete("UPDATE LOG SET CODE_ACTION = @CODE_ACTION, FICHIER_ACTION = @FICHIER_ACTION, DATE_ACTION = @DATE_ACTION WHERE MODULE_ACTION = @MODULE_ACTION AND HASH_FICHIER = @HASH_FICHIER AND CODE_ACTION = @CODE_ACTION_ANCIEN", BaseDeDonnees.ListeBDD.LOG, False, Nothing, True, -1, lstParametres) >= 0
        End Function

        ''' <summary>
        ''' Purges the log files beside the programs (the log folder): the ones older than intNbJours
        ''' days, then the oldest while the folder holds more than intTailleMaxMo megabytes.
        ''' </summary>
        Public Shared Sub PurgerLog(ByVal intNbJours As Integer, ByVal intTailleMaxMo As Integer)
            Try
                Dim dossier As New DirectoryInfo(Path.Combine(RepertoireProgramme(), "log"))
                If Not dossier.Exists Then Return
                Dim fichiers As List(Of FileInfo) = dossier.GetFiles().OrderBy(Function(f) f.LastWriteTime).ToList()
                For Each f As FileInfo In fichiers.ToList()
                    If f.LastWriteTime < Now.AddDays(-intNbJours) Then
                        f.Delete()
                        fichiers.Remove(f)
                    End If
                Next
                Dim lngTaille As Long = fichiers.Sum(Function(f) f.Length)
                While fichiers.Count > 0 AndAlso lngTaille > CLng(intTailleMaxMo) * 1024 * 1024
                    lngTaille -= fichiers(0).Length
                    fichiers(0).Delete()
                    fichiers.RemoveAt(0)
                End While
            Catch ex As Exception
                AddErreurSev2ToLog("PurgerLog > " & ex.Message)
            End Try
        End Sub

    End Class

End Module
