' Holds the state of the form for editing a European beneficiary within a group, and builds it.
' The fields keep data tables, event-enabling flags, display-state constants and default heights,
' all shared by the other parts of the partial class. The constructor sets up the designer
' controls and reads the group from the search result. In modify mode it takes the beneficiary and
' account keys from the selected grid row. It then sets the icon and translates the controls.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Partial Public Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Dim objTableCodesBenef As New DataTable
    Dim objTableCodesBanques As New DataTable
    Dim objTableCodesPaysBanque As New DataTable
    Dim objTableBeneficiaire As New DataTable
    Dim objTableTemp As New DataTable
    Dim objTableGroupesCompteSelectionne As New DataTable
    Dim objTableCopieGroupe As New DataTable
    Dim DataViewGridAutresGroupes As New DataView
    Dim blnActiverCaseACocher As Boolean = False
    Dim blnActiverEventCboLeave As Boolean = False
    Dim blnActiverEventCboSelectChanged As Boolean = False
    Dim blnNouveau As New Boolean
    ''' <summary>
    ''' Both arrays start with 17 empty strings, one slot per edited value.
    ''' </summary>
    Dim donnees() As String = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Dim donneesBase() As String = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Dim intIdBenef As Integer = -1
    Dim intIdBanque As Integer = -1
    Dim intIdCompte As Integer = -1
    Dim intIdBanqueTampon As Integer = -1
    Dim strLibelleBanqueInitial As String = ""
    Dim blnMajBanque As Boolean = True
    Dim blnModifAutorisee As Boolean = True
    Dim blnAjouterBenefASocieteSelectionnee As Boolean = False
    Dim strGroupe As String = ""
    Dim blnPoserQuestion As Boolean = True

    ''' <summary>
    ''' The display-state constants are distinct powers of two (2 to 128), so no two states share a
    ''' value.
    ''' </summary>
    Dim intEtatAffichageGroupes As Integer = 0
    Dim AUTRES_GROUPES_DETAILLE As Integer = 2
    Dim AUTRES_GROUPES_REDUIT As Integer = 4
    Dim AUCUN_AUTRE_GROUPE As Integer = 8

    Dim intEtatAffichageBanque As Integer = 0
    Dim BQE_DETAILLE As Integer = 16
    Dim BQE_REDUIT As Integer = 32

    Dim intEtatAffichageBenef As Integer = 0
    Dim BENEF_DETAILLE As Integer = 64
    Dim BENEF_REDUIT As Integer = 128

    ''' <summary>
    ''' Default heights of the form, its group boxes and its panels.
    ''' </summary>
    Dim intHauteurFormLocale As Integer = 908
    Dim intHauteurGbxBanqueLocale As Integer = 186
    Dim intHauteurGbxCompteLocale As Integer = 267
    Dim intHauteurGbxGroupLocale As Integer = 263
    Dim intHauteurPnlBenefLocale As Integer = 202
    Dim intHauteurPanelControl1 As Integer = 812
    Dim intHauteurGbxReference As Integer = 261


    ''' <summary>
    ''' blnModif is only read here, even though it is passed ByRef; an intIdBanque1 of -1 means no
    ''' bank was given.
    ''' </summary>
    Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Dim objLigneGroupe() As Object

        objLigneGroupe = Recherche.RechercheRecupererElementRecherche

        ' If the search returns nothing, strGroupe keeps its empty default.
        If Not objLigneGroupe Is Nothing Then
            strGroupe = objLigneGroupe(0)
        End If
        Dim objView As DevExpress.XtraGrid.Views.Grid.GridView

        ' Modify mode needs a selected row, because ID_BENEF and DOB_CODE are read from it without
        ' any check.
        If blnModif Then
            objView = DataGrid1.DatagridRecupererView()
            Dim objLigne As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(objView)

            intIdBenef = objLigne("ID_BENEF")
            intIdCompte = objLigne("DOB_CODE")

            ' Without a bank id, intIdBanqueTampon stays at -1.
            If intIdBanque1 <> -1 Then
                intIdBanqueTampon = intIdBanque1
            End If

        End If

        Me.Icon = General.IconeSuiteEntreprise
        ' Translation runs after InitializeComponent, so every control already exists.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, only the base class cleanup runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
