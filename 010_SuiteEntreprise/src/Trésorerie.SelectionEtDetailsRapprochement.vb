' Drives the treasury reconciliation screen, built around a grid of realised entries and a grid of
' forecast entries. It rebuilds the grouping of the realised-entries grid and loads display flags
' and checkbox states from bpeuro.ini in the application directory. It also tells callers whether
' the current grid selection allows creating a rule or editing or deleting a forecast entry, and
' fills the two detail panels by reading the selected entry again from the ECRITURE table.
' UpdateDetailsRapprochement updates the status bar and entry counts, then, unless blnLoading is
' set, calls the forecast and realised detail methods. The selection checks, detail refreshes and
' grouping update return early unless the reconciliation node is selected, and state is shared
' through module-level flags and the two entry data views.
Imports ADODB
Imports System.Data.OleDb
Imports ComponentFactory.Krypton.Toolkit
Imports System.Reflection
Imports System.Linq
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports TurboDLL.AccesModules
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid

Partial Module Trésorerie

#Region "Structures - Enum"
#End Region

#Region "Private"

    ''' <summary>
    ''' Rebuilds the realised-grid grouping from the two flags, account first and then operation
    ''' group, and keeps the user's selection across the rebuild. With both flags set, GroupCount is
    ''' 2, the account code is at group index 0 and the operation-group label at index 1. With only
    ''' the operation flag, GroupCount is 1 with the label at index 0. With only the account flag,
    ''' GroupCount is 1. With neither, GroupCount is 0.
    ''' </summary>
    Private Sub RegroupementEcritureRel()

        ' The data source indexes of the selected rows are read before the grouping is rebuilt, so
        ' the same rows can be selected again afterwards.
        Dim selection As Integer() = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows.Select(Function(h) DataGrid1.gvFrame2TresoRapprochementEcrRel.GetDataSourceRowIndex(h)).ToArray()
        Dim i As Integer
        ' Counts the grouping levels already placed, so the operation-group column takes the next
        ' free group index.
        Dim groupcount As Integer = 0

        ' Grouping is cleared first, so a flag that was switched off leaves no grouping level
        ' behind.
        DataGrid1.gvFrame2TresoRapprochementEcrRel.ClearGrouping()


        ' The account-code and operation-group columns are hidden in every branch; when grouped,
        ' their values appear on the group rows instead.
        If blnRegroupementParCompte = True Then
            DataGrid1.gvFrame2TresoRapprochementEcrRel.GroupCount = 1
            DataGrid1.colTresoRapprochementEcrRelFrame2_DosCode.GroupIndex = 0
            groupcount += 1
            DataGrid1.colTresoRapprochementEcrRelFrame2_DosCode.Visible = False
        Else
            DataGrid1.gvFrame2TresoRapprochementEcrRel.GroupCount = 0
            DataGrid1.colTresoRapprochementEcrRelFrame2_DosCode.Visible = False

        End If

        If blnRegroupementParOperation = True Then
            DataGrid1.gvFrame2TresoRapprochementEcrRel.GroupCount += 1
            DataGrid1.colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.GroupIndex = groupcount
            DataGrid1.colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.Visible = False

        Else
            ' Without operation grouping, GroupCount is set back to the number of account levels,
            ' 0 or 1.
            DataGrid1.gvFrame2TresoRapprochementEcrRel.GroupCount = groupcount
            DataGrid1.colTresoRapprochementEcrRelFrame2_LibelleGroupeOperation.Visible = False

        End If

        ' Fixed order of the remaining data columns: operation code, value date, label, amount,
        ' reconciliation mark.
        DataGrid1.colTresoRapprochementEcrRelFrame2_CodeOpe.VisibleIndex = 0
        DataGrid1.colTresoRapprochementEcrRelFrame2_DateValeur.VisibleIndex = 1
        DataGrid1.colTresoRapprochementEcrRelFrame2_Libelle.VisibleIndex = 2
        DataGrid1.colTresoRapprochementEcrRelFrame2_Montant.VisibleIndex = 3
        DataGrid1.colTresoRapprochementEcrRelFrame2_Rappro.VisibleIndex = 4

        ' Groups are expanded before the saved rows are selected again, so the selected rows are
        ' shown.
        DataGrid1.gvFrame2TresoRapprochementEcrRel.ExpandAllGroups()
        DataGrid1.gvFrame2TresoRapprochementEcrRel.ClearSelection()

        ' Each saved data source index is mapped back to its current row handle, since row handles
        ' change when the grouping changes.
        For Each i In selection
            DataGrid1.gvFrame2TresoRapprochementEcrRel.SelectRow(DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowHandle(i))
        Next

    End Sub

    ''' <summary>
    ''' Reads the reconciliation options from the TRESORERIE section of bpeuro.ini and copies each
    ''' one into its module flag and its search-panel checkbox. The automatic-reconciliation display
    ''' and both grouping options are read with True, and the inclusion of older unreconciled
    ''' entries with False.
    ''' </summary>
    Private Sub LoadCheckBoxValueRapprochement()

        Dim fichierIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim strFichierIni As String
        strFichierIni = My.Application.Info.DirectoryPath & "\bpeuro.ini"
        fichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strFichierIni)

        blnAfficherRapproAutomatique = fichierIni.LireINI("TRESORERIE", "AFFICHER_RAPPRO_AUTOMATIQUE", True)
        Recherche.CheckEditAfficherEcritureRapprocheeAutomatiquement.Checked = blnAfficherRapproAutomatique

        blnRegroupementParCompte = fichierIni.LireINI("TRESORERIE", "REGROUPEMENT_PAR_COMPTE", True)
        Recherche.CheckEditRegroupementParCompte.Checked = blnRegroupementParCompte

        blnAfficherTouteEcriture = fichierIni.LireINI("TRESORERIE", "INCLURE_ECRITURE_ANCIENNES_NON_RAPPROCHEE", False)
        Recherche.CheckEditInclureToutEcritureNonRapprochee.Checked = blnAfficherTouteEcriture


        blnRegroupementParOperation = fichierIni.LireINI("TRESORERIE", "REGROUPEMENT_PAR_OPERATION", True)
        Recherche.CheckEditRegroupementParTypeOpe.Checked = blnRegroupementParOperation

        ' The unassigned-entries option only sets its checkbox; no module flag is kept for it
        ' here.
        Recherche.CheckEditInclureEcrNonAffectees.Checked = fichierIni.LireINI("TRESORERIE", "InclureEcritureNonAffectee", True)

    End Sub

    ''' <summary>
    ''' Loads the four group-summary display flags, amount and entry count for account groups and
    ''' for operation groups, from the Releves section of the same INI file; no control is set here.
    ''' </summary>
    Private Sub LoadOptionAffichageRapprochement()

        'Selection du fichier INI
        Dim fichierIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim strFichierIni As String
        strFichierIni = My.Application.Info.DirectoryPath & "\bpeuro.ini"

        'Chargement du fichier INI dans une class 
        fichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strFichierIni)

        blnRegroupementCompteAfficherMontant = fichierIni.LireINI("Releves", "RegroupementCompteAfficherMontant", False)

        blnRegroupementCompteAfficherNbEcriture = fichierIni.LireINI("Releves", "RegroupementCompteAfficherNbEcriture", False)
        blnRegroupementOperationAfficherMontant = fichierIni.LireINI("Releves", "RegroupementOperationAfficherMontant", False)
        blnRegroupementOperationAfficherNbEcriture = fichierIni.LireINI("Releves", "RegroupementOperationAfficherNbEcriture", False)
    End Sub


#End Region


    ''' <summary>
    ''' A rule can be created only from the reconciliation node, and only when both the realised and
    ''' the forecast grids have at least one selected row and no group row among them.
    ''' </summary>
    Public Function SelectionValidePourCreationRegle() As Boolean

        If General.gstrNoeudSelectionne <> ModuleTresorerie.TRESO_RAPPROCHEMENT Then Return False
        If SelectionValideGridViewRecue() = False Then Return False
        If SelectionValideGridViewPrev() = False Then Return False


        Return True
    End Function

    ''' <summary>
    ''' Editing needs exactly one selected forecast row, and that row must be a data row.
    ''' </summary>
    Public Function SelectionValidePourModificationEcriture() As Boolean

        If General.gstrNoeudSelectionne <> ModuleTresorerie.TRESO_RAPPROCHEMENT Then Return False

        'aucun element sélectionné
        If DataGrid1.gvFrame2TresoRapprochementEcrPrev.SelectedRowsCount <> 1 Then Return False

        ' A negative handle is a group row in the DevExpress grid, with no entry behind it.
        If DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()(0) < 0 Then Return False

        Return True


    End Function

    ''' <summary>
    ''' Deletion needs the reconciliation node and at least one selected forecast row.
    ''' </summary>
    Public Function SelectionValidePourSuppressionEcriture() As Boolean
        If General.gstrNoeudSelectionne <> ModuleTresorerie.TRESO_RAPPROCHEMENT Then Return False

        'aucun element sélectionné
        If DataGrid1.gvFrame2TresoRapprochementEcrPrev.SelectedRowsCount < 1 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Fails on an empty selection or when any selected row is a group row (negative handle).
    ''' </summary>
    Private Function SelectionValideGridViewRecue() As Boolean

        If DataGrid1.gvFrame2TresoRapprochementEcrRel.SelectedRowsCount = 0 Then Return False

        Dim selection As Integer
        For Each selection In DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows()
            If selection < 0 Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Same rule as SelectionValideGridViewRecue, applied to the forecast grid.
    ''' </summary>
    Private Function SelectionValideGridViewPrev() As Boolean

        If DataGrid1.gvFrame2TresoRapprochementEcrPrev.SelectedRowsCount = 0 Then Return False

        Dim selection As Integer
        For Each selection In DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()
            If selection < 0 Then Return False
        Next
        Return True

    End Function

    ''' <summary>
    ''' Refreshes the status bar, the two entry-count labels and then both detail panels.
    ''' </summary>
    Public Sub UpdateDetailsRapprochement()


        ' Leaves at once while the details split container does not exist.
        If Details.spcTresorerieRapprochement Is Nothing Then Exit Sub

        If DataViewEcritureRecue Is Nothing OrElse DataViewEcritureRecue.Count = 0 Then
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucune écriture réalisée"), Nothing, Nothing, False, False)
        ElseIf blnRapproNeedStatusBarRefresh = True Then
            StatusBarChangerTexte(TurboDLL.General.Traduire(TurboDLL.General.FormaterMontant((SelectionTable(DataViewEcritureRecue.Table, If(String.IsNullOrEmpty(DataViewEcritureRecue.RowFilter), "", "(" & DataViewEcritureRecue.RowFilter & ") AND ") & "NOT RAPPRO IS NULL AND RAPPRO <> ''", "").Length / listEcritureRealisee.Count * 100).ToString(), 2) & " % d'écritures réalisées rapprochées automatiquement"), Nothing, Nothing, False, False)
            blnRapproNeedStatusBarRefresh = False
        End If

        ' Each count label is updated only when its view's table has an AUTO column.
        If DataViewEcritureRecue IsNot Nothing AndAlso DataViewEcritureRecue.Table.Columns.IndexOf("AUTO") <> -1 Then
            Recherche.lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Text = TurboDLL.General.Traduire("Ecritures Réalisées") & "   ( " & DataViewEcritureRecue.Count & TurboDLL.General.Traduire(" écritures)")
        End If
        If DataViewEcriturePrev IsNot Nothing AndAlso DataViewEcriturePrev.Table.Columns.IndexOf("AUTO") <> -1 Then
            Recherche.lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Text = TurboDLL.General.Traduire("Ecritures Prévisionnelles") & "    ( " & DataViewEcriturePrev.Count & TurboDLL.General.Traduire(" écritures)")
        End If

        ' During loading, only the status bar and labels are refreshed; the detail panels, which
        ' query the database, are skipped.
        If blnLoading = True Then Exit Sub
        UpdateDetailsEcritureRaprocheePrevisionelle()
        UpdateDetailsEcritureRapprocheeRealisee()
    End Sub

    ''' <summary>
    ''' Fills the forecast detail panel from the focused row of the forecast grid, reading that
    ''' entry again from the ECRITURE table.
    ''' </summary>
    Public Sub UpdateDetailsEcritureRaprocheePrevisionelle()

        If blnLoading = True Then Exit Sub
        If General.gstrNoeudSelectionne <> ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub

        'Gestion du panel d'Aucun element
        If DataViewEcriturePrev Is Nothing OrElse DataViewEcriturePrev.Count = 0 Then
            ' With no forecast rows, the panel is cleared and the grid's empty panel is shown; the
            ' last argument is True only when both views exist and both are empty.
            InitialisationDesDetailsDesEcrituresPrevisionelles()
            DataGrid1.DataGridAfficherPanelAucunElements(True, DataGrid1.gcFrame2TresoRapprochementEcrPrev, "Aucune écriture prévisionnelle", (DataViewEcritureRecue IsNot Nothing AndAlso DataViewEcritureRecue.Count = 0) AndAlso (DataViewEcriturePrev IsNot Nothing AndAlso DataViewEcriturePrev.Count = 0))
            Exit Sub
        Else
            ' Rows exist, so the empty panel is hidden.
            DataGrid1.DataGridAfficherPanelAucunElements(False, DataGrid1.gcFrame2TresoRapprochementEcrPrev, "Aucun élément sélectionné.", True)
        End If


        Dim strNumeroEcriture As String


        DataGrid1.gvFrame2TresoRapprochementEcrPrev.FocusedColumn = Nothing

        strNumeroEcriture = ""
        ' Only a data row (handle 0 or more) gives an entry number; with a group row focused, the
        ' number stays empty and the panel is cleared further down.
        If DataGrid1.gvFrame2TresoRapprochementEcrPrev.FocusedRowHandle >= 0 Then strNumeroEcriture = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(DataGrid1.gvFrame2TresoRapprochementEcrPrev.FocusedRowHandle, "ECR_NUM").ToString()


        If strNumeroEcriture <> "" Then


            ' The panel is cleared before it is filled, so labels whose field is empty stay blank
            ' instead of keeping the previous entry's text.
            InitialisationDesDetailsDesEcrituresPrevisionelles()

            Dim strSQlQUERY As String
            Dim myDatatable As DataTable
            Dim strComptes As String
            Dim premierCompte As Boolean
            Dim myRow As DataRow
            Dim lngNumeroEcriture As Long
            ' A number that fails to parse leaves 0 in the query.
            Long.TryParse(strNumeroEcriture, lngNumeroEcriture)
            strSQlQUERY = "SELECT * FROM ECRITURE  WHERE ECR_NUM = " & lngNumeroEcriture
            myDatatable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQlQUERY, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
            ' The non-empty ECR_COMPL values of all returned rows are joined with commas: rows
            ' holding A, nothing and B give A, B.
            strComptes = ""
            premierCompte = True
            'Récupération des libelle des comptes associés
            For Each myRow In myDatatable.Rows
                If myRow("ECR_COMPL").ToString() <> "" Then
                    If premierCompte = False Then
                        strComptes = strComptes & ", "
                    End If
                    strComptes = strComptes & myRow("ECR_COMPL").ToString()
                    premierCompte = False
                End If
            Next
            If myDatatable IsNot Nothing AndAlso myDatatable.Rows.Count > 0 Then

                If Not IsDBNull(myDatatable.Rows(0)("ECR_DATEVAL")) Then
                    Details.lbl_Tresorerie_Rapprochement_DateValeurPrev_Value.Text = DirectCast(myDatatable.Rows(0)("ECR_DATEVAL"), Date).ToShortDateString
                End If

                'Récupération du libelle du compte  concerné
                Dim strDosCode As String = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_INTITULE", "DOS_CODE = " & myDatatable.Rows(0)("DOS_CODE").ToString(), "", Nothing))
                ' An account code of -1 marks entries not assigned to an account, and the
                ' looked-up label is replaced by a fixed text.
                If CDbl(myDatatable.Rows(0)("DOS_CODE").ToString()) = -1 Then
                    strDosCode = "Ecritures non affectées"
                End If
                Details.GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Text = "Details de l'écriture prévisionnelle (Cpt : " & strDosCode & ")"

                If myDatatable.Rows(0)("ECR_LIBELLE").ToString() <> "" Then Details.lbl_Tresorerie_Rapprochement_LibellePrev_Value.Text = myDatatable.Rows(0)("ECR_LIBELLE").ToString()
                If myDatatable.Rows(0)("ECR_REF").ToString() <> "" Then Details.lbl_Tresorerie_Rapprochement_ReferencePrev_Value.Text = myDatatable.Rows(0)("ECR_REF").ToString()
                ' The amount is shown when either the amount or the currency is present; an empty
                ' currency is shown as EUR, so amount 12.5 with no currency becomes the formatted
                ' amount followed by EUR.
                If (myDatatable.Rows(0)("ECR_MONTANT_TRANSMIS").ToString() & " " & myDatatable.Rows(0)("ECR_DEVISE_TRANSMISE").ToString()).Trim <> "" Then
                    Details.lbl_Tresorerie_Rapprochement_MontantPrev_Value.Text = (TurboDLL.General.FormaterMontant(myDatatable.Rows(0)("ECR_MONTANT_TRANSMIS").ToString(), 2) & " " & IIf(myDatatable.Rows(0)("ECR_DEVISE_TRANSMISE").ToString() = "", "EUR", myDatatable.Rows(0)("ECR_DEVISE_TRANSMISE").ToString()).ToString()).Trim
                End If
                If myDatatable.Rows(0)("ECR_NUMPIECE").ToString() <> "" Then Details.lbl_Tresorerie_Rapprochement_NumPiecePrev_Value.Text = myDatatable.Rows(0)("ECR_NUMPIECE").ToString()

                Dim myGroupeOperation As GroupeOperation
                If myDatatable.Rows(0)("ECR_CODEOPE").ToString() <> "" Then
                    Details.lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.Text = myDatatable.Rows(0)("ECR_CODEOPE").ToString()
                    ' The operation code is searched with single quotes around it in each group's
                    ' code list, so code 5 matches the list '5','12' but not '05'. The label of
                    ' the first matching group is appended after a dash.
                    For Each myGroupeOperation In listGroupesOperation
                        If myGroupeOperation.strCodeOperations.Contains("'" & myDatatable.Rows(0)("ECR_CODEOPE").ToString() & "'") = True Then
                            Details.lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.Text &= " - " & myGroupeOperation.strLibelleGroupe
                            Exit For
                        End If
                    Next
                End If

                If strComptes <> "" Then Details.lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.Text = strComptes
            Else
                ' No row was found for the number, so the panel stays cleared.
                InitialisationDesDetailsDesEcrituresPrevisionelles()
            End If

        Else
            InitialisationDesDetailsDesEcrituresPrevisionelles()
        End If

    End Sub

    ''' <summary>
    ''' Fills the realised detail panel; unlike the forecast panel, it needs exactly one selected
    ''' row as well as a focused data row.
    ''' </summary>
    Public Sub UpdateDetailsEcritureRapprocheeRealisee()

        If blnLoading = True Then Exit Sub
        If General.gstrNoeudSelectionne <> ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub


        'Gestion du panel d'Aucun element
        If DataViewEcritureRecue Is Nothing OrElse DataViewEcritureRecue.Count = 0 Then
            ' Same empty-panel handling as the forecast panel, applied to the realised grid.
            InitialisationDesDetailsDesEcrituresRealisees()
            DataGrid1.DataGridAfficherPanelAucunElements(True, DataGrid1.gcFrame2TresoRapprochementEcrRel, "Aucune écriture réalisée", (DataViewEcritureRecue IsNot Nothing AndAlso DataViewEcritureRecue.Count = 0) AndAlso (DataViewEcriturePrev IsNot Nothing AndAlso DataViewEcriturePrev.Count = 0))
            Exit Sub
        Else
            DataGrid1.DataGridAfficherPanelAucunElements(False, DataGrid1.gcFrame2TresoRapprochementEcrRel, "Aucun élément sélectionné.", True)
        End If

        Dim strNumeroEcriture As String
        strNumeroEcriture = ""
        If DataGrid1.gvFrame2TresoRapprochementEcrRel.SelectedRowsCount = 1 AndAlso DataGrid1.gvFrame2TresoRapprochementEcrRel.FocusedRowHandle >= 0 Then strNumeroEcriture = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(DataGrid1.gvFrame2TresoRapprochementEcrRel.FocusedRowHandle, "ECR_NUM").ToString()
        If strNumeroEcriture <> "" Then
            InitialisationDesDetailsDesEcrituresRealisees()

            Dim strSQlQUERY As String
            Dim myDatatable As DataTable = Nothing
            Dim lngNumeroEcriture As Long
            Long.TryParse(strNumeroEcriture, lngNumeroEcriture)
            ' Rows whose ECR_NUM_04 equals the number are returned too, so their ECR_COMPL values
            ' join the list below, while the other fields are read from the first returned row.
            strSQlQUERY = "SELECT * FROM ECRITURE  WHERE ECR_NUM = " & lngNumeroEcriture & " OR ECR_NUM_04 = " & lngNumeroEcriture
            ' A failing query is swallowed and leaves myDatatable as Nothing, so the panel stays
            ' cleared.
            Try
                myDatatable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQlQUERY, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
            Catch
            End Try
            If myDatatable IsNot Nothing AndAlso myDatatable.Rows.Count > 0 Then

                Dim myRow As DataRow
                Dim strComptes As String = ""
                Dim premierCompte As Boolean = True
                'Récupération des libelle des comptes associés
                For Each myRow In myDatatable.Rows
                    If myRow("ECR_COMPL").ToString() <> "" Then
                        If premierCompte = False Then
                            strComptes = strComptes & ", "
                        End If
                        strComptes = strComptes & myRow("ECR_COMPL").ToString()
                        premierCompte = False
                    End If
                Next

                If Not IsDBNull(myDatatable.Rows(0)("ECR_DATEVAL")) Then
                    Details.lbl_Tresorerie_Rapprochement_DateValeurRel_Value.Text = DirectCast(myDatatable.Rows(0)("ECR_DATEVAL"), Date).ToShortDateString
                End If
                ' The account label is looked up by DOS_CODE in the company database; no
                ' replacement text is used here for code -1.
                Details.GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Text = "Details de l'écriture réalisée (Cpt : " & TurboDLL.BaseDeDonnees.RecupererDonneeChamp(ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_INTITULE", "DOS_CODE = " & myDatatable.Rows(0)("DOS_CODE").ToString(), "", Nothing).ToString & ")"
                If myDatatable.Rows(0)("ECR_LIBELLE").ToString() <> "" Then
                    Details.lbl_Tresorerie_Rapprochement_LibelleRel_Value.Text = myDatatable.Rows(0)("ECR_LIBELLE").ToString()
                End If
                If myDatatable.Rows(0)("ECR_REF").ToString() <> "" Then
                    Details.lbl_Tresorerie_Rapprochement_ReferenceRel_Value.Text = myDatatable.Rows(0)("ECR_REF").ToString()
                End If
                ' Same amount rule as the forecast panel: an empty currency is shown as EUR.
                If (myDatatable.Rows(0)("ECR_MONTANT_TRANSMIS").ToString() & " " & myDatatable.Rows(0)("ECR_DEVISE_TRANSMISE").ToString()).Trim() <> "" Then Details.lbl_Tresorerie_Rapprochement_MontantRel_Value.Text = (TurboDLL.General.FormaterMontant(myDatatable.Rows(0)("ECR_MONTANT_TRANSMIS").ToString(), 2) & " " & IIf(myDatatable.Rows(0)("ECR_DEVISE_TRANSMISE").ToString() = "", "EUR", myDatatable.Rows(0)("ECR_DEVISE_TRANSMISE").ToString()).ToString()).Trim()
                If myDatatable.Rows(0)("ECR_NUMPIECE").ToString() <> "" Then Details.lbl_Tresorerie_Rapprochement_NumPieceRel_Value.Text = myDatatable.Rows(0)("ECR_NUMPIECE").ToString()
                If myDatatable.Rows(0)("ECR_CODEOPE").ToString() <> "" Then
                    Details.lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.Text = myDatatable.Rows(0)("ECR_CODEOPE").ToString()
                    Dim myGroupeOperation As GroupeOperation
                    For Each myGroupeOperation In listGroupesOperation
                        If myGroupeOperation.strCodeOperations.Contains("'" & myDatatable.Rows(0)("ECR_CODEOPE").ToString() & "'") = True Then
                            Details.lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.Text &= " - " & myGroupeOperation.strLibelleGroupe
                            Exit For
                        End If
                    Next
                End If
                If strComptes <> "" Then Details.lbl_Tresorerie_Rapprochement_InfoComplRel_Value.Text = strComptes
            End If
        Else
            ' With several selected rows, or with a group row focused, the panel is cleared.
            InitialisationDesDetailsDesEcrituresRealisees()
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the grouping to the forecast grid and then to the realised grid, but only while
    ''' the reconciliation node is selected.
    ''' </summary>
    Public Sub UpdateRegroupementRapprochement()

        If General.gstrNoeudSelectionne <> ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub
        RegroupementEcriturePrev()
        RegroupementEcritureRel()
    End Sub

End Module
