' Declares two Recherche module fields, a DevExpress button and a label, both WithEvents so
' Handles clauses can bind to them.
Imports TurboDLL
Imports ControlUtil
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft
Imports System.Resources
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns


Partial Module Recherche

    ''' <summary>
    ''' Assigning a new instance here moves any Handles-bound handlers to that instance
    ''' automatically.
    ''' </summary>
    Friend WithEvents SDD_B2B_Groupes_btnReinitialiser As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Stays Nothing until an instance is assigned.
    ''' </summary>
    Friend WithEvents SDD_B2B_Groupes_txtReinitialiser As DevExpress.XtraEditors.LabelControl

End Module
