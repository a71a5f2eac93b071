Imports System.Data.SqlClient

Partial Public Module General

    ''' <summary>bpeuro.ini [TSS] LOG_POST: what is posted to the servers is written to log\LogPost_&lt;date&gt;.txt.</summary>
    Public gblnLogPost As Boolean = False

    ''' <summary>bpeuro.ini [Releves] EmpecherCreationRemiseIntegrationCAMT: integrating a camt.054 creates no remittance.</summary>
    Public gblnEmpecherCreationRemiseIntegrationCAMT054 As Boolean = False

    ''' <summary>The lines of the report of the run, until PrintLog writes them.</summary>
    Private ReadOnly _lstRapport As New List(Of String)

    ''' <summary>
    ''' Adds a line to the report of the run (gstrFileNameRapportTSS), or, with strNomFichier,
    ''' writes it at once at the end of that file of the log folder. ajoutDate puts the date and
    ''' time in front; blnErreur marks it as an error and also writes it to the suite's error log;
    ''' blnDebug lines are kept only with the detailed log (TSS.gblnFullLogDebug).
    ''' </summary>
    Public Sub AddEntreeRapport(ByVal strTexte As String, Optional ByVal strNomFichier As String = Nothing, Optional ByVal ajoutDate As Boolean = False, Optional ByVal blnErreur As Boolean = False, Optional ByVal blnDebug As Boolean = False)
        If blnDebug AndAlso Not TSS.gblnFullLogDebug Then Return
        Dim strLigne As String = If(ajoutDate, Now.ToString("dd/MM/yyyy HH:mm:ss") & " : ", "") & If(blnErreur, "ERREUR : ", "") & strTexte
        If blnErreur Then AddErreurSev2ToLog(strTexte)
        If Not IsEmpty(strNomFichier) Then
            EcrireLignesLog(strNomFichier, {strLigne})
            Return
        End If
        SyncLock _lstRapport
            _lstRapport.Add(strLigne)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Writes the lines of the report added since the last call: into the smartphone link's base
    ''' (LOG_TSS of SE_TSS) unless TSS.gblnDesactivationLogEnBDD, and into the text file
    ''' log\gstrFileNameRapportTSS when TSS.gblnActivationLogTexte or when the base can't take them.
    ''' With blnVider the lines are then forgotten.
    ''' </summary>
    Public Sub PrintLog(Optional ByVal blnVider As Boolean = True)
        Dim lstLignes As List(Of String)
        SyncLock _lstRapport
            lstLignes = New List(Of String)(_lstRapport)
            If blnVider Then _lstRapport.Clear()
        End SyncLock
        If lstLignes.Count = 0 Then Return
        Dim blnEnBase As Boolean = False
        If Not TSS.gblnDesactivationLogEnBDD AndAlso Not IsEmpty(BaseDeDonnees.gstrCheminDonnees) AndAlso File.Exists(BaseDeDonnees.CheminBase(BaseDeDonnees.ListeBDD.TSS)) Then
            Dim dtNow As Date = Now
            Dim lstParametres As New List(Of Object)
            For Each strLigne As String In lstLignes
                lstParametres.Add(New List(Of SqlParameter) From {New SqlParameter("@P1", dtNow), New SqlParameter("@P2", CStr(gintIdUtilisateur)), New SqlParameter("@P3", strLigne)})
            Next
            blnEnBase = BaseDeDonnees.ExecuterTransaction(lstLignes.Select(Function(l) "INSERT INTO LOG_TSS (DATE_LOG, ID_UTILISATEUR, MESSAGE) VALUES (@P1, @P2, @P3)").ToList(), BaseDeDonnees.ListeBDD.TSS, lstParametres) >= 0
        End If
        If TSS.gblnActivationLogTexte OrElse Not blnEnBase Then EcrireLignesLog(TSS.gstrFileNameRapportTSS, lstLignes)
    End Sub

    ''' <summary>Appends lines to a file of the log folder beside the programs (made when absent).</summary>
    Friend Sub EcrireLignesLog(ByVal strNomFichier As String, ByVal lstLignes As IEnumerable(Of String))
        Try
            Dim strChemin As String = Path.Combine(RepertoireProgramme(), "log", strNomFichier)
            Directory.CreateDirectory(Path.GetDirectoryName(strChemin))
            File.AppendAllLines(strChemin, lstLignes, Text.Encoding.GetEncoding(1252))
        Catch
            ' A log that can't be written stops nothing.
        End Try
    End Sub

End Module
