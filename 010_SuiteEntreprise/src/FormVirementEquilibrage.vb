' Proposes balancing transfers between bank accounts of the same company: any account whose
' forecast balance is below its floor (DOS_PIED_COMPTE) is topped up from accounts of the same
' SOC_CODE that hold more than their own floor. Load first makes sure at least one intra-company
' configuration exists, then InitialisationDataTableComptes fills DataTableComptes with balances,
' and PropositionOperations turns them into rows of DataTableOperationProposee, which is bound to
' the grid. The SOLDE_APRES_EQUI column of DataTableComptes is shared running state that the
' proposal draws down, so the accounts must be reloaded before every new proposal, as the refresh
' and settings handlers do. The history tab lists past balancing entries; cancelling one purges
' its transaction from each recorded pivot file and then deletes its database rows.
Imports DevExpress.XtraGrid.Views.Base

Imports TurboDLL

Public Class FormVirementEquilibrage

#Region "Variables privées"
    ''' <summary>
    ''' Proposed operations, one row per donor and receiving account pair, bound to GridControl.
    ''' InitialisationDataTable replaces this instance and PropositionOperations clears it, so code
    ''' that holds a reference must fetch it again after Load.
    ''' </summary>
    Private DataTableOperationProposee As New DataTable
    ''' <summary>
    ''' Stays Nothing until ChargerHistorique runs, which happens when the history tab is selected.
    ''' ResumeInfoHistoPourCetteDate reads it, so that load must come first.
    ''' </summary>
    Private DataTableHistorique As DataTable = Nothing
    ''' <summary>
    ''' Accounts flagged EQUI_INTRA_SOC, with computed columns added. SOLDE_APRES_EQUI starts equal
    ''' to SOLDE_VALEUR_PREV and is lowered as proposals draw on the account.
    ''' </summary>
    Private DataTableComptes As New DataTable
    ''' <summary>
    ''' One row per distinct SOC_CODE of the loaded accounts, rebuilt on each
    ''' InitialisationDataTableComptes.
    ''' </summary>
    Private DataTableSociete As New DataTable

    ''' <summary>
    ''' Sorted views over copies of DataTableComptes taken at load time, so later changes to
    ''' SOLDE_APRES_EQUI in DataTableComptes do not show in them.
    ''' </summary>
    Private DataViewComptesEmetteur As New DataView
    Private DataViewComptesDest As New DataView

    Private intIndiceRemise As Integer = 0
    ''' <summary>
    ''' Row handle for which the operation-type combo list was last built. The value -1 forces a
    ''' rebuild, so it is reset whenever the proposal rows change.
    ''' </summary>
    Private intLastRowHandle As Integer = -1

    ''' <summary>
    ''' File entries read back by the NomFichiers property.
    ''' </summary>
    Private strFileNamesGeneres As IdFile() = {}
    Private blnRemiseCree As Boolean = False
    ''' <summary>
    ''' When True, the next close attempt is cancelled once (see FormClosing).
    ''' </summary>
    Private blnProblemeGeneration As Boolean = False
    Private strFileNamesSave() As String = {}

    Private decSoldeApresEquiEmetteur As Decimal = 0
    Private decSoldeApresEquiDestinataire As Decimal = 0

    Private blnLoading As Boolean = False
#End Region

#Region "Collection classe IdFile"
    ''' <summary>
    ''' Pairs an identifier with a file name. ToString returns the name, so a list of IdFile shows
    ''' file names.
    ''' </summary>
    Private Structure IdFile


        Public Sub New(ByVal strIdPP As String, ByVal strNomFichierPP As String)
            strID = strIdPP
            strNomFichier = strNomFichierPP
        End Sub

        Public Overrides Function ToString() As String
            Return strNomFichier
        End Function

        Public strID As String
        Public strNomFichier As String
    End Structure

#End Region

#Region "Code du Form"

    Public Sub New()
        InitializeComponent()
        ' Sets the shared application icon, then passes the form to the library routine that
        ' handles its control texts.
        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormVirementEquilibrage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        blnLoading = True

        ' If the statements need generating, the wait form for the detailed treasury table runs
        ' modally before any balance is read below.
        If Releve.ReleveGenerationNecessaire Then
            Dim f2 As New FormAttenteUtilisateur(TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False, False)
            f2.ShowDialog()
        End If

        Dim blnOk As Boolean = True
        ' Repeats until VIR_EQUI has at least one row with EQUI_INTRA_SOC = True. Each failure
        ' shows message 1135 and opens the settings dialog, so a user who never saves such a
        ' configuration stays in this loop.
        Do
            blnOk = True
            Dim dtEquiIntraSoc As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE EQUI_INTRA_SOC = True ORDER BY DOS_INTITULE ASC",
                                                                        TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
            If dtEquiIntraSoc Is Nothing OrElse dtEquiIntraSoc.Rows.Count = 0 Then
                blnOk = False
                Alerte1.AlerteAfficherMessage(1135, "", "", "")

                Using f As New FormParametrageVirementEquilibrage
                    f.ShowDialog()
                End Using
            End If
        Loop Until blnOk

        ' The synchronisation runs before the accounts are read, so DataTableComptes reflects it.
        Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        ' InitialisationDataTable creates a new table instance, so the grid's DataSource must be
        ' set after it. PropositionOperations in turn needs DataTableComptes already filled.
        InitialisationDataTable()
        InitialisationDataTableComptes()

        GridControl.DataSource = DataTableOperationProposee
        PropositionOperations()

        GridView.RefreshData()
        GridView.ExpandAllGroups()

        blnLoading = False
    End Sub

    ''' <summary>
    ''' Selects every proposal row where the receiving account ends below its floor (PIED_COMPTE
    ''' &gt; SOLDE_APRES_EQUI) or the donor does, and focuses the first one. Example: PIED_COMPTE
    ''' 1000 and SOLDE_APRES_EQUI 800 selects the row. The label is shown only when UpdateDetails
    ''' found such a row.
    ''' </summary>
    Private Sub lblInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInfo.Click
        GridView.ClearSelection()

        Dim blnPremier As Boolean
        Dim ListeIndex As New List(Of Integer)()
        For intCompteur As Integer = 0 To GridView.RowCount - 1
            Dim drDataRow As DataRow = GridView.GetDataRow(intCompteur)
            ' Handles without a data row are skipped.
            If drDataRow IsNot Nothing Then
                If CDec(drDataRow("PIED_COMPTE")) > CDec(drDataRow("SOLDE_APRES_EQUI")) OrElse
                    CDec(drDataRow("PIED_COMPTE_EMETTEUR")) > CDec(drDataRow("SOLDE_APRES_EQUI_EMETTEUR")) Then
                    ListeIndex.Add(intCompteur)
                End If
            End If
        Next

        ' Matches are collected first and selected afterwards, so the first match found gets the
        ' focus.
        blnPremier = True
        For Each intCompteur As Integer In ListeIndex
            GridView.SelectRow(intCompteur)
            If blnPremier Then
                GridView.FocusedRowHandle = intCompteur
                blnPremier = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' The settings may change which accounts take part, so the accounts and their balances are
    ''' reloaded before the operations are proposed again.
    ''' </summary>
    Private Sub Parametrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Parametrage.Click
        Using f As New FormParametrageVirementEquilibrage
            f.ShowDialog()
        End Using

        InitialisationDataTableComptes()
        PropositionOperations()
    End Sub

    Private Sub Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Valider.Click
    End Sub

    Private Sub SimpleButtonRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonRefresh.Click
        ' Reloading comes before proposing because PropositionOperations draws down
        ' SOLDE_APRES_EQUI. Without the reload, a second run would start from balances already
        ' reduced. DoEvents lets the grid repaint at once.
        InitialisationDataTableComptes()
        PropositionOperations()
        GridView.RefreshData()

        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub SimpleButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDelete.Click
        If GridView.FocusedRowHandle >= 0 Then
            ' Removes by data-source index, not by row handle, because grouping and sorting make
            ' the two differ. Balances in DataTableComptes and on the other rows are not
            ' recomputed here.
            DataTableOperationProposee.Rows.RemoveAt(GridView.GetFocusedDataSourceRowIndex())
            ' The row set changed, so the combo list for the next focused row is rebuilt.
            intLastRowHandle = -1
            GridView.RefreshData()

            UpdateDetails()

            GridView.FocusedRowHandle = -1
            GridView.ClearSelection()
        End If

    End Sub

    Private Sub SimpleButtonModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonModifier.Click

    End Sub

    Private Sub SimpleButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonAdd.Click

    End Sub


    ''' <summary>
    ''' After confirmation (message 6952), undoes the focused history entry. For each pivot file
    ''' listed for it in SYNC_PLACEMENT_ECR_PREV, the transaction is purged and the file is
    ''' rewritten. Then balance calculation is re-enabled for both accounts, the database rows are
    ''' deleted, and the history is reloaded.
    ''' </summary>
    Private Sub RepositoryItemButtonEditAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemButtonEditAnnuler.Click
        If Alerte1.AlerteAfficherMessage(6952, "", "", "") = MsgBoxResult.Yes Then
            Dim drDataRowAnnulation As DataRow = GridViewHisto.GetFocusedDataRow

            Dim dtECR_NUM_DansFichier As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT FILE_PATH, ECR_NUM FROM SYNC_PLACEMENT_ECR_PREV WHERE TYPE_HISTO = 'VIR_EQUI_INTRA_SOC' AND ID_HISTO = " & drDataRowAnnulation("ID_HISTO_EQUI").ToString,
                                                          AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            If Not dtECR_NUM_DansFichier Is Nothing Then
                For Each row As DataRow In dtECR_NUM_DansFichier.Rows
                    Dim strNomCpt As String = CStr(row("FILE_PATH"))
                    ' Paths no longer on disk are skipped. Their database rows are still deleted
                    ' further down.
                    If IO.File.Exists(strNomCpt) Then
                        Dim strDosCodeEmetteur As String = drDataRowAnnulation("DOS_CODE_ESCLAVE").ToString
                        Dim drMontantDebit As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ECR_MONTANT_TRANSMIS FROM ECRITURE WHERE ECR_NUM = " & row("ECR_NUM").ToString,
                                                                                          TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)

                        ' A missing entry or account skips this file only; the other files and the
                        ' database are still processed, and the history is reloaded.
                        If drMontantDebit Is Nothing Then Continue For

                        ' Finds which account sent the money. With DOS_SENS 0 and a transmitted
                        ' amount of -500, or with a non-zero DOS_SENS and a positive amount, the
                        ' sender is DOS_CODE_PIVOT. In every other case it stays DOS_CODE_ESCLAVE.
                        If CDbl(drDataRowAnnulation("DOS_SENS").ToString) = 0.0 Then
                            If CDec(drMontantDebit.Item(0)) < 0 Then
                                strDosCodeEmetteur = drDataRowAnnulation("DOS_CODE_PIVOT").ToString
                            End If
                        Else
                            If CDec(drMontantDebit.Item(0)) > 0 Then
                                strDosCodeEmetteur = drDataRowAnnulation("DOS_CODE_PIVOT").ToString
                            End If
                        End If
                        Dim objPivot As New Pivot.Pivot(strNomCpt)

                        Dim dtDOMICILIATION_EMETTEUR As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & strDosCodeEmetteur, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                        If dtDOMICILIATION_EMETTEUR.Rows.Count = 0 Then Continue For

                        Dim drDOMICILIATION_EMETTEUR As DataRow = dtDOMICILIATION_EMETTEUR.Rows(0)

                        Dim dtEMMETEUR As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SOCIETE WHERE SOC_CODE = (SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & strDosCodeEmetteur & ")", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                        If dtEMMETEUR.Rows.Count = 0 Then Continue For

                        Dim drEMETTEUR As DataRow = dtEMMETEUR.Rows(0)

                        Dim strBic As String = Nothing
                        Dim strIban As String
                        ' Builds the RIB from DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB, in that
                        ' order.
                        Dim strRib As String = drDOMICILIATION_EMETTEUR("DOS_CB").ToString & drDOMICILIATION_EMETTEUR("DOS_CG").ToString & drDOMICILIATION_EMETTEUR("DOS_COMPTE").ToString & drDOMICILIATION_EMETTEUR("DOS_CLERIB").ToString
                        Dim strPaysIban As String = drDOMICILIATION_EMETTEUR("DOS_CODEPAYS").ToString
                        ' IBAN check digits are computed with "00" placeholders after the country
                        ' code, as in the standard IBAN check-digit method. The full IBAN is then
                        ' country, check digits and RIB.
                        strIban = Pivot.PivotGeneral.CalculerClefIban(strPaysIban & "00" & strRib)
                        Dim strIbanComplet = strPaysIban & strIban & strRib
                        ' strBic starts as Nothing and is handed to IsSeppable before the purge
                        ' uses it.
                        Pivot.PivotGeneral.IsSeppable(strRib, Pivot.PivotGeneral.ModeSepa.SCT, strBic, strPaysIban)

                        ' The purge matches on the label, the amount and date of the history row,
                        ' and the sender's BIC, company name, IBAN and RIB. Only a positive return
                        ' leads to the file being rewritten.
                        Dim retour As Integer = objPivot.FichierPivot.PurgeTransaction("VIREMENT EQUILIBRAGE", Nothing, Nothing,
                                                                     CDec(drDataRowAnnulation("DOS_MONTANT")), strBic, drEMETTEUR("SOC_NOM").ToString, strIbanComplet, Nothing, "VIR EQUI", CDate(drDataRowAnnulation("DOS_DATE").ToString),
                                                                         strRib, 1, False)
                        If retour > 0 Then
                            ' The checksum is taken before the delete because the file is gone
                            ' afterwards. ToTypeOrigine writes the file back at the same path, and
                            ' MiseAjourCheckSum then receives the old checksum together with that
                            ' path.
                            Dim ancienCheckSum As String = TurboDLL.GestionDesFichiers.Checksum(strNomCpt)
                            IO.File.Delete(strNomCpt)
                            objPivot.ToTypeOrigine(strNomCpt)
                            Trésorerie.MiseAjourCheckSum(ancienCheckSum, strNomCpt)
                        End If
                    End If
                Next
            End If
            TurboDLL.Releve.ReleveActiverCalculSoldes(CInt(drDataRowAnnulation("DOS_CODE_ESCLAVE").ToString))
            TurboDLL.Releve.ReleveActiverCalculSoldes(CInt(drDataRowAnnulation("DOS_CODE_PIVOT").ToString))

            ' ECRITURE must be deleted first because its subquery selects from
            ' SYNC_PLACEMENT_ECR_PREV, which the next statement empties for this entry. The
            ' history row goes last.
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM ECRITURE WHERE ECR_NUM IN (SELECT ECR_NUM FROM SYNC_PLACEMENT_ECR_PREV WHERE ID_HISTO = " & drDataRowAnnulation("ID_HISTO_EQUI").ToString & ")",
                                                   TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM SYNC_PLACEMENT_ECR_PREV WHERE ID_HISTO = " & drDataRowAnnulation("ID_HISTO_EQUI").ToString,
                                                   TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM VIR_EQUI_HISTO WHERE ID_HISTO_EQUI = " & drDataRowAnnulation("ID_HISTO_EQUI").ToString,
                                                   TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)


            ' The deletions may require the statements to be regenerated, so that happens before
            ' the history grid is reloaded.
            If Releve.ReleveGenerationNecessaire Then
                Dim f2 As New FormAttenteUtilisateur(TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False, False)
                f2.ShowDialog()
            End If

            ChargerHistorique()
        End If
    End Sub

#End Region

    Private Sub XtraTabControl_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl.SelectedPageChanged
        ' The history is reloaded from the database each time its tab is selected.
        If XtraTabControl.SelectedTabPage Is XtraTabPageHistorique Then
            ChargerHistorique()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the text of SOC_CODE group rows with the company name, looked up through the first
    ''' data row of the group. If the lookup throws, the placeholder stays, giving "Société :
    ''' Société :".
    ''' </summary>
    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim groupRowInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = CType(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Dim intRowHandle As Integer = GridView.GetDataRowHandleByGroupRowHandle(e.RowHandle)

        If groupRowInfo.Column.FieldName = "SOC_CODE" Then
            Dim strSocNom As String = "Société :"
            Try
                strSocNom = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, "SOCIETE", "SOC_NOM", "SOC_CODE = " & GridView.GetRowCellValue(intRowHandle, "SOC_CODE").ToString, "", Nothing))
            Catch ex As Exception
            End Try
            groupRowInfo.GroupText = "Société : " & strSocNom.Trim
        End If
    End Sub

    ''' <summary>
    ''' Builds the operation-type list from the donor account's OPE_AUTORISE, only when the focused
    ''' row differs from the one last built for. A value containing "SCT" adds "Virement SEPA"; one
    ''' containing "GTVW" adds the two other types. An empty value, or one with neither, gives only
    ''' "Aucune opération".
    ''' </summary>
    Private Sub RepositoryItemComboBoxTypeOpe_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RepositoryItemComboBoxTypeOpe.Enter
        If GridView.FocusedRowHandle <> intLastRowHandle Then
            intLastRowHandle = GridView.FocusedRowHandle

            Dim drCompte As DataRow
            Dim drOpe As DataRow = DataTableOperationProposee.Rows(GridView.GetDataSourceRowIndex(GridView.FocusedRowHandle))
            ' Takes the first match, which requires the donor's DOS_CODE to be present in
            ' DataTableComptes.
            drCompte = DataTableComptes.Select("DOS_CODE = " & drOpe.Item("DOS_CODE_EMETTEUR").ToString)(0)
            If drCompte.Item("OPE_AUTORISE").ToString = "" Then
                RepositoryItemComboBoxTypeOpe.Items.Clear()
                RepositoryItemComboBoxTypeOpe.Items.Add("Aucune opération")
            Else
                RepositoryItemComboBoxTypeOpe.Items.Clear()
                If drCompte.Item("OPE_AUTORISE").ToString.Contains("SCT") Then
                    RepositoryItemComboBoxTypeOpe.Items.Add("Virement SEPA")
                End If

                If drCompte.Item("OPE_AUTORISE").ToString.Contains("GTVW") Then
                    RepositoryItemComboBoxTypeOpe.Items.Add("V.S.O.T. (Vir. Trésorerie)")
                    RepositoryItemComboBoxTypeOpe.Items.Add("Virement normal")
                End If
                If RepositoryItemComboBoxTypeOpe.Items.Count = 0 Then RepositoryItemComboBoxTypeOpe.Items.Add("Aucune opération")
            End If
        End If
    End Sub

    Private Sub GridView_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView.RowStyle
        Dim intRest As Integer = 0
        ' Alternate rows by visible index: even indexes are transparent and odd ones lavender.
        Math.DivRem(GridView.GetVisibleIndex(e.RowHandle), 2, intRest)

        If intRest = 0 Then
            e.Appearance.BackColor = System.Drawing.Color.Transparent
        Else
            e.Appearance.BackColor = System.Drawing.Color.Lavender
        End If

    End Sub

    Private Sub GridView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanging
        Dim strFieldName As String = e.Column.FieldName

        Select Case strFieldName
            Case "TYPE_OPE"
                ' Copies the new type into the source row while the user is still editing, found
                ' by data-source index, so the table holds the choice before the editor posts it.
                DataTableOperationProposee.Rows(GridView.GetDataSourceRowIndex(e.RowHandle)).Item(e.Column.FieldName) = e.Value
        End Select
    End Sub

    Private Sub GridView_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        If e.Column.FieldName = "TYPE_OPE" Then
            ' "Aucune opération" shows in red so rows without an allowed operation stand out.
            If e.DisplayText = "Aucune opération" Then
                e.Appearance.ForeColor = System.Drawing.Color.Red
            Else
                e.Appearance.ForeColor = System.Drawing.Color.Black
            End If
        End If
        ' MONTANT colours: zero is black (white when selected), positive is green (yellow when
        ' selected), and negative is red either way. Text that cannot be parsed counts as 0.
        If e.Column.FieldName = "MONTANT" Then
            If TurboDLL.General.TransformeCDec(e.DisplayText, 0D) = 0 Then
                If GridView.IsRowSelected(e.RowHandle) Then
                    e.Appearance.ForeColor = System.Drawing.Color.White
                Else
                    e.Appearance.ForeColor = System.Drawing.Color.Black
                End If
            ElseIf TurboDLL.General.TransformeCDec(e.DisplayText, 0D) > 0 Then
                If GridView.IsRowSelected(e.RowHandle) Then
                    e.Appearance.ForeColor = System.Drawing.Color.Yellow
                Else
                    e.Appearance.ForeColor = System.Drawing.Color.Green
                End If

            Else
                e.Appearance.ForeColor = System.Drawing.Color.Red
            End If
        End If
    End Sub

    Private Sub FormVirementEquilibrage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancels only one close attempt: the flag is cleared, so the next attempt closes the
        ' form.
        If blnProblemeGeneration Then
            e.Cancel = True
            blnProblemeGeneration = False
        End If
    End Sub

    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        ' Group rows have negative handles, so deleting and editing are enabled only when a data
        ' row has focus.
        SimpleButtonDelete.Enabled = (GridView.FocusedRowHandle >= 0)
        SimpleButtonModifier.Enabled = SimpleButtonDelete.Enabled
    End Sub

    ''' <summary>
    ''' Escape closes the form and F1 opens help. Any exception raised while doing so is swallowed.
    ''' </summary>
    Private Sub AppuiSurUneTouche(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyClass.KeyDown
        Try

            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Escape
                    Me.Close()
                Case System.Windows.Forms.Keys.F1
                    FormVirementEquilibrage_HelpRequested(sender, Nothing)

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormVirementEquilibrage_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Aide.AideAfficherAide()
    End Sub

#Region "Fonctions Héritées de FormVirementSepa"
    ''' <summary>
    ''' Loads history entries of type VIR_EQUI_INTRA_SOC, newest first, and adds a DELETABLE column.
    ''' That column is set True for entries that have at least one row in SYNC_PLACEMENT_ECR_PREV;
    ''' other entries leave it empty.
    ''' </summary>
    Public Sub ChargerHistorique()
        DataTableHistorique = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI_HISTO WHERE TYPE_EQUI = 'VIR_EQUI_INTRA_SOC' ORDER BY DOS_DATE DESC",
                                                                          TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        If Not DataTableHistorique Is Nothing Then
            DataTableHistorique.Columns.Add(New DataColumn("DELETABLE"))
            Dim dtTableEcritureExistante As DataTable = Nothing
            ' With no history rows the lookup table stays Nothing, and the loop below has nothing
            ' to flag.
            If DataTableHistorique.Rows.Count > 0 Then
                dtTableEcritureExistante = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SYNC_PLACEMENT_ECR_PREV WHERE TYPE_HISTO = 'VIR_EQUI_INTRA_SOC'",
                                                                          TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
                ' If the lookup query returns Nothing, the sub exits before the grid is rebound.
                If dtTableEcritureExistante Is Nothing Then Exit Sub
            End If

            For Each drHisto As DataRow In DataTableHistorique.Rows
                If General.SelectionTable(dtTableEcritureExistante, "ID_HISTO = " & drHisto("ID_HISTO_EQUI").ToString, "").Length > 0 Then
                    drHisto("DELETABLE") = True
                End If
            Next

            GridControlHisto.DataSource = DataTableHistorique
            GridViewHisto.ExpandAllGroups()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the caller's variable (ByRef) with a new pivot file whose header comes from the
    ''' company owning strDosCode. If that company is not found, the organisation fields keep their
    ''' defaults, and NomEmetteur copies that default name.
    ''' </summary>
    Public Sub InitialisationFichierPivot(ByVal strDosCode As String, ByRef FichierPivot As Pivot.Fichier)
        FichierPivot = New Pivot.Fichier
        FichierPivot.Entete.DateDeCreation = Now

        With FichierPivot.Entete.OrganisationEmetteur
            Dim dtEMMETEUR As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SOCIETE WHERE SOC_CODE = (SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & strDosCode & ")",
                                                                             TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

            If Not dtEMMETEUR Is Nothing AndAlso dtEMMETEUR.Rows.Count > 0 Then
                Dim drEMETTEUR As DataRow = dtEMMETEUR.Rows(0)
                .Nom = drEMETTEUR("SOC_NOM").ToString
                .Pays = drEMETTEUR("SOC_CODEPAYS").ToString
                .Ville = drEMETTEUR("SOC_VILLE").ToString
                .SIRET = drEMETTEUR("SOC_SIRET").ToString
                .ChampAdresse1 = drEMETTEUR("SOC_AD1").ToString
                .ChampAdresse2 = drEMETTEUR("SOC_AD2").ToString
                .CodePostal = drEMETTEUR("SOC_CP").ToString
            End If
        End With

        FichierPivot.Entete.NomEmetteur = FichierPivot.Entete.OrganisationEmetteur.Nom
        FichierPivot.Entete.IdentificationDuMessage = "VIR EQUI"
    End Sub

    ''' <summary>
    ''' Code columns are typed Integer. Columns without a type hold strings, so amounts are stored
    ''' as formatted text and converted with CDec wherever they are compared.
    ''' </summary>
    Private Sub InitialisationDataTable()
        DataTableOperationProposee = New DataTable
        DataTableOperationProposee.Columns.Add(New DataColumn("DOS_CODE_EMETTEUR", GetType(Integer)))
        DataTableOperationProposee.Columns.Add(New DataColumn("NOM_CPT_EMETTEUR"))
        DataTableOperationProposee.Columns.Add(New DataColumn("DOS_CODE_DEST", GetType(Integer)))
        DataTableOperationProposee.Columns.Add(New DataColumn("NOM_CPT_DEST"))
        DataTableOperationProposee.Columns.Add(New DataColumn("TYPE_OPE"))
        DataTableOperationProposee.Columns.Add(New DataColumn("SENS_OPE", GetType(Integer)))
        DataTableOperationProposee.Columns.Add(New DataColumn("MONTANT"))
        DataTableOperationProposee.Columns.Add(New DataColumn("SOLDE_APRES_EQUI"))
        DataTableOperationProposee.Columns.Add(New DataColumn("SOLDE_VALEUR_PREV"))
        DataTableOperationProposee.Columns.Add(New DataColumn("SOC_CODE", GetType(Integer)))
        DataTableOperationProposee.Columns.Add(New DataColumn("SOLDE_VALEUR_PREV_EMETTEUR"))
        DataTableOperationProposee.Columns.Add(New DataColumn("SOLDE_APRES_EQUI_EMETTEUR"))
        DataTableOperationProposee.Columns.Add(New DataColumn("PIED_COMPTE"))
        DataTableOperationProposee.Columns.Add(New DataColumn("PIED_COMPTE_EMETTEUR"))
    End Sub

    ''' <summary>
    ''' Reloads the configured accounts and, for each one, reads SOLDE_VALEUR_PREV from
    ''' TRESO_GENERALE at its latest DATE_COMPTABLE. It also adds the allowed operations and the
    ''' owning SOC_CODE, and collects each distinct company into DataTableSociete.
    ''' </summary>
    Private Sub InitialisationDataTableComptes()
        DataTableComptes = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE EQUI_INTRA_SOC = True ORDER BY DOS_INTITULE ASC",
                                                                        TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        If Not DataTableComptes Is Nothing Then
            DataTableComptes.Columns.Add("SOLDE_APRES_EQUI", System.Type.GetType("System.Decimal"))
            DataTableComptes.Columns.Add("SOLDE_VALEUR_PREV", System.Type.GetType("System.Decimal"))
            DataTableComptes.Columns.Add("OPE_AUTORISE")
            DataTableComptes.Columns.Add("SOC_CODE")
        End If

        DataTableSociete = New DataTable
        DataTableSociete.Columns.Add("SOC_CODE", GetType(Integer))
        DataTableSociete.Columns.Add("SOC_NOM", GetType(String))

        Dim l As New List(Of String)

        If Not DataTableComptes Is Nothing AndAlso DataTableComptes.Rows.Count > 0 Then
            For Each drRow As DataRow In DataTableComptes.Rows
                Dim objResult As Object = BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & drRow("DOS_CODE").ToString & " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DOS_CODE = " & drRow("DOS_CODE").ToString & ")", "", Nothing)

                ' A missing balance becomes 0. IIf evaluates both branches, which is harmless here
                ' because neither has side effects.
                drRow("SOLDE_VALEUR_PREV") = TurboDLL.General.TransformeCDec(IIf(objResult Is Nothing, 0, objResult).ToString, 0D)

                ' The running balance starts at the forecast balance; PropositionOperations then
                ' draws it down.
                drRow("SOLDE_APRES_EQUI") = TurboDLL.General.TransformeCDec(drRow("SOLDE_VALEUR_PREV").ToString, 0D)

                drRow("OPE_AUTORISE") = General.RecupererOperationAutoriseeFormatee(CStr(drRow("DOS_CODE")))

                drRow("SOC_CODE") = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & drRow("DOS_CODE").ToString, "", Nothing).ToString
                ' l holds the SOC_CODEs already imported. A code with no SOCIETE row is never
                ' added, so it is queried again for each of its accounts.
                If Not l.Contains(CStr(drRow("SOC_CODE"))) Then
                    Dim drSociete As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT SOC_CODE, SOC_NOM FROM SOCIETE WHERE SOC_CODE = " & drRow("SOC_CODE").ToString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, Nothing, True, -1, Nothing, Nothing)
                    If Not drSociete Is Nothing Then
                        ' ImportRow copies values into the columns whose names match, SOC_CODE and
                        ' SOC_NOM.
                        DataTableSociete.ImportRow(drSociete)
                        l.Add(CStr(drRow("SOC_CODE")))
                    End If
                End If
            Next

            DataViewComptesEmetteur = New DataView(DataTableComptes.Copy, "", "DOS_SOCIETE ASC, DOS_INTITULE ASC, DOS_CODE ASC", DataViewRowState.CurrentRows)
            DataViewComptesDest = New DataView(DataTableComptes.Copy, "", "DOS_SOCIETE ASC, DOS_INTITULE ASC, DOS_CODE ASC", DataViewRowState.CurrentRows)

        End If

    End Sub

    ''' <summary>
    ''' For each account below its floor, in ascending order of forecast balance, repeatedly draws
    ''' from the same-company account with the largest surplus (SOLDE_APRES_EQUI - DOS_PIED_COMPTE)
    ''' until the need is covered. It creates one operation row per donor used, and it lowers each
    ''' donor's SOLDE_APRES_EQUI so later deficits see what is left.
    ''' </summary>
    Public Sub PropositionOperations()
        DataTableOperationProposee.Rows.Clear()
        intLastRowHandle = -1
        If DataTableComptes Is Nothing Then
            UpdateDetails()
            Exit Sub
        End If


        For Each drRow As DataRow In DataTableComptes.Select("SOLDE_VALEUR_PREV < DOS_PIED_COMPTE", "SOLDE_VALEUR_PREV ASC")
            ' Only rows with a balance below the floor are selected, so the difference is
            ' positive. Example: floor 1000 and balance -500 gives a need of 1500.
            Dim decMontantNecessaire As Decimal = Math.Abs(TurboDLL.General.TransformeCDec(drRow("DOS_PIED_COMPTE").ToString, 0D) - TurboDLL.General.TransformeCDec(drRow("SOLDE_VALEUR_PREV").ToString, 0D))

            Dim drCompteChoisies() As DataRow = {}

            Dim decMontantMiseADispo As Decimal = 0.0
            Dim decMontantRestant As Decimal = decMontantNecessaire
            Dim decMontantsChoisis() As Decimal = {}
            Dim drCompte As DataRow = Nothing
            Dim drRowChosen As DataRow

            '1er passe : Recherche compte perfect
            Do
                drCompte = Nothing
                ' The Select sorts by balance, but the loop keeps the largest surplus. Example: A
                ' with balance 3000 and floor 2000 (surplus 1000) beats B with balance 3500 and
                ' floor 3000 (surplus 500).
                For Each drRowSoldeSuperieur As DataRow In DataTableComptes.Select("SOLDE_APRES_EQUI > DOS_PIED_COMPTE AND SOC_CODE = " & drRow("SOC_CODE").ToString, "SOLDE_APRES_EQUI DESC")
                    If drCompte Is Nothing Then
                        drCompte = drRowSoldeSuperieur
                    Else
                        If CDec(drRowSoldeSuperieur("SOLDE_APRES_EQUI")) - CDec(drRowSoldeSuperieur("DOS_PIED_COMPTE")) > CDec(drCompte("SOLDE_APRES_EQUI")) - CDec(drCompte("DOS_PIED_COMPTE")) Then
                            drCompte = drRowSoldeSuperieur
                        End If
                    End If
                Next

                ' Exit For leaves the outer For Each, so the proposal stops completely: the
                ' current deficit account and every later one get no rows, although donors already
                ' drawn on this pass keep their reduced SOLDE_APRES_EQUI.
                If drCompte Is Nothing Then Exit For 'plus de compte à equilibrer
                ' Takes at most the donor's surplus. Continuing the example, a need of 1500
                ' against A's surplus of 1000 takes 1000 and sets A to its floor of 2000, leaving
                ' 500. The next donor then gives 500 and keeps the rest of its balance.
                If decMontantRestant > (CDec(drCompte("SOLDE_APRES_EQUI")) - CDec(drCompte("DOS_PIED_COMPTE"))) Then
                    decMontantMiseADispo = CDec(drCompte("SOLDE_APRES_EQUI")) - CDec(drCompte("DOS_PIED_COMPTE"))
                    drCompte("SOLDE_APRES_EQUI") = drCompte("DOS_PIED_COMPTE")

                Else
                    decMontantMiseADispo = decMontantRestant
                    drCompte("SOLDE_APRES_EQUI") = CDec(drCompte("SOLDE_APRES_EQUI")) - decMontantMiseADispo
                End If
                decMontantRestant -= decMontantMiseADispo

                ' Each array grows by one and keeps its contents. A donor is either brought down
                ' to its floor or ends the loop, so it appears at most once per deficit. That is
                ' why Array.IndexOf below finds its own amount.
                ReDim Preserve drCompteChoisies(drCompteChoisies.Length)
                drCompteChoisies(drCompteChoisies.Length - 1) = drCompte
                ReDim Preserve decMontantsChoisis(decMontantsChoisis.Length)
                decMontantsChoisis(decMontantsChoisis.Length - 1) = decMontantMiseADispo

            Loop Until decMontantRestant <= 0

            'créer les opés de cette ligne
            For Each drRowChosen In drCompteChoisies
                Dim drNewRow As DataRow = DataTableOperationProposee.NewRow
                drNewRow("DOS_CODE_EMETTEUR") = drRowChosen("DOS_CODE").ToString
                drNewRow("NOM_CPT_EMETTEUR") = drRowChosen("DOS_INTITULE").ToString
                drNewRow("DOS_CODE_DEST") = drRow("DOS_CODE").ToString
                drNewRow("NOM_CPT_DEST") = drRow("DOS_INTITULE").ToString

                drNewRow("TYPE_OPE") = TypeOperationAdequat(drRowChosen("DOS_CODE").ToString)
                drNewRow("MONTANT") = TurboDLL.General.FormaterMontant(decMontantsChoisis(Array.IndexOf(drCompteChoisies, drRowChosen)).ToString, 2)
                drNewRow("SENS_OPE") = 0
                ' Rows are built only after the need is fully covered, so this equals the forecast
                ' balance plus the need, which is the floor. In the example: -500 + 1500 = 1000.
                drNewRow("SOLDE_APRES_EQUI") = TurboDLL.General.FormaterMontant(CStr(CDec(drRow("SOLDE_VALEUR_PREV")) + decMontantNecessaire - decMontantRestant), 2)
                drNewRow("SOLDE_VALEUR_PREV") = TurboDLL.General.FormaterMontant(drRow("SOLDE_VALEUR_PREV").ToString, 2)
                drNewRow("SOC_CODE") = drRowChosen("SOC_CODE").ToString

                drNewRow("SOLDE_VALEUR_PREV_EMETTEUR") = drRowChosen("SOLDE_VALEUR_PREV")
                ' The donor's running balance after this deficit's draw, so a donor used by
                ' several deficits shows different intermediate values on its earlier rows.
                drNewRow("SOLDE_APRES_EQUI_EMETTEUR") = drRowChosen("SOLDE_APRES_EQUI")
                drNewRow("PIED_COMPTE") = drRow("DOS_PIED_COMPTE")
                drNewRow("PIED_COMPTE_EMETTEUR") = drRowChosen("DOS_PIED_COMPTE")

                DataTableOperationProposee.Rows.Add(drNewRow)
            Next

            ' Marks the deficit account as topped up. At the floor it is no longer above it, so it
            ' is never picked as a donor.
            drRow("SOLDE_APRES_EQUI") = TurboDLL.General.FormaterMontant(CStr(CDec(drRow("SOLDE_VALEUR_PREV")) + decMontantNecessaire - decMontantRestant), 2)
        Next

        ' Also runs when no accounts are loaded, so the count and warning label match the empty
        ' table.
        UpdateDetails()
    End Sub

    Private Sub UpdateDetails()
        ' The singular form is used for 0 and 1, the plural from 2.
        lblNbOpe.Text = DataTableOperationProposee.Rows.Count & IIf(DataTableOperationProposee.Rows.Count <= 1, " opération d'équilibrage", " opérations d'équilibrage").ToString

        'alerte le pied de compte
        Dim blnTopShowInfo As Boolean = False
        ' Shows lblInfo as soon as one row leaves either its receiving account or its donor below
        ' the floor. lblInfo_Click then selects those rows.
        For Each dr As DataRow In DataTableOperationProposee.Rows
            If CDec(dr("PIED_COMPTE")) > CDec(dr("SOLDE_APRES_EQUI")) OrElse
                CDec(dr("PIED_COMPTE_EMETTEUR")) > CDec(dr("SOLDE_APRES_EQUI_EMETTEUR")) Then
                blnTopShowInfo = True
                Exit For
            End If
        Next
        lblInfo.Visible = blnTopShowInfo

    End Sub

    ''' <summary>
    ''' Recomputes the running balance of two accounts from scratch. Each is reset to its forecast
    ''' balance, every operation it sends is subtracted and every operation it receives is added.
    ''' Example: 3000 minus operations out of 1000 and 200 gives 1800. The results are then copied
    ''' onto every operation row that involves either account.
    ''' </summary>
    Private Sub UpdateMontant(ByVal strDosCodeEmetteur As String, ByVal strDosCodeDest As String)
        Dim drEmetteur As DataRow = DataTableComptes.Select("DOS_CODE = " & strDosCodeEmetteur)(0)
        drEmetteur("SOLDE_APRES_EQUI") = drEmetteur("SOLDE_VALEUR_PREV")


        Dim drDest As DataRow = DataTableComptes.Select("DOS_CODE = " & strDosCodeDest)(0)
        drDest("SOLDE_APRES_EQUI") = drDest("SOLDE_VALEUR_PREV")

        For Each drOperation As DataRow In DataTableOperationProposee.Rows
            If drOperation("DOS_CODE_EMETTEUR").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                drEmetteur("SOLDE_APRES_EQUI") = CDec(drEmetteur("SOLDE_APRES_EQUI")) - CDec(drOperation("MONTANT"))
            ElseIf drOperation("DOS_CODE_EMETTEUR").ToString = drDest("DOS_CODE").ToString Then
                drDest("SOLDE_APRES_EQUI") = CDec(drDest("SOLDE_APRES_EQUI")) - CDec(drOperation("MONTANT"))
            End If

            If drOperation("DOS_CODE_DEST").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                drEmetteur("SOLDE_APRES_EQUI") = CDec(drEmetteur("SOLDE_APRES_EQUI")) + CDec(drOperation("MONTANT"))
            ElseIf drOperation("DOS_CODE_DEST").ToString = drDest("DOS_CODE").ToString Then
                drDest("SOLDE_APRES_EQUI") = CDec(drDest("SOLDE_APRES_EQUI")) + CDec(drOperation("MONTANT"))
            End If

        Next

        For Each dr As DataRow In DataTableOperationProposee.Rows
            If dr("DOS_CODE_EMETTEUR").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                dr("SOLDE_APRES_EQUI_EMETTEUR") = drEmetteur("SOLDE_APRES_EQUI")
            ElseIf dr("DOS_CODE_EMETTEUR").ToString = drDest("DOS_CODE").ToString Then
                dr("SOLDE_APRES_EQUI_EMETTEUR") = drDest("SOLDE_APRES_EQUI")
            End If

            If dr("DOS_CODE_DEST").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                dr("SOLDE_APRES_EQUI") = drEmetteur("SOLDE_APRES_EQUI")
            ElseIf dr("DOS_CODE_DEST").ToString = drDest("DOS_CODE").ToString Then
                dr("SOLDE_APRES_EQUI") = drDest("SOLDE_APRES_EQUI")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same recomputation for the two accounts of one grid row. The row's MONTANT is set to the new
    ''' amount first, so the recomputation already counts it.
    ''' </summary>
    Private Sub UpdateMontant(ByVal decMontant As Decimal, ByVal intRowHandle As Integer)
        Dim drEmetteur As DataRow = DataTableComptes.Select("DOS_CODE = " & GridView.GetRowCellValue(intRowHandle, "DOS_CODE_EMETTEUR").ToString)(0)
        drEmetteur("SOLDE_APRES_EQUI") = drEmetteur("SOLDE_VALEUR_PREV")


        Dim drDest As DataRow = DataTableComptes.Select("DOS_CODE = " & GridView.GetRowCellValue(intRowHandle, "DOS_CODE_DEST").ToString)(0)
        drDest("SOLDE_APRES_EQUI") = drDest("SOLDE_VALEUR_PREV")

        Dim row As DataRow = GridView.GetDataRow(intRowHandle)
        row("MONTANT") = TurboDLL.General.FormaterMontant(CStr(decMontant), 2)
        For Each drOperation As DataRow In DataTableOperationProposee.Rows
            If drOperation("DOS_CODE_EMETTEUR").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                drEmetteur("SOLDE_APRES_EQUI") = CDec(drEmetteur("SOLDE_APRES_EQUI")) - CDec(drOperation("MONTANT"))
            ElseIf drOperation("DOS_CODE_EMETTEUR").ToString = drDest("DOS_CODE").ToString Then
                drDest("SOLDE_APRES_EQUI") = CDec(drDest("SOLDE_APRES_EQUI")) - CDec(drOperation("MONTANT"))
            End If

            If drOperation("DOS_CODE_DEST").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                drEmetteur("SOLDE_APRES_EQUI") = CDec(drEmetteur("SOLDE_APRES_EQUI")) + CDec(drOperation("MONTANT"))
            ElseIf drOperation("DOS_CODE_DEST").ToString = drDest("DOS_CODE").ToString Then
                drDest("SOLDE_APRES_EQUI") = CDec(drDest("SOLDE_APRES_EQUI")) + CDec(drOperation("MONTANT"))
            End If
        Next

        For Each drOperation As DataRow In DataTableOperationProposee.Rows
            If drOperation("DOS_CODE_EMETTEUR").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                drOperation("SOLDE_APRES_EQUI_EMETTEUR") = drEmetteur("SOLDE_APRES_EQUI")
            ElseIf drOperation("DOS_CODE_EMETTEUR").ToString = drDest("DOS_CODE").ToString Then
                drOperation("SOLDE_APRES_EQUI_EMETTEUR") = drDest("SOLDE_APRES_EQUI")
            End If

            If drOperation("DOS_CODE_DEST").ToString = drEmetteur.Item("DOS_CODE").ToString Then
                drOperation("SOLDE_APRES_EQUI") = drEmetteur("SOLDE_APRES_EQUI")
            ElseIf drOperation("DOS_CODE_DEST").ToString = drDest("DOS_CODE").ToString Then
                drOperation("SOLDE_APRES_EQUI") = drDest("SOLDE_APRES_EQUI")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts history entries whose DOS_DATE equals strDate, compared as a quoted literal, and
    ''' returns "N opération", pluralised from 2. DataTableHistorique must already be loaded.
    ''' </summary>
    Public Function ResumeInfoHistoPourCetteDate(ByVal strDate As String) As String
        Dim intCompteur As Integer = 0

        For Each dr As DataRow In DataTableHistorique.Select("DOS_DATE = '" & strDate & "'")
            intCompteur += 1
        Next

        Dim sb As New System.Text.StringBuilder
        sb.Append(intCompteur)

        If intCompteur > 1 Then
            sb.Append(" opérations")
        Else
            sb.Append(" opération")
        End If

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Picks the default operation type from PARAM_DIVERS settings and the current time, then
    ''' adjusts it to what the account allows. The threshold EQUI_HEURE_CHGT defaults to 11:00.
    ''' Before it, EQUI_TYPE_AVANT is used, defaulting to "Virement SEPA"; from the threshold on,
    ''' EQUI_TYPE_APRES is used, defaulting to "V.S.O.T. (Vir. Trésorerie)".
    ''' </summary>
    Public Function TypeOperationAdequat(ByVal strDOS_CODE As String) As String
        Dim chaineVirEqui As New TurboDLL.General.Chaine(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        Dim dtHeureSeuil As DateTime
        Dim strTypeOpeAvant As String
        Dim strResult As String = ""

        If chaineVirEqui.IsClePresente("EQUI_HEURE_CHGT") Then
            dtHeureSeuil = DateTime.Parse(chaineVirEqui.GetValeur("EQUI_HEURE_CHGT"))
        Else
            dtHeureSeuil = DateTime.Parse("11:00")
        End If

        ' Only hours and minutes are compared. With an 11:00 threshold, 10:59 counts as before and
        ' 11:00 counts as after.
        If Now.Hour < dtHeureSeuil.Hour OrElse (Now.Hour = dtHeureSeuil.Hour AndAlso Now.Minute < dtHeureSeuil.Minute) Then
            If chaineVirEqui.IsClePresente("EQUI_TYPE_AVANT") Then
                strTypeOpeAvant = chaineVirEqui.GetValeur("EQUI_TYPE_AVANT")
            Else
                strTypeOpeAvant = "Virement SEPA"
            End If
            strResult = strTypeOpeAvant
        Else
            If chaineVirEqui.IsClePresente("EQUI_TYPE_APRES") Then
                strResult = chaineVirEqui.GetValeur("EQUI_TYPE_APRES")

            Else
                strResult = "V.S.O.T. (Vir. Trésorerie)"

            End If
        End If

        ' Any stored value other than the three known labels falls back to "V.S.O.T. (Vir.
        ' Trésorerie)".
        Select Case strResult
            Case "V.S.O.T. (Vir. Trésorerie)", "Virement SEPA", "Virement normal"
            Case Else
                strResult = "V.S.O.T. (Vir. Trésorerie)"
        End Select

        Dim strOperationAuto As String = General.RecupererOperationAutoriseeFormatee(strDOS_CODE)

        ' "Virement SEPA" needs "SCT" and falls back to the "GTVW" type. The other two types need
        ' "GTVW" and fall back to SEPA. With neither, the result is "Aucune opération". Example:
        ' at 10:30 with no settings, an account allowing only "GTVW" gets "V.S.O.T. (Vir.
        ' Trésorerie)".
        Select Case strResult
            Case "Virement SEPA"
                If Not strOperationAuto.Contains("SCT") Then
                    If strOperationAuto.Contains("GTVW") Then
                        strResult = "V.S.O.T. (Vir. Trésorerie)"
                    Else
                        strResult = "Aucune opération"
                    End If
                End If
            Case Else
                If Not strOperationAuto.Contains("GTVW") Then
                    If strOperationAuto.Contains("SCT") Then
                        strResult = "Virement SEPA"
                    Else
                        strResult = "Aucune opération"
                    End If
                End If
        End Select
        Return strResult
    End Function

    Public Function RecupererNomFichierCompteFiliale(ByVal strDosCode As String) As String
        ' Returns the account's DOS_NOMFIC, or "" when the lookup yields Nothing.
        Dim objResult As Object = BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_NOMFIC", "DOS_CODE = " & strDosCode, "", Nothing)
        If Not objResult Is Nothing Then
            Return objResult.ToString
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Builds a comma-separated list of the donor and receiving codes of this company's proposed
    ''' operations, leaving out strDosCode, with duplicates kept. Example: operations 5→7 and 6→7
    ''' with strDosCode 7 give "5, 6".
    ''' </summary>
    Private Function ListDosCodeUtilisePourCetteSociete(ByVal strSocCode As String, ByVal strDosCode As String) As String
        Dim s As String = ""
        For Each drRow As DataRow In DataTableOperationProposee.Select("SOC_CODE = " & strSocCode)
            If s.Trim.Length > 0 AndAlso Not s.EndsWith(", ") Then s &= ", "
            If Not drRow("DOS_CODE_EMETTEUR").ToString = strDosCode Then
                s &= drRow("DOS_CODE_EMETTEUR").ToString

            End If

            If Not drRow("DOS_CODE_DEST").ToString = strDosCode Then
                s &= IIf(Not s.EndsWith(", ") AndAlso Not s.Trim().Length = 0, ", ", "").ToString & drRow("DOS_CODE_DEST").ToString

            End If
        Next
        Return s
    End Function

#End Region

#Region "Propriétés"

    ''' <summary>
    ''' Returns the table itself, not a copy. Changes made through it show in the grid.
    ''' </summary>
    Public ReadOnly Property DataTableOperationsProposees() As DataTable
        Get
            Return DataTableOperationProposee
        End Get
    End Property

    Public ReadOnly Property RemiseCree() As Boolean
        Get
            Return blnRemiseCree
        End Get
    End Property

    ''' <summary>
    ''' Builds a new array of the file names in strFileNamesGeneres, in the same order, on each
    ''' call.
    ''' </summary>
    Public ReadOnly Property NomFichiers() As String()
        Get
            Dim str() As String = {}
            For Each strNomFichier As IdFile In strFileNamesGeneres
                ReDim Preserve str(str.Length)
                str(str.Length - 1) = strNomFichier.strNomFichier
            Next
            Return str
        End Get
    End Property

#End Region

End Class
