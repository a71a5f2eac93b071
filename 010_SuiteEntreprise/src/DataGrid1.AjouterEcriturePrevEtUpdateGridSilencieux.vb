' Handles the grid context-menu commands that open the entry-creation dialog, either blank or
' prefilled from a selected row, and a few grid editing and refresh events.
' tsmiGCFrame2AjouterEcriturePrevDepuisEcriture_Click branches on the shared gstrNoeudSelectionne
' node. It either fills a ClsCreationEcriture from a grid row or the database and shows
' FormReleveCreerEcriture modally, or builds a forecast entry from the focused cell and passes it
' to Toolbar1.ToolbarCreer. The simpler forecast handler delegates to it for the detailed treasury
' node. UpdateGridSilencieux reloads specific grids by module and node.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Module DataGrid1

    ''' <summary>
    ''' Gestionnaire d'evenement menu contextuel datagrid 2 "Ajouter écriture prev dupliquer depuis écriture"
    ''' </summary>
    Public Sub tsmiGCFrame2AjouterEcriturePrevDepuisEcriture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Declared up front because both the branch on the node and the later shared forecast path
        ' assign these locals.
        Dim gvRapprochement As DevExpress.XtraGrid.Views.Grid.GridView = Nothing

        Dim dt As DataTable = Nothing
        Dim DtDateOpé As DateTime = Nothing
        Dim strChop As String = Nothing
        Dim strchampwhere As String = ""
        Dim tableau() As Object = Nothing
        Dim NewClsFrame2Capture As ClsCreationEcriture = Nothing
        If gstrNoeudSelectionne = ModuleReleve.REL_ECRITURES Then
            '---------------------------------------------------------------------------------
            ' On teste si la grid (ou une ligne) est sélectionnée
            ' Si oui: Récupération de la ligne sous forme de dataset
            '---------------------------------------------------------------------------------
            Dim dv As DataView = gvFrame2ReleveEcritures.DataSource
            Dim RowHande As Integer = -1
            ' Only the first selected row is used; GetDataSourceRowIndex maps the grid's row
            ' handle to an index in the DataView, so sorting in the grid does not change which
            ' record is read, and a negative result (no data row) leaves RowHande at -1.
            If gvFrame2ReleveEcritures.GetSelectedRows().Length > 0 Then RowHande = gvFrame2ReleveEcritures.GetDataSourceRowIndex(gvFrame2ReleveEcritures.GetSelectedRows()(0))

            If RowHande > -1 Then
                ' With a resolved row, this branch fills the dialog and returns, so the shared
                ' code after the node branches only runs for this node when nothing usable is
                ' selected.
                Dim drv As DataRowView = dv.Item(RowHande)

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'lancement de la boite de dialogue de création d'écriture
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


                Dim NewClsCreationEcriture As ClsCreationEcriture = New ClsCreationEcriture

                ' The entry number keys the lookup of its linked comment line, found by ECR_NUM_04
                ' together with ECR_COMMENTAIRE = -1.
                Dim NumeroEcriture As Integer = TurboDLL.General.TransformeCInt(drv("ECR_NUM"), 0)

                ' On teste la valeur récupérée pour ne pas renvoyer de null à la base ou tout autre caractère indésirable
                Dim Commentaire As String = TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(ModuleReleve.BDD(), "ECRITURE", "ECR_COMPL", "ECR_NUM_04 = " & NumeroEcriture & " AND ECR_COMMENTAIRE = -1", "", Nothing), False, True)
                NewClsCreationEcriture.Commentaire = Commentaire




                NewClsCreationEcriture.DateOperation = TurboDLL.General.TransformeCDateTime(drv("ECR_DATEOPE"))
                NewClsCreationEcriture.DateValeur = TurboDLL.General.TransformeCDateTime(drv("ECR_DATEVAL"))
                NewClsCreationEcriture.Libelle = TurboDLL.General.TransformeCStr(drv("ECR_LIBELLE"), False, True)
                NewClsCreationEcriture.Reference = TurboDLL.General.TransformeCStr(drv("ECR_REF"), False, True)
                ' The company comes from the search panel's selected company; TransformeCInt falls
                ' back to 0 when nothing is selected.
                Dim IdSociete As Integer = TurboDLL.General.TransformeCInt(Recherche.cboselectionReleveEcrituresSociete.SelectedValue, 0)
                Dim listeIDCompte As New List(Of String)
                ' Every account listed in the account combo is passed, not only the selected one;
                ' for example, items with DOS_CODE 12, 15 and 20 give ListeIDCompte "12,15,20".
                For i = 0 To Recherche.cboselectionReleveEcrituresCompteBancaire.Items.Count - 1
                    Dim drowview As DataRowView = DirectCast(Recherche.cboselectionReleveEcrituresCompteBancaire.Items.Item(i), DataRowView)
                    listeIDCompte.Add(TurboDLL.General.TransformeCStr(drowview("DOS_CODE"), False, True))
                Next
                NewClsCreationEcriture.ListeIDSociete = CStr(IdSociete)
                NewClsCreationEcriture.ListeIDCompte = String.Join(",", listeIDCompte.ToArray())
                Dim decMontantEcritureMontantDebitMontantCredit As Decimal = 0
                ' Debit is checked first and stored negative, credit positive; a debit of 150
                ' gives Montant -150. If both columns are empty, Montant is left unassigned.
                If Not TurboDLL.General.IsEmpty(drv("ECR_MONTANT_DEBIT"), True) Then
                    NewClsCreationEcriture.Montant = -1 * TurboDLL.General.TransformeCDec(drv("ECR_MONTANT_DEBIT"), 0)
                ElseIf Not TurboDLL.General.IsEmpty(drv("ECR_MONTANT_CREDIT"), True) Then
                    NewClsCreationEcriture.Montant = TurboDLL.General.TransformeCDec(drv("ECR_MONTANT_CREDIT"), 0)
                End If
                NewClsCreationEcriture.NumeroPiece = TurboDLL.General.TransformeCStr(drv("ECR_NUMPIECE"), False, True)
                NewClsCreationEcriture.TypeEcriture = ClsCreationEcriture.EnumTypeEcriture.Realisee
                If Not TurboDLL.General.IsEmpty(drv("ECR_CODEOPE"), True) Then
                    ' The code is passed through CutString with 2 and then left-padded with '0' to
                    ' at least two characters, so a one-character result "5" becomes "05".
                    NewClsCreationEcriture.TypeOperation = CStr(TurboDLL.General.CutString(CStr(drv("ECR_CODEOPE")), 2).ToString.PadLeft(2, "0"c))
                Else
                    ' Without an operation code the type is the single character "0", not padded.
                    NewClsCreationEcriture.TypeOperation = CStr(0)
                End If
                ' The account preselected in the dialog is the combo's selected value, 0 if none.
                NewClsCreationEcriture.IdCompteSelectionne = TurboDLL.General.TransformeCInt(Recherche.cboselectionReleveEcrituresCompteBancaire.SelectedValue, 0)
                ' The Using block disposes the form once the modal dialog closes; the handler then
                ' returns without touching the grid.
                Using frmCreerEcriture As New FormReleveCreerEcriture(False, Nothing, Nothing, True, NewClsCreationEcriture, False, True, Nothing)
                    frmCreerEcriture.ShowDialog()
                End Using
                Return

            End If
        ElseIf gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE Then
#Region "Ajout ticket IXSAVIK n° 000097 TT-023"
            ' Only acts on the detailed treasury grid when it holds focus; otherwise the default
            ' forecast path in the Else branch runs.
            If Details.gvFrame3ReleveTableauTresoDetaille.IsFocusedView Then
                Dim dv As DataView = Details.gvFrame3ReleveTableauTresoDetaille.DataSource
                Dim RowHande As Integer = -1
                If Details.gvFrame3ReleveTableauTresoDetaille.GetSelectedRows().Length > 0 Then RowHande = Details.gvFrame3ReleveTableauTresoDetaille.GetDataSourceRowIndex(Details.gvFrame3ReleveTableauTresoDetaille.GetSelectedRows()(0))

                If RowHande > -1 Then
                    Dim drv As DataRowView = dv.Item(RowHande)

                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'lancement de la boite de dialogue de création d'écriture
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                    Dim NewClsCreationEcriture As ClsCreationEcriture = New ClsCreationEcriture

                    Dim NumeroEcriture As Integer = TurboDLL.General.TransformeCInt(drv("ECR_NUM"), 0)

                    ' The grid row only supplies the entry number; all other fields are read from
                    ' the full ECRITURE record loaded here.
                    Dim dtEcriture As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM ECRITURE WHERE ECR_NUM = " & NumeroEcriture, ModuleReleve.BDD(), Nothing, True, -1, Nothing, Nothing)
                    ' On teste la valeur récupérée pour ne pas renvoyer de null à la base ou tout autre caractère indésirable
                    Dim Commentaire As String = TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(ModuleReleve.BDD(), "ECRITURE", "ECR_COMPL", "ECR_NUM_04 = " & NumeroEcriture & " AND ECR_COMMENTAIRE = -1", "", Nothing), False, True)
                    NewClsCreationEcriture.Commentaire = Commentaire


                    NewClsCreationEcriture.DateOperation = TurboDLL.General.TransformeCDateTime(dtEcriture.Item("ECR_DATEOPE"))
                    NewClsCreationEcriture.DateValeur = TurboDLL.General.TransformeCDateTime(dtEcriture.Item("ECR_DATEVAL"))
                    NewClsCreationEcriture.Libelle = TurboDLL.General.TransformeCStr(dtEcriture.Item("ECR_LIBELLE"), False, True)
                    NewClsCreationEcriture.Reference = TurboDLL.General.TransformeCStr(dtEcriture.Item("ECR_REF"), False, True)
                    ' In this branch the account list holds only the entry's own DOS_CODE. Its
                    ' company is then looked up in DOMICILIATION_SOCIETE, and the same value is
                    ' later converted with CInt into the preselected account.
                    NewClsCreationEcriture.ListeIDCompte = TurboDLL.General.TransformeCStr(dtEcriture.Item("DOS_CODE"), False, True)
                    Dim CodeSociete As String = CStr(BaseDeDonnees.RecupererDonneeChamp(ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & NewClsCreationEcriture.ListeIDCompte, "", Nothing))
                    NewClsCreationEcriture.ListeIDSociete = CodeSociete
                    ' The amount is taken as stored in ECR_MONTANT_TRANSMIS, with no debit/credit
                    ' sign logic as in the entries branch.
                    NewClsCreationEcriture.Montant = TurboDLL.General.TransformeCDec(dtEcriture.Item("ECR_MONTANT_TRANSMIS"), 0)
                    NewClsCreationEcriture.NumeroPiece = TurboDLL.General.TransformeCStr(dtEcriture.Item("ECR_NUMPIECE"), False, True)
                    NewClsCreationEcriture.TypeEcriture = ClsCreationEcriture.EnumTypeEcriture.Realisee
                    If Not TurboDLL.General.IsEmpty(dtEcriture.Item("ECR_CODEOPE"), True) Then
                        ' Unlike the entries branch, the cut code is converted to an integer
                        ' before padding, so "05" and "5" both become "05", and a value
                        ' TransformeCInt cannot convert falls back to 0 and becomes "00".
                        NewClsCreationEcriture.TypeOperation = TurboDLL.General.TransformeCInt(TurboDLL.General.CutString(CStr(dtEcriture.Item("ECR_CODEOPE")), 2), 0).ToString.PadLeft(2, "0"c)
                    Else
                        NewClsCreationEcriture.TypeOperation = CStr(0)
                    End If
                    NewClsCreationEcriture.IdCompteSelectionne = CInt(NewClsCreationEcriture.ListeIDCompte)
                    Using frmCreerEcriture As New FormReleveCreerEcriture(False, Nothing, Nothing, True, NewClsCreationEcriture, False, True, Nothing)
                        frmCreerEcriture.ShowDialog()
                    End Using
                    Return
                End If
            Else

                ' Comportement d'origine
                '---------------------------------------------------------------------------------
                ' On teste si la grid (ou une ligne) est sélectionnée
                ' Si oui: Récupération de la ligne sous forme de dataset
                '---------------------------------------------------------------------------------

                gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Enabled = True

                ' Looks up the default operation type for the focused row's operation group;
                ' quotes are doubled to keep the literal valid. Any failure is swallowed, leaving
                ' dt Nothing and strChop Nothing.
                Dim sql As String
                Try
                    sql = "SELECT TYPE_OPE_DEFAUT FROM GROUPE_OPERATION WHERE LIB_GROUPE_OPE = '" + _
                    DatagridRecupererView.GetFocusedRowCellValue("NATURE_OPE_IMP").ToString.Replace("'", "''") + "';"

                    dt = BaseDeDonnees.RecupererDonneesBase(sql, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                Catch
                End Try

                If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                    strChop = dt.Rows(0).Item("TYPE_OPE_DEFAUT").ToString()
                End If

                ' The focused column's caption serves as the operation date when it parses as a
                ' date, for example a column titled with a day; otherwise the current time is
                ' used.
                If IsDate(DatagridRecupererView.FocusedColumn.Caption) Then
                    DtDateOpé = CDate(DatagridRecupererView.FocusedColumn.Caption)
                Else
                    DtDateOpé = Now
                End If

                ' Elements 1 and 3 of the search criteria become the first two constructor
                ' arguments of the forecast entry.
                tableau = Recherche.RechercheRecupererElementRecherche()

                NewClsFrame2Capture = New ClsCreationEcriture(CStr(tableau(1)), CStr(tableau(3)), DtDateOpé, DtDateOpé, strChop, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, 0, "", "", "", "", "")

                ' The forecast entry is handed to the toolbar creation routine instead of opening
                ' the dialog here.
                Toolbar1.ToolbarCreer(gstrNoeudSelectionne, True, NewClsFrame2Capture)
                Return
                'Fin Ticket 0097 
            End If
#End Region
        ElseIf gstrNoeudSelectionne = ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            ' Picks the view matching the reconciliation pane that currently has focus.
            If FenetreRapprochementFocus = FenetreRapprochement.EcriturePrevisionelle Then
                gvRapprochement = gvFrame2TresoRapprochementEcrPrev
            Else
                gvRapprochement = gvFrame2TresoRapprochementEcrRel
            End If
        End If

        If gstrNoeudSelectionne = ModuleReleve.REL_ECRITURES Then
            Dim dv As DataView = gvFrame2ReleveEcritures.DataSource
            ' OrElse short-circuits, so GetSelectedRows()(0) is only indexed when at least one row
            ' is selected.
            If gvFrame2ReleveEcritures.RowCount() = 0 OrElse gvFrame2ReleveEcritures.GetSelectedRows().Length = 0 OrElse gvFrame2ReleveEcritures.GetDataSourceRowIndex(gvFrame2ReleveEcritures.GetSelectedRows()(0)) < 0 Then
                Dim NewClsCreationEcriture As New ClsCreationEcriture("-1", "-1", Now, Now, "", ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, 0, "", "", "", "", "")
                ' An empty grid, or one without a resolved selected row, opens a blank dialog with no source row and no prefilled entry.
                Using FormCreerEcriture As New FormReleveCreerEcriture(False, Nothing, Nothing, False, Nothing, False, False, Nothing)
                    FormCreerEcriture.ShowDialog()

                End Using
            Else
                Dim RowHande As Integer = gvFrame2ReleveEcritures.GetDataSourceRowIndex(gvFrame2ReleveEcritures.GetSelectedRows()(0))
                Dim drv As DataRowView = dv.Item(RowHande)
                ' The duplicate is prefilled as a forecast entry with the row's dates, operation
                ' code and ECR_MONTANT_TRANSMIS, and the source DataRow is passed to the dialog
                ' alongside it.
                Dim NewClsCreationEcriture As New ClsCreationEcriture("-1", "-1", CDate(drv("ECR_DATEOPE")), CDate(drv("ECR_DATEVAL")), drv("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, CDec(drv("ECR_MONTANT_TRANSMIS")), "", "", "", "", "")
                Dim DuplicationEcriture = True
                Using FormCreerEcriture As New FormReleveCreerEcriture(False, drv.Row, Nothing, DuplicationEcriture, NewClsCreationEcriture, True, False, Nothing)
                    FormCreerEcriture.ShowDialog()
                End Using

            End If
        ElseIf gstrNoeudSelectionne = ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            Dim dv As DataView = Nothing

            ' Same blank-or-duplicate choice as the entries node, applied to whichever
            ' reconciliation grid has focus.
            If FenetreRapprochementFocus = FenetreRapprochement.EcriturePrevisionelle Then
                dv = gvFrame2TresoRapprochementEcrPrev.DataSource

                If gvFrame2TresoRapprochementEcrPrev.RowCount() = 0 OrElse gvFrame2TresoRapprochementEcrPrev.GetSelectedRows().Length = 0 OrElse gvFrame2TresoRapprochementEcrPrev.GetDataSourceRowIndex(gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()(0)) < 0 Then
                    Dim NewClsCreationEcriture As New ClsCreationEcriture("-1", "-1", Now, Now, "", ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, 0, "", "", "", "", "")
                    Using FormCreerEcriture As New FormReleveCreerEcriture(False, Nothing, Nothing, False, Nothing, False, False, Nothing)
                        FormCreerEcriture.ShowDialog()

                    End Using
                Else
                    Dim RowHande As Integer = gvFrame2TresoRapprochementEcrPrev.GetDataSourceRowIndex(gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()(0))
                    Dim drv As DataRowView = dv.Item(RowHande)
                    ' Duplicates from the forecast pane carry only dates, code and amount; label,
                    ' reference, piece number and comment stay empty.
                    Dim NewClsCreationEcriture As New ClsCreationEcriture("-1", "-1", CDate(drv("ECR_DATEOPE")), CDate(drv("ECR_DATEVAL")), drv("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, CDec(drv("ECR_MONTANT_TRANSMIS")), "", "", "", "", "")
                    Dim DuplicationEcriture = True
                    Using FormCreerEcriture As New FormReleveCreerEcriture(False, drv.Row, Nothing, DuplicationEcriture, NewClsCreationEcriture, True, False, Nothing)
                        FormCreerEcriture.ShowDialog()
                    End Using
                End If
            Else

                dv = gvFrame2TresoRapprochementEcrRel.DataSource

                If gvFrame2TresoRapprochementEcrRel.RowCount() = 0 OrElse gvFrame2TresoRapprochementEcrRel.GetSelectedRows().Length = 0 OrElse gvFrame2TresoRapprochementEcrRel.GetDataSourceRowIndex(gvFrame2TresoRapprochementEcrRel.GetSelectedRows()(0)) < 0 Then
                    Dim NewClsCreationEcriture As New ClsCreationEcriture("-1", "-1", Now, Now, "", ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, 0, "", "", "", "", "")
                    Using FormCreerEcriture As New FormReleveCreerEcriture(False, Nothing, Nothing, False, Nothing, False, False, Nothing)
                        FormCreerEcriture.ShowDialog()

                    End Using
                Else
                    Dim RowHande As Integer = gvFrame2TresoRapprochementEcrRel.GetDataSourceRowIndex(gvFrame2TresoRapprochementEcrRel.GetSelectedRows()(0))
                    Dim drv As DataRowView = dv.Item(RowHande)
                    ' Duplicates from the realised pane also carry label, reference, piece number
                    ' and the entry's comment text from GetCommentaireFromEcriture.
                    Dim DetailsEcr As String = GetCommentaireFromEcriture(CInt(drv("ECR_NUM")))
                    Dim NewClsCreationEcriture As New ClsCreationEcriture("-1", "-1", CDate(drv("ECR_DATEOPE")), CDate(drv("ECR_DATEVAL")), drv("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, CDec(drv("ECR_MONTANT_TRANSMIS")), TurboDLL.General.TransformeCStr(drv("ECR_LIBELLE"), False, True), "", TurboDLL.General.TransformeCStr(drv("ECR_REF"), False, True), TurboDLL.General.TransformeCStr(drv("ECR_NUMPIECE"), False, True), DetailsEcr)
                    Dim DuplicationEcriture = True
                    Using FormCreerEcriture As New FormReleveCreerEcriture(False, drv.Row, Nothing, DuplicationEcriture, NewClsCreationEcriture, True, False, Nothing)
                        FormCreerEcriture.ShowDialog()
                    End Using
                End If



            End If

        Else

            ' Default path for every other node, and for the detailed treasury node when its grid
            ' is focused but has no usable selected row. It builds a forecast entry from the
            ' focused cell as in the non-focused treasury branch.
            gfrmMainForm.tsmiGCFrame2AjouterEcriturePrevisionnelle.Enabled = True

            Dim sql As String
            Try
                sql = "SELECT TYPE_OPE_DEFAUT FROM GROUPE_OPERATION WHERE LIB_GROUPE_OPE = '" + _
                DatagridRecupererView.GetFocusedRowCellValue("NATURE_OPE_IMP").ToString.Replace("'", "''") + "';"

                dt = BaseDeDonnees.RecupererDonneesBase(sql, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            Catch
            End Try

            If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                strChop = dt.Rows(0).Item("TYPE_OPE_DEFAUT").ToString()
            End If

            If IsDate(DatagridRecupererView.FocusedColumn.Caption) Then
                DtDateOpé = CDate(DatagridRecupererView.FocusedColumn.Caption)
            Else
                DtDateOpé = Now
            End If

            tableau = Recherche.RechercheRecupererElementRecherche()

            NewClsFrame2Capture = New ClsCreationEcriture(CStr(tableau(1)), CStr(tableau(3)), DtDateOpé, DtDateOpé, strChop, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, 0, "", "", "", "", "")

            Toolbar1.ToolbarCreer(gstrNoeudSelectionne, True, NewClsFrame2Capture)

        End If

    End Sub

    ''' <summary>
    ''' Gestionnaire d'evenement menu contextuel datagrid 2 "Ajouter écriture prev"
    ''' </summary>
    Public Sub tsmiGCFrame2AjouterEcriturePrevisionnelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' With the detailed treasury node and this grid focused, the work goes to the duplication
        ' handler, which does not read sender or e.
        If gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE AndAlso gvFrame2ReleveTableauTresoDetaille.IsFocusedView = True Then
            tsmiGCFrame2AjouterEcriturePrevDepuisEcriture_Click(Nothing, Nothing)
        Else
            ' Every other case opens an empty creation dialog with no source row.
            Dim NewClsCreationEcriture As New ClsCreationEcriture("-1", "-1", Now, Now, "", ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, 0, "", "", "", "", "")
            Using FormCreerEcriture As New FormReleveCreerEcriture(False, Nothing, Nothing, False, Nothing, False, False, Nothing)
                FormCreerEcriture.ShowDialog()

            End Using

        End If

    End Sub

    ''' <summary>
    ''' Runs when a cell editor closes in any of the grouped payment grids.
    ''' </summary>
    Private Sub EvenementgvFrame2_HiddenEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvFrame2VirVirGroupes.HiddenEditor, gvFrame2PrelPrelGroupes.HiddenEditor, _
        gvFrame2VirEuroVirGroupes.HiddenEditor, gvFrame2SCTGroupes.HiddenEditor, gvFrame2SDDGroupes.HiddenEditor, gvFrame2VirIntVirGroupes.HiddenEditor, _
        gvFrame2MT101MT101Groupes.HiddenEditor
        With TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Accepting the changes leaves the table with no pending row states before
            ' DataGridGestionBoutonsToolbar recomputes the toolbar buttons.
            TryCast(.DataSource, DataView).Table.AcceptChanges()

            DataGridGestionBoutonsToolbar()

        End With

    End Sub

    ''' <summary>
    ''' Typing in an editable column opens its editor, so the keystroke starts editing the cell.
    ''' </summary>
    Private Sub gvFrame2MT101Banques_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles gvFrame2VirVirGroupes.KeyPress, gvFrame2PrelPrelGroupes.KeyPress, _
        gvFrame2VirEuroVirGroupes.KeyPress, gvFrame2SCTGroupes.KeyPress, gvFrame2SDDGroupes.KeyPress, gvFrame2VirIntVirGroupes.KeyPress, _
        gvFrame2MT101MT101Groupes.KeyPress
        Dim gvBanques As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The characters matching Chr(Keys.Enter) and Chr(Keys.Delete) do nothing; any other
        ' character opens the editor, but only if the focused column allows editing.
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
            Case Chr(Keys.Delete)
            Case Else
                If gvBanques.FocusedColumn.OptionsColumn.AllowEdit Then
                    gvBanques.ShowEditorByMouse()
                End If
        End Select

    End Sub

#Region "Fonctions particulières"

    ''' <summary>
    ''' Reloads the grid for the current module and node; combinations not listed here do nothing.
    ''' </summary>
    Public Sub UpdateGridSilencieux()
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case ModuleTransmission.ValeurModule
                Select Case gstrNoeudSelectionne
#Region "Boite d'envoi --> 'Sélection du circuit' --> Relance le chargement du datagrid 1 avec le valideur"
                    Case ModuleTransmission.TRANS_BOITE_DENVOI
                        ' On tente de corriger la valeur de la liste déroulante à l'apparition du parapheur
                        ContenuFichier.ResetAvailableObjParapheurValideur()

                        ' The valideur choices are reset before the reload so the outbox grid
                        ' loads against the refreshed list.
                        UpdateGridSilencieuxTramissionBoiteDEnvoi()
#End Region

                End Select

            Case ModuleParapheur.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                        ' On tente de corriger la valeur de la liste déroulante à l'apparition du parapheur
                        ContenuFichier.ResetAvailableObjParapheurValideur()

                        ' Same order as the outbox: reset the valideur choices, then reload the
                        ' pending-files grid.
                        UpdateGridSilencieuxParapheurFichierEnAttente()

                End Select
        End Select


    End Sub


#End Region


End Module
