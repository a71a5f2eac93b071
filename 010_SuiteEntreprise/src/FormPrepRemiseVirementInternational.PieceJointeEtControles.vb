' Event handlers for the international transfer preparation form. They toggle and load an
' attachment, open it with its associated program, check the chosen account and show or hide the
' execution date. The browse handler reads the chosen file to show its extension and size. The
' account handler reads objTableComptes by combobox position, so its row order must match the
' list. blnActiverEventCboSelectChanged stops the handler from reacting to selection changes the
' code makes itself, and intIdCompte holds the account to fall back to.
Imports TurboDLL

Partial Public Class FormPrepRemiseVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CheckEditAddPieceJointe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditAddPieceJointe.CheckedChanged
        ' The attachment controls are usable only while the checkbox is ticked.
        PanelControlPieceJointe.Enabled = CheckEditAddPieceJointe.Checked
    End Sub

    Private Sub SimpleButtonBrowsePieceJointe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonBrowsePieceJointe.Click
        Using frmBrowser As New FormTurboBrowser(AccesModules.ListeModule.ModuleTSS.ValeurModule)
            frmBrowser.ShowDialog()
            ' The path is shown before the existence check, so a missing file leaves the type and
            ' size labels with their previous values.
            TextEditPathPieceJointe.Text = frmBrowser.SelectedFile
            'Vérification que le fichier sélectionné existe
            If IO.File.Exists(frmBrowser.SelectedFile) Then
                Dim arrayFichierEn64 As Byte() = New Byte() {}
                Try
                    Using fichierStream As New IO.FileStream(frmBrowser.SelectedFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        arrayFichierEn64 = TurboDLL.General.ReadAllBytesFromStream2(fichierStream)
                        fichierStream.Close()
                    End Using
                Catch ex As Exception
                    ' On a read failure the path is cleared and the handler stops, so the type and
                    ' size labels are left as they were.
                    AlerteAfficherMessage(89600, frmBrowser.SelectedFile, "", "")
                    TextEditPathPieceJointe.Text = ""
                    Exit Sub
                End Try
                'Affichage du type de document. IO.Path.GetExtension() ajoute un point, d'ou le Replace
                lblType_Value.Text = IO.Path.GetExtension(frmBrowser.SelectedFile).Replace(".", "")
                'Affichage de la taille de document. Longueur du tableau en bytes
                If arrayFichierEn64.Length < 1000 Then
                    lblTaille_Value.Text = arrayFichierEn64.Length & " bytes"
                ElseIf arrayFichierEn64.Length >= 1000 AndAlso arrayFichierEn64.Length < 1000000 Then
                    lblTaille_Value.Text = Math.Round(arrayFichierEn64.Length / 1000, 2) & " Ko"
                Else
                    lblTaille_Value.Text = Math.Round(arrayFichierEn64.Length / 1000000, 2) & " Mo"
                End If
            End If
        End Using
    End Sub

    Private Sub SimpleButtonCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCheck.Click
        Try
            ' The path opens with the program Windows associates with its extension, and an empty
            ' or invalid path also ends in the catch.
            Process.Start(TextEditPathPieceJointe.Text)
        Catch ex As Exception
            'Aucun programme associé dans Windows pour ouvrir ce type de document.
            'Veuillez désinstaller et réinstaller le programme permettant de lire les documents correspondant au format sélectionné.
            AlerteAfficherMessage(89693, "", "", "")
        End Try
    End Sub

    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True And cboCompte.SelectedIndex <> -1 Then
            Dim objLigneCompte As DataRow = objTableComptes.Rows(cboCompte.SelectedIndex)
            If objLigneCompte("DOS_DEVISE") Is System.DBNull.Value OrElse objLigneCompte("DOS_DEVISE").ToString = "" Then
                'Erreur, le compte n'a pas de devise.
                AlerteAfficherMessage(8122, "", "", "")
                ' Events are switched off so that restoring the previous account does not run this
                ' handler again. They are switched back on after the restore.
                blnActiverEventCboSelectChanged = False

                cboCompte.SelectedValue = intIdCompte
                ' An intIdCompte of -1 means no account was chosen before, so the box is cleared
                ' and validation stays blocked.
                If intIdCompte = -1 Then
                    cboCompte.ResetText()
                    btnValider.Enabled = False
                Else
                    btnValider.Enabled = True
                End If
                blnActiverEventCboSelectChanged = True
            Else
                RemplirChampsCompte(cboCompte.SelectedIndex)
                btnValider.Enabled = True
            End If
        End If
    End Sub

    Private Sub radDate2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate2.CheckedChanged
        ' The date picker is hidden only when radDate2 is checked and blnMasquerDate is set, and
        ' it is shown in every other case.
        If radDate2.Checked = True And blnMasquerDate = True Then
            dtpDateExecution.Visible = False
        Else
            dtpDateExecution.Visible = True
        End If
    End Sub

End Class
