' Edits a daily agio percentage for the pivot account against one subsidiary account at a time,
' shown as a grid with one row per year and month and one column per day (D1 to D31), grouped by
' year and then by month. On load it resolves the pivot account, fills the subsidiary lookup,
' pushes the default date range into the editors and builds the in-memory table dtDates from
' VIR_EQUI_AGIOS. Each day column Dn has a twin Dn_ORIGIN holding the stored value, or DBNull when
' no row is stored, and SaveChanges uses it to choose between INSERT and UPDATE. Grid selection
' events are deferred through BeginInvoke to NewSelection, which normalises the selection and
' refreshes the period label and value box. A value typed and confirmed with Enter is written into
' the selected future days by UpdateSelectedValues, and SaveChanges is only called from this form
' when the subsidiary is switched.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

''' <summary>
''' Form holding both the grid state (dtDates) and the selection logic; every handler works on the
''' single shared dtDates and the current pivot and subsidiary codes.
''' </summary>
Public Class FormParametrageAgios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables privées"
    ''' <summary>
    ''' Copied from the constructor argument; when True, Load runs the synchronisation check before
    ''' anything else is read.
    ''' </summary>
    Private blnNeedToCheckSync As Boolean = False
    ''' <summary>
    ''' Subsidiary accounts bound to the lookup, with an extra DOS_BBAN_IBAN column added in
    ''' RemplirCompteFiliale for display.
    ''' </summary>
    Private DataTableCompteFiliales As DataTable
    ''' <summary>
    ''' Pivot and current subsidiary codes, concatenated into every query and statement of LoadAgios
    ''' and SaveChanges; they stay empty until UpdateDetailsComptePivot and RemplirCompteFiliale
    ''' have run.
    ''' </summary>
    Private strDOS_CODE_Pivot As String = ""
    Private strDOS_CODE_EsclaveCourant As String = ""
    ''' <summary>
    ''' Grid source with YEAR, MONTH, D1..D31 and D1_ORIGIN..D31_ORIGIN; the schema is created once
    ''' and month rows are reused by later loads.
    ''' </summary>
    Private dtDates As DataTable
    ''' <summary>
    ''' Re-entrancy guard: TextEditValeur_EditValueChanging assigns TextEditValeur.Text itself,
    ''' which would raise the same event again.
    ''' </summary>
    Private blnStop As Boolean = False
    ''' <summary>
    ''' Set only by the Enter key, so characters typed into the value box are not applied to the
    ''' grid until Enter is pressed.
    ''' </summary>
    Private blnUserModif As Boolean = False
    ''' <summary>
    ''' Default range is five days back to three months ahead, evaluated once when the form instance
    ''' is created.
    ''' </summary>
    Private dateSelectionStart As DateTime = Now.AddDays(-5)
    Private dateLastSelectionStart As DateTime = Nothing
    Private dateSelectionEnd As DateTime = Now.AddMonths(3)
    Private dateLastSelectionEnd As DateTime = Nothing
    ''' <summary>
    ''' Set once a typed value has been applied; when the subsidiary changes it decides whether the
    ''' user is asked about saving.
    ''' </summary>
    Private blnChangementManuelDeDonnees As Boolean = False
    ''' <summary>
    ''' True until the first LoadAgios finishes, so the date and lookup change handlers ignore the
    ''' values assigned during Load.
    ''' </summary>
    Private blnFirstLoad As Boolean = True
    Private farthestDate As Date = Nothing
    ''' <summary>
    ''' Tracks whether Shift is held on the grid; used by the two-click range selection in
    ''' GridControl_MouseClick.
    ''' </summary>
    Private blnShitKeyPress As Boolean = False
    ''' <summary>
    ''' Anchor cell of a Shift range; each plain click replaces it.
    ''' </summary>
    Private startSelectionCell As GridCell = Nothing
#End Region

#Region "Sub New"
    ''' <summary>
    ''' blnNeedToCheckSyncPP defaults to True, so callers that pass nothing get the synchronisation
    ''' check on load.
    ''' </summary>
    Public Sub New(Optional ByVal blnNeedToCheckSyncPP As Boolean = True)
        MyBase.New()

        'Cet appel requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()

        'Icone
        Me.Icon = General.IconeSuiteEntreprise

        'Logo
        LogoEvreRa.Image = General.LogoBandeau

        GeneralRechercherControlATraduire(Me)

        Me.blnNeedToCheckSync = blnNeedToCheckSyncPP
    End Sub
#End Region

