' Lists the open DAT rows, those with no DATE_CLOS in Trésorerie's shared history table, so the
' user can assign each one a group or edit its rate, then saves the changes when the form closes
' with OK. The constructor chooses the mode, and Load fills the grid from a copy of the matching
' rows, with TAUX divided by 100 so the percent format can show it. Edits stay on that copy.
' FormClosing multiplies the rates back by 100 and sends one UPDATE per row to
' ExecuterTransaction.
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL
Imports TurboDLL.General
Public Class FormAssociationDatTauxGroupe
    Private blnAssoGroupe As Boolean = True
    ''' <summary>
    ''' Set while CellValueChanged writes the converted rate back, because SetRowCellValue raises
    ''' CellValueChanged again and the value would otherwise be divided by 100 a second time.
    ''' </summary>
    Private blnPreventEvent As Boolean = False
    ''' <summary>
    ''' When set, Load lists only the open rows from this list for rate editing, and CustomDrawCell
    ''' leaves their colours alone.
    ''' </summary>
    Private lstDataRowViewSelected As List(Of DataRowView)
    ''' <summary>
    ''' FormClosing chooses its save branch from blnAssoGroupePP alone, so a caller passing a row
    ''' list for rate editing must also pass False to have the rates saved.
    ''' </summary>
    Public Sub New(Optional ByVal blnAssoGroupePP As Boolean = True, Optional ByVal lstDataRowView As List(Of DataRowView) = Nothing)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Icone
        Me.Icon = General.IconeSuiteEntreprise
        'Logo
        LogoGroupeBP.Image = General.LogoBandeau
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        ' Add any initialization after the InitializeComponent() call.
        blnAssoGroupe = blnAssoGroupePP
        lstDataRowViewSelected = lstDataRowView
    End Sub
    Private Sub FormAssociationDatTauxGroupe_Load(ByVal sender As Object, _
                                                  ByVal e As System.EventArgs) Handles Me.Load
        Dim dtvFiltre As DataView = Nothing
        If Not lstDataRowViewSelected Is Nothing Then
            ' Clone copies only the schema, so the selected rows can be imported and rescaled
            ' without touching their source table.
            Dim dtFiltre As DataTable = Trésorerie.DataViewHistoriqueDAT.Table.Clone
            For Each drv As DataRowView In lstDataRowViewSelected
                If drv.Item("DATE_CLOS") Is DBNull.Value Then
                    ' Dividing by 100 gives the fraction that the "%" format displays. For
                    ' example, 3.5 becomes 0.035 and shows as 3.5000 %. The value is written
                    ' on the imported copy only.
                    dtFiltre.ImportRow(drv.Row)
                    ' ImportRow appends the copy, so the last row is the one just imported.
                    Dim drImporte As DataRow = dtFiltre.Rows(dtFiltre.Rows.Count - 1)
                    drImporte.Item("TAUX") = TransformeCDec(drImporte.Item("TAUX")) / 100
                End If
            Next
            dtvFiltre = New DataView(dtFiltre)
            Me.GridColumnTaux.OptionsColumn.AllowEdit = True
            Me.GridColumnID_GROUPE.OptionsColumn.AllowEdit = False
            Me.Text = "Modification des taux"
        ElseIf blnAssoGroupe Then
            ' This view is over a copy, so the rate division and the row removal below
            ' leave the shared table untouched.
            dtvFiltre = New DataView(New DataView(Trésorerie.DataViewHistoriqueDAT.Table, "DATE_CLOS IS NULL", "", DataViewRowState.CurrentRows).ToTable)
            For Each drvDAT As DataRowView In dtvFiltre
                drvDAT.Item("TAUX") = TransformeCDec(drvDAT.Item("TAUX")) / 100
            Next
            Dim lstDataRowView As New List(Of DataRow)()
            For Each drvDAT As DataRowView In dtvFiltre
                ' FindRows searches on DataViewNomGroupe's sort key, so a match means this row's
                ' ID_GROUPE already names a known group.
                Dim dataRowViewGroup() As DataRowView = Trésorerie.DataViewNomGroupe.FindRows(drvDAT.Item("ID_GROUPE"))
                If dataRowViewGroup.Length > 0 Then
                    lstDataRowView.Add(drvDAT.Row)
                End If
            Next
            ' Removal happens after the scan so the view being enumerated does not change
            ' mid-loop. Only rows whose group is unknown remain in the grid.
            For Each drw As DataRow In lstDataRowView
                dtvFiltre.Table.Rows.Remove(drw)
            Next
        Else
            ' Only open rows whose rate is still zero are listed, so the user can fill them in.
            Dim dtv As New DataView(Trésorerie.DataViewHistoriqueDAT.Table, "DATE_CLOS IS NULL AND TAUX=0", "", DataViewRowState.CurrentRows)
            dtvFiltre = New DataView(dtv.ToTable)
            For Each drvDAT As DataRowView In dtvFiltre
                drvDAT.Item("TAUX") = TransformeCDec(drvDAT.Item("TAUX")) / 100
            Next
            Me.GridColumnTaux.OptionsColumn.AllowEdit = True
            Me.GridColumnID_GROUPE.OptionsColumn.AllowEdit = False
            Me.Text = "Modification des taux"
        End If
        ' The lookup editor shows group names from the same view that the matching and saving code
        ' searches.
        Me.RepositoryItemLookUpEditGroupe.DataSource = Trésorerie.DataViewNomGroupe
        Me.GridControlListeDat.DataSource = dtvFiltre
    End Sub
    Private Sub FormAssociationDatGroupe_FormClosing(ByVal sender As Object, _
                                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Escape, the close box or any other result except OK leaves the database unchanged.
        If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Dim lstRequete As New List(Of String)
        If blnAssoGroupe Then
            For Each drv As DataRowView In CType(Me.GridControlListeDat.DataSource, DataView)
                Dim dataRowViewGroup() As DataRowView = Trésorerie.DataViewNomGroupe.FindRows(drv.Item("ID_GROUPE"))
                ' Rows still without a known group produce no UPDATE.
                If dataRowViewGroup.Length > 0 Then
                    lstRequete.Add("UPDATE HISTO_DAT SET " + _
                                   "ID_GROUPE = " & TransformeCStr(drv.Item("ID_GROUPE"), False, True) & _
                                   " WHERE " + _
                                   "ID = " & TransformeCStr(drv.Item("ID"), False, True))
                End If
            Next
        Else
            For Each drv As DataRowView In CType(Me.GridControlListeDat.DataSource, DataView)
                ' Multiplying by 100 undoes the display scaling, so a shown 3.5000 % held as 0.035
                ' is saved as 3.5.
                lstRequete.Add("UPDATE HISTO_DAT SET " + _
                               "TAUX = " & BaseDeDonnees.FormaterMontantSQL(TransformeCDec(drv.Item("TAUX")) * 100) & _
                               " WHERE " + _
                               "ID = " & TransformeCStr(drv.Item("ID"), False, True))
            Next
        End If
        ' Every UPDATE built above is passed in one call, on the database returned by
        ' ModuleReleve.
        BaseDeDonnees.ExecuterTransaction(lstRequete, AccesModules.ListeModule.ModuleReleve.BDD())
    End Sub
    Private Sub GridViewListeDat_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewListeDat.CellValueChanged
        If blnPreventEvent Then
            Exit Sub
        End If
        If (e.Column.FieldName = "TAUX") Then
            blnPreventEvent = True
            ' The typed number is a percent, so typing 3,5 stores 0.035 and shows as 3.5 %. Abs
            ' turns a typed -2 into 0.02.
            GridViewListeDat.SetRowCellValue(e.RowHandle, "TAUX", System.Math.Abs(TransformeCDec(e.Value) / 100))
            blnPreventEvent = False
        End If
    End Sub
    Private Sub AppuiSurEchap(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Colouring applies only in the zero-rate listing, with no selected rows and no group
    ''' association.
    ''' </summary>
    Private Sub GridViewListeDat_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewListeDat.CustomDrawCell
        If blnAssoGroupe Then
            Exit Sub
        End If
        If lstDataRowViewSelected Is Nothing Then
            If e.Column.FieldName = "TAUX" Then
                ' A rate still at zero is drawn in red. Other cells in a selected row, outside the
                ' focused column, are drawn white so they stay readable on the selection
                ' highlight.
                If CDec(e.CellValue) = 0 Then
                    e.Appearance.ForeColor = Color.Red
                ElseIf Me.GridViewListeDat.IsRowSelected(e.RowHandle) _
                AndAlso Me.GridViewListeDat.FocusedColumn.FieldName <> e.Column.FieldName Then
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
        End If
    End Sub
    Private Sub RepositoryItemTextEditTaux_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RepositoryItemTextEditTaux.KeyPress
        ' A typed dot becomes a comma, the decimal separator the entry expects, and '%' is
        ' swallowed because the format adds the sign itself.
        If e.KeyChar = "." Then
            e.KeyChar = ","
        ElseIf e.KeyChar = "%" Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub
    Private Sub Help(ByVal sender As Object, _
                     ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help topic is the one for the excess-placement page under the treasury module,
        ' opened at its #PlacerExcedent anchor.
        gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        AideMajParametres(, "#PlacerExcedent", gstrNoeudSelectionne)
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
End Class
