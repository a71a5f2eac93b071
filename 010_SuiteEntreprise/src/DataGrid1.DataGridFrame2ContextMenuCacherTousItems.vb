' Hides every item in the main form's cmsGCFrame2 context menu.
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms

Partial Module DataGrid1
#Region "Decompte client frame 2 dans le menu Clique droit"

	Public Sub DataGridFrame2ContextMenuCacherTousItems()
		' Each entry is cast to ToolStripMenuItem, so any other entry type, such as a separator,
		' raises InvalidCastException.
		For Each item As ToolStripMenuItem In gfrmMainForm.cmsGCFrame2.Items
			item.Visible = False
		Next
	End Sub
#End Region

End Module
