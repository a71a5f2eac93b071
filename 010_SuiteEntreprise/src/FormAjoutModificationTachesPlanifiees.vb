#Region "Trucs"
' Version taskscheduler
'       - Version  1 : Windows 2000 (et XP / 2003 / Vista ?)
'       - Version  2 : Windows XP SP2
'       - Version  3 : Windows Server 2003
'       - Version  4 : Windows Vista / Windows Server 2008
'       - Version  5 : Windows 7 / Windows Server 2008 R2
'       - Version  6 : Windows 8
'       - Version  7 : Windows 8.1 / Windows Server 2012
'       - Version  8 : Windows 10

#End Region

Imports DevExpress.XtraEditors
Imports TurboDLL
Imports TurboDLL.General
Imports System.Data.OleDb
Imports System.IO.Path
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraGrid.Views.Base
Imports SuiteEntreprise.Document.Outlook
Imports System.ComponentModel
Imports SuiteEntreprise.FormGestionTachesPlanifiees


Partial Public Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

    Private blnNew As Boolean = True

    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XTPScenario As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkScenarioIntegrationAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents clbScenarios As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents chkScenarioService As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkScenarioAutoClosePlus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkScenarioAutoPlus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTPSynchronisationFichiersValides As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPSauvegardeSEv2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beSauvegardeDossier As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboRepetitionPourUneDureeDe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl

#Region "Decelaration des variables"

#Region "Variables/Propriete du formulaire"
    Private blnActiverEvenement As Boolean = True
#End Region

#Region "Variables/Propriete utilises pour la gestion des taches planifiees windows"

    ''' <summary>
    ''' Stays Nothing until a task is assigned, so code reading it must allow for no task.
    ''' </summary>
    Private _tache As Microsoft.Win32.TaskScheduler.Task = Nothing
    Private _batch As FichierBatch = Nothing
    ''' <summary>
    ''' Created empty with the form, so it is never Nothing at startup.
    ''' </summary>
    Private _lstTachesExistantes As New List(Of String)
    Private _blnChargementForm As Boolean = False

    Private Const strConst_NePasRepeterLaTache As String = "Ne pas répéter la tâche"

#End Region

#Region "Variables/Propriete utilises pour la gestion des panneau du Tab Actions"
    Dim strConstIntitulePanneauScenario As String = "Lancer des scénarios"
    Dim strConstIntitulePanneauConversion As String = "Convertir un fichier"
    Dim strConstIntitulePanneauImport As String = "Importer ou exporter des données"
    Dim strConstIntitulePanneauOperation As String = "Lancer une opération"
    Dim strConstIntituleSynchroniserFichiersValides As String = "Synchroniser les fichiers validés"
    Dim strConstIntitulePanneauSauvegardeSEv2 As String = "Effectuer une sauvegarde SEv2"

    ''' <summary>
    ''' Each index pairs with the label declared in the same order above (scenario 0 through SEv2
    ''' backup 5); they are plain instance fields, not constants, so they can be reassigned.
    ''' </summary>
    Dim intConstIndexPanneauScenario As Integer = 0
    Dim intConstIndexPanneauConversion As Integer = 1
    Dim intConstIndexPanneauImport As Integer = 2
    Dim intConstIndexPanneauOperation As Integer = 3
    Dim intConstIndexSynchroFichiersValides As Integer = 4
    Dim intConstIndexSauvegardeSEv2 As Integer = 5

#End Region

    ''' <summary>
    ''' The field initializer copies gstrCheminDonnees when the form is constructed, so a later
    ''' change to that global does not reach this form.
    ''' </summary>
    Private _strCheminDonneesEnCours As String = gstrCheminDonnees

    ''' <summary>
    ''' Each form instance gets its own connection objects, created without a connection string.
    ''' </summary>
    Public gConnexionETEW As New OleDbConnection

    Public gConnexionSOCW As New OleDbConnection

    ''' <summary>
    ''' Unlike the two OleDb connections, this one stays Nothing until assigned.
    ''' </summary>
    Public gConnexionSOCW_SQL As System.Data.SqlClient.SqlConnection = Nothing

    Private _versionTaskScheduler As System.Version = Nothing


#End Region

    ''' <summary>
    ''' InitializeComponent must run first because every later statement reads or sets
    ''' designer-created controls (Logo, imgLogoTurbo), which are Nothing until it has run.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        ' Only the logo's visibility depends on the global flag; its size, sizing mode and image
        ' are set in both cases, so switching the flag later needs no other setup.
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' The fixed 132×50 box with StretchImage scales whatever image General.LogoTurbo returns
        ' to fill that area.
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo


        ' The translation pass runs last, after the icon, logos and designer controls are all in
        ' place, so it walks the finished control tree of this form.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose (disposing = True), not on the
        ' finalizer path; the base Dispose runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds the non-control components that Dispose releases.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
