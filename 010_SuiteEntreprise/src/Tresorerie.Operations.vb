''' <summary>
''' The treasury toolbar's New / Modify / Delete on the balancing transfers proposed and on the
''' surplus placements (SICAV and term deposits): the creation and modification forms update the
''' data and the grid themselves when they close with OK; deleting takes the focused proposal out.
''' </summary>
Partial Module Trésorerie

    ''' <summary>
    ''' Does nothing until the proposals view exists. On OK the form has already updated the
    ''' proposals, so only the grid is refreshed.
    ''' </summary>
    Public Sub CreerUnVirementEquilibrage()
        If DataViewVirementsEquilibrage Is Nothing Then Exit Sub
        Using frm As New FormAjoutModificationVirementEquilibrage()
            If frm.ShowDialog() = DialogResult.OK Then DataGrid1.gvFrame2TresorerieVirementsEquilibrage.RefreshData()
        End Using
    End Sub

    Public Sub ModifierVirementEquilibrageSelectionne()
        ' The modification form gets the focused proposal row itself. Nothing happens when no row
        ' is focused.
        Dim drOperation As DataRow = DataGrid1.gvFrame2TresorerieVirementsEquilibrage.GetFocusedDataRow()
        If drOperation Is Nothing Then Exit Sub
        Using frm As New FormAjoutModificationVirementEquilibrage(drOperation)
            If frm.ShowDialog() = DialogResult.OK Then DataGrid1.gvFrame2TresorerieVirementsEquilibrage.RefreshData()
        End Using
    End Sub

    Public Sub SupprimerVirementEquilibrageSelectionne()
        Dim drOperation As DataRow = DataGrid1.gvFrame2TresorerieVirementsEquilibrage.GetFocusedDataRow()
        If drOperation Is Nothing Then Exit Sub
        ' Rows.Remove takes the row out of its table at once, so the proposals view over that
        ' table drops it without a pending delete.
        drOperation.Table.Rows.Remove(drOperation)
        DataGrid1.gvFrame2TresorerieVirementsEquilibrage.RefreshData()
    End Sub

    ''' <summary>The group of the focused placement, or -1.</summary>
    Public Function GroupePlacementSelectionne() As Integer
        ' Returns -1 when the grid is not built or no placement is focused. This is the same "all
        ' groups" value the search panel's group filter uses.
        If DataGrid1.gvFrame2TresoreriePlacementExcedent Is Nothing Then Return -1
        Dim drPlacement As DataRow = DataGrid1.gvFrame2TresoreriePlacementExcedent.GetFocusedDataRow()
        If drPlacement Is Nothing Then Return -1
        Return TurboDLL.General.TransformeCInt(drPlacement("ID_GROUPE"), -1)
    End Function

    ''' <summary>
    ''' Needs a current portfolio. The selected placement's group, or -1, is passed to the form,
    ''' which records the new SICAV placement itself.
    ''' </summary>
    Public Sub CreerUnPlacementExcedentSurSicav()
        If PortefeuilleCourant Is Nothing Then Exit Sub
        Using frm As New FormAjoutOperationOPCVM(Nothing, GroupePlacementSelectionne())
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' As with SICAV, the focused placement's group is passed to the deposit form, which records
    ''' the term deposit itself.
    ''' </summary>
    Public Sub CreerUnPlacementExcedentSurDAT()
        If PortefeuilleCourant Is Nothing Then Exit Sub
        Using frm As New FormAjoutOperationDAT(GroupePlacementSelectionne())
            frm.ShowDialog()
        End Using
    End Sub

    Public Sub ModifierPlacementExcedentSelectionne()
        If PortefeuilleCourant Is Nothing OrElse DataGrid1.gvFrame2TresoreriePlacementExcedent Is Nothing Then Exit Sub
        Dim drPlacement As DataRow = DataGrid1.gvFrame2TresoreriePlacementExcedent.GetFocusedDataRow()
        If drPlacement Is Nothing Then Exit Sub
        Dim intIdGroupe As Integer = TurboDLL.General.TransformeCInt(drPlacement("ID_GROUPE"), -1)
        ' Only TYPE_PLACEMENT "OPCVM" is looked up as a SICAV. Any other value is treated as a
        ' term deposit.
        If drPlacement("TYPE_PLACEMENT").ToString = "OPCVM" Then
            ' TryCast yields Nothing when the portfolio returns no operation, or one of another
            ' type, for this ID_PLACEMENT. Then no form opens.
            Dim ope As OperationExcedent = TryCast(PortefeuilleCourant.GetOperation(PlacementExcedent.TypePlacementExcedent.Sicav, drPlacement("ID_PLACEMENT").ToString), OperationExcedent)
            If ope Is Nothing Then Exit Sub
            Using frm As New FormAjoutOperationOPCVM(ope, intIdGroupe)
                frm.ShowDialog()
            End Using
        Else
            Dim ope As OperationDepot = TryCast(PortefeuilleCourant.GetOperation(PlacementExcedent.TypePlacementExcedent.DepotTerme, drPlacement("ID_PLACEMENT").ToString), OperationDepot)
            If ope Is Nothing Then Exit Sub
            ' The deposit form takes the group first and the operation second, the reverse of the
            ' OPCVM form.
            Using frm As New FormAjoutOperationDAT(intIdGroupe, ope)
                frm.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>The focused placement leaves the portfolio's operations; the views and grid are rebuilt as the forms do.</summary>
    Public Sub SupprimerPlacementExcedentSelectionne()
        If PortefeuilleCourant Is Nothing OrElse DataGrid1.gvFrame2TresoreriePlacementExcedent Is Nothing Then Exit Sub
        Dim drPlacement As DataRow = DataGrid1.gvFrame2TresoreriePlacementExcedent.GetFocusedDataRow()
        If drPlacement Is Nothing Then Exit Sub
        ' Uses the same OPCVM/deposit choice as the modification to find which operation list the
        ' ID_PLACEMENT belongs to.
        PortefeuilleCourant.SupprimerOperation(If(drPlacement("TYPE_PLACEMENT").ToString = "OPCVM", PlacementExcedent.TypePlacementExcedent.Sicav, PlacementExcedent.TypePlacementExcedent.DepotTerme),
                                               drPlacement("ID_PLACEMENT").ToString)
        ' The SICAV and deposit views are rebuilt from the portfolio after the removal, sorted by
        ' their own ID columns.
        DataViewOPCVM = New DataView(PortefeuilleCourant.OperationsToDataTable(PlacementExcedent.TypePlacementExcedent.Sicav), "", "ID_SICAV ASC", DataViewRowState.CurrentRows)
        DataViewDAT = New DataView(PortefeuilleCourant.OperationsToDataTable(PlacementExcedent.TypePlacementExcedent.DepotTerme), "", "ID_DEPOT ASC", DataViewRowState.CurrentRows)
        ' Keeps the current group filter so the grid keeps showing the same group after the
        ' summary view is rebuilt. It is empty if no view existed yet.
        Dim strFiltreCourant As String = If(DataViewPlacementExcedent Is Nothing, "", DataViewPlacementExcedent.RowFilter)
        DataViewPlacementExcedent = PortefeuilleCourant.OperationToDataViewResume()
        DataViewPlacementExcedent.RowFilter = strFiltreCourant
        ' The grid is rebound because DataViewPlacementExcedent is now a new object.
        DataGrid1.gcFrame2TresoreriePlacementExcedent.DataSource = DataViewPlacementExcedent
        DataGrid1.gvFrame2TresoreriePlacementExcedent.RefreshData()
        DataGrid1.gvFrame2TresoreriePlacementExcedent.ExpandAllGroups()
    End Sub

End Module
