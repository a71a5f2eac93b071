' Declares the fields of a DevExpress form that sets up a credit-transfer remittance, and
' overrides Dispose to release the designer container. The fields hold DataTables, a display-state
' integer with two named values (30 and 40), two fixed height constants, and two flags for combo
' box events. None of them is initialised here, so each starts at its type's default.
Imports Microsoft.Win32

Partial Public Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The four DataTables are Nothing until assigned, so any member that reads rows from them must
    ''' run after they are filled.
    ''' </summary>
    Private objTableComptes As DataTable
    Private objTableVir As DataTable
    Private objTableTemp As DataTable
    Private objTable As DataTable

    Private blnMasquerDate As Boolean
    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    Private objTableUltimateDebtor As DataTable
    ''' <summary>
    ''' Starts at 0 until an account id is stored.
    ''' </summary>
    Private intIdCompte As Int32
    ''' <summary>
    ''' Defaults to 0, which matches neither MONTRER_ULTIMATE nor MASQUER_ULTIMATE, so a test
    ''' against either constant fails on a fresh form.
    ''' </summary>
    Private intEtatAffichageUltimate As Int32
    Const MONTRER_ULTIMATE As Int32 = 30
    Const MASQUER_ULTIMATE As Int32 = 40
    ''' <summary>
    ''' Fixed heights of 398 and 303; as constants they cannot change at run time.
    ''' </summary>
    Const intHauteurFormLocale As Int32 = 398
    Const intHauteurGbxReference As Int32 = 303
    ''' <summary>
    ''' Both flags start False, so any handler that checks them does nothing until they are set
    ''' True.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean
    Private blnActiverEventCboSelectChanged As Boolean
    ''' <summary>
    ''' Both arrays are Nothing until assigned; reading Length or an index before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private donnees() As String
    Private donneesBase() As String
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A class-level Dim is Private, like the fields declared with Private.
    ''' </summary>
    Dim strUltimateRs As String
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
    Friend WithEvents lblTypeOpe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeTypeOpe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeChoixCptGlobale As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lueCategoryPurpose As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTableCategoryPurpose As System.Data.DataTable
    Friend WithEvents Code As System.Data.DataColumn
    Friend WithEvents Libelle As System.Data.DataColumn
    Friend WithEvents Commentaire As System.Data.DataColumn
    Friend WithEvents chkHighPriority As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDecouperSEPA As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents chkVirInstantane As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' A Size structure, so it starts as (0, 0), not Nothing.
    ''' </summary>
    Private sizeOrigin As Size

    ''' <summary>
    ''' Stays Nothing if no component is added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed resources are released only when disposing is True, as from an explicit Dispose
        ' call, and not during finalization.
        If disposing Then
            ' The check prevents a NullReferenceException when the container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whatever the value of disposing, so the base form always releases its own handle
        ' and resources.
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
    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot bind to its events; handlers would
    ''' need AddHandler.
    ''' </summary>
    Private ttc As DevExpress.Utils.ToolTipController

End Class
