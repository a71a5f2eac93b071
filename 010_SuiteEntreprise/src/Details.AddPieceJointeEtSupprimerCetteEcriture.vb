' Opens the attachment stored with the selected grid row's validation record, and also deletes the
' current detail entry. The attachment handler reads the row's CHEMIN_COMPLET path and fetches the
' record for it. It writes the attachment bytes into a temp folder beside the executable, opens
' the file with its associated program, and deletes it once that program exits. The shared
' blnPreventClick flag blocks re-entry while an attachment is open; the early exits and the normal
' end clear it.
Imports ADODB
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Reflection
Imports System.IO
Imports System.Xml.Serialization
Imports SuiteEntreprise.ModuleEMail
Imports SuiteEntreprise.ModuleCustom
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL
Imports SuiteEntreprise.ModuleVues
Imports ClassImpression

Partial Module Details


    ''' <summary>
    ''' The view is resolved at click time, so the element removed belongs to whichever detail view
    ''' is current.
    ''' </summary>
    Public Sub tsmiGCFrame3SupprimerCetteEcriture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DetailSupprimerElement(DetailRecupererView())
    End Sub

    ''' <summary>
    ''' Serves both the outbox button and the pending-files button, taking the row from the grid
    ''' view DataGrid1 currently returns.
    ''' </summary>
    Public Sub sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Click, sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.Click
        If blnPreventClick Then Exit Sub
        blnPreventClick = True
        Dim drwRow As DataRow
        Dim dtwGrid As GridView = DataGrid1.DatagridRecupererView
        drwRow = DataGrid1.DataGridRecupererLigneSelectionnee(dtwGrid)
        Dim strCheminComplet As String = CStr(drwRow("CHEMIN_COMPLET"))

        Dim objParapheurValideur As ParapheurValideur.ClassParapheurValideur
        objParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strCheminComplet)

        ' The flag must be cleared before leaving, or later clicks would be ignored.
        If objParapheurValideur.Nom_Piece_Jointe Is Nothing OrElse objParapheurValideur.Nom_Piece_Jointe.Trim().Length = 0 Then
            blnPreventClick = False
            Exit Sub
        End If

        Dim strDossierTemp As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\temp"
        Dim strPJ As String = strDossierTemp & "\" & objParapheurValideur.Nom_Piece_Jointe

        Try
            ' With temp C:\App\temp\, the name "..\a.exe" resolves to C:\App\a.exe and is
            ' rejected. The trailing separator also stops C:\App\temp2 from matching.
            Dim strDossierTempComplet As String = System.IO.Path.GetFullPath(strDossierTemp).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
            If Not System.IO.Path.GetFullPath(strPJ).StartsWith(strDossierTempComplet, StringComparison.OrdinalIgnoreCase) Then
                blnPreventClick = False
                Exit Sub
            End If

            If Not Directory.Exists(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\temp") Then
                Directory.CreateDirectory(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\temp")
            End If

            Using stream As New FileStream(strPJ, FileMode.Create)
                stream.Write(objParapheurValideur.Data_Piece_Jointe, 0, objParapheurValideur.Data_Piece_Jointe.Length)
            End Using

            ' WaitForExit holds the click handler until the program closes. If Start returns
            ' Nothing, the file stays in temp.
            Dim monProces As Process = Process.Start(strPJ)
            If Not monProces Is Nothing Then
                monProces.WaitForExit()
                Try
                    File.Delete(strPJ)
                Catch ex As Exception

                End Try
            End If

        Catch ex As Win32Exception
            ' Process.Start throws Win32Exception when it cannot launch the file; the alert shows
            ' only the file name.
            Alerte1.AlerteAfficherMessage(89696, System.IO.Path.GetFileName(strPJ), "", "")
            Try
                File.Delete(strPJ)
            Catch ex2 As Exception

            End Try
        Catch ex As Exception
            ' Other failures go to the general handler; deleting the temp copy is best-effort and
            ' its errors are ignored.
            Dim monAlerte2 As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            monAlerte2.OnException(Nothing, ex)

            Try
                File.Delete(strPJ)
            Catch ex2 As Exception

            End Try
        End Try

        blnPreventClick = False
    End Sub

End Module
