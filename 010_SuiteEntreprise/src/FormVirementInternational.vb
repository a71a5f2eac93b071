Imports DevExpress.XtraEditors.FormsStyle
Imports DevExpress.Utils


Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Déclaration de Variables"
    ''' <summary>
    ''' Public so the hosting screen can subscribe; handlers must match the
    ''' InvalidUserEntryEventHandler signature. RaiseEvent does nothing when no handler is attached.
    ''' </summary>
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    ''' <summary>
    ''' At class level, Dim makes a field Private. Each table stays Nothing until it is assigned, so
    ''' reading rows or columns earlier throws NullReferenceException.
    ''' </summary>
    Dim objTableCodesBenef As DataTable  'Table des codes des bénéficiaires associés aux comptes de l'utilisateur courant
    Dim objTableCodesBanques As DataTable  'Table des codes banques vus par l'utilisateur courant
    Dim objTableCodesPaysBanque As DataTable  'Table des codes pays banque vus par l'utilisateur courant
    Private objTableDevises As DataTable
    Private couleurVerr As System.Drawing.Color
    Private objTableBeneficiaire As DataTable
    Private objTableTemp As DataTable           'Table utilisée pour stocker temporairement les données entrées
    Private blnActiverEventCboLeave As Boolean
    Private blnActiverEventCboSelectChanged As Boolean
    ''' <summary>
    ''' donnees stays Nothing until SauvegarderDonnees fills it. donneesBase holds the 44 fields of
    ''' a blank new transfer in SauvegarderDonnees' order (amount "0", the check boxes False).
    ''' </summary>
    Private donnees() As String
    Private donneesBase() As String = {"", "", "", "", "", "", "", "", "", False, "", "", "", "", "", "", "", "", "0", "", "", "", "", "", "", "", False, "", "", "", "", "", "", False, "", "", "", False, "", "", "", "", "", ""}
    ''' <summary>
    ''' -1 means no record: a new transfer, no beneficiary, account or bank chosen yet, and (the
    ''' last one) no beneficiary to choose at load, as in edit mode.
    ''' </summary>
    Dim intIdVir As Integer = -1 'id du virement à modifier
    Dim intIdBenef As Integer = -1 'id du bénéficiaire choisit
    Dim intIdCompte As Integer = -1 'id du compte choisit
    Dim intIdBanque As Integer = -1 'id de la banque choisie
    Dim intIdBenefPreremplissage As Integer = -1 'Utiliser pour empêcher de supprimer un bénéficiaire en modification, à patir de la page mes virements
    ''' <summary>
    ''' These Boolean flags start False, so anything that depends on them stays off until a flag is
    ''' set to True.
    ''' </summary>
    Private blnAfficherMessageCodeEco As Boolean
    Dim blnNouveau As Boolean
    Dim blnModifAutorisee As Boolean
    Dim blnActionChkFiltre As Boolean
    Dim blnAjouterBenefASocieteSelectionnee As Boolean  'Le bénéficiaire doit-il être ajouté dans la societe selectionnee?
    Dim blnPoserQuestion As Boolean
    ''' <summary>
    ''' Declared Integer despite the prefix, as is the next field. A String assigned here is either
    ''' converted to a whole number at run time or rejected by the compiler, depending on Option
    ''' Strict.
    ''' </summary>
    Dim strNbDecimales As Integer
    Dim strNbDecimalesGroupe As Integer
    ''' <summary>
    ''' This is a Double, not a Decimal. A rate such as 0.1 is stored as the nearest binary
    ''' fraction, so compare values with a tolerance rather than with equality, and round before
    ''' display or storage.
    ''' </summary>
    Dim strTaux As Double
    Dim strLibelleBanqueInitial As String
    Dim blnMajBanque As Boolean
    Dim blnRemplirCombo As Boolean  'Remplir la cbo

    ''' <summary>
    ''' The second page's values (0 to 13, see PreRemplirChampsVirement): Nothing for a field not
    ''' loaded, and the flags of the currency purchase (3) and of the intermediary bank (7) False.
    ''' </summary>
    Dim strDonneesVirInt() As String = {Nothing, Nothing, Nothing, False, Nothing, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}


    ''' <summary>
    ''' This field stays Nothing until it is assigned.
    ''' </summary>
    Private virementInternational As ClsVirementINT
#End Region

    ''' <summary>
    ''' Components added to this container are disposed when the container is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents dtpDateAchat As ControlUtil.DateEditSuite
    Friend WithEvents PanelToolTip As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelToolTip As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents PnlQualifiantMontantOrdre As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire2 As DevExpress.XtraEditors.PanelControl

End Class
