' Client form built on a DevExpress form, holding the state and controls for one client record.
' The constructor runs the designer setup first, then, only in modification mode, takes the client
' id from the shared General.gintIdElementSelectionne value, and finally sets the window icon and
' passes the whole form to TurboDLL for translation of its controls. Data tables, twelve-slot
' string arrays and Boolean flags are private fields shared by the form's members. Dispose
' releases the designer's component container before the base form's own cleanup.
Partial Public Class FormClient
    Inherits DevExpress.XtraEditors.XtraForm

    Private blnIsModif As Boolean = False
    Private objTableCodesClients As New System.Data.DataTable
    Private objTableClient As New System.Data.DataTable
    Private objTableTemp As New System.Data.DataTable
    Private objTableHistorique As New System.Data.DataTable
    Private couleurVerr As Color = Color.Red
    Private couleurFond As Color = Color.White
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Both string arrays start with twelve empty slots, so an index used in one is also valid in
    ''' the other.
    ''' </summary>
    Private donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", ""}
    Private donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Stays -1 unless the constructor runs in modification mode and copies the shared
    ''' selected-element id.
    ''' </summary>
    Private intIdClient As Integer = -1
    Private intIdCompte As Integer = -1
    Private ImageBaisse As System.Drawing.Image
    Private ImageHausse As System.Drawing.Image
    Private ImageStable As System.Drawing.Image
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnPoserQuestion As Boolean = True
    Private blnAjouterClientASocieteSelectionnee As Boolean = False
    Private strCodePostalInitial As String = ""
    Private blnMajRIB As Boolean = True
    Private strLibelleCompteInitial As String = ""
    Private strSirenTampon As String = ""

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The optional parameter is ByRef, yet the constructor only reads it. InitializeComponent must
    ''' run before the translation call, because that call needs the controls to exist.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)
        MyBase.New()
        InitializeComponent()

        ' The caller has to set General.gintIdElementSelectionne before building the form with
        ' True; with the default False, the id keeps its initial -1.
        If blnModif = True Then
            intIdClient = General.gintIdElementSelectionne
        End If

        Me.blnIsModif = blnModif

        'Icon de la fenetre
        Me.Icon = General.IconeSuiteEntreprise

        '-> TRADUCTION : on traduit tous les controles
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, but the base Dispose runs
        ' in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The chart data set has six pairs of DATE and SERIE columns, numbered 1 to 6.
    ''' </summary>
    Friend WithEvents DataSetGraphique As System.Data.DataSet
    Friend WithEvents DataTableGraphique As System.Data.DataTable
    Friend WithEvents DATE1 As System.Data.DataColumn
    Friend WithEvents SERIE1 As System.Data.DataColumn
    Friend WithEvents DATE2 As System.Data.DataColumn
    Friend WithEvents SERIE2 As System.Data.DataColumn
    Friend WithEvents DATE3 As System.Data.DataColumn
    Friend WithEvents SERIE3 As System.Data.DataColumn
    Friend WithEvents DATE4 As System.Data.DataColumn
    Friend WithEvents SERIE4 As System.Data.DataColumn
    Friend WithEvents DATE5 As System.Data.DataColumn
    Friend WithEvents SERIE5 As System.Data.DataColumn
    Friend WithEvents DATE6 As System.Data.DataColumn
    Friend WithEvents SERIE6 As System.Data.DataColumn
    Friend WithEvents ChartControlGraphique As DevExpress.XtraCharts.ChartControl
    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire5 As DevExpress.XtraEditors.PanelControl
    '-> COFACE
    Dim strRisque As String = ""
#End Region

    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSepar2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The RIB is entered in four separate boxes. Parts 1, 2 and 4 use the numeric textbox and part
    ''' 3 uses the alphanumeric one.
    ''' </summary>
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
End Class
