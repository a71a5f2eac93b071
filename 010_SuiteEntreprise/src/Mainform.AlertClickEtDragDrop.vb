' Handles user-interface events on the main form: it clears a reconciliation match across two
' grids, reacts to clicks on desktop alert popups, restarts the linker from the status bar and
' copies files dropped onto a panel. Most alert handlers follow one pattern: if the selected node
' is not the page the alert concerns, they switch the navigation bar to the transmission group and
' select a fixed link there; otherwise they refill the current page's grid through DataGrid1. The
' handlers share global state such as the selected node name, the popup error flag and the
' remittance folder path.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraNavBar
Imports TurboDLL.AccesModules
Imports System.IO
Imports Microsoft.Win32
Imports TurboDLL.Bases
Imports TurboDLL.FichiersExterne
Imports DevExpress.XtraTab
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports TurboDLL.SuiteEntreprise
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI
Imports TurboDLL.Outil.TimeOut
Imports TurboDLL.Integration
Imports TurboDLL.Edition
Imports TurboDLL.Outil
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL.Compte
Imports TurboDLL.Tresorerie

Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Evènement Socle - Rapprochement"
    ''' <summary>
    ''' Clears a reconciliation match by blanking RAPPRO on every row of both the forecast and the
    ''' actual entry grids that carries the focused row's RAPPRO value. For example, if the focused
    ''' actual row has RAPPRO "12", every row in both grids holding "12" is set to Nothing.
    ''' </summary>
    Private Sub tsmiGCFrame2Delettrage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2Delettrage.Click
        ' Acts only when the treasury reconciliation page is selected, because the grids used
        ' below belong to that page.
        If Not gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub

        ' The value comes from the forecast grid when it has focus; otherwise it comes from the
        ' actual grid.
        Dim sValeur As String = CStr(If(DataGrid1.gcFrame2TresoRapprochementEcrPrev.Focused, DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetFocusedRowCellValue("RAPPRO"), DataGrid1.gvFrame2TresoRapprochementEcrRel.GetFocusedRowCellValue("RAPPRO")))

        ' Both grids must be bound to a DataView for this cast to succeed, and RAPPRO values are
        ' compared as strings through TransformeCStr.
        For Each line As DataRowView In CType(DataGrid1.gcFrame2TresoRapprochementEcrPrev.DataSource, DataView)
            If TransformeCStr(line("RAPPRO"), False, True) = sValeur Then line("RAPPRO") = Nothing
        Next

        For Each line As DataRowView In CType(DataGrid1.gcFrame2TresoRapprochementEcrRel.DataSource, DataView)
            If TransformeCStr(line("RAPPRO"), False, True) = sValeur Then line("RAPPRO") = Nothing
        Next
        ' Refreshing makes both grids redraw the cleared cells.
        DataGrid1.gcFrame2TresoRapprochementEcrPrev.RefreshDataSource()
        DataGrid1.gcFrame2TresoRapprochementEcrRel.RefreshDataSource()
    End Sub

#End Region

#Region "Alerter - Rappel 22/11/2013"

    ''' <summary>
    ''' Clicking the backup alert runs the backup and restore menu item, the same action as the
    ''' alert's button handler.
    ''' </summary>
    Private Sub acDemarrageSauvegarde_AlertClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles acDemarrageSauvegarde.AlertClick
        bbiMainMenuUtilitairesSauvegardeEtRestauration.PerformClick(bbiMainMenuUtilitairesSauvegardeEtRestauration.Links(0))
    End Sub

    ''' <summary>
    ''' Selects link 0 of the transmission group when the outbox page is not shown; on that page it
    ''' only refreshes the grid.
    ''' </summary>
    Private Sub acNouvelleValidation_AlertClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles acNouvelleValidation.AlertClick
        If Not gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgTRANS
            gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbgTRANS.ItemLinks(0)
        Else
            'Appel de la méthode de rafraichissement du datagrid de la page
            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        End If

        ' Only the clicked popup is closed.
        e.AlertForm.Close()
    End Sub

    ''' <summary>
    ''' Uses link 5 of the transmission group. After the click, it closes every popup of this
    ''' alerter whose caption contains "télétransmission" in lowercase, not only the one that was
    ''' clicked.
    ''' </summary>
    Private Sub acNouvelleTransmission_AlertClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles acNouvelleTransmission.AlertClick
        If Not gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION Then
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgTRANS
            gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbgTRANS.ItemLinks(5)
        Else
            'Appel de la méthode de rafraichissement du datagrid de la page
            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        End If

        For Each oAlert As AlertForm In gfrmMainForm.acNouvelleTransmission.AlertFormList
            If oAlert.Info.Caption.ToLower.Contains("télétransmission") Then
                oAlert.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same link 5 as the new-transmission alert, then closes every popup of this alerter
    ''' without checking captions.
    ''' </summary>
    Private Sub acTransmissionEchouee_AlertClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles acTransmissionEchouee.AlertClick
        If Not gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION Then
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgTRANS
            gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbgTRANS.ItemLinks(5)
        Else
            'Appel de la méthode de rafraichissement du datagrid de la page
            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        End If

        For Each oAlert As AlertForm In gfrmMainForm.acTransmissionEchouee.AlertFormList
            oAlert.Close()
        Next
    End Sub

    ''' <summary>
    ''' Uses link 4 for the action journal page.
    ''' </summary>
    Private Sub acActionAutoEnCours_AlertClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles acActionAutoEnCours.AlertClick
        If Not gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION Then
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgTRANS
            gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbgTRANS.ItemLinks(4)
        Else
            'Appel de la méthode de rafraichissement du datagrid de la page
            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        End If

        ' After the popup closes, the handler clears the error flag. It also resets both
        ' integration and balance-generation states on every GESTION_AUTO row, since the query has
        ' no WHERE clause.
        e.AlertForm.Close()

        '01/02/2017 : Pour ne plus avoir le message d'erreur car passage en mode "MANUEL" (en dehors des heures de bureau)
        gblnPopupPrevenuErreur = False

        '19/09/2014 : Pour ne plus avoir le message d'erreur car passage en mode "MANUEL"
        ExecuterRequete("UPDATE GESTION_AUTO SET ETAT_INTEGRATION = 0, ETAT_GENERATION_SOLDE = 0", ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
    End Sub

    ''' <summary>
    ''' Clears the flag even when the popup closes without a click, so the error message is not
    ''' shown again in that case either.
    ''' </summary>
    Private Sub acActionAutoEnCours_FormClosing(ByVal sender As Object, ByVal e As EventArgs) Handles acActionAutoEnCours.FormClosing
        '01/02/2017 : Pour ne plus avoir le message d'erreur car passage en mode "MANUEL" (en dehors des heures de bureau)
        gblnPopupPrevenuErreur = False
    End Sub

    ''' <summary>
    ''' Opens the conflict resolution dialog only for an administrator profile while a conflict is
    ''' reported, and refreshes the grid after the dialog closes. The popup closes in every case.
    ''' </summary>
    Private Sub acProblemValnotra_AlertClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles acProblemeValnotra.AlertClick
        If gblnProfilEnCoursAdministrateur AndAlso TurboDLL.TSS.IsSuiteEnConflit() Then
            Using frmConflitValnotra As New FormResolutionConflitValnotra
                frmConflitValnotra.ShowDialog()
            End Using

            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        End If

        e.AlertForm.Close()
    End Sub

    ''' <summary>
    ''' The alert's button performs the same menu action as a click on the alert itself.
    ''' </summary>
    Private Sub acDemarrageSauvegarde_ButtonClick(sender As Object, e As AlertButtonClickEventArgs) Handles acDemarrageSauvegarde.ButtonClick
        bbiMainMenuUtilitairesSauvegardeEtRestauration.PerformClick(bbiMainMenuUtilitairesSauvegardeEtRestauration.Links(0))
    End Sub

