' Declares the state of a DevExpress XtraForm partial class: DataTable fields, Boolean flags,
' string arrays, a Size and integer constants. Only declarations are present, so nothing here sets
' an order of calls or a path for data.
Option Explicit On
Option Strict On

Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient

Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormPrepDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

#Region "Déclaration de variables"

    Private objTableComptes As DataTable

    Private objTableDRE As DataTable
    Private objTableTemp As DataTable
    Private objTable As DataTable

    Private blnMasquerDate As Boolean
    ''' <summary>
    ''' txtRefRemise is the only Public field, so code outside the class can read and set it
    ''' directly.
    ''' </summary>
    Public txtRefRemise As String

    Private objTableUltimateDebtor As DataTable
    Private intIdCompte As Integer
    Private intEtatAffichageUltimate As Integer
    ''' <summary>
    ''' MONTRER_ULTIMATE (30) and MASQUER_ULTIMATE (40) are distinct, so an Integer compared against
    ''' them can tell the two cases apart, and any other value matches neither.
    ''' </summary>
    Private Const MONTRER_ULTIMATE As Integer = 30
    Private Const MASQUER_ULTIMATE As Integer = 40

    Private Const intHauteurFormLocale As Integer = 411
    Private Const intHauteurGbxReference As Integer = 303

    ''' <summary>
    ''' Both flags are False until something assigns them.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean
    Private blnActiverEventCboSelectChanged As Boolean

    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until assigned, and indexing
    ''' them before that throws.
    ''' </summary>
    Private donnees() As String
    Private donneesBase() As String

    Private sizeOrigin As Size

    Private strUltimateRs As String

#End Region
End Class
