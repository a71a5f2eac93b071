' Appends timestamped, level-tagged lines to a dated text file, but only while the TSS Debug_Log
' setting of the main INI file is true. Each one-letter method adds its level tag and hands the
' text to AddLog.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports system.Threading
Imports TurboDLL
Imports TurboDLL.Logger
Imports TurboDLL.TSS
Imports TurboDLL.TSS.UniversalOrder
Imports TurboDLL.TSS.Transaction
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms
Imports System.Net.Security
Imports System.Security.Cryptography
Imports System.Data.Common


Public Class Log

  ''' <summary>
  ''' Evaluated once, on first use of the class, so the date in the file name stays fixed for the
  ''' whole process unless SetCheminLog replaces it.
  ''' </summary>
  Private Shared CheminLog As String = String.Format("log\LogTSS_{0}.txt", DateTime.Today.ToString("yyyy_MM_dd"))

  Public Shared Sub SetCheminLog(v As String)
    CheminLog = v
  End Sub

  Public Shared Function GetCheminLog()
    Return CheminLog
  End Function

  Public Shared Sub i(ByVal v As String)
    ' A null or empty message becomes an empty string, which AddLog writes as a blank line without
    ' timestamp.
    AddLog(If(String.IsNullOrEmpty(v), "", String.Format("[INF] {0}", v)))
  End Sub
  Public Shared Sub d(ByVal v As String)
    AddLog(If(String.IsNullOrEmpty(v), "", String.Format("[DBG] {0}", v)))
  End Sub
  Public Shared Sub e(ByVal v As String)
    AddLog(If(String.IsNullOrEmpty(v), "", String.Format("[ERR] {0}", v)))
  End Sub
  Public Shared Sub w(ByVal v As String)
    AddLog(If(String.IsNullOrEmpty(v), "", String.Format("[WRN] {0}", v)))
  End Sub
  Public Shared Sub f(ByVal v As String)
    AddLog(If(String.IsNullOrEmpty(v), "", String.Format("[FTL] {0}", v)))
  End Sub

  Private Shared Sub AddLog(ByVal v As String)
    ' The INI is reread on every call, so changing Debug_Log applies to the next line written.
    If New TurboDLL.GestionDesFichiersIni.GestionFichierIni(TurboDLL.GestionDesFichiersIni.gstrPathBPEuroIni).LireINI("TSS", "Debug_Log", "false") Then
      Try
        ' Append mode with code page 1252; any write failure, such as a missing log folder, is
        ' swallowed so logging never stops the caller.
        Using sw As New StreamWriter(CheminLog, True, System.Text.Encoding.GetEncoding(1252))
          sw.WriteLine(If(String.IsNullOrEmpty(v), "", String.Format("{0} {1}", DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss"), v)))
        End Using
      Catch
      End Try
    End If
  End Sub
End Class