#End Region

#Region " TSS "


    ''' <summary>
    ''' Restarts the linker, passing Nothing as its argument.
    ''' </summary>
    Private Sub beiStatusBarTss_LinkerRefresh_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles beiStatusBarTss_LinkerRefresh.ItemClick
        TurboDLL.TSS.LancementTSS_Linker(Nothing)
    End Sub
#End Region

#Region " Clic droit pour télédéposer un fichier "
    ''' <summary>
    ''' Accepts only file drops; any other dragged data shows the no-drop cursor.
    ''' </summary>
    Private Sub kpFrame2_61_DragEnter(sender As Object, e As DragEventArgs) Handles kpFrame2_61.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Copies each dropped file into gstrCheminRemises under the same name. When the name already
    ''' exists, a Yes/No/Cancel prompt appears with No as the default: Yes overwrites, No skips that
    ''' file and Cancel stops all remaining files. For example, with three files where the second
    ''' exists and Cancel is chosen, only the first is copied. The grid is refreshed once at the
    ''' end, and only if at least one copy was made.
    ''' </summary>
    Private Sub kpFrame2_61_DragDrop(sender As Object, e As DragEventArgs) Handles kpFrame2_61.DragDrop
        Dim blnActuliser As Boolean = False

        For Each Value As Object In e.Data.GetData(DataFormats.FileDrop, False)
            Dim MyFile As String = Value.ToString()

            Dim gstrCheminModelesFichier As String
            ' Path.GetFileName keeps only the file name, so the source folder path is dropped.
            gstrCheminModelesFichier = gstrCheminRemises & "\" & Path.GetFileName(Value.ToString)

            If File.Exists(gstrCheminModelesFichier) Then
                Dim msgValid As DialogResult = XtraMessageBox.Show("Le fichier " & Path.GetFileName(MyFile) & " existe déjà dans le chemin des remises." & ControlChars.CrLf & " Voulez-vous l'ecraser ?", "Fichier existant", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                If msgValid = DialogResult.Cancel Then Exit For

                If msgValid = DialogResult.Yes Then 'le choix est Ecraser
                    ' File.Copy with overwrite replaces the existing file in one step, so the old
                    ' file is kept if the copy fails.
                    File.Copy(MyFile, gstrCheminModelesFichier, True)
                    blnActuliser = True
                End If
            Else
                ' Without the overwrite flag this call is used only after the existence check
                ' above has found no file with that name.
                File.Copy(MyFile, gstrCheminModelesFichier)
                blnActuliser = True
            End If
        Next
        If blnActuliser Then
            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        End If
    End Sub
#End Region


End Class
