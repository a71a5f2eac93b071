' Declares fields, the constructor and Dispose for a DevExpress form built around a grid of rows
' with columns such as repere, montant, libelle and periodicite. The constructor first builds the
' designer controls. In edit mode it then copies the shared selected-element id into intIdBenef
' and sets the icon. Last, it hands the finished form to TurboDLL's translation routine. The
' remaining fields hold tables, flags, colours and sizes that other parts of the class read and
' change.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ControlUtil
Imports TurboDLL
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Partial Public Class FormBeneficiaire
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Evènements"
    'Lever des évènements pour gérer le focus
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

#End Region

#Region "Variables"

    ''' <summary>
    ''' Set only from the constructor argument, so it shows whether the form was opened in edit
    ''' mode.
    ''' </summary>
    Private blnIsModif As Boolean = False

    ''' <summary>
    ''' Each table starts as an empty DataTable rather than Nothing, so code can use it before any
    ''' data is loaded.
    ''' </summary>
    Private objTableCodesBenef As New DataTable

    Private objTableBeneficiaire As New DataTable
    Private objTableTemp As New DataTable

    Private objTableGroupesCompteSelectionne As New DataTable

    Private DataViewGridGroupe As New DataView
    Private lblGroupeVideDataGridGroupe As New DevExpress.XtraEditors.LabelControl

    Private blnActiverCaseACocher As Boolean = False

    ''' <summary>
    ''' Red, with RGB values 214, 24, 24, set beside a white background colour.
    ''' </summary>
    Dim couleurVerr As Color = Color.FromArgb(214, 24, 24)
    Dim couleurFond As Color = Color.White

    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False

    ''' <summary>
    ''' Two arrays of ten strings with the same size and the same initial content.
    ''' </summary>
    Dim donnees() As String = {"", "", "", "", "", "", "", "", "", ""}
    Dim donneesBase() As String = {"", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Stays -1 unless the constructor runs in edit mode and copies the selected id.
    ''' </summary>
    Private intIdBenef As Integer = -1
    Private intIdCompte As Integer = -1
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True

    Private blnAfficherListe As Boolean = False
    Private blnPoserQuestion As Boolean = True

    Private blnAjouterBenefASocieteSelectionnee As Boolean = False

    Private strCodePostalInitial As String = ""
    Private blnMajRIB As Boolean = True

    Private strLibelleCompteInitial As String = ""

    ''' <summary>
    ''' Starts at 0, which matches neither DETAILLE (10) nor DEFAUT (11).
    ''' </summary>
    Private intEtatAffichage As Integer = 0
    Private DETAILLE As Integer = 10
    Private DEFAUT As Integer = 11

    ''' <summary>
    ''' Integer heights of 510 and 210, one kept for the form and one for the reference group box.
    ''' </summary>
    Private intHauteurFormLocale As Integer = 510
    Private intHauteurGbxReference As Integer = 210

    Friend WithEvents RepositoryItemComboBoxRepere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditCFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditCFONB31 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnHistorique As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Starts at -1.
    ''' </summary>
    Private intRowHandle2 As Integer = -1
#End Region

#Region "Constructeur"
    ''' <summary>
    ''' blnModif is declared ByRef, but the constructor only reads it. InitializeComponent must run
    ''' first, so the controls exist before the icon is set and before the translation call, which
    ''' comes last and so receives the fully built form.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)

        ' Cet appel est requis par le concepteur Windows Form.
        InitializeComponent()

        'Si on est en modif, récupérer l'Id du bénéf sélectionné
        If blnModif = True Then
            ' Read from shared state, so the caller must set General.gintIdElementSelectionne
            ' before opening the form in edit mode; otherwise a stale or default id is used.
            intIdBenef = General.gintIdElementSelectionne
        End If
        blnIsModif = blnModif

        Me.Icon = General.IconeSuiteEntreprise

        'Traduction
        TurboDLL.General.GeneralRechercherControlATraduire(Me)


    End Sub

#End Region

#Region " Code généré par le Concepteur Windows Form "

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not for finalization. Only in that
        ' case are the container's managed components released; the base Dispose runs in both
        ' cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The container can be Nothing, which is why Dispose tests it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSetGroupe As System.Data.DataSet
    Friend WithEvents DataTableGroupe As System.Data.DataTable
    Friend WithEvents BENEF_REPERE As System.Data.DataColumn
    Friend WithEvents BENEF_MONTANT As System.Data.DataColumn
    Friend WithEvents BENEF_LIBELLE As System.Data.DataColumn
    Friend WithEvents BENEF_REF As System.Data.DataColumn
    Friend WithEvents BENEF_PERIODICITE As System.Data.DataColumn
    Friend WithEvents BENEF_PREMIER_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_NB_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_FIN_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_TOP_DATE As System.Data.DataColumn
    Friend WithEvents BENEF_AUTO As System.Data.DataColumn
    Friend WithEvents colBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PERIODICITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PREMIER_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_NB_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_FIN_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_TOP_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
#End Region

#Region "Affichage"
#End Region
End Class