#Region "Events"
    ''' <summary>
    ''' Order matters: the pivot code must exist before LoadAgios builds its query,
    ''' RemplirCompteFiliale sets the subsidiary code, and LoadDates sets the editors while
    ''' blnFirstLoad still blocks their handlers; LoadAgios then clears blnFirstLoad.
    ''' </summary>
    Private Sub FormParametrageAgios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.blnNeedToCheckSync Then
            Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
        End If
        UpdateDetailsComptePivot()
        InitialisationDetailsAgios()
        RemplirCompteFiliale()
        LoadDates()
        LoadAgios()
        UpdateDetailsAgios()
        RealBestFit()
    End Sub

    ''' <summary>
    ''' Runs after the grid has finished its own selection handling, because it is queued with
    ''' BeginInvoke; CleanSelection first rewrites group-row selections into rows and cells, then
    ''' the details area is refreshed from the result.
    ''' </summary>
    Public Sub NewSelection()
        If GridView.GetSelectedRows.Length > 0 Then
            CleanSelection()
        End If

        UpdateDetailsAgios()

    End Sub

    ''' <summary>
    ''' Replaces the group captions: year groups keep only the text after the colon, month groups
    ''' show the month name, and groups entirely in the past are drawn light grey.
    ''' </summary>
    Private Sub GridView_CustomDrawGroupRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim gInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = CType(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        ' The first data row under the group supplies the YEAR and MONTH values used below.
        Dim rowHandle As Integer = GridView.GetDataRowHandleByGroupRowHandle(e.RowHandle)
        If gInfo.Column.FieldName = "YEAR" Then
            ' Caption text such as "Label: 2024" becomes "2024".
            gInfo.GroupText = gInfo.GroupText.Substring(gInfo.GroupText.IndexOf(":") + 1).Trim
            If Now.Year > CType(GridView.GetRowCellValue(rowHandle, "YEAR").ToString, Double) Then
                e.Appearance.ForeColor = Color.LightGray
            Else
                e.Appearance.ForeColor = Color.Black
            End If
        Else
            ' The month number read from the row, for example 3, is turned into its full localised
            ' name by MonthName.
            gInfo.GroupText = MonthName(CType(GridView.GetRowCellDisplayText(rowHandle, gInfo.Column.FieldName), Integer), False).Trim

            ' A month group is grey when its year is earlier, or when it is in the current year
            ' and an earlier month; the current month stays black.
            If CType(GridView.GetRowCellValue(rowHandle, "YEAR").ToString, Double) < Now.Year OrElse (CType(GridView.GetRowCellValue(rowHandle, "YEAR").ToString, Double) = Now.Year AndAlso CType(GridView.GetRowCellValue(rowHandle, gInfo.Column.FieldName).ToString, Double) < Now.Month) Then
                e.Appearance.ForeColor = Color.LightGray
            Else
                e.Appearance.ForeColor = Color.Black
            End If
        End If

    End Sub

    ''' <summary>
    ''' Day cells dated before now are grey; day numbers beyond the length of the month, such as D30
    ''' in February, fail the first test and are drawn black.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        If Date.DaysInMonth(GridView.GetRowCellValue(e.RowHandle, "YEAR"), GridView.GetRowCellValue(e.RowHandle, "MONTH")) >= CType(e.Column.FieldName.Substring(1), Double) Then
            Dim laDate As New Date(GridView.GetRowCellValue(e.RowHandle, "YEAR"), GridView.GetRowCellValue(e.RowHandle, "MONTH"), CType(e.Column.FieldName.Substring(1), Integer))
            ' Now carries the time of day, so today at midnight compares earlier and today's cell
            ' is grey, matching the "date >= Now" rule used when editing.
            If Date.Compare(laDate, Now) < 0 Then
                e.Appearance.ForeColor = Color.LightGray
                Exit Sub
            End If
        End If
        e.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Both a row click and a selection change queue NewSelection, so the selection is read after
    ''' the grid has updated it.
    ''' </summary>
    Private Sub GridView_RowClick(sender As Object, e As EventArgs) Handles GridView.RowClick, GridView.SelectionChanged
        Me.BeginInvoke(New InvokeDelegate(AddressOf NewSelection))
    End Sub

    ''' <summary>
    ''' Does nothing while the user types because blnUserModif is False; the Enter handler sets it
    ''' and calls this method with Nothing for both arguments, which is why e is checked before use.
    ''' </summary>
    Private Sub TextEditValeur_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles TextEditValeur.EditValueChanging

        If Not blnStop AndAlso blnUserModif Then
            blnStop = True

            ' Accepts input such as "2.5%" by removing the percent sign and turning the dot into a
            ' comma, giving "2,5".
            TextEditValeur.Text = TextEditValeur.Text.Replace("%", "").Replace(".", ",")

            ' An empty box is reset to 0 and nothing is applied to the selection.
            If TextEditValeur.Text = "" Then
                TextEditValeur.Text = 0
                blnStop = False
                blnUserModif = False
                Exit Sub
            End If

            Try
                TextEditValeur.Text = TransformeCDec(TextEditValeur.Text, 0D)

                ' Only 0 to 100 is accepted; out of range the change is cancelled when there is an
                ' event, the text stays as typed and the grid is untouched.
                If TransformeCDec(TextEditValeur.Text, 0D) < 0 OrElse TransformeCDec(TextEditValeur.Text, 0D) > 100 Then
                    If e IsNot Nothing Then
                        e.Cancel = True
                    End If
                    blnStop = False
                    blnUserModif = False
                    Exit Sub
                End If

                ' Applies the value to the selection, then flags a manual change so a later
                ' subsidiary switch asks before saving updates.
                UpdateSelectedValues(TransformeCDec(TextEditValeur.Text, 0D))
                blnStop = False
                blnUserModif = False
                blnChangementManuelDeDonnees = True
            Catch ex As Exception
                ' Any conversion failure replaces the text with an error message and applies
                ' nothing.
                TextEditValeur.Text = "Valeur incorrecte"
                If e IsNot Nothing Then
                    e.Cancel = True
                End If
                blnStop = False
                blnUserModif = False
                Exit Sub
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Handles KeyDown despite the name; Enter is the only key that commits the typed value.
    ''' </summary>
    Private Sub TextEditValeur_KeyPress(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextEditValeur.KeyDown
        If e.KeyData = Keys.Enter Then
            blnUserModif = True
            TextEditValeur_EditValueChanging(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the start strictly before the end: with the end on 10/06, picking 12/06 resets the
    ''' start to 09/06, which raises this handler again and then passes the check; the grid is then
    ''' reloaded.
    ''' </summary>
    Private Sub DateEditFrom_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DateEditFrom.EditValueChanged

        If Not blnFirstLoad Then
            Dim newDate As Date = CType(DateEditFrom.EditValue, Date)

            If Date.Compare(newDate, dateSelectionEnd) >= 0 Then
                DateEditFrom.EditValue = dateSelectionEnd.AddDays(-1)
            End If
            dateSelectionStart = CType(DateEditFrom.EditValue, Date)
            LoadAgios()
            RealBestFit()
        End If

    End Sub
    ''' <summary>
    ''' Mirror of the start handler: an end on or before the start is moved to the day after the
    ''' start before reloading.
    ''' </summary>
    Private Sub DateEditTo_EditDateModified(sender As System.Object, e As System.EventArgs) Handles DateEditTo.EditValueChanged
        If Not blnFirstLoad Then
            Dim newDate As Date = CType(DateEditTo.EditValue, Date)

            If Date.Compare(newDate, dateSelectionStart) <= 0 Then
                DateEditTo.EditValue = dateSelectionStart.AddDays(1)
            End If
            dateSelectionEnd = CType(DateEditTo.EditValue, Date)
            LoadAgios()
            RealBestFit()
        End If
    End Sub

    ''' <summary>
    ''' Saves the table for the previous subsidiary before the code changes, because SaveChanges
    ''' uses strDOS_CODE_EsclaveCourant. With manual changes and a Yes answer both inserts and
    ''' updates are written; otherwise only missing future days are inserted.
    ''' </summary>
    Private Sub LookUpEditCompteFiliale_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditCompteFiliale.EditValueChanged
        If Not blnFirstLoad Then
            If blnChangementManuelDeDonnees AndAlso Alerte1.AlerteAfficherMessage(6946, "", "", "") = MsgBoxResult.Yes Then
                SaveChanges(False)
            Else
                SaveChanges(True)
            End If
            blnChangementManuelDeDonnees = False
            ' Only after saving is the new code taken and the grid reloaded; LoadAgios overwrites
            ' the reused month rows with the new subsidiary's values.
            strDOS_CODE_EsclaveCourant = LookUpEditCompteFiliale.EditValue.ToString
            LoadAgios()
            RealBestFit()
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to the value box after a cell click when editing is allowed, so a value can be
    ''' typed and confirmed with Enter straight away.
    ''' </summary>
    Private Sub GridView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView.RowCellClick
        If TextEditValeur.Enabled Then
            TextEditValeur.Focus()
        End If
    End Sub

    Private Sub GridView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView.KeyDown
        If e.KeyCode = Keys.ShiftKey Then
            blnShitKeyPress = True
        End If
    End Sub

    Private Sub GridView_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView.KeyUp
        If e.KeyCode = Keys.ShiftKey Then
            blnShitKeyPress = False
        End If
    End Sub

    ''' <summary>
    ''' Two-click range selection: a plain click sets the anchor; with Shift held, a click sets the
    ''' anchor only if none exists, otherwise it selects from the anchor to the clicked cell and
    ''' clears the Shift flag.
    ''' </summary>
    Private Sub GridControl_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridControl.MouseClick
        If blnShitKeyPress Then
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView.CalcHitInfo(e.Location)
            If Not hi Is Nothing AndAlso Not hi.Column Is Nothing Then
                ' Converts the hit row handle with GetDataRowHandleByGroupRowHandle so a click on
                ' a group row resolves to a data row for the anchor.
                Dim x As Integer = GridView.GetDataRowHandleByGroupRowHandle(hi.RowHandle)
                If startSelectionCell Is Nothing Then
                    startSelectionCell = New GridCell(x, hi.Column)
                Else
                    NewShiftSelection(New GridCell(x, hi.Column))
                    blnShitKeyPress = False
                End If
            End If
        Else
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView.CalcHitInfo(e.Location)
            If Not hi Is Nothing AndAlso Not hi.Column Is Nothing Then
                Dim x As Integer = GridView.GetDataRowHandleByGroupRowHandle(hi.RowHandle)
                startSelectionCell = New GridCell(x, hi.Column)
            End If
        End If

    End Sub

#End Region
#Region "Init"
    ''' <summary>
    ''' Clears the period label and value box; used at start-up and whenever nothing is selected.
    ''' </summary>
    Private Sub InitialisationDetailsAgios()
        lblPeriode_Value.Text = ""
        TextEditValeur.Text = ""
    End Sub
#End Region
#Region "Chargement de la grille"
    ''' <summary>
    ''' Pushes the default range into the editors; this runs while blnFirstLoad is True, so their
    ''' change handlers do not reload yet.
    ''' </summary>
    Private Sub LoadDates()
        DateEditFrom.EditValue = dateSelectionStart
        DateEditTo.EditValue = dateSelectionEnd
    End Sub
    ''' <summary>
    ''' Rebuilds dtDates for the current pivot, subsidiary and date range, then binds it to the grid
    ''' and expands every group.
    ''' </summary>
    Public Sub LoadAgios()
        Dim stResultDT As DataTable
        Dim dateMin As DateTime
        Dim dateMax As DateTime
        Dim blnHasToBeAdded As Boolean
        ' The schema is built only on the first call; later calls fill the existing month rows in
        ' place.
        If dtDates Is Nothing Then
            dtDates = New DataTable
            dtDates.Columns.Add("YEAR", GetType(Integer))
            dtDates.Columns.Add("MONTH", GetType(Integer))
            For i As Integer = 1 To 31
                dtDates.Columns.Add("D" & i, GetType(Decimal))
                dtDates.Columns.Add("D" & i & "_ORIGIN", GetType(Decimal))
            Next

        End If

        Dim stSQL As String = ""
        dateMin = dateSelectionStart
        ' The range is widened to whole months, so 27/05 to 27/08 queries and fills 01/05 to
        ' 31/08.
        If dateMin.Day > 1 Then
            dateMin = New DateTime(dateMin.Year, dateMin.Month, 1)
        End If

        dateMax = dateSelectionEnd
        If dateMax.Day < Date.DaysInMonth(dateMax.Year, dateMax.Month) Then
            dateMax = New DateTime(dateMax.Year, dateMax.Month, Date.DaysInMonth(dateMax.Year, dateMax.Month))
        End If

        stSQL = "SELECT * FROM VIR_EQUI_AGIOS WHERE DATE_VALEUR >= " & FormaterDate(dateMin, False) & " AND DATE_VALEUR <= " & FormaterDate(dateMax, False)
        stSQL &= " AND DOS_CODE_PIVOT = " & strDOS_CODE_Pivot & " AND DOS_CODE_ESCLAVE = " & strDOS_CODE_EsclaveCourant & " ORDER BY DATE_VALEUR ASC"
        stResultDT = RecupererDonneesBase(stSQL, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' oldAgio stays -1 when the query returns no row and then acts only as a "no stored data"
        ' flag; otherwise it holds the last row's agio.
        farthestDate = Nothing
        Dim oldAgio As Decimal = -1
        If stResultDT IsNot Nothing AndAlso stResultDT.Rows.Count > 0 Then
            farthestDate = CType(stResultDT.Rows(stResultDT.Rows.Count - 1)("DATE_VALEUR"), Date)
            oldAgio = TransformeCDec(stResultDT.Rows(stResultDT.Rows.Count - 1)("AGIO"), 0D)
        End If
        ' One pass per day from dateMin to dateMax: the month row is found or created, then Dn
        ' gets the stored agio or 0, and Dn_ORIGIN gets the stored agio or DBNull so SaveChanges
        ' can later insert the missing days.
        Do
            blnHasToBeAdded = False
            Dim drTemp As DataRow
            ' Month rows already in dtDates are reused, so a reload replaces their values instead
            ' of duplicating the month.
            Dim drs() As DataRow = dtDates.Select("YEAR = " & dateMin.Year & " AND MONTH = " & dateMin.Month)
            If drs.Length > 0 Then
                drTemp = drs(0)
            Else
                ' A new row leaves days past the end of the month (for example D30 and D31 in
                ' February) as DBNull, and later loops skip those cells by testing for DBNull.
                drTemp = dtDates.NewRow
                drTemp("YEAR") = dateMin.Year
                drTemp("MONTH") = dateMin.Month
                blnHasToBeAdded = True
            End If
            ' With no stored rows at all, every day shows 0 and _ORIGIN is cleared.
            If oldAgio = -1 Then
                'Pas de données, donc on remplit avec des 0
                drTemp("D" & dateMin.Day) = 0
                drTemp("D" & dateMin.Day & "_ORIGIN") = DBNull.Value
            Else
                Dim drsResult() As DataRow
                ' Looks up the stored row for this exact day among the fetched rows.
                drsResult = stResultDT.Select("DATE_VALEUR = " & FormaterDate(dateMin, False))
                If drsResult.Length > 0 Then
                    drTemp("D" & dateMin.Day) = TransformeCDec(drsResult(0)("AGIO"), 0D)
                    drTemp("D" & dateMin.Day & "_ORIGIN") = TransformeCDec(drsResult(0)("AGIO"), 0D)
                Else
                    drTemp("D" & dateMin.Day) = 0
                    drTemp("D" & dateMin.Day & "_ORIGIN") = DBNull.Value
                End If
            End If
            If blnHasToBeAdded Then
                dtDates.Rows.Add(drTemp)
            End If
            dateMin = dateMin.AddDays(1)
        Loop While Date.Compare(dateMin, dateMax) <= 0
        ' Replaces dtDates with a copy sorted by year and month, since months added by a later
        ' load are appended after older rows.
        dtDates = (New DataView(dtDates, "", "YEAR ASC, MONTH ASC", DataViewRowState.CurrentRows)).ToTable
        ' Removes month rows left over from earlier, wider ranges that lie outside the current
        ' selection.
        CleanTableFromUnexpectedDates()
        GridControl.DataSource = dtDates
        GridView.ExpandAllGroups()
        blnFirstLoad = False
    End Sub
#End Region

    ''' <summary>
    ''' Writes decValue into the selection and, when everything after the last selected day still
    ''' holds that day's old value, carries decValue forward to all later future days. Example: May
    ''' to August all at 2, days 10/06 to 15/06 selected, 3 entered; the reference is 15/06 with old
    ''' value 2, every later day is 2, so all days from 16/06 become 3. With a 4 on 20/07 nothing
    ''' after 15/06 changes.
    ''' </summary>
    Public Sub UpdateSelectedValues(ByVal decValue As Decimal)
        GridView.BeginDataUpdate()
        Dim blnEquals As Boolean
        Dim decRefValue As Decimal
        Dim decGroupRefValue As Decimal = -1
        Dim intDTRefRow As Integer
        Dim intRefCol As Integer = -1
        Dim intRefRow As Integer = -1
        Dim intArrayRows() As Integer = {}

        ' Phase one gathers data rows of selected month groups (year groups are expanded to their
        ' months) that have no individually selected cell, skipping months before the current
        ' month.
        For Each rowFromSelection As Integer In GridView.GetSelectedRows
            If GridView.IsGroupRow(rowFromSelection) Then
                ' A first child with a negative handle is itself a group, which identifies a year
                ' group.
                If GridView.GetChildRowCount(rowFromSelection) > 0 AndAlso GridView.GetChildRowHandle(rowFromSelection, 0) < 0 Then
                    ' Une ligne de données + un groupe : c'est un groupe d'année ou de mois.
                    ' Donc, on doit parcourir tous les groupes qu'il contient.
                    For i As Integer = 0 To GridView.GetChildRowCount(rowFromSelection) - 1
                        Dim tmpRow As Integer = GridView.GetDataRowHandleByGroupRowHandle(GridView.GetChildRowHandle(rowFromSelection, i))
                        ' A month with some selected cells is left to the cell-by-cell phase
                        ' below.
                        If GridView.GetSelectedCells(tmpRow).Length = 0 Then
                            If Not CType(GridView.GetRowCellValue(tmpRow, "YEAR").ToString, Double) < Now.Year Then
                                If CType(GridView.GetRowCellValue(tmpRow, "YEAR").ToString, Double) = Now.Year Then
                                    If CType(GridView.GetRowCellValue(tmpRow, "MONTH").ToString, Double) < Now.Month Then
                                        Continue For
                                    End If
                                End If
                                ' ReDim Preserve grows the array by one slot for the new row
                                ' handle.
                                ReDim Preserve intArrayRows(intArrayRows.Length)
                                intArrayRows(intArrayRows.Length - 1) = tmpRow
                            End If
                        End If
                    Next
                Else ' Groupe de mois
                    Dim newRowFromSelection As Integer = GridView.GetDataRowHandleByGroupRowHandle(rowFromSelection)
                    If GridView.GetSelectedCells(newRowFromSelection).Length = 0 Then
                        If Not CType(GridView.GetRowCellValue(newRowFromSelection, "YEAR").ToString, Double) < Now.Year Then
                            If CType(GridView.GetRowCellValue(newRowFromSelection, "YEAR").ToString, Double) = Now.Year Then
                                If CType(GridView.GetRowCellValue(newRowFromSelection, "MONTH").ToString, Double) < Now.Month Then
                                    Continue For
                                End If
                            End If
                            ReDim Preserve intArrayRows(intArrayRows.Length)
                            intArrayRows(intArrayRows.Length - 1) = newRowFromSelection
                        End If
                    End If

                End If
            End If
        Next

        For Each value As Integer In intArrayRows
            ' decGroupRefValue keeps the old D1 value of the highest row handle seen, read before
            ' that row is overwritten; it is the fallback reference when no single cell is
            ' selected.
            If intRefRow < value Then
                decGroupRefValue = TransformeCDec(GridView.GetRowCellValue(value, "D1"), 0D)
            End If
            ' Every non-null day of a whole-month row is set, so days past the month end remain
            ' DBNull.
            For i As Integer = 1 To 31
                If Not GridView.GetRowCellValue(value, "D" & i) Is System.DBNull.Value Then
                    GridView.SetRowCellValue(value, "D" & i, decValue)

                End If
            Next
            If intRefRow < value Then
                intRefRow = value
            End If
        Next

        ' -1 means no reference value yet; accepted values run from 0 to 100.
        decRefValue = -1
        For Each cell As GridCell In GridView.GetSelectedCells
            Dim tempValue As Date = New DateTime(GridView.GetRowCellValue(cell.RowHandle, "YEAR").ToString, GridView.GetRowCellValue(cell.RowHandle, "MONTH").ToString, cell.Column.FieldName.Substring(1))

            ' Only cells dated now or later are written; today counts as past because Now includes
            ' the time.
            If Date.Compare(tempValue, Now) >= 0 Then
                Dim blnSKipValue As Boolean = False

                For Each value As Integer In intArrayRows
                    If value = cell.RowHandle Then
                        blnSKipValue = True
                        Exit For
                    End If
                Next
                If Not blnSKipValue Then
                    ' The reference cell is the last selected cell in grid order: a later row
                    ' resets the column, and a higher day in the same row moves it; its value is
                    ' read before being overwritten.
                    If cell.RowHandle >= intRefRow Then
                        If cell.RowHandle > intRefRow Then
                            intRefCol = -1
                        End If
                        intRefRow = cell.RowHandle
                        If CType(cell.Column.FieldName.Substring(1), Double) > intRefCol Then
                            intRefCol = CType(cell.Column.FieldName.Substring(1), Integer)
                            decRefValue = TransformeCDec(GridView.GetRowCellValue(cell.RowHandle, cell.Column.FieldName), 0D)
                        End If

                    End If
                    GridView.SetRowCellValue(cell.RowHandle, cell.Column.FieldName, decValue)
                End If
            End If
        Next
        ' Converts the reference grid row to its index in dtDates for the scans below.
        intDTRefRow = GridView.GetDataSourceRowIndex(intRefRow)

        ' No single cell set a reference, so the old day 1 value of the reference row stands in as
        ' the reference, and only the later months are checked.
        If intRefCol = -1 Then
            intRefCol = 31
            intRefRow = intRefRow + 1
            decRefValue = decGroupRefValue
        End If
        blnEquals = True
        ' Looks for any later day that differs from the reference's old value; DBNull cells (days
        ' beyond the month end) do not count as different.
        For i As Integer = intDTRefRow To dtDates.Rows.Count - 1
            Dim startColumn As Integer = intRefCol + 1
            If i <> intDTRefRow Then
                startColumn = 1
            End If
            For j As Integer = startColumn To 31
                If Decimal.Compare(TransformeCDec(dtDates.Rows(i)("D" & j), 0D), decRefValue) Then
                    If Not dtDates.Rows(i)("D" & j) Is DBNull.Value Then
                        blnEquals = False
                        Exit For
                    End If
                End If
            Next
            If Not blnEquals Then Exit For
        Next

        ' Propagation skips past months and past days, starts at the reference day itself, and
        ' writes only non-null cells; the writes go straight into dtDates between BeginDataUpdate
        ' and EndDataUpdate so the grid refreshes once.
        If blnEquals Then
            For i As Integer = intDTRefRow To dtDates.Rows.Count - 1
                If Not dtDates.Rows(i)("YEAR").ToString() > Now.Year Then
                    If dtDates.Rows(i)("YEAR").ToString() <> Now.Year Then
                        Continue For
                    End If
                    If dtDates.Rows(i)("MONTH").ToString() < Now.Month Then
                        Continue For
                    End If
                End If
                Dim startColumn As Integer = intRefCol
                If i <> intDTRefRow Then
                    startColumn = 1
                End If
                For j As Integer = startColumn To 31
                    If Not dtDates.Rows(i)("D" & j) Is DBNull.Value Then
                        Dim tempValue As Date = New DateTime(dtDates.Rows(i)("YEAR"), dtDates.Rows(i)("MONTH"), j)
                        If Date.Compare(tempValue, Now) >= 0 Then
                            dtDates.Rows(i)("D" & j) = decValue
                        End If
                    End If
                Next
            Next
        End If
        GridView.EndDataUpdate()
    End Sub

#Region "Update Infos Agios"
    ''' <summary>
    ''' Fills the details area from AllSame: a contiguous selection shows its date range, otherwise
    ''' "Dates diverses" appears; the value is shown when all selected days agree, and -1 means they
    ''' differ.
    ''' </summary>
    Private Sub UpdateDetailsAgios()
        If GridView.SelectedRowsCount = 0 Then
            InitialisationDetailsAgios()
        Else
            Dim newInfos As PeriodeAgio
            Dim oldestDate As Date = Nothing
            newInfos = AllSame(oldestDate)
            If Not newInfos.dateStart = Nothing Then
                lblPeriode_Value.Text = newInfos.dateStart.ToShortDateString() & " - " & newInfos.dateEnd.ToShortDateString()
                If newInfos.decValeur = -1 Then
                    TextEditValeur.Text = ""
                Else
                    TextEditValeur.Text = newInfos.decValeur
                End If
            Else
                lblPeriode_Value.Text = "Dates diverses"
                ' With mixed dates and mixed values the value box keeps whatever text it already
                ' held.
                If newInfos.decValeur <> -1 Then
                    TextEditValeur.Text = newInfos.decValeur
                End If
            End If

            ' Editing is allowed only when the latest selected date examined by AllSame is now or
            ' later; an empty selection leaves oldestDate at its default, so the box is disabled.
            TextEditValeur.Enabled = Date.Compare(oldestDate, Now) >= 0
        End If
    End Sub
#End Region

#Region "Compte Filiale"
    ''' <summary>
    ''' Loads subsidiary accounts (pivot/slave flag 'E' and marked for balancing), adds a formatted
    ''' IBAN column, falling back to the RIB with its country code when no IBAN exists, and selects
    ''' the first account.
    ''' </summary>
    Private Sub RemplirCompteFiliale()
        Dim intCompteFiliale As Integer = -1
        'LOAD AND BIND COMPTE FILIALES
        DataTableCompteFiliales = RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE DOS_PIVOT_ESCLAVE = 'E' AND DOS_A_EQUILIBRER = " & True, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        If DataTableCompteFiliales IsNot Nothing Then
            DataTableCompteFiliales.Columns.Add("DOS_BBAN_IBAN")
            For Each drDOSSIER As DataRow In DataTableCompteFiliales.Rows
                If intCompteFiliale = -1 Then
                    intCompteFiliale = drDOSSIER.Item("DOS_CODE").ToString
                End If

                If drDOSSIER.Item("DOS_IBAN").ToString <> "" Then
                    drDOSSIER.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(drDOSSIER.Item("DOS_IBAN").ToString, 0, "")
                Else
                    drDOSSIER.Item("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(drDOSSIER.Item("DOS_RIB"), 2, drDOSSIER.Item("DOS_CODEPAYS"))
                End If

            Next

            LookUpEditCompteFiliale.Properties.DataSource = DataTableCompteFiliales
            If DataTableCompteFiliales.Rows.Count > 0 Then
                strDOS_CODE_EsclaveCourant = DataTableCompteFiliales.Rows(0)("DOS_CODE").ToString
                ' Setting EditValue raises the lookup's change handler, but blnFirstLoad is still
                ' True here, so nothing is saved or reloaded.
                LookUpEditCompteFiliale.EditValue = DataTableCompteFiliales.Rows(0)("DOS_CODE")
            End If
        End If
    End Sub
#End Region

#Region "Update Details Compte Pivot"
    ''' <summary>
    ''' Takes the first account flagged 'P' as the pivot; when none exists it shows an alert, opens
    ''' the pivot setup dialog and calls itself again, so loading cannot continue until a pivot row
    ''' exists.
    ''' </summary>
    Public Sub UpdateDetailsComptePivot()
        Dim drPivot As DataTable = RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE DOS_PIVOT_ESCLAVE = 'P'", ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        If Not drPivot Is Nothing AndAlso drPivot.Rows.Count > 0 Then
            lblComptePivot_value.Text = drPivot.Rows(0)("DOS_INTITULE").ToString
            strDOS_CODE_Pivot = drPivot.Rows(0)("DOS_CODE").ToString
        Else
            Alerte1.AlerteAfficherMessage(8961, "", "", "")
            Using frmParametrageCP As New FormParametrageComptePivot(Nothing)
                frmParametrageCP.ShowDialog()
            End Using
            UpdateDetailsComptePivot()
        End If
    End Sub
#End Region

#Region "Manipulation donnees"
    ''' <summary>
    ''' Summarises dtDates rows matching a field and value (for example YEAR = 2024) as periods:
    ''' consecutive non-null days with the same value merge, so D1..D3 at 2 and D4 at 3 give "1-3 :
    ''' 2 %" then "4 : 3 %" in month form.
    ''' </summary>
    Private Function GetDateInfos(ByVal strDateValue As String, ByVal strFieldName As String) As String
        Dim dailyAgios As New List(Of PeriodeAgio)
        Dim tempAgio As New PeriodeAgio

        For Each dr As DataRow In dtDates.Select(strFieldName & " = " & strDateValue)
            For i As Integer = 1 To 31
                If Not dr("D" & i) Is DBNull.Value Then
                    Dim currentdate As DateTime = DateTime.Parse(i & "/" & dr("MONTH").ToString & "/" & dr("YEAR").ToString)

                    If dailyAgios.Count <> 0 Then
                        ' PeriodeAgio is a structure, so the changed copy in tempAgio has to be
                        ' written back into the list to extend the period.
                        Dim curTempAgio As PeriodeAgio = dailyAgios(dailyAgios.Count - 1)

                        If CType(curTempAgio.decValeur, Double) = CType(dr("D" & i).ToString, Double) Then

                            tempAgio.dateEnd = currentdate
                            dailyAgios(dailyAgios.Count - 1) = tempAgio
                            Continue For
                        End If
                    End If
                    tempAgio = New PeriodeAgio(currentdate, currentdate, CType(dr("D" & i), Decimal))
                    dailyAgios.Add(tempAgio)
                End If
            Next

        Next

        Dim strReturn As String = ""
        For Each tmpAgio As PeriodeAgio In dailyAgios

            ' The length is tested before appending, so the result can pass 100 characters by one
            ' segment before " ..." is added.
            If strReturn.Length >= 100 Then
                strReturn &= " ..."
                Exit For
            Else
                If strReturn.Length > 0 Then
                    strReturn &= " | "
                End If
                strReturn &= AgioToString(tmpAgio, strFieldName)
            End If
        Next

        Return strReturn
    End Function

    ''' <summary>
    ''' Year summaries include months, as in "1/3-15/3 : 2 %"; other summaries show days only, as in
    ''' "1-15 : 2 %"; a single-day period prints one date.
    ''' </summary>
    Public Function AgioToString(ByVal myAgio As PeriodeAgio, ByVal strFieldName As String) As String
        If strFieldName = "YEAR" Then
            If myAgio.dateStart.ToShortDateString() = myAgio.dateEnd.ToShortDateString() Then
                Return myAgio.dateStart.Day & "/" & myAgio.dateStart.Month & " : " & myAgio.decValeur & " %"
            Else
                Return myAgio.dateStart.Day & "/" & myAgio.dateStart.Month & "-" & myAgio.dateEnd.Day & "/" & myAgio.dateEnd.Month & " : " & myAgio.decValeur & " %"
            End If
        Else
            If myAgio.dateStart.ToShortDateString() = myAgio.dateEnd.ToShortDateString() Then
                Return myAgio.dateStart.Day & " : " & myAgio.decValeur & " %"
            Else
                Return myAgio.dateStart.Day & "-" & myAgio.dateEnd.Day & " : " & myAgio.decValeur & " %"
            End If
        End If
    End Function

    ''' <summary>
    ''' Collects every selected date (month groups give all days of the month, plain rows give their
    ''' selected day cells within the month), keeps the first value unless any other differs (then
    ''' -1), and sets the period only when the dates form one unbroken run. oldestDate receives the
    ''' latest date examined.
    ''' </summary>
    Public Function AllSame(ByRef oldestDate As Date) As PeriodeAgio
        Dim resultAgio As New PeriodeAgio(Nothing, Nothing, -1)
        Dim tmpDateArray() As Date = {}
        Dim blnFirst As Boolean = True
        Dim blnAllSameDate As Boolean = True
        For Each rowFromSelection As Integer In GridView.GetSelectedRows
            If GridView.IsGroupRow(rowFromSelection) Then
                If GridView.GetChildRowHandle(rowFromSelection, 0) < 0 Then
                    ' Une ligne de données + un groupe : c'est un groupe d'année ou de mois.
                    ' Donc, on doit parcourir tous les groupes qu'il contient.
                    For i As Integer = 0 To GridView.GetChildRowCount(rowFromSelection) - 1
                        Dim tmpRow As Integer = GridView.GetDataRowHandleByGroupRowHandle(GridView.GetChildRowHandle(rowFromSelection, i))
                        For d As Integer = 1 To 31
                            If d <= Date.DaysInMonth(GridView.GetRowCellValue(tmpRow, "YEAR").ToString, GridView.GetRowCellValue(tmpRow, "MONTH").ToString) Then
                                Dim tempdate As Date = DateTime.Parse(d & "/" & GridView.GetRowCellValue(tmpRow, "MONTH").ToString & "/" & GridView.GetRowCellValue(tmpRow, "YEAR").ToString)
                                If blnFirst Then
                                    resultAgio.dateStart = tempdate
                                    resultAgio.dateEnd = tempdate
                                    resultAgio.decValeur = TransformeCDec(GridView.GetRowCellValue(tmpRow, "D" & d), 0D)
                                    blnFirst = False
                                End If

                                ' Once set to -1 the value stays -1 for the rest of the scan,
                                ' since -1 lies outside the accepted 0 to 100 range.
                                If (Not Decimal.Compare(resultAgio.decValeur, -1) = 0) AndAlso Not Decimal.Compare(TransformeCDec(GridView.GetRowCellValue(tmpRow, "D" & d), 0D), resultAgio.decValeur) = 0 Then
                                    resultAgio.decValeur = -1
                                End If
                                ReDim Preserve tmpDateArray(tmpDateArray.Length)
                                tmpDateArray(tmpDateArray.Length - 1) = tempdate
                            End If
                        Next
                    Next
                Else ' Groupe de mois
                    Dim tmpRow As Integer = GridView.GetDataRowHandleByGroupRowHandle(rowFromSelection)
                    For i As Integer = 1 To 31
                        If i <= Date.DaysInMonth(GridView.GetRowCellValue(tmpRow, "YEAR").ToString, GridView.GetRowCellValue(tmpRow, "MONTH").ToString) Then
                            Dim tempdate As Date = DateTime.Parse(i & "/" & GridView.GetRowCellValue(tmpRow, "MONTH").ToString & "/" & GridView.GetRowCellValue(tmpRow, "YEAR").ToString)
                            If blnFirst Then
                                resultAgio.dateStart = tempdate
                                resultAgio.dateEnd = tempdate
                                resultAgio.decValeur = TransformeCDec(GridView.GetRowCellValue(tmpRow, "D" & i), 0D)
                                blnFirst = False
                            End If
                            If Not Decimal.Compare(resultAgio.decValeur, -1) = 0 AndAlso Not Decimal.Compare(TransformeCDec(GridView.GetRowCellValue(tmpRow, "D" & i), 0D), resultAgio.decValeur) = 0 Then
                                resultAgio.decValeur = -1
                            End If
                            ReDim Preserve tmpDateArray(tmpDateArray.Length)
                            tmpDateArray(tmpDateArray.Length - 1) = tempdate
                        End If
                    Next
                End If
            Else
                ' On plain data rows only selected day columns that exist in that month are
                ' counted.
                For Each cell As GridColumn In GridView.GetSelectedCells(rowFromSelection)
                    If cell.FieldName.StartsWith("D") Then
                        If CType(cell.FieldName.Substring(1), Double) <= Date.DaysInMonth(GridView.GetRowCellValue(rowFromSelection, "YEAR").ToString, GridView.GetRowCellValue(rowFromSelection, "MONTH").ToString) Then
                            Dim tempdate As Date = DateTime.Parse(cell.FieldName.Substring(1) & "/" & GridView.GetRowCellValue(rowFromSelection, "MONTH").ToString & "/" & GridView.GetRowCellValue(rowFromSelection, "YEAR").ToString)
                            If blnFirst Then
                                resultAgio.dateStart = tempdate
                                resultAgio.dateEnd = tempdate
                                resultAgio.decValeur = TransformeCDec(GridView.GetRowCellValue(rowFromSelection, cell.FieldName), 0D)
                                blnFirst = False
                            End If
                            If Not Decimal.Compare(resultAgio.decValeur, -1) = 0 AndAlso Not Decimal.Compare(TransformeCDec(GridView.GetRowCellValue(rowFromSelection, cell.FieldName), 0D), resultAgio.decValeur) = 0 Then
                                resultAgio.decValeur = -1
                            End If
                            ReDim Preserve tmpDateArray(tmpDateArray.Length)
                            tmpDateArray(tmpDateArray.Length - 1) = tempdate
                        End If

                    End If
                Next
            End If
        Next

        Dim oldestNotSelectedDate As Date = Nothing
        Dim newestNotSelectedDate As Date = Date.MaxValue
        ' The dates pass when each one has another selected date one day before or after it and
        ' no day between the first and the last is missing.
        ' blnExceptEqual keeps a date from counting as its own neighbour.
        If tmpDateArray.Length > 1 Then
            ' oldestDate and oldestNotSelectedDate end up as the latest date,
            ' newestNotSelectedDate as the earliest, despite their names.
            For Each tmpDate As Date In tmpDateArray
                If Date.Compare(oldestDate, tmpDate) < 0 Then
                    oldestDate = tmpDate
                End If
                If Not DateContigue(tmpDateArray, tmpDate, True) Then
                    blnAllSameDate = False
                    resultAgio.dateEnd = Date.MaxValue
                    resultAgio.dateStart = Nothing
                    Exit For
                Else
                    If Date.Compare(oldestNotSelectedDate, tmpDate) < 0 Then
                        oldestNotSelectedDate = tmpDate
                    End If
                    If Date.Compare(newestNotSelectedDate, tmpDate) > 0 Then
                        newestNotSelectedDate = tmpDate
                    End If
                End If
            Next
            If blnAllSameDate Then
                Dim dayInRange As Date = newestNotSelectedDate
                ' Walks day by day from the earliest to the latest date; selecting 10/06 and 12/06
                ' alone already fails the neighbour test above, and any missing day here also
                ' clears the period.
                While blnAllSameDate AndAlso Date.Compare(dayInRange, oldestNotSelectedDate) < 0
                    dayInRange = dayInRange.AddDays(1)
                    If Array.IndexOf(tmpDateArray, dayInRange) < 0 Then
                        blnAllSameDate = False
                        resultAgio.dateEnd = Date.MaxValue
                        resultAgio.dateStart = Nothing
                    End If
                End While
            End If
            If blnAllSameDate Then
                resultAgio.dateStart = newestNotSelectedDate
                resultAgio.dateEnd = oldestNotSelectedDate
            End If
        Else
            ' A single date leaves the period as that one day, taken from the first value read.
            If tmpDateArray.Length = 1 Then
                oldestDate = tmpDateArray(0)
            End If
        End If
        Return resultAgio
    End Function
#End Region
#Region "Manipulation sélection"
    ''' <summary>
    ''' Rewrites the raw selection into whole month rows for months without selected cells (year
    ''' groups expanded to their months) plus the selected cells re-selected on data row handles;
    ''' day cells beyond the month end, such as D31 in April, are dropped.
    ''' </summary>
    Private Sub CleanSelection()
        'Delete selection fom groups
        GridView.BeginSelection()
        Dim selectedRows As Integer() = GridView.GetSelectedRows
        Dim usefullCells As New List(Of GridCell)
        Dim rowsWithSelectedCells As New List(Of Integer)
        Dim rowsWithoutSelectedCells As New List(Of Integer)
        Dim rowFromSelection As Integer
        Dim index1 As Integer
        Dim row1 As Integer
        Dim c As Integer

        ' We create differents list of cells that we need.
        ' This part is to find all groups and all rows.
        For Each row As Integer In selectedRows
            ' A group whose first child is also a group is a year group, so its month groups are
            ' recorded instead.
            If GridView.IsGroupRow(row) AndAlso GridView.IsGroupRow(GridView.GetChildRowHandle(row, 0)) Then
                For i As Integer = 0 To GridView.GetChildRowCount(row) - 1
                    If Not rowsWithSelectedCells.Contains(GridView.GetChildRowHandle(row, i)) Then
                        rowsWithSelectedCells.Add(GridView.GetChildRowHandle(row, i))
                    End If
                Next
            Else
                If Not rowsWithSelectedCells.Contains(row) Then
                    rowsWithSelectedCells.Add(row)
                End If
            End If
        Next
        For Each cell As GridCell In GridView.GetSelectedCells()
            rowFromSelection = GridView.GetDataRowHandleByGroupRowHandle(cell.RowHandle)
            ' Keeps only cells whose day number exists in that row's month.
            If CType(cell.Column.FieldName.Substring(1), Double) <= Date.DaysInMonth(CType(GridView.GetRowCellValue(rowFromSelection, "YEAR").ToString, Integer), CType(GridView.GetRowCellValue(rowFromSelection, "MONTH").ToString, Integer)) Then
                usefullCells.Add(cell)
            End If
        Next

        ' This part is to find all rows without selected cells.
        For Each rowSelected As Integer In rowsWithSelectedCells
            row1 = GridView.GetDataRowHandleByGroupRowHandle(rowSelected)
            Dim blnAddRow As Boolean = True
            For Each cell As GridCell In usefullCells
                c = GridView.GetDataRowHandleByGroupRowHandle(cell.RowHandle)
                If c = row1 Then
                    blnAddRow = False
                    Exit For
                End If
            Next
            If blnAddRow Then
                rowsWithoutSelectedCells.Add(rowSelected)
            End If

        Next


        ' The whole rebuild happens between BeginSelection and EndSelection so the grid applies it
        ' as one change.
        GridView.ClearSelection()
        ' We have all rows we need
        For Each rowId As Integer In rowsWithoutSelectedCells
            GridView.SelectRow(rowId)
        Next

        For Each cell As GridCell In usefullCells
            index1 = GridView.GetDataRowHandleByGroupRowHandle(cell.RowHandle)
            GridView.SelectCell(index1, cell.Column)
        Next
        GridView.EndSelection()
    End Sub

    ''' <summary>
    ''' True when curDate is one day before or after any date in the array, or equal to one unless
    ''' blnExceptEqual is set; an empty array gives True. Dates are compared by their short date
    ''' text, so the time of day is ignored.
    ''' </summary>
    Public Function DateContigue(ByRef dtDates() As DateTime, ByVal curDate As DateTime, Optional ByVal blnExceptEqual As Boolean = False) As Boolean
        If dtDates.Length = 0 Then
            Return True
        Else
            Dim newDay As DateTime
            For Each myDate As DateTime In dtDates
                newDay = myDate.AddDays(1)
                If newDay.ToShortDateString = curDate.ToShortDateString Then
                    Return True
                End If
                newDay = myDate.AddDays(-1)
                If newDay.ToShortDateString = curDate.ToShortDateString Then
                    Return True
                End If
                If myDate.ToShortDateString = curDate.ToShortDateString AndAlso Not blnExceptEqual Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Selects every day cell between the anchor and the clicked cell in grid order. With the
    ''' anchor on 25/05 and a click on 03/06, May D25..D31 and June D1..D3 are selected; backwards
    ''' ranges run from the anchor day down to D1 and end at the clicked day.
    ''' </summary>
    Private Sub NewShiftSelection(ByVal cell As GridCell)
        If Not startSelectionCell Is Nothing Then
            Dim intCompareValue As Integer = CompareCells(startSelectionCell, cell)
            ' CompareCells returns 0 for the same cell, which is False here, so clicking the
            ' anchor again changes nothing.
            If intCompareValue Then
                GridView.BeginSelection()
                GridView.ClearSelection()
                Dim y As Integer = GridView.GetDataRowHandleByGroupRowHandle(startSelectionCell.RowHandle)
                Dim x As Integer = GridView.GetDataRowHandleByGroupRowHandle(cell.RowHandle)
                Dim intStartCol As Integer
                Dim intStartRow As Integer
                Dim intEndCol As Integer
                Dim intEndRow As Integer

                If intCompareValue = -1 Then
                    intStartCol = CType(startSelectionCell.Column.FieldName.Substring(1), Integer)
                    For i As Integer = y To x Step -1
                        intStartRow = 1
                        If x = i Then
                            intStartRow = CType(cell.Column.FieldName.Substring(1), Integer)
                        End If
                        For j As Integer = intStartCol To intStartRow Step -1
                            GridView.SelectCell(i, GetColumn(j))
                        Next
                        intStartCol = 31
                    Next

                Else
                    intEndCol = CType(startSelectionCell.Column.FieldName.Substring(1), Integer)
                    For i As Integer = y To x
                        intEndRow = 31
                        If x = i Then
                            intEndRow = CType(cell.Column.FieldName.Substring(1), Integer)
                        End If
                        For j As Integer = intEndCol To intEndRow
                            GridView.SelectCell(i, GetColumn(j))
                        Next
                        intEndCol = 1
                    Next
                End If
                GridView.EndSelection()
            End If


        End If

    End Sub
#End Region

#Region "Méthodes"
#Region "Méthodes sur les dates"
    ''' <summary>
    ''' For each day of each month row: a day dated now or later with no stored row (DBNull origin)
    ''' produces an INSERT; otherwise, unless only automatic changes are saved, a day whose current
    ''' value differs from its origin produces an UPDATE. All statements are passed together to
    ''' ExecuterTransaction.
    ''' </summary>
    Private Sub SaveChanges(ByVal blnSaveOnlyAutomaticChange As Boolean)
        Dim arrSQL As String() = {}
        Dim sql As String = ""
        Dim intMonth As Integer
        Dim intYear As Integer
        For Each dataRowDate As DataRow In dtDates.Rows
            intMonth = dataRowDate("MONTH")
            intYear = dataRowDate("YEAR")
            For j As Integer = 1 To Date.DaysInMonth(intYear, intMonth)
                If dataRowDate("D" & j & "_ORIGIN") Is DBNull.Value Then
                    Dim TmpDate As New Date(dataRowDate("YEAR").ToString, dataRowDate("MONTH").ToString, j)
                    If Date.Compare(TmpDate, Now) >= 0 Then
                        ' Dates are written as #month/day/year# literals built from the row's year
                        ' and month and the day counter.
                        sql = "INSERT INTO VIR_EQUI_AGIOS (DOS_CODE_PIVOT, DOS_CODE_ESCLAVE, AGIO, DATE_VALEUR) VALUES (" & strDOS_CODE_Pivot & ", " & strDOS_CODE_EsclaveCourant & ", " & FormaterMontantSQL(dataRowDate("D" & j).ToString) & ", #" & intMonth & "/" & j & "/" & intYear & "# )"
                        ReDim Preserve arrSQL(arrSQL.Length)
                        arrSQL(arrSQL.Length - 1) = sql
                        Continue For
                    End If
                End If
                If Not blnSaveOnlyAutomaticChange AndAlso Not dataRowDate("D" & j & "_ORIGIN").ToString = dataRowDate("D" & j).ToString Then
                    sql = "UPDATE VIR_EQUI_AGIOS SET AGIO = " & FormaterMontantSQL(dataRowDate("D" & j).ToString) & " WHERE DATE_VALEUR = #" & intMonth & "/" & j & "/" & intYear & "# AND DOS_CODE_PIVOT = " & strDOS_CODE_Pivot & " AND DOS_CODE_ESCLAVE = " & strDOS_CODE_EsclaveCourant
                    ReDim Preserve arrSQL(arrSQL.Length)
                    arrSQL(arrSQL.Length - 1) = sql
                End If
            Next

        Next
        ExecuterTransaction(arrSQL, ModuleReleve.BDD)


    End Sub

    ''' <summary>
    ''' Marks every month row before the start's year and month or after the end's year and month,
    ''' then removes them in a second loop so the row collection is not changed during its own
    ''' enumeration.
    ''' </summary>
    Private Sub CleanTableFromUnexpectedDates()
        Dim drsToDelete() As DataRow = {}
        For Each dr As DataRow In dtDates.Rows
            If Not dr("YEAR").ToString < dateSelectionStart.Year AndAlso Not (dr("YEAR").ToString = dateSelectionStart.Year AndAlso dr("MONTH").ToString < dateSelectionStart.Month) _
            AndAlso Not dr("YEAR").ToString > dateSelectionEnd.Year AndAlso Not (dr("YEAR").ToString = dateSelectionEnd.Year AndAlso dr("MONTH").ToString > dateSelectionEnd.Month) Then
                Continue For
            End If
            ReDim Preserve drsToDelete(drsToDelete.Length)
            drsToDelete(drsToDelete.Length - 1) = dr
        Next
        For Each drToRemove As DataRow In drsToDelete
            dtDates.Rows.Remove(drToRemove)
        Next
    End Sub

    ''' <summary>
    ''' Builds a DataTable filter such as "YEAR = 2024 AND MONTH = 6" for a date.
    ''' </summary>
    Private Function DateToDataTableFormat(ByVal currentDate As DateTime) As String
        Return String.Format("YEAR = " & currentDate.Year & " AND MONTH = " & currentDate.Month)
    End Function

    ''' <summary>
    ''' Returns the first day of the month described by a dtDates row.
    ''' </summary>
    Private Function DataTableFormatToDate(ByVal drDate As DataRow) As DateTime
        Dim lDate As New Date(drDate("YEAR").ToString, drDate("MONTH").ToString, 1)
        Return lDate
    End Function
#End Region


#Region "Méthodes relative à la grille"


    ''' <summary>
    ''' Splits the grid width, minus GridColumn1, evenly across the column count minus three and
    ''' applies it to every column except YEAR, MONTH and D1; for example width 1000, GridColumn1 70
    ''' and 34 columns give 930 / 31 = 30 each.
    ''' </summary>
    Private Sub RealBestFit()
        Dim intInitialWidth As Decimal = GridControl.Width - GridColumn1.Width
        Dim nbVisibleColumn As Decimal = GridView.Columns.Count - 3
        Dim intEachWidth As Decimal = intInitialWidth / nbVisibleColumn

        For Each newColum As GridColumn In GridView.Columns
            If Not newColum.FieldName = "YEAR" AndAlso Not newColum.FieldName = "MONTH" AndAlso Not newColum.FieldName = "D1" Then
                newColum.Width = CType(intEachWidth, Integer)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Orders two cells by data row handle, then by day number: -1 when cell1 comes after cell2, 0
    ''' for the same cell, 1 when it comes before; D12 against D5 on the same row gives -1.
    ''' </summary>
    Private Function CompareCells(cell1 As GridCell, cell2 As GridCell) As Integer
        Dim index1 As Integer = GridView.GetDataRowHandleByGroupRowHandle(cell1.RowHandle)
        Dim index2 As Integer = GridView.GetDataRowHandleByGroupRowHandle(cell2.RowHandle)

        If index1 = index2 Then
            If Val(cell1.Column.FieldName.Substring(1)) > Val(cell2.Column.FieldName.Substring(1)) Then
                Return -1
            ElseIf cell1.Column.FieldName = cell2.Column.FieldName Then
                Return 0
            Else
                Return 1
            End If
        ElseIf index1 > index2 Then
            Return -1
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Finds the day column by its field name "D" &amp; i; returns Nothing when no such column
    ''' exists.
    ''' </summary>
    Private Function GetColumn(ByVal i As Integer) As GridColumn
        For Each c As GridColumn In GridView.Columns
            If c.FieldName = "D" & i Then
                Return c
            End If
        Next
        Return Nothing
    End Function
#End Region


#End Region
    ''' <summary>
    ''' Parameterless delegate used to queue NewSelection with BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
    ''' <summary>
    ''' Value type describing one period and its rate; AllSame uses decValeur -1 for mixed values
    ''' and an unset dateStart for a non-contiguous selection.
    ''' </summary>
    Public Structure PeriodeAgio
        Public dateStart As Date
        Public dateEnd As Date
        Public decValeur As Decimal
        Public Sub New(ByVal dateStartPP As Date, ByVal dateEndPP As Date, ByVal decValeurPP As Decimal)
            dateStart = dateStartPP
            dateEnd = dateEndPP
            decValeur = decValeurPP
        End Sub

        ''' <summary>
        ''' One-day periods print just the rate; longer periods print both short dates followed by
        ''' the rate.
        ''' </summary>
        Public Overrides Function ToString() As String
            If dateStart.ToShortDateString() = dateEnd.ToShortDateString() Then
                Return decValeur & " %"
            Else
                Return dateStart.ToShortDateString() & " - " & dateEnd.ToShortDateString() & " : " & decValeur
            End If
        End Function
    End Structure

End Class
