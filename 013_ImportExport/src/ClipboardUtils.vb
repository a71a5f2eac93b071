Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Pastes the text of the clipboard into a grid, as a spreadsheet does: lines are rows, tabs
''' separate the cells, the first cell goes to the focused cell (the first row and column when
''' none), the next ones to the columns on its right and the rows below; rows are added to the
''' grid's table when the text holds more lines than there are rows below. A table copied from
''' Internet Explorer (blnDepuisIE) carries blank lines and spaces around the cells: the blank
''' lines are skipped and the cells trimmed.
''' </summary>
Public Module ClipboardUtils

    Public Sub PasteTSV(ByVal view As GridView, ByVal blnDepuisIE As Boolean)
        Dim strTexte As String = Clipboard.GetText()
        If String.IsNullOrEmpty(strTexte) Then Exit Sub

        Dim dt As DataTable = TryCast(view.DataSource, DataTable)
        If dt Is Nothing AndAlso TypeOf view.DataSource Is DataView Then dt = CType(view.DataSource, DataView).Table
        If dt Is Nothing Then Exit Sub

        Dim lstLignes As New List(Of String)(strTexte.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf)))
        ' The copy of a range ends its last line with a line break.
        If lstLignes.Count > 0 AndAlso lstLignes(lstLignes.Count - 1) = "" Then lstLignes.RemoveAt(lstLignes.Count - 1)
        If blnDepuisIE Then lstLignes.RemoveAll(Function(l) l.Trim = "")

        Dim lstColonnes As List(Of DevExpress.XtraGrid.Columns.GridColumn) = view.VisibleColumns
        Dim intColonneDepart As Integer = If(view.FocusedColumn Is Nothing, 0, Math.Max(lstColonnes.IndexOf(view.FocusedColumn), 0))
        Dim intLigneDepart As Integer = If(view.IsDataRow(view.FocusedRowHandle), view.FocusedRowHandle, 0)

        For i As Integer = 0 To lstLignes.Count - 1
            Dim intRowHandle As Integer = intLigneDepart + i
            Dim dr As DataRow
            If intRowHandle < view.DataRowCount Then
                dr = view.GetDataRow(intRowHandle)
            Else
                dr = dt.NewRow()
                dt.Rows.Add(dr)
            End If
            Dim strCellules() As String = lstLignes(i).Split(CChar(vbTab))
            For j As Integer = 0 To strCellules.Length - 1
                If intColonneDepart + j >= lstColonnes.Count Then Exit For
                Dim strChamp As String = lstColonnes(intColonneDepart + j).FieldName
                If Not dt.Columns.Contains(strChamp) OrElse dt.Columns(strChamp).ReadOnly Then Continue For
                dr(strChamp) = If(blnDepuisIE, strCellules(j).Trim, strCellules(j))
            Next
        Next
    End Sub

End Module
