' Declares, as Friend WithEvents fields, the DevExpress and Windows Forms controls of a form
' derived from XtraForm, plus a few private fields holding data tables, strings, a flag and a form
' reference, and the Dispose override. The controls fall into groups: grids with their columns and
' repository editors, tab controls and pages, list boxes, spin and check editors, buttons, labels
' and picture boxes, plus a form timer and a background worker. Because every control field is
' WithEvents, a method with a Handles clause naming one of them is attached whenever that field is
' assigned. Dispose releases the components container, if one exists, before the base form tears
' down its controls.
Imports TurboDLL
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A GridView is the layout a GridControl displays; which view belongs to which grid control is
    ''' set where the controls are created, not by these declarations.
    ''' </summary>
    Friend WithEvents GridViewProfil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlProfil As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlSmartphone As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSmartphone As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSysExploi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOTP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButtonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonSuppr As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumnSTATE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-place editors that grid columns reference through their ColumnEdit
    ''' property; one item can serve several columns, so changing its settings affects every column
    ''' that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBoxStatusProfil As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemImageComboBoxStatusSmart As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colETAT_Literal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPROFIL_SE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValidation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsultation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditValidConsult As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents SimpleButtonActiverSuite As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControlInfoActivation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonSynchro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgLogoVALNOTRA As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Inside this class the bare name XtraTabControl resolves to this field, so the type itself
    ''' has to be written fully qualified, as it is here.
    ''' </summary>
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageActivation As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageOptions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControlNbEcritures As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Windows Forms radio buttons clear each other only when they share the same parent container,
    ''' so moving one of these two to another panel would let both be checked at once.
    ''' </summary>
    Friend WithEvents RadioButtonAll As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonReleve As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SpinEdit's Value is a Decimal, so storing it in an Integer needs an explicit conversion
    ''' that rounds any fractional part.
    ''' </summary>
    Friend WithEvents SpinEditNbOpeRemise As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditNbOpeReleve As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPageService As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnModifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlServices As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewServices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSOCIETE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are ordinary fields as well, so code can add or replace their items at run
    ''' time and every column bound to the item picks up the change.
    ''' </summary>
    Friend WithEvents RIICCertEbics As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents chkModifProfil As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBCSuperSignatairesPanier As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LBCPanier As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTCModeSignature As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PANIER As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents COLLEGE As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LBCSuperSignatairesCollege As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBCGroupeA As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LBCGroupeB As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents P2P As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LBCSuperSignatairesP2P As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlP2P As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProfil1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProfil2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckedComboBoxEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents RepositoryItemRadioGroup2 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents Vide As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Being WithEvents, this check editor can have a CheckedChanged handler; setting Checked from
    ''' code raises that event just as a user click does.
    ''' </summary>
    Friend WithEvents ckeActiverSuite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ImageListValid As System.Windows.Forms.ImageList
    Friend WithEvents ListBoxValideur As DevExpress.XtraEditors.ListBoxControl
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers may touch the grids
    ''' directly, but a long Tick handler freezes the form while it runs.
    ''' </summary>
    Friend WithEvents TimerUpdateGrid As System.Windows.Forms.Timer
    Friend WithEvents lblIdSuite_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIdSuite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colCommentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents sbTestConnexion As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread, where no control may be touched;
    ''' ProgressChanged and RunWorkerCompleted come back on the UI thread when the worker is started
    ''' from it.
    ''' </summary>
    Friend WithEvents bgwActivationVALNOTRA As System.ComponentModel.BackgroundWorker
    Friend WithEvents SpinEditCycleTSS_Linker As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemLookUpEditTypeSolde As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ComboBoxEditTypeSolde As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeCheminDonnees As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbReinit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ceSynchroSiSigne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblLimitationSmartphoneSuite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditNbJourGraphique As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditTransAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEditProfilTransmission As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblProfilNonAutoriseTransport As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChkSeparationRole As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' These DataTable fields are Nothing until assigned, so any reader that may run before the
    ''' tables are loaded must test for Nothing first.
    ''' </summary>
    Private dtProfils As DataTable
    Private dtSmarphones As DataTable
    Private strKeyDialog As String
    ''' <summary>
    ''' Held at class level so the value survives between event handlers instead of being lost when
    ''' one handler returns.
    ''' </summary>
    Private strOTPcourant As String
    Private dtValideurs As DataTable

    ' Variable mémorisée
    Private blnNoProblem As Boolean
    ''' <summary>
    ''' Keeping the waiting form in a field lets one method show it and another close it; once
    ''' closed it is disposed and must not be shown again through this reference.
    ''' </summary>
    Private frmAttente As FormAttenteUtilisateur2
    ''' <summary>
    ''' Both path strings start as Nothing, not as an empty string, so comparing them needs care
    ''' before either has been set.
    ''' </summary>
    Private gstrCheminDonneesSave As String
    Private strLastCheminDonnees As String

    ' Thread utilisés
    Private strOTA As String

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; when it is False, managed objects
        ' such as the components container must not be touched. components stays Nothing if no
        ' component was ever added to the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so that the form's own child controls and window handle are
        ' released after the components container, and it runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
