' Fills the grid of LCR statements awaiting replies, and runs the timer that follows a background
' fill of the send box or of the pending-files list. The statement fill copies each row of a query
' result into the table behind the grid's DataView and counts the matching LCRs taken from
' LCR_A_PAYER. It then restores the focused row, the status bar, the toolbar and the detail. The
' timer tick polls a worker thread: while the thread runs, newly finished files are passed to the
' grid on its own thread; once it ends, the timer stops and a final update, automatic conversions,
' file-splitting checks and the selection follow. The two sort helpers reapply the user's chosen
' column order.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Accessibility
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Editors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports System.Security.Cryptography

Partial Module DataGrid1




#Region "REL_LCR : "
    ''' <summary>
    ''' Rebuilds the statement grid, either from the given SQL or with the source table emptied,
    ''' then rows are appended to the table bound to the grid control rather than to DataTableGrid
    ''' itself. The previously selected statement is focused again when its ID is found among the
    ''' added rows.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridREL_REPONSE_AUX_LCR(Optional ByVal strRequeteSQL As String = Nothing)
        Dim dtDataTable2 As DataTable
        Dim intPositionLigneSelectionnee As Integer
        Dim blnSelectionFaite As Boolean
        Dim DrRowAAjouter As DataRow

        Dim itmCriteres() As Object
        ' Element 4 of the search criteria is read as a Boolean; it decides whether the remittance
        ' date column shows and whether only refused LCRs are counted.
        itmCriteres = Recherche.RechercheRecupererElementRecherche()

        intPositionLigneSelectionnee = 0
        blnSelectionFaite = False

        ' VB compares a Nothing string as equal to an empty one, so both an omitted argument and
        ' "" take the clearing branch.
        If strRequeteSQL <> Nothing Then
            'On lance le remplissage du Grid à partir de la requête SQL
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)

        Else
            'On vide la grille
            DataTableGrid.BeginLoadData()
            ' BeginLoadData/EndLoadData suspend notifications and constraint checks while the
            ' table is cleared.
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        ' Before the search panel is shown (the grid only emptied) no criteria are kept yet: the
        ' column is hidden as when the remitted LCRs are not asked for.
        If itmCriteres Is Nothing OrElse Not DirectCast(itmCriteres(4), Boolean) Then
            gvFrame2ReleveReponsesAuxLcrEnAttente.Columns("REL_LCR_DATE_REMISE").Visible = False
        Else
            gvFrame2ReleveReponsesAuxLcrEnAttente.Columns("REL_LCR_DATE_REMISE").Visible = True
        End If

        dtDataTable2 = New DataTable()
        Dim strRequetedtDataTable2 As String = ""

        ' The whole LCR_A_PAYER table is loaded once here and filtered in memory for each
        ' statement, instead of one query per statement.
        strRequetedtDataTable2 = "SELECT * FROM LCR_A_PAYER;"
        dtDataTable2 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequetedtDataTable2, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)

        If Not DataTableGrid Is Nothing Then

            CType(gcFrame2ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.BeginLoadData()
            ' The flag stays raised while rows are appended and is lowered only after EndLoadData
            ' at the end of the loop.
            blnGrilleEnCoursDeChargement = True

            For Each drRow As DataRow In DataTableGrid.Rows
                DrRowAAjouter = CType(gcFrame2ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.NewRow()

                DrRowAAjouter("ID_RELEVE_LCR") = drRow("ID_RELEVE_LCR")
                DrRowAAjouter("REL_LCR_DATE_EXTRAIT") = drRow("REL_LCR_DATE_EXTRAIT")
                DrRowAAjouter("REL_LCR_DATE_LIMITE") = drRow("REL_LCR_DATE_LIMITE")
                DrRowAAjouter("REL_LCR_DEVISE") = drRow("REL_LCR_DEVISE")
                DrRowAAjouter("REL_LCR_IDREMISE") = drRow("REL_LCR_IDREMISE")
                DrRowAAjouter("REL_LCR_NUM_RELEVE") = drRow("REL_LCR_NUM_RELEVE")

                DrRowAAjouter("REL_LCR_CB_TIRE") = drRow("REL_LCR_CB_TIRE")
                DrRowAAjouter("REL_LCR_CG_TIRE") = drRow("REL_LCR_CG_TIRE")
                DrRowAAjouter("REL_LCR_COMPTE_TIRE") = drRow("REL_LCR_COMPTE_TIRE")
                DrRowAAjouter("REL_LCR_CLERIB_TIRE") = drRow("REL_LCR_CLERIB_TIRE")
                ' The displayed RIB joins the four drawee parts with single spaces, e.g. "12345",
                ' "00001", "000000000001" and "97" give "12345 00001 000000000001 97".
                DrRowAAjouter("RIB") = DirectCast(drRow("REL_LCR_CB_TIRE"), String) & " " & DirectCast(drRow("REL_LCR_CG_TIRE"), String) & " " & DirectCast(drRow("REL_LCR_COMPTE_TIRE"), String) & " " & DirectCast(drRow("REL_LCR_CLERIB_TIRE"), String)
                DrRowAAjouter("REL_LCR_CODE_CENTRE") = drRow("REL_LCR_CODE_CENTRE")
                DrRowAAjouter("REL_LCR_CODE_CHEF_FILE") = drRow("REL_LCR_CODE_CHEF_FILE")
                DrRowAAjouter("REL_LCR_NOM_TIRE") = drRow("REL_LCR_NOM_TIRE")


                DrRowAAjouter("REL_LCR_DATE_VALEUR") = drRow("REL_LCR_DATE_VALEUR")
                DrRowAAjouter("DOS_CODE") = drRow("DOS_CODE")
                DrRowAAjouter("REL_LCR_MONTANT_ACC") = drRow("REL_LCR_MONTANT_ACC")
                DrRowAAjouter("REL_LCR_MONTANT_REFUS") = drRow("REL_LCR_MONTANT_REFUS")

                DrRowAAjouter("REL_LCR_MONTANT_INITIAL") = drRow("REL_LCR_MONTANT_INITIAL")
                ' The remittance date is copied only when present; otherwise the new row keeps its
                ' default value for that column.
                If drRow("REL_LCR_DATE_REMISE") IsNot DBNull.Value Then
                    DrRowAAjouter("REL_LCR_DATE_REMISE") = drRow("REL_LCR_DATE_REMISE")
                End If

                Dim strIDRELCR As String = ""
                Dim strTiretAjouter As String = ""

                ' For statement 42 in remitted mode the filter is "ID_RELEVE_LCR=42 And
                ' LCR_MONTANT_REFUS>0", so only LCRs with a positive refused amount are counted;
                ' otherwise every LCR of the statement is.
                If DirectCast(itmCriteres(4), Boolean) Then
                    strIDRELCR = "ID_RELEVE_LCR=" & DirectCast(drRow("ID_RELEVE_LCR"), Integer).ToString & " And LCR_MONTANT_REFUS>0"
                    strTiretAjouter = "ID_RELEVE_LCR ASC, LCR_MONTANT_REFUS ASC"
                Else
                    strIDRELCR = "ID_RELEVE_LCR=" & DirectCast(drRow("ID_RELEVE_LCR"), Integer).ToString
                    strTiretAjouter = "ID_RELEVE_LCR ASC"
                End If

                Dim DtRow As DataRow()
                DtRow = dtDataTable2.Select(strIDRELCR, strTiretAjouter)

                If Not IsNothing(DtRow) Then
                    ' DataTable.Select returns an array of matching rows, so its length is the
                    ' entry count, 0 when nothing matches.
                    DrRowAAjouter("REL_LCR_NB_ECRITURES") = DtRow.Length
                Else
                    DrRowAAjouter("REL_LCR_NB_ECRITURES") = 0
                End If

                CType(gcFrame2ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.Rows.Add(DrRowAAjouter)

                'Recup de l'index de la ligne sélectionnée
                If CInt(DrRowAAjouter("ID_RELEVE_LCR")) = gintIdElementSelectionne Then
                    ' The table index is recorded here and turned into a grid row handle after
                    ' loading, once the view reflects the new rows.
                    intPositionLigneSelectionnee = CType(gcFrame2ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.Rows.IndexOf(DrRowAAjouter)
                    blnSelectionFaite = True
                End If
            Next
            CType(gcFrame2ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.EndLoadData()

            blnGrilleEnCoursDeChargement = False
        End If
        ' With no rows the empty panel is shown, the selection is reset to -1 and the method
        ' leaves before the toolbar and detail are refreshed.
        If CType(gcFrame2ReleveReponsesAuxLcrEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2ReleveReponsesAuxLcrEnAttente, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2ReleveReponsesAuxLcrEnAttente, "Aucun élément sélectionné.", True)
        End If


        ' -1 means nothing was selected, so the first visible row is focused; if the old ID was
        ' not found among the added rows, focus is left as it is. In every case the selected ID is
        ' then reread from the focused row.
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2ReleveReponsesAuxLcrEnAttente)
        ElseIf blnSelectionFaite = True Then
            gvFrame2ReleveReponsesAuxLcrEnAttente.FocusedRowHandle = gvFrame2ReleveReponsesAuxLcrEnAttente.GetRowHandle(intPositionLigneSelectionnee)
            gvFrame2ReleveReponsesAuxLcrEnAttente.SelectRow(gvFrame2ReleveReponsesAuxLcrEnAttente.GetRowHandle(intPositionLigneSelectionnee))
        End If

        'Focus sur le bon Element
        gintIdElementSelectionne = CInt(gvFrame2ReleveReponsesAuxLcrEnAttente.GetFocusedRowCellValue("ID_RELEVE_LCR"))
        Dim strStatut As String
        'MOD UC1-SCT
        If (Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0) Then
            ' The count comes from the query result, not the grid, e.g. 5 rows give "5 relevé(s)
            ' sélectionné(s).".
            strStatut = CStr(DataTableGrid.Rows.Count) & " " & TurboDLL.General.Traduire("relevé(s) sélectionné(s).")
        Else
            strStatut = TurboDLL.General.Traduire("Aucun relevé sélectionné.")
        End If
        StatusBarChangerTexte(strStatut, Brushes.Black, Nothing, False, False)

        'MOD UC1-SCT
        Toolbar1.ToolbarActiverBoutons(True)
        ' The detail pane is refreshed last, after the selected ID has been updated from the
        ' focused row.
        DetailMAJDetail()


    End Sub

#End Region

    ''' <summary>
    ''' Worker thread whose IsAlive state decides, at each tick, between passing on progress and
    ''' running the final steps.
    ''' </summary>
    Public threadManager As System.Threading.Thread
    ''' <summary>
    ''' Each tick either passes newly finished files to the visible grid or, once the worker has
    ''' ended, stops the timer and runs the closing steps once. If the selected tree node no longer
    ''' matches the fill target, the worker is aborted and the timer stopped.
    ''' </summary>
    Public Sub Timer_TICK_BoiteEnvoi(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerRemplissageAsync.Tick
        If cibleRemplissageEnCours = ModuleCible.BoiteEnvoi Then
            If TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI = gstrNoeudSelectionne Then
                ' Only entries added to listOfFileDone since the last tick are handled;
                ' intLastCountOnLastCheckTransmission marks how far the list has been read.
                If Not IsNothing(threadManager) AndAlso threadManager.IsAlive Then
                    Try
                        If Not intLastCountOnLastCheckTransmission = threadClsTransmissionBoiteEnvoi.listOfFileDone.Count Then
                            Dim i As Integer = 0
                            For i = intLastCountOnLastCheckTransmission To threadClsTransmissionBoiteEnvoi.listOfFileDone.Count - 1
                                Dim OneFileDone As String = threadClsTransmissionBoiteEnvoi.listOfFileDone(i)
                                ' BeginInvoke followed at once by EndInvoke waits for each grid
                                ' update on the control's thread, so files are applied one at a
                                ' time and in list order.
                                Dim iar As IAsyncResult = gcFrame2TransmissionBoiteEnvoi.BeginInvoke(New InvokeMethodUpdateGridTransmission(AddressOf UpdateGvframe2TransmissionBoiteEnvoi), OneFileDone)
                                gcFrame2TransmissionBoiteEnvoi.EndInvoke(iar)
                            Next
                            ' After a VB For loop the counter is one past its upper bound: with 3
                            ' already read and 5 in the list, entries 3 and 4 are sent and 5 is
                            ' stored. If an exception interrupts the loop, the stored value is not
                            ' updated.
                            intLastCountOnLastCheckTransmission = i
                        End If
                    Catch ex As Exception

                    End Try

                Else
                    ' Stopping the timer first keeps these final steps from running again on a
                    ' later tick.
                    TimerRemplissageAsync.Stop()
                    TimerRemplissageAsync.Enabled = False
                    ' Every step up to the empty Catch sits in one Try, so a failure in any step
                    ' skips the ones after it without a message.
                    Try
                        'PB avec le refresh final
                        Dim iar As IAsyncResult = gcFrame2TransmissionBoiteEnvoi.BeginInvoke(New InvokeMethodFinalUpdateGrid(AddressOf FinalUpdateGvframe2TransmissionBoiteEnvoi))
                        gcFrame2TransmissionBoiteEnvoi.EndInvoke(iar)

                        'Conversions Automatiques des fichiers à la sélectionnée d'un fichier
                        If (TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert) AndAlso gblnCorrectionBicIbanAutomatique = True _
                            OrElse ((TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT OrElse TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD) _
                                    AndAlso (gblnConversionAutomatique160 OrElse gblnConversionAutomatique320 OrElse gblnConversionAutomatiqueAVP)) Then
                            ' AndAlso binds tighter than OrElse, so conversion runs for SEPA debit
                            ' or credit with automatic BIC/IBAN correction, or for an SCT/SDD
                            ' converter with any of the three automatic conversion flags;
                            ' gblnConversionEffectuee limits it to a single pass.
                            If gblnConversionEffectuee = False Then
                                ConvertirToutFichierBoiteEnvoi()
                            End If
                        End If
                        ' When no row has a valid positive ID, the first row is focused and
                        ' selected, and the detail and toolbar are refreshed to match.
                        gintIdElementSelectionne = CType(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("ID_LIGNE"), Integer)
                        ' If the focused cell value is Nothing, CType gives 0, which passes this <=
                        ' 0 test, as in the signature branch.
                        If gintIdElementSelectionne <= 0 Then
                            gvFrame2TransmissionBoiteEnvoi.FocusedRowHandle = 0
                            gvFrame2TransmissionBoiteEnvoi.SelectRow(0)

                            '' MaJ du detail
                            DetailMAJDetail()
                            DataGridGestionBoutonsToolbar()

                        End If

                        ' The INI value is read with "0" as default; a positive count turns on the
                        ' split check. A non-numeric value makes CInt throw, which ends the
                        ' remaining steps through the outer Catch.
                        If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "GENERAL", "NBRemiseDecoupeFichier", "0")) > 0 Then
                            If Not gblnDecoupeEffectuee Then
                                'affichage form attente utilisateur
                                Dim lWaitFrm As FormAttenteUtilisateur = New FormAttenteUtilisateur(CStr(724), False, False)
                                lWaitFrm.lblTitreAttente.Text = "Vérification des fichiers à découper"
                                lWaitFrm.lblDescriptionTache.Text = "Traitement en cours ..."
                                ' ShowDialog blocks this handler until the wait form closes, so
                                ' the split check runs before the SMR check below.
                                lWaitFrm.ShowDialog()
                                lWaitFrm.Dispose()
                            End If
                        End If
                        ' The SMR split check runs when either the maximum message count or the
                        ' maximum file size is set above 0.
                        If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRNbMaxMissives", "0")) > 0 OrElse CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRTailleMaxFichier", "0")) > 0 Then
                            If Not gblnDecoupeSMREffectuee Then
                                'affichage form attente utilisateur
                                Dim lWaitFrm As FormAttenteUtilisateur = New FormAttenteUtilisateur(CStr(726), False, False)
                                lWaitFrm.lblTitreAttente.Text = "Vérification des fichiers à découper"
                                lWaitFrm.lblDescriptionTache.Text = "Traitement en cours ..."
                                lWaitFrm.ShowDialog()
                                lWaitFrm.Dispose()
                            End If
                        End If


                    Catch ex As Exception

                    End Try

                End If
            Else
                'ABORT IMMEDIAT si le form à changé
                threadManager.Abort()
                ' The node was changed while the worker ran, so it is aborted at once and polling
                ' ends.
                TimerRemplissageAsync.Stop()
                TimerRemplissageAsync.Enabled = False
            End If
         Else
            ' The pending-files branch follows the same steps, but updates its own grid and also
            ' builds a status total.
            If cibleRemplissageEnCours = ModuleCible.Parapheur Then
                If TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE = gstrNoeudSelectionne Then
                    If Not IsNothing(threadManager) AndAlso threadManager.IsAlive Then
                        Try
                            ' Progress is still read from
                            ' threadClsTransmissionBoiteEnvoi.listOfFileDone, with the same shared
                            ' counter as the send box.
                            If Not intLastCountOnLastCheckTransmission = threadClsTransmissionBoiteEnvoi.listOfFileDone.Count Then
                                Dim i As Integer = 0
                                For i = intLastCountOnLastCheckTransmission To threadClsTransmissionBoiteEnvoi.listOfFileDone.Count - 1
                                    Dim OneFileDone As String = threadClsTransmissionBoiteEnvoi.listOfFileDone(i)
                                    Dim iar As IAsyncResult = gcFrame2ParapheurFichiersEnAttente.BeginInvoke(New InvokeMethodUpdateGridTransmission(AddressOf UpdateGvFrame2ParapheurFichiersEnAttente), OneFileDone)
                                    gcFrame2ParapheurFichiersEnAttente.EndInvoke(iar)
                                Next
                                intLastCountOnLastCheckTransmission = i
                            End If
                        Catch ex As Exception

                        End Try

                    Else
                        TimerRemplissageAsync.Stop()
                        TimerRemplissageAsync.Enabled = False
                        Try

                            Dim iar As IAsyncResult = gcFrame2ParapheurFichiersEnAttente.BeginInvoke(New InvokeMethodFinalUpdateGrid(AddressOf FinalUpdateGvFrame2ParapheurFichiersEnAttente))
                            gcFrame2ParapheurFichiersEnAttente.EndInvoke(iar)

                            'Conversions Automatiques des fichiers à la sélectionnée d'un fichier
                            If (TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert) AndAlso gblnCorrectionBicIbanAutomatique = True _
                                OrElse ((TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT OrElse TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD) _
                                        AndAlso (gblnConversionAutomatique160 OrElse gblnConversionAutomatique320 OrElse gblnConversionAutomatiqueAVP)) Then
                                If gblnConversionEffectuee = False Then
                                    ConvertirToutFichierBoiteEnvoi()
                                End If
                            End If

                            If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "GENERAL", "NBRemiseDecoupeFichier", "0")) > 0 Then
                                If Not gblnDecoupeEffectuee Then
                                    'affichage form attente utilisateur
                                    Dim lWaitFrm As FormAttenteUtilisateur = New FormAttenteUtilisateur(CStr(724), False, False)
                                    lWaitFrm.lblTitreAttente.Text = "Vérification des fichiers à découper"
                                    lWaitFrm.lblDescriptionTache.Text = "Traitement en cours ..."
                                    lWaitFrm.ShowDialog()
                                    lWaitFrm.Dispose()
                                End If
                            End If
                            If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRNbMaxMissives", "0")) > 0 OrElse CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRTailleMaxFichier", "0")) > 0 Then
                                If Not gblnDecoupeSMREffectuee Then
                                    'affichage form attente utilisateur
                                    Dim lWaitFrm As FormAttenteUtilisateur = New FormAttenteUtilisateur(CStr(726), False, False)
                                    lWaitFrm.lblTitreAttente.Text = "Vérification des fichiers à découper"
                                    lWaitFrm.lblDescriptionTache.Text = "Traitement en cours ..."
                                    lWaitFrm.ShowDialog()
                                    lWaitFrm.Dispose()
                                End If
                            End If


                            Dim strStatut As String = ""
                            'MOD UC1-SCT
                            If gvFrame2ParapheurFichiersEnAttente.RowCount > 0 Then
                                Try
                                ' EUR amounts are summed directly and other currencies converted
                                ' to euros, e.g. 100 EUR plus 50 USD converted to 45 give "Total :
                                ' 145 € dont 45 €"; with no foreign amount only the euro total is
                                ' shown.
                                Dim dblMontantEuro As Decimal = 0
                                Dim dblMontantDeviseCV As Decimal = 0
                                For i As Integer = 0 To gvFrame2ParapheurFichiersEnAttente.RowCount - 1
                                    Dim DtRow As DataRow
                                    DtRow = gvFrame2ParapheurFichiersEnAttente.GetDataRow(i)
                                    ' Rows are read by position as row handles, so the totals
                                    ' follow the view's current row order and filtering.
                                    Dim strDevise As String = TurboDLL.General.TransformeCStr(DtRow("DEVISE"), False, True)
                                    If Not strDevise = "EUR" Then
                                        Dim blnErreur As Boolean = True
                                        'recup montant en euro
                                        dblMontantDeviseCV = dblMontantDeviseCV + CDec(TurboDLL.General.getContreValeurMontantEnEuros(CDec(DtRow("MONTANT_TOTAL")), strDevise, blnErreur))
                                    Else
                                        dblMontantEuro = dblMontantEuro + CDec(DtRow("MONTANT_TOTAL"))
                                    End If
                                Next
                                If Not dblMontantDeviseCV = 0 Then
                                    strStatut = CStr(gvFrame2ParapheurFichiersEnAttente.RowCount) & " " & TurboDLL.General.Traduire("fichier(s) en attente d'être remis. ") & "Total : " & CStr(dblMontantEuro + dblMontantDeviseCV) & TurboDLL.General.Traduire(" € dont ") & CStr(dblMontantDeviseCV) & TurboDLL.General.Traduire(" € en devises (montants dépendants de votre paramétrage).")
                                Else
                                    strStatut = CStr(gvFrame2ParapheurFichiersEnAttente.RowCount) & " " & TurboDLL.General.Traduire("fichier(s) en attente d'être remis. ") & "Total : " & CStr(dblMontantEuro) & " €"
                                End If
                                Catch exTotal As Exception
                                    ' Any failure while reading amounts or converting currencies
                                    ' falls back to a status with only the file count.
                                    strStatut = CStr(gvFrame2ParapheurFichiersEnAttente.RowCount) & " " & TurboDLL.General.Traduire("fichier(s) en attente d'être remis. ")
                                End Try
                            Else
                                strStatut = TurboDLL.General.Traduire("Aucun fichier en attente.")
                            End If
                            StatusBarChangerTexte(strStatut, Brushes.Black, Nothing, False, False)
                            ' As for the send box, a missing or non-positive ID leads to the first
                            ' row being focused.
                            gintIdElementSelectionne = CType(gvFrame2ParapheurFichiersEnAttente.GetFocusedRowCellValue("ID_LIGNE"), Integer)
                            If gintIdElementSelectionne <= 0 Then
                                gvFrame2ParapheurFichiersEnAttente.FocusedRowHandle = 0
                                gvFrame2ParapheurFichiersEnAttente.SelectRow(0)
                            End If

                            '' MaJ du detail
                            DetailMAJDetail()
                            ' After the direct toolbar update, the sort helper and a second
                            ' toolbar update run through the grid's BeginInvoke, each awaited, so
                            ' the user's sort is restored once the final fill is done.
                            DataGridGestionBoutonsToolbar()


                            'Trier la colonne cliquée
                            Dim iar2 As IAsyncResult = gcFrame2ParapheurFichiersEnAttente.BeginInvoke(New InvokeMethodUpdateDetail(AddressOf UpdateSortGvFrame2ParapheurFichiersEnAttente))
                            gcFrame2ParapheurFichiersEnAttente.EndInvoke(iar2)
                            iar2 = gcFrame2ParapheurFichiersEnAttente.BeginInvoke(New InvokeMethodUpdateDetail(AddressOf DataGridGestionBoutonsToolbar))
                            gcFrame2ParapheurFichiersEnAttente.EndInvoke(iar2)
                        Catch ex As Exception

                        End Try

                    End If

                Else
                    threadManager.Abort()
                    TimerRemplissageAsync.Stop()
                    TimerRemplissageAsync.Enabled = False
                End If
            Else
                ' A fill target that is neither the send box nor the pending-files list aborts the
                ' worker and stops the timer.
                threadManager.Abort()
                TimerRemplissageAsync.Stop()
                TimerRemplissageAsync.Enabled = False

            End If

        End If
    End Sub





    ''' <summary>
    ''' Removes NOM_FICHIER from the sort, then sorts by the remembered column index, ascending when
    ''' blnColonneSensSortTransmission is True; failures such as an invalid index are ignored.
    ''' </summary>
    Public Sub UpdateSortGvframe2TransmissionBoiteEnvoi()
        Try
            gvFrame2TransmissionBoiteEnvoi.Columns("NOM_FICHIER").SortIndex = -1
            gvFrame2TransmissionBoiteEnvoi.Columns(intColonneIndexSortTransmission).SortIndex = 0
            gvFrame2TransmissionBoiteEnvoi.Columns(intColonneIndexSortTransmission).SortOrder = If(blnColonneSensSortTransmission = True, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same sort restoration for the pending-files grid, using the send box's column index and
    ''' direction fields.
    ''' </summary>
    Public Sub UpdateSortGvFrame2ParapheurFichiersEnAttente()
        Try
            gvFrame2ParapheurFichiersEnAttente.Columns("NOM_FICHIER").SortIndex = -1
            gvFrame2ParapheurFichiersEnAttente.Columns(intColonneIndexSortTransmission).SortIndex = 0
            gvFrame2ParapheurFichiersEnAttente.Columns(intColonneIndexSortTransmission).SortOrder = If(blnColonneSensSortTransmission = True, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Worker object whose listOfFileDone both tick branches read to find the files finished since
    ''' the last check.
    ''' </summary>
    Public threadClsTransmissionBoiteEnvoi As Transmission.ThreadRemplissageBoiteEnvoi


End Module
