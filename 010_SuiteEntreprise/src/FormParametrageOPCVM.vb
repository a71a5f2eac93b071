' Holds the state of a partial DevExpress XtraForm: data views and tables, a list of string
' identifiers, a PortefeuilleExcedent instance, integer, decimal and Boolean fields, and the grid
' columns, tab pages, validate button and logo picture box, which are exposed with WithEvents.
Imports System.ComponentModel
Imports System.Data.SqlClient

Imports ControlUtil

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class FormParametrageOPCVM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Like every reference field here, this starts as Nothing until some code assigns it.
    ''' </summary>
    Private dvSICAV As DataView
    Private dvEpargne As DataView
    Private dvDAT As DataView
    Private DataTableInterlocuteurOperationnel As DataTable
    Private DataTableHistorique As DataTable
    Private listIdSupprime As List(Of String)
    Private DataTableCompteTitre As DataTable
    Private portefeuille As PortefeuilleExcedent
    ''' <summary>
    ''' The Int32, Decimal and Boolean fields start at zero and False until assigned.
    ''' </summary>
    Private intPreviousSelectedGroup As Int32
    Private dvListeCompte As DataView
    Private blnLoading As Boolean
    Private intIdGroupeInit As Int32
    Private decLastValue As Decimal
    Private blnPreventEvent As Boolean

    ''' <summary>
    ''' WithEvents lets any part of this partial class handle these controls' events with Handles
    ''' clauses. Reassigning a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents colGROUPEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMAX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIDSERVICE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECARTMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOCHEPROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageParamDivers As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageSicav As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
End Class
