' This form lets the user paste tabular data into a DevExpress grid and choose which kind of
' import that data represents. The constructor fills cboTypeImport from the rights in
' Main.gProfil. It then preselects an entry from the module name it receives and the state of a
' radio button or checkbox on Main.frmImport. The grid handlers provide copy, cut, paste and
' delete over selected cells, and cut is two-phase: isCouper and cellulesACouper record the cut
' cells, and the next paste blanks them before pasting. Editing is toggled through showEditor, and
' the context menu mirrors the keyboard commands and adds row deletion.
Imports ClassImpression
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports ImportExport.Commons

Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, the Delete key leaves cells of the "Validation" column untouched; the reset
    ''' button sets it back to False before reloading the grid.
    ''' </summary>
    Private showValid As Boolean = False
    ''' <summary>
    ''' Mirrors GridView1.OptionsBehavior.Editable; both the double-click and HiddenEditor handlers
    ''' flip it and copy it to the grid, so the two stay in step only while those events alternate.
    ''' </summary>
    Private showEditor As Boolean = False
    ''' <summary>
    ''' Set by a cut and cleared by the next paste or copy; while True, a paste first blanks every
    ''' cell listed in cellulesACouper.
    ''' </summary>
    Private isCouper As Boolean = False
    ''' <summary>
    ''' Cells selected at the last cut or copy; only read back when isCouper is True.
    ''' </summary>
    Private cellulesACouper() As GridCell
    ''' <summary>
    ''' The Delete handler looks up column positions in this table by field name and uses them to
    ''' index the grid row, so its column order must match the rows shown in the grid.
    ''' </summary>
    Private dataTableEnreg As New DataTable
    Private strCheminFichierGenere As String = String.Empty
    ''' <summary>
    ''' Position of the column last handled by the Delete loop, found in dataTableEnreg; starts at
    ''' -1.
    ''' </summary>
    Private intColonneSelectionnee As Integer = -1
    Private strColonneSelectionnee As String = String.Empty
    ''' <summary>
    ''' Held False by the constructor while it fills and preselects cboTypeImport, then set back to
    ''' True at the end.
    ''' </summary>
    Private blnActiverEvenement As Boolean = True
    Private typeImport As New General.enumTypeImport
    ''' <summary>
    ''' Chemin de la BDD ( liée a Form_Main ) 
    ''' </summary>
    ''' <remarks></remarks>
    Private _strCheminBDD As String = String.Empty
    ''' <summary>
    ''' Replaced by the table passed to the constructor once preselection is done.
    ''' </summary>
    Private DataTableSoc As New DataTable
    ''' <summary>
    ''' Permet de récupérer le code de la société sélectionnée
    ''' </summary>
    ''' <remarks></remarks>
    Private strCodeSocSelec As String = String.Empty

    ''' <summary>
    ''' The path is stored before InitializeComponent. strModuleImp selects a family of import
    ''' types, and a radio button or checkbox on Main.frmImport selects between its contact-only
    ''' entry and its combined entry. An entry is only selected if the profile put it in the combo;
    ''' otherwise EditValue is left as it was.
    ''' </summary>
    Public Sub New(ByVal strCheminFichierGenerePP As String, ByVal strModuleImp As String, ByVal datatableSocPP As DataTable)

        ' ajout car objet semble rester en mémoire sinon
        strCheminFichierGenere = strCheminFichierGenerePP

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Lowered before the combo is filled and its EditValue set, and raised again only after
        ' DataTableSoc is stored.
        blnActiverEvenement = False

        ' Ajoute une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = Main.IconeSuiteEntreprise

        ' Must run before the Select Case, because each branch only assigns an EditValue that
        ' Items.Contains finds in the list built here.
        Call remplircboTypeImport()

        ' Example: "Virements" with radBeneficiaires checked selects the Virements__Bénéficiaires
        ' name if present; with it unchecked, the combined Bénéficiaires_et_Virements name is
        ' chosen instead. A module name matching no Case selects nothing.
        Select Case strModuleImp
            Case "Portefeuille"
                If Main.frmImport.radClients.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Portefeuille__Clients.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Portefeuille__Clients.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Portefeuille__Clients_et_Effets.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Portefeuille__Clients_et_Effets.ToString)
                    End If
                End If
            Case "Virements"
                If Main.frmImport.radBeneficiaires.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Virements__Bénéficiaires.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Virements__Bénéficiaires.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString)
                    End If
                End If
            Case "VirEurInt"
                If Main.frmImport.radBenEur.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString)
                    End If
                End If
            Case "SCT"
                If Main.frmImport.radBenefSCT.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString)
                    End If
                End If
            Case "Prélèvements"
                If Main.frmImport.radDestinataires.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Prélèvements__Destinataires.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Prélèvements__Destinataires.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString)
                    End If
                End If
            Case "SDD_B2C"
                If Main.frmImport.radDestinataires_SDD_B2C.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString)
                    End If
                End If
            Case "SDD_B2B"
                If Main.frmImport.radDestinataires_SDD_B2B.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString)
                    End If
                End If
            ' Statement-entry and company imports have a single entry each, so no control on
            ' Main.frmImport is consulted.
            Case "Ecritures"
                If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Relevés__Ecritures_Comptables.ToString)) Then
                    Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Relevés__Ecritures_Comptables.ToString)
                End If
            Case "SOC_COMPTES_EMETTEURS"
                If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString)) Then
                    Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString)
                End If
            ' This family is driven by a checkbox, chkSMRDestinataires, rather than a radio
            ' button.
            Case "XTP_SMR"
                If Main.frmImport.chkSMRDestinataires.Checked Then
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.SEPAmail__Destinataires.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.SEPAmail__Destinataires.ToString)
                    End If
                Else
                    If Me.cboTypeImport.Properties.Items.Contains(getNomImport(General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString)) Then
                        Me.cboTypeImport.EditValue = getNomImport(General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString)
                    End If
                End If
        End Select

        DataTableSoc = datatableSocPP

        blnActiverEvenement = True

    End Sub

    ''' <summary>
    ''' Adds combo entries in a fixed order, one family per access flag that decrypts to "oui" in
    ''' the first element of AUTORISATIONSCollection. Later elements of the collection are never
    ''' read.
    ''' </summary>
    Private Sub remplircboTypeImport()

        ' True when INTERDIRE_GESTION_CLIENT does not decrypt to "oui". For example, "oui" gives
        ' False and hides every contact-only entry, while any other value gives True and shows
        ' them.
        Dim blnIsClientsInterdiction As Boolean = If(Main.DeCrypter(Main.gProfil.INTERDIRE_GESTION_CLIENT) = "oui", False, True)

        With Me.cboTypeImport.Properties.Items

            If Not IsNothing(Main.gProfil) Then
                If Not IsNothing(Main.gProfil.AUTORISATIONSCollection) Then
                    ' An empty authorisation collection adds no entries at all, including the
                    ' administrator entry further down.
                    If Main.gProfil.AUTORISATIONSCollection.Count() > 0 Then
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_PORT) = "oui" Then
                            ' Contact-only entries depend on blnIsClientsInterdiction, whereas the
                            ' combined entry of each family is added whenever the access flag is
                            ' "oui".
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.Portefeuille__Clients.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.Portefeuille__Clients_et_Effets.ToString))
                        End If
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_VIR) = "oui" Then
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.Virements__Bénéficiaires.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString))
                        End If
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_VIRINT) = "oui" Then
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString))
                        End If
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SCT) = "oui" Then
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString))
                        End If
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_PREL) = "oui" Then
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.Prélèvements__Destinataires.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString))
                        End If
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SDD) = "oui" Then
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString))
                        End If
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SDD_B2B) = "oui" Then
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString))
                        End If
                        ' Statement entries have no contact-only variant, so they are not gated by
                        ' blnIsClientsInterdiction.
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_REL) = "oui" Then
                            .Add(getNomImport(General.enumTypeImport.Relevés__Ecritures_Comptables.ToString))
                        End If
                        ' This right is read from the profile itself rather than the authorisation
                        ' entry, yet it is still reached only inside the Count() > 0 block.
                        If Main.DeCrypter(Main.gProfil.DROITS_ADMINISTRATEUR) = "oui" Then
                            .Add(getNomImport(General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString))
                        End If
                        If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SMR) = "oui" Then
                            If blnIsClientsInterdiction Then
                                .Add(getNomImport(General.enumTypeImport.SEPAmail__Destinataires.ToString))
                            End If
                            .Add(getNomImport(General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString))
                        End If

                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Each double-click flips the grid between editable and read-only.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        showEditor = Not showEditor
        GridView1.OptionsBehavior.Editable = showEditor
    End Sub
    ''' <summary>
    ''' Closing an in-place editor flips the flag again. Example: a double-click sets Editable to
    ''' True, then closing the editor sets it back to False.
    ''' </summary>
    Private Sub GridView1_HiddenEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.HiddenEditor
        showEditor = Not showEditor
        GridView1.OptionsBehavior.Editable = showEditor
    End Sub
    ''' <summary>
    ''' Ctrl+X, Ctrl+V and Delete are handled here; each branch exits so no other branch runs for
    ''' the same key press.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' A cut only copies the selection and remembers the cells; they are blanked by the next
        ' paste, not now.
        If e.Control AndAlso e.KeyCode = Keys.X Then
            GridView1.OptionsBehavior.Editable = False
            Me.isCouper = True
            Me.cellulesACouper = Me.GridView1.GetSelectedCells()
            Me.GridView1.CopyToClipboard()
            Exit Sub
        End If
        If e.Control AndAlso e.KeyCode = Keys.V Then
            ' Cut cells are blanked before the paste, so any cell that is both cut and pasted over
            ' ends up with the pasted value. Row handles are used directly as DataView positions.
            If Me.isCouper Then
                Me.isCouper = False
                Dim dataView As DataView = Me.GridView1.DataSource
                For Each cell As GridCell In cellulesACouper
                    dataView(cell.RowHandle)(cell.Column.FieldName) = ""
                Next
            End If
            ' The IE checkbox state is passed to the paste routine. Unlike the context-menu paste,
            ' this path does not call PopulateColumns or gererIconeValidation afterwards.
            ClipboardUtils.PasteTSV(Me.GridView1, Me.chkImportDepuisIE.Checked)
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then

            ' Sorting is switched off while cells are blanked and switched back on after the loop,
            ' so rows keep their place while the loop writes through row handles.
            Me.GridView1.OptionsCustomization.AllowSort = False

            Dim cells As GridCell() = Me.GridView1.GetSelectedCells()
            If cells.Length = 0 Then Exit Sub

            For Each cell As GridCell In cells
                Dim intRowHandle As Integer = cell.RowHandle

                ' The column position is recomputed for every cell, since a selection can span
                ' several columns.
                Me.strColonneSelectionnee = cell.Column.FieldName
                Me.intColonneSelectionnee = dataTableEnreg.Columns.IndexOf(Me.strColonneSelectionnee)

                If Not IsNothing(cell.Column.Name) Then

                    ' With showValid set, validation results are kept while the other selected
                    ' cells are cleared.
                    If (showValid AndAlso cell.Column.FieldName = "Validation") Then Continue For

                    ' The write goes through the grid row object indexed by the position taken
                    ' from dataTableEnreg, not by field name.
                    Me.GridView1.GetRow(intRowHandle)(intColonneSelectionnee) = String.Empty

                End If

            Next

            Me.GridView1.OptionsCustomization.AllowSort = True

        End If
    End Sub

    ''' <summary>
    ''' A right-click opens the context menu at the cursor. A left-click on colValidation for a row
    ''' whose Validation is 0 shows that row's Commentaire text as a fixed tooltip.
    ''' </summary>
    Private Sub GridView1_RowCellClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip1.Show(Cursor.Position)
        Else
            Try
                'Affichage d'un descriptif sur les erreurs
                If e.Column.Name = "colValidation" Then
                    Dim drFocusedRow As DataRow = Me.GridView1.GetFocusedDataRow
                    ' Clicks that leave no focused data row, such as on a group row, show nothing.
                    If drFocusedRow Is Nothing Then Exit Sub
                    If drFocusedRow.Item("Validation") = 0 Then
                        Me.ToolTipController1.ToolTipType = ToolTipType.SuperTip
                        Me.ToolTipController1.ShowHint(CStr(drFocusedRow.Item("Commentaire")), CStr(drFocusedRow.Item("Commentaire")), ToolTipLocation.Fixed, Control.MousePosition)
                    End If
                End If
            Catch ex As System.Exception
                ' Errors here are only logged at severity 2; the user sees no message.
                TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la sélection d'une ligne dans la form d'ajout par copier/coller : " & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Menu items are told apart by their Name, and every name not listed falls through to row
    ''' deletion.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Select Case e.ClickedItem.Name
            Case "CollerToolStripMenuItem"
                If Me.isCouper Then
                    Me.isCouper = False
                    Dim dataView As DataView = Me.GridView1.DataSource
                    For Each cell As GridCell In cellulesACouper
                        dataView(cell.RowHandle)(cell.Column.FieldName) = ""
                    Next
                End If
                ' This mirrors the keyboard paste: cut cells are blanked, then the clipboard is
                ' pasted.
                ClipboardUtils.PasteTSV(Me.GridView1, Me.chkImportDepuisIE.Checked)
                ' After the paste, the columns are rebuilt from the data source and
                ' gererIconeValidation is called on the new columns.
                Me.GridView1.PopulateColumns()
                gererIconeValidation()

            ' A copy clears isCouper, so a later paste does not blank the copied cells even though
            ' they are recorded.
            Case "CopierToolStripMenuItem"
                Me.GridView1.OptionsBehavior.Editable = False
                Me.isCouper = False
                Me.cellulesACouper = Me.GridView1.GetSelectedCells()
                Me.GridView1.CopyToClipboard()

            Case "CouperToolStripMenuItem"
                Me.GridView1.OptionsBehavior.Editable = False
                Me.isCouper = True
                Me.cellulesACouper = Me.GridView1.GetSelectedCells()
                Me.GridView1.CopyToClipboard()

            Case Else
                ' If deleting rows empties the grid, loadGrille rebuilds it so the grid is not
                ' left with no rows.
                General.DeleteSelectedRows(Me.GridView1)
                If Me.GridView1.RowCount = 0 Then
                    Me.loadGrille()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' showValid is cleared before the reload, so the freshly loaded grid starts without protection
    ''' of the Validation column.
    ''' </summary>
    Private Sub sbReinit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReinit.Click
        Me.showValid = False
        Me.loadGrille()
    End Sub
End Class
