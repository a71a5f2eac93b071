' Stands in for an Outlook message (Microsoft.Office.Interop.Outlook._MailItem): recipients,
' subject and HTML body. Display writes it as a MIME message (.eml) in its folder and opens it
' with the desktop's handler for that file, when there is one, where the user reads and sends it.
Namespace Microsoft.Office.Interop.Outlook
    Public Class _MailItem

        Private ReadOnly objDossier As MAPIFolder

        Friend Sub New(ByVal objDossierPP As MAPIFolder)
            objDossier = objDossierPP
        End Sub

        Public Property [To] As String = ""
        Public Property Subject As String = ""
        Public Property HTMLBody As String = ""


        Private strFichier As String

        ''' <summary>Writes the message in its folder.</summary>
        Private Sub Save()
            If strFichier Is Nothing Then
                strFichier = System.IO.Path.Combine(objDossier.FolderPath, Date.Now.ToString("yyyyMMdd_HHmmss_fff") & ".eml")
            End If
            Dim sb As New System.Text.StringBuilder()
            sb.Append("To: ").Append([To]).Append(vbCrLf)
            sb.Append("Subject: =?utf-8?B?").Append(System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Subject))).Append("?=").Append(vbCrLf)
            sb.Append("Date: ").Append(Date.Now.ToUniversalTime().ToString("r")).Append(vbCrLf)
            sb.Append("MIME-Version: 1.0").Append(vbCrLf)
            sb.Append("X-Unsent: 1").Append(vbCrLf)
            sb.Append("Content-Type: text/html; charset=utf-8").Append(vbCrLf)
            sb.Append("Content-Transfer-Encoding: 8bit").Append(vbCrLf).Append(vbCrLf)
            sb.Append(HTMLBody)
            System.IO.File.WriteAllText(strFichier, sb.ToString(), New System.Text.UTF8Encoding(False))
        End Sub

        ''' <summary>Shows the message to the user: saved, then opened by the desktop when it has a
        ''' handler for it (without one, the message stays in its folder, as Outlook keeps it).</summary>
        Public Sub Display(Optional ByVal Modal As Object = Nothing)
            Save()
            Try
                System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(strFichier) With {.UseShellExecute = True})
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        End Sub

    End Class
End Namespace
