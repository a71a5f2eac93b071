' Declares one part of the partial FormExport class, a DevExpress XtraForm: the fields for its
' controls, namely a tab control whose pages group the export kinds, the date, option and button
' controls on those pages, and a panel holding a path group, a rights group and option controls.
' Each control field is Friend WithEvents, so handlers in any part of this class can bind to it
' with a Handles clause, and assigning a new control to the field moves those bindings with it.
' The type imports of DateTime and File let their shared members be called without qualification
' anywhere in this file.
Imports System
Imports System.Security.Principal
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Web.Mail
Imports Microsoft.Win32
Imports System.Drawing
Imports System.DateTime
Imports System.IO.File


Partial Public Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Container for the XtraTabPage fields that follow; each page field is one tab, and names with
    ''' accents such as Prélèvements and Relevés are valid Visual Basic identifiers.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Portefeuille As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Virements As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents VirEur As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Prélèvements As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Relevés As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SCT As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Three day-step buttons here; the entries page has a fuller set of four, adding an
    ''' end-of-next-day step.
    ''' </summary>
    Friend WithEvents sbReleveDebutJourSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbReleveFinJourPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbReleveDebutJourPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNbEcrituresTrouvees_Releve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ecritures As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Declared as CheckEdit, not a radio button type, despite the rb prefix; the rad fields below
    ''' are CheckEdit as well.
    ''' </summary>
    Friend WithEvents rbEcrituresPrevisionnelles As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' DateEdit pair for the entries page.
    ''' </summary>
    Friend WithEvents dtpDateEcrMax As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpDateEcrMin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lbEcr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rbEcrituresRealisees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnParametre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNbEcrituresTrouvees_Ecritures As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbEcrituresFinJourSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbEcrituresDebutJourSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbEcrituresFinJourPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbEcrituresDebutJourPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkRelevesCFONB_UtiliserDateValeur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRelevesCFONB_UtiliserDateOperation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SEPAmail As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents inclureHisto_DRESMR As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radSMR_Destinataires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radSMR_DRE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbInterfaceExportReleve As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbInterfaceExportEcritures As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radMandatNum_B2C As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radMandat_B2B As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Private container that, in the usual designer pattern, owns non-visual components so they
    ''' are disposed with the form; only this class's parts can reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Panel1 and the group controls after it are separate from the tab pages, declared directly on
    ''' the form's field list.
    ''' </summary>
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBoxCheminDacces As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnParcourirBasesDeDonnees As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNomFichierExport As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBoxDroits As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnParcourirFichierExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Five CheckEdit options inside the panel groups, again CheckEdit type despite the rad prefix.
    ''' </summary>
    Friend WithEvents radClients As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBeneficiaires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radVirements As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDestinataires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radPrelevements As DevExpress.XtraEditors.CheckEdit

#Region "Déclaration des variables "
#End Region
End Class
