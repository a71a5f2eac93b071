' Declares the fields of a DevExpress form: four data tables, flags, an account id, country and
' structure strings, two-slot string arrays, a saved size, and the editors, labels, panels and
' buttons it shows. The controls sit in WithEvents fields so that Handles clauses elsewhere in the
' class can attach to their events. The Dispose override releases the components container and
' then always passes control to the base form's own disposal.
Imports System.Data.SqlClient
Imports System.io
Imports ControlUtil

Partial Public Class FormPrepRemiseVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm


    Private objTableComptes As DataTable
    Private objTableTypesRemises As DataTable
    Private objTableVir As DataTable
    Private objTableTemp As DataTable
    Private intHauteurGbxReference As Integer
    Private blnActiverEventCboSelectChanged As Boolean
    Private blnMasquerDate As Boolean
    Private intIdCompte As Integer
    Private strCodePaysAffiche As String
    Private strStructRemise As String
    Private blnMultiDevises As Boolean
    Private blnActiverEvent As Boolean
    ''' <summary>
    ''' Country code (0) and account type (1) of the account, of its charges account and of its RFT
    ''' account, set by RemplirChampsCompte.
    ''' </summary>
    Private strCompte(1) As String
    ''' <summary>
    ''' The upper bound of 1 gives this array two elements, indices 0 and 1, the same pair layout as
    ''' strCompte and strCompteRFT.
    ''' </summary>
    Private strCompteFrais(1) As String
    ''' <summary>
    ''' WithEvents lets handler methods bind to this control through Handles clauses; assigning a
    ''' different object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Also two elements, indices 0 and 1, since Visual Basic array declarations give the upper
    ''' bound rather than the length.
    ''' </summary>
    Private strCompteRFT(1) As String
    Friend WithEvents CheckEditAddPieceJointe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControlPieceJointe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEditCommentaire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonBrowsePieceJointe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditPathPieceJointe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonCheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radLibre As DevExpress.XtraEditors.CheckEdit

    Private sizeOrigin As Size
    Private blnForcerFrais As Boolean
    ''' <summary>
    ''' This is the container that Dispose releases; Dispose checks it for Nothing first, because it
    ''' can be unset when no component was ever added.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The debugger steps over this method rather than into it; its behavior at run time is
    ''' unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose call, where disposing is True;
        ' during finalization other managed objects may already be collected, so they are left
        ' alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both the disposing and the finalizing path, so the base form always
        ' releases its handle and child controls.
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
    Friend WithEvents cboCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEmetteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefRemise As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxDateExec As DevExpress.XtraEditors.GroupControl
    Friend WithEvents radDate1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDate2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The IBAN entry is split over ten boxes, txtIban1 to txtIban10, listed here in descending
    ''' order; field order has no effect on layout or tab order.
    ''' </summary>
    Friend WithEvents txtIban10 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanConnu As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The BBAN entry comes as a four-box set here, with a separate single box, txtBban0, declared
    ''' below.
    ''' </summary>
    Friend WithEvents txtBban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanInconnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban0 As ControlUtil.TextboxUtil
    Friend WithEvents lblPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTypeRemise As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' radIBAN and radBBAN are CheckEdit controls like the date options and radLibre, so nothing in
    ''' these declarations makes them mutually exclusive.
    ''' </summary>
    Friend WithEvents radIBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBoutons As DevExpress.XtraEditors.PanelControl

End Class
