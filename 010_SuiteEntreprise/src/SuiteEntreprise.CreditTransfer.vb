Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports Tools.Strings

Imports ADODB

Partial Public Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

#End Region

End Class
