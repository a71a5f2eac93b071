' Declares the fields behind a DevExpress XtraForm: two grid-and-table pairs whose tables share
' the same ID, CODE and RS column layout, two more grids next to origin and destination module
' tables, a module lookup with its own DataSet, selection buttons and checkboxes, and a progress
' bar with labels. Because most controls are declared WithEvents, handlers in other parts of this
' partial class can attach to them with Handles clauses. Every field is Nothing or zero until
' something assigns it, so code that reads these fields relies on that assignment running first.
Imports System.Data
Imports TurboDLL.MySql
Imports TurboDLL
Imports ControlUtil
Imports System.Data.OleDb

Partial Public Class FormTransfert
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' Private table kept apart from the DataTableModuleDest field below. Because it is a
  ''' reference-type field, it holds Nothing until it is assigned.
  ''' </summary>
  Private dtInfoModuleDest As DataTable

  ''' <summary>
  ''' Holds a MouseButtons value. As an enum field, it starts at zero, which is MouseButtons.None,
  ''' until code assigns it.
  ''' </summary>
  Private btnBoutonClique1 As System.Windows.Forms.MouseButtons

  ''' <summary>
  ''' A second, independent MouseButtons slot with the same zero default, so it can record a
  ''' different button than btnBoutonClique1.
  ''' </summary>
  Private btnBoutonClique2 As System.Windows.Forms.MouseButtons

  ''' <summary>
  ''' With WithEvents, any Handles clause on these fields stays attached after the field is
  ''' reassigned, because the handlers move to the new object.
  ''' </summary>
  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents DataSet1 As System.Data.DataSet
  Friend WithEvents DataSet2 As System.Data.DataSet
  Friend WithEvents DataSet3 As System.Data.DataSet
  Friend WithEvents DataSet4 As System.Data.DataSet
  Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
  ''' <summary>
  ''' DataTable1 is described by the three columns ID_, CODE_ and RS_DataTable1, the same layout
  ''' DataTable2 uses below.
  ''' </summary>
  Friend WithEvents DataTable1 As System.Data.DataTable
  Friend WithEvents ID_DataTable1 As System.Data.DataColumn
  Friend WithEvents CODE_DataTable1 As System.Data.DataColumn
  Friend WithEvents RS_DataTable1 As System.Data.DataColumn
  Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colCODE As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colRS As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents DataTable2 As System.Data.DataTable
  Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents ID_DataTable2 As System.Data.DataColumn
  Friend WithEvents CODE_DataTable2 As System.Data.DataColumn
  Friend WithEvents RS_DataTable2 As System.Data.DataColumn
  Friend WithEvents colID2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colCODE2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colRS2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
  Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents btnDeselect2 As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnSelect2 As DevExpress.XtraEditors.SimpleButton
  ''' <summary>
  ''' TextboxAlphaNum comes from the imported ControlUtil namespace and is not a DevExpress editor.
  ''' </summary>
  Friend WithEvents TxtModuleStart As ControlUtil.TextboxAlphaNum
  Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
  ''' <summary>
  ''' DataTableModuleDest and DataTableModuleOrigine are declared next to their own grids,
  ''' GridControl3 and GridControl4, and each grid has its own ID, CODE and RS column triple.
  ''' </summary>
  Friend WithEvents DataTableModuleDest As System.Data.DataTable
  Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents colID3 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colCODE3 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colRS3 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents DataTableModuleOrigine As System.Data.DataTable
  Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents colID4 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colCODE4 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colRS4 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents LabelCboModules As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
  ''' <summary>
  ''' The module lookup sits next to DataSetModules and DataTableModules, whose two columns are a
  ''' value column and a name column.
  ''' </summary>
  Friend WithEvents cboModules As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents DataSetModules As System.Data.DataSet
  Friend WithEvents DataTableModules As System.Data.DataTable
  Friend WithEvents ColValeurModules As System.Data.DataColumn
  Friend WithEvents ColNomModule As System.Data.DataColumn
  Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LabelCopieVers As System.Windows.Forms.Label
  ''' <summary>
  ''' The progress bar is declared together with two plain WinForms labels, LabelCopieVers and
  ''' LabelCopieVers0.
  ''' </summary>
  Friend WithEvents BarCopieVers As DevExpress.XtraEditors.ProgressBarControl
  Friend WithEvents LabelCopieVers0 As System.Windows.Forms.Label
  ''' <summary>
  ''' The two CheckEdit boxes are separate from the select and deselect buttons, so each kind of
  ''' selection control is wired on its own.
  ''' </summary>
  Friend WithEvents cbSelTousMod As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents cbSelTotSoc As DevExpress.XtraEditors.CheckEdit

#Region " Windows Form Designer generated code "

  'REQUIRED BY THE WINDOWS FORM DESIGNER
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' The only field that uses the Krypton toolkit. Its events follow that library's ComboBox, not a
  ''' DevExpress editor.
  ''' </summary>
  Friend WithEvents cboSociete2 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
  Friend WithEvents btnDeselect As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents pnlDataGrid2 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents pnlDataGrid1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents txtSociete1 As ControlUtil.TextboxAlphaNum
  Friend WithEvents lblTexte2 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents lblTexte1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
#End Region

End Class
