#Region " Imports "

Imports CGestIni


#End Region

Partial Public Class FormBeneficiaireGroupe
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Signatures des évènements"


#Region "InvalidUserEntry"
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler
#End Region

#End Region


#Region " Variables Globales "

    '--------------------------------------------------------------------------------------------------------------------------------------
    ' Obj de Données 
    '--------------------------------------------------------------------------------------------------------------------------------------

    'MB
    'Variable qui va contenir toutes les données d'une ligne d'un tableau
    'Table des codes Beneficiaires
    Dim objTableCodesBenef As New DataTable
    'Table des beneficiaires
    Dim objTableBeneficiaire As New DataTable
    'Table des groupes d'un compte
    Dim objTableGroupesCompteSelectionne As New DataTable
    'Table temporaire utilisée dans plusieurs fonctions
    Dim objTableTemp As New DataTable
    'Table contenant la copie des données du groupe chargé
    Dim objTableCopieGroupe As New DataTable
    'Vue pour filtrer les autres groupes affectée au grid de gauche
    Dim DataViewGridAutresGroupes As New DataView
    'Vue pour filtrer le groupe sélectionné et l'affecter au grid de droite
    Dim DataViewGridGroupe As New DataView

    '--------------------------------------------------------------------------------------------------------------------------------------
    'Booléen qui est utilisé pour gérer l'affichage de la question "Voulez vous modifier le RIB au niveau de la banque
    'Pour ne pas réaffiché l'évènement Validated du combo CodeBenef
    Dim blnActiverEventCboLeave As Boolean = False
    'Pour ne pas lancer l'évènement Selectedindexchanged du combo CodeBenef 
    Dim blnActiverEventCboSelectChanged As Boolean = False
    '--------------------------------------------------------------------------------------------------------------------------------------

    Dim donnees() As String = {"", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' This array has the same ten slots as donnees, all starting as empty strings. Both arrays
    ''' must keep the same length so that their slots line up one to one.
    ''' </summary>
    Dim donneesBase() As String = {"", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' A value of -1 means no beneficiary is loaded. It is only replaced in the constructor when
    ''' blnModif is True, from the selected grid row.
    ''' </summary>
    Dim intIdBenef As Integer = -1
    ''' <summary>
    ''' A value of -1 means no account is loaded, and it follows the same rule as intIdBenef. It
    ''' takes the DOB_CODE of the selected row.
    ''' </summary>
    Dim intIdCompte As Integer = -1

    ' Booléen utilisé pour savoir si la modification est autorisée 
    Dim blnModifAutorisee As Boolean = True

    ' variable utilisée pour conserver l'id de la société des données sélectionnées 
    Dim blnAjouterBenefASocieteSelectionnee As Boolean = False
    'variable utilisée stocker le groupe
    Dim strGroupe As String = ""

    Dim blnPoserQuestion As Boolean = True
    Dim strCodePostalInitial As String = ""
    Dim blnMajRIB As Boolean = True
    Dim strLibelleCompteInitial As String = ""

    ''' <summary>
    ''' The flag starts False, so the form opens without the new-record state.
    ''' </summary>
    Dim blnNouveau As Boolean = False

    Dim blnMAJGrilleViaCode As Boolean = False
    ''' <summary>
    ''' The starting value 0 matches none of the three display codes below, so no layout is selected
    ''' until one is assigned.
    ''' </summary>
    Dim intEtatAffichage As Integer = 0
    ''' <summary>
    ''' These three codes must stay distinct from each other and from 0, because intEtatAffichage is
    ''' compared against them.
    ''' </summary>
    Dim AUTRES_GROUPES_DETAILLE As Integer = 10
    Dim AUTRES_GROUPES_REDUIT As Integer = 11
    Dim AUCUN_AUTRE_GROUPE As Integer = 12

    'Constante pour l'affichage bonne taille du form selon bouton détailler
    Dim intHauteurFormLocale As Integer = 552
    Dim intHauteurGbxGroupLocale As Integer = 234

    'Constante pour l'affichage bonne taille du form selon utilisation Banque
    Dim intHauteurGbxReference As Integer = 201

    Private components As System.ComponentModel.IContainer

#End Region

#Region " Constructeurs "

    ''' <summary>
    ''' Both optional parameters are ByRef but are only read here. A caller may pass a variable or
    ''' leave them out; nothing is written back.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef blnMAJGrilleViaCodePP As Boolean = False)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        'Récupération du groupe dans la recherche pour affichage de la commande ajout dynamique
        Dim RechercheARécupérer As Object() = Recherche.RechercheRecupererElementRecherche()
        ' When the search returns Nothing, strGroupe keeps its empty default, so no group is known
        ' when the form opens.
        If Not RechercheARécupérer Is Nothing Then
            ' Only the first element of the search result is used, and it is taken as the group.
            strGroupe = RechercheARécupérer(0)
        End If

        ' In modify mode a row must be selected in DataGrid1, because its ID_BENEF and DOB_CODE
        ' fields are read directly with no check. Both must hold values that convert to Integer,
        ' or the form fails while it is being built.
        If blnModif = True Then 'EN MODIFICATION 
            Dim TempView As DevExpress.XtraGrid.Views.Grid.GridView
            Dim rowTemp As DataRow
            TempView = DataGrid1.DatagridRecupererView()
            rowTemp = DataGrid1.DataGridRecupererLigneSelectionnee(TempView)
            intIdBenef = rowTemp("ID_BENEF")
            intIdCompte = rowTemp("DOB_CODE")
        End If

        ' Setting this flag to True lets the parent grid be refreshed from code, as the navigation
        ' links need.
        blnMAJGrilleViaCode = blnMAJGrilleViaCodePP ' Utilisé dans le cas ou on veux mettre à jour la grille parent par code ( utilisé pour les liens de navigations)
        'le formulaire a pour icone, celle de suiteentreprise
        Me.Icon = General.IconeSuiteEntreprise

        ' This runs last so that every control created by InitializeComponent exists when the
        ' controls to translate are searched for.
        Dim ctl As System.Windows.Forms.Control = Me
        TurboDLL.General.GeneralRechercherControlATraduire(ctl)


    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the designer adds no components, so it is only
            ' disposed when it was created. MyBase.Dispose is called in every case.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region


#Region "Déclaration des controls"
    ''' <summary>
    ''' These fields are declared WithEvents so that Handles clauses elsewhere in the partial class
    ''' bind to them. Assigning a new object to a field moves its handlers to that object.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEditCFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemTextEditCFONB31 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents DataSetAutreGroupe As System.Data.DataSet
    Friend WithEvents DataTableAutreGroupe As System.Data.DataTable
    Friend WithEvents AutreBENEF_REPERE As System.Data.DataColumn
    Friend WithEvents AutreBENEF_MONTANT As System.Data.DataColumn
    Friend WithEvents AutreBENEF_AUTO As System.Data.DataColumn
#End Region

End Class
