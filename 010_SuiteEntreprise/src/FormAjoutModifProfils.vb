' Declares the controls and data objects of a DevExpress XtraForm for adding or changing a user
' profile. The form holds name and password inputs, three folder path boxes with browse buttons,
' rights and viewing checkboxes, and a company and account grid beside an in-memory DataSet. A SQL
' Server tab adds a connection string, database checkboxes, test, migrate and add buttons, a
' result box and a progress bar. Every control is a WithEvents field, so a method of the class can
' handle its events through a Handles clause. The form also keeps private state: the name of the
' user being changed and a list of locked company accounts.
Imports TurboDLL.Commun
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.Xml.Serialization
Imports TurboDLL.Chiffrement
Imports TurboDLL

Partial Public Class FormAjoutModifProfils
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' LabelControl1 to LabelControl7, Label1 to Label7 and GridColumn1 to GridColumn6 are named
    ''' only by number, so check how each one is set up before you change it.
    ''' </summary>
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chxActiverAccesGestionClients As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The GridControl and its GridView are declared as a pair, and row and cell events in
    ''' DevExpress grids come from the view, gvProfilListeSocCompte, not from the GridControl.
    ''' </summary>
    Friend WithEvents gcProfilListeSocCompte As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvProfilListeSocCompte As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' DataSetListeSocCompte, DataTableListeSocCompte and the DataColumn fields from DataColumn1
    ''' through IMAGE make up an in-memory table structure. If you rename a column here, also change
    ''' every place that reads or writes rows by that column name, or those lookups fail at run
    ''' time.
    ''' </summary>
    Friend WithEvents DataSetListeSocCompte As System.Data.DataSet
    Friend WithEvents DataTableListeSocCompte As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DOS_CODE As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE As System.Data.DataColumn
    Friend WithEvents TYPE As System.Data.DataColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents ceInterdireVisuHistorique As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditInterdireVisuJournalAction As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroupSelectionGroupe As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CheckEditInterdireVisuJournalTransmission As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Three tab pages are declared. Controls on a page the user never opened still keep their
    ''' values, so saving can read checkboxes the user never saw.
    ''' </summary>
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageAccesModules As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageRestrictionCompte As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chxPlacementExcedent As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxVirEqui As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxRapprochement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxEuroPrelevementsSEPAB2b As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditInterdireVisuVirementsSalaire As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents chxSEPAmailRUBIS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabPageSQLServer As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SQLServer_txtConnectionstring As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These four are plain Windows Forms CheckBox controls, unlike the DevExpress CheckEdit boxes
    ''' elsewhere. A loop that looks for CheckEdit controls will skip them, and their state is read
    ''' through Checked.
    ''' </summary>
    Friend WithEvents SQLServer_chkBddReleves As System.Windows.Forms.CheckBox
    Friend WithEvents SQLServer_chkBddTSS As System.Windows.Forms.CheckBox
    Friend WithEvents SQLServer_chkBddConnexion As System.Windows.Forms.CheckBox
    Friend WithEvents SQLServer_chkBddLog As System.Windows.Forms.CheckBox
    Friend WithEvents SQLServer_sbTesterConnectionString As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SQLServer_rtbResult As SuiteEntreprise.RichTextBoxEx
    Friend WithEvents SQLServer_sbMigrerBdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SQLServer_lblResultTestConnection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SQLServer_sbAjouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' BackgroundWorker1 runs its DoWork handler off the UI thread, so ProgressBar1 and
    ''' SQLServer_rtbResult should only be touched from ProgressChanged or RunWorkerCompleted. Those
    ''' events are raised on the UI thread when the worker is started from it, and ReportProgress
    ''' also needs WorkerReportsProgress set to True.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents IMAGE As System.Data.DataColumn
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' GroupBoxProfils, GroupBoxCheminDacces and GroupBoxDroits are DevExpress PanelControl
    ''' instances despite their names, so they behave as panels and not as Windows Forms GroupBox
    ''' controls.
    ''' </summary>
    Friend WithEvents GroupBoxProfils As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtNomUtilisateur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' txtMDP is the only Krypton toolkit control among the inputs, while the others are DevExpress
    ''' TextEdit controls. Code that treats every input as a TextEdit has to handle this one
    ''' separately.
    ''' </summary>
    Friend WithEvents txtMDP As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents GroupBoxCheminDacces As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBasesDeDonnees As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFichiersBancaires As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRemisesEnAttente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnParcourirBasesDeDonnees As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnParcourirFichiersBancaires As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnParcourirRemisesEnAttente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBoxDroits As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chxPortefeuille As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxVirements As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxVirEur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxPrelevements As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxReleve As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxSociete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxDroitsAdministrateur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxTransmission As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chxVirInt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSocDefaut As ControlUtil.ComboAlphaNum
    Friend WithEvents chkVerrouSociete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxDroitsManagerRisque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxOperationSWIFT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents chxEuroPrelevementsSEPA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chxEuroVirementsSEPA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Container for the form's non-visual components. Anything added to it is disposed when the
    ''' container is disposed, and that is what ties those components' lifetime to the form's.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' Name of the user whose profile is being changed. As a String field it is Nothing until
    ''' something assigns it, so code that compares or trims it must allow for Nothing.
    ''' </summary>
    Private strNomUtilisateurAModifier As String

    '20/12/2012, on ne peut plus verrouiller les sociétés de 
    'paiement / règlements mais on peut quand même verrouiller
    'les sociétés d'emissions de Format Bto Olympe

    '20/12/2012
    'stocke l'identifiant des sociétés de règlements
    'qui doivent etre verrouillées
    '
    'exemple dans une chaine : : "BOU"", "TOU"

    ''' <summary>
    ''' route la liste des comptes auquel l'application
    ''' limite l'acces
    ''' </summary>
    ''' <remarks></remarks>
    Private objListeSocietesComptesVerrouilles As TurboDLL.GestionFichierXML.LISTE_SOCIETES_COMPTES

    'gere les sous profils de type administrateur
    'durant l'affichage des détails

End Class
