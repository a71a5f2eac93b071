' Declares the fields of a DevExpress XtraForm: two private strings, a component container, and a
' long run of editors, labels, panels, tab pages, buttons and one file dialog, each exposed as
' Friend WithEvents. No behaviour is written here. Because the class is Partial, any other
' declaration of FormParametrage in the project merges with this one, so its methods read these
' fields directly and can bind control events with Handles clauses. Some controls are grouped by
' shared name prefixes such as SQLServer_ and chkSMR.
#Region "Imports"
Imports ComponentFactory.Krypton.Toolkit
Imports ClassImpression
Imports ControlUtil
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL.GestionFichierXML

#End Region

Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration de champs"

    ''' <summary>
    ''' Like any String field without an initialiser, this starts as Nothing rather than an empty
    ''' string, so code that reads it before assigning it must allow for Nothing.
    ''' </summary>
    Private strRepertoireFichier As String

    Private strSauvCheminBases As String

#End Region

    ''' <summary>
    ''' Typed as the IContainer interface and given no value here, so it stays Nothing until a
    ''' container is created and assigned, and code that disposes through it has to test for Nothing
    ''' first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes each control's events usable in Handles clauses, and assigning a new
    ''' control to the field moves those handlers from the old instance to the new one. Friend lets
    ''' any code in the same assembly reach the control.
    ''' </summary>
    Friend WithEvents DateExpiration As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SectionReglemGenTitre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModPaimentAcc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PaiemImmAcc As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' SpinEdit is a numeric editor whose Value is a Decimal, so the day count is read as a number
    ''' instead of being parsed from text.
    ''' </summary>
    Friend WithEvents NbJours As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateExpirationPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkSMRIntegrationAutomatique As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkSauvegarderMontants As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSMRAfficherRapportApresIntegrationAutomatique As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSMRArchiverReports As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beSMRDossierArchivage As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkActiverCompteLibre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Despite the rb prefix both are CheckEdit instances, so each keeps its own checked state;
    ''' nothing in the declared type makes the pair exclusive.
    ''' </summary>
    Friend WithEvents rbIntegrationReleve_HorodaterEtRenommer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rbIntegrationReleve_Renommer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents beDossierDArchivage As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkArchivageReleves As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkECIntegrerEcrituresAnterieuresAJ As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelMT101 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' This is the only control typed from the imported ControlUtil library. Every other control
    ''' field comes from DevExpress, apart from the file dialog, which is Windows Forms.
    ''' </summary>
    Friend WithEvents TxtTABLECODEBANQUEMT101 As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Six fields share the SQLServer_ prefix: one button, one text edit and four check edits.
    ''' </summary>
    Friend WithEvents SQLServer_sbAddConnectionString As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SQLServer_txtConnectionString As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SQLServer_chkVALNOTRA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SQLServer_chkLOG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SQLServer_chkReleves As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SQLServer_chkMandatsNum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radIntegRemiseSemiAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditCodeBloquant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radRapprochement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnAccesAuxRegles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAfficherCheminComplet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAfficherLesOpe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEditionCodeBenef As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSupprimerLesEcritures As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The field has the same name as its type. Inside this class the bare name XtraTabControl
    ''' therefore means the field, so the type has to be written fully qualified, as it is here.
    ''' </summary>
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageChemin As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageReleve As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraXtraTabPageAutreModule As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnConfigXML As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCheminConfigXML As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkConfigXML As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Shown with ShowDialog, the dialog is modal, and its FileName means anything only after the
    ''' call returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents FormOpenFileDialogConfigXML As System.Windows.Forms.OpenFileDialog
End Class
