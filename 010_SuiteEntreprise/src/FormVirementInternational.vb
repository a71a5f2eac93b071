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
    ''' Both arrays stay Nothing until they are assigned. Reading Length or an index before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private donnees() As String
    Private donneesBase() As String
    ''' <summary>
    ''' These Integer fields read 0 until they are set, so an id of 0 cannot be told apart from one
    ''' that was never assigned.
    ''' </summary>
    Dim intIdVir As Integer 'id du virement à modifier
    Dim intIdBenef As Integer 'id du bénéficiaire choisit
    Dim intIdCompte As Integer 'id du compte choisit
    Dim intIdBanque As Integer 'id de la banque choisie
    Dim intIdBenefPreremplissage As Integer  'Utiliser pour empêcher de supprimer un bénéficiaire en modification, à patir de la page mes virements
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

    Dim strDonneesVirInt() As String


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
