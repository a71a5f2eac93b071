' Declares the fields of a DevExpress XtraForm partial class: its data tables, state flags, layout
' constants and WithEvents child controls. Dispose releases the components container and then
' hands disposal to the base form. Nothing here assigns the fields, so each starts at its language
' default until other code sets it.
#Region "Imports"

Imports ControlUtil
Imports DevExpress.XtraEditors

#End Region

Partial Public Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"

    ''' <summary>
    ''' All four DataTable fields are Nothing until assigned, so code reading them must run after
    ''' they are filled.
    ''' </summary>
    Private objTableComptes As DataTable
    Private objTableSDD As DataTable
    Private objTableTemp As DataTable
    Private objTable As DataTable
    Private blnMasquerDate As Boolean
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this control, and assigning a new instance to the
    ''' field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents dtpDateExecution As DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Private objTableUltimateCreditor As DataTable
    ''' <summary>
    ''' Starts at 0 and strICSUtilise starts as Nothing until something assigns them.
    ''' </summary>
    Private intIdCompte As Integer
    Private strICSUtilise As String
    Private intEtatAffichageUltimate As Integer
    ''' <summary>
    ''' Distinct compile-time codes (30 and 40), so code comparing against them cannot confuse the
    ''' two.
    ''' </summary>
    Private Const MONTRER_ULTIMATE As Integer = 30
    Private Const MASQUER_ULTIMATE As Integer = 40
    ''' <summary>
    ''' Compile-time Integer constants, so their values cannot change while the form runs.
    ''' </summary>
    Private Const intHauteurFormLocale As Integer = 398
    Private Const intHauteurGbxReference As Integer = 303
    ''' <summary>
    ''' Both Boolean flags start as False, so anything that tests them is off until code sets them
    ''' to True.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean
    Private blnActiverEventCboSelectChanged As Boolean
    ''' <summary>
    ''' Both arrays are Nothing until assigned, so indexing or reading Length before that throws
    ''' NullReferenceException.
    ''' </summary>
    Private donnees() As String
    Private donneesBase() As String
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditCompte As DevExpress.XtraEditors.LookUpEdit
    Private strUltimateRs As String

    Friend WithEvents CheckEditAddPieceJointe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControlPieceJointe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEditCommentaire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonBrowsePieceJointe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditPathPieceJointe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonCheck As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A Size structure, so it starts as Size.Empty (0, 0) rather than Nothing until a size is
    ''' stored in it.
    ''' </summary>
    Private sizeOrigin As Size
    Private blnIsB2b As Boolean

#End Region

    ''' <summary>
    ''' Stays Nothing unless code creates the container, which is why Dispose tests it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Only when disposing is True, as on an explicit Dispose call, does this release the managed
    ''' components. On the finalizer path (False), those objects may already be finalized, so they
    ''' are left alone.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form can still release its own resources, including its
        ' window handle.
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRefRemise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtEmetteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefRemise As TextboxAlphaNum
    Friend WithEvents gbxDateExec As DevExpress.XtraEditors.GroupControl
    Friend WithEvents radDate1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDate2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban10 As TextboxUtil
    Friend WithEvents txtIban9 As TextboxUtil
    Friend WithEvents txtIban8 As TextboxUtil
    Friend WithEvents txtIban7 As TextboxUtil
    Friend WithEvents txtIban6 As TextboxUtil
    Friend WithEvents txtIban5 As TextboxUtil
    Friend WithEvents txtIban4 As TextboxUtil
    Friend WithEvents txtIban3 As TextboxUtil
    Friend WithEvents txtIban2 As TextboxUtil
    Friend WithEvents txtIban1 As TextboxUtil
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodeBic As TextboxAlphaNum
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSeparUltimate As System.Windows.Forms.Panel
    Friend WithEvents txtUltimateCreditorAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtUltimateCreditorAdresse1 As ControlUtil.TextboxAlphaNum

End Class
