' Declares the fields, constructor and disposal for a DevExpress XtraForm, with its grid columns
' and editors declared at the end for the designer. The constructor runs InitializeComponent
' before anything else. In modification mode it then takes the record id from the shared
' gintIdElementSelectionne, so that value must be set before the form is created. The fields hold
' data tables, colours, flags, a display state and height values that the form's other members
' share.
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.ConstTables
Partial Public Class FormDestinataire
    Inherits DevExpress.XtraEditors.XtraForm

    Private blnIsModif As Boolean = False
    Private objTableCodesDest As New DataTable
    Private objTableDestinataire As New DataTable
    Private objTableTemp As New DataTable
    Dim objDataTableDesGroupesDuCompteSelectionne As New DataTable
    Dim lblGroupeVideDataGridGroupe As New Windows.Forms.Label
    ''' <summary>
    ''' The RGB values 214, 24, 24 give a red colour, kept apart from the white couleurFond.
    ''' </summary>
    Private couleurVerr As Color = Color.FromArgb(214, 24, 24)
    Private couleurFond As Color = Color.White
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Both arrays start with ten empty strings, so indexes 0 to 9 can be used before any data is
    ''' loaded; donneesBase has the same ten-slot shape.
    ''' </summary>
    Private donnees() As String = {"", "", "", "", "", "", "", "", "", ""}
    Private donneesBase() As String = {"", "", "", "", "", "", "", "", "", ""} 'utile pour le cancel
    ''' <summary>
    ''' Stays -1 unless the constructor is called with blnModif True, in which case it takes
    ''' gintIdElementSelectionne.
    ''' </summary>
    Private intIdDest As Integer = -1
    Private intIdCompte As Integer = -1
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnAfficherListe As Boolean = False
    Private blnPoserQuestion As Boolean = True
    Private blnAjouterDestASocieteSelectionnee As Boolean = False
    Private strCodePostalInitial As String = ""
    Private blnMajRIB As Boolean = True
    Private strLibelleCompteInitial As String = ""
    ''' <summary>
    ''' Starts at 0, which matches neither DETAILLE (10) nor DEFAUT (11), so code that tests for
    ''' either state finds neither before the state is first assigned.
    ''' </summary>
    Private intEtatAffichage As Integer = 0
    Private DETAILLE As Integer = 10
    Private DEFAUT As Integer = 11
    Private intHauteurFormLocale As Integer = 650
    Private intHauteurGbxReference As Integer = 211
    Private intRowHandle2 As Integer = -1

    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    Friend WithEvents pnlCaracteristiques2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemTextEditReference As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnHistorique As DevExpress.XtraEditors.SimpleButton

    Private intHauteurPanelControl1 As Integer = 555

#Region " Code généré par le Concepteur Windows Form "

    ''' <summary>
    ''' blnModif is passed ByRef but is only read here, so the caller's variable is never changed.
    ''' With the default False, intIdDest stays -1 and blnIsModif is False.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)
        MyBase.New()

        InitializeComponent()
        If blnModif Then
            intIdDest = gintIdElementSelectionne
        End If
        blnIsModif = blnModif
        Me.Icon = General.IconeSuiteEntreprise
        ' Runs after InitializeComponent and after the icon is set, so the controls it receives
        ' through Me already exist when it is called.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub


    ''' <summary>
    ''' The designer container is released only when disposing is True, and only if it was created.
    ''' MyBase.Dispose runs in every case, so the base form always cleans up.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requis par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents RepositoryItemCheckEditAuto As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemTextEditLibelle As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents pnlCaracteristiques1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents colDEST_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_PERIODICITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_PREMIER_AVP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_NB_AVP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_FIN_AVP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_TOP_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxRepere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents dtpPremierPrel As ControlUtil.DateEditSuite
    Friend WithEvents dtpDernierPrel As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

#End Region

End Class
