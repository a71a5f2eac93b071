' Builds the rule form. The constructor stores the two connections passed in, sets the shared icon
' and banner logo, and translates the controls. When the selected navigation node is the outbox,
' it also prefills company, account, operation and amount from the file behind the grid's selected
' row. Company and account codes are turned into display names with single-row queries on the SOC
' connection. Code 0 stands for all entries, and a code with no matching row is reset to 0.
Imports TurboDLL
Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables intrenes de la class"
    Private strP2PNouveau As String = "Nouveau ..."
    Private _blnNouvelleRegle As Boolean = True
    Private _blnMiseAjourComboCompteAutorisee As Boolean = False
    Private _blnActiverEvenement As Boolean = True
    Private _blnAfficherMontantVide As Boolean = False
    Private _dblPasDeLimite As Double = 999999999999.0R
    Private _blnChargementPanneauModif As Boolean = False
    ''' <summary>
    ''' -1 marks a company code that has not been loaded. Only the outbox case overwrites it, and
    ''' there 0 means every company.
    ''' </summary>
    Private _intSocCode As Integer = -1
    Private _intDosCode As Integer = -1
    Private listeProfils As New List(Of String)
    Private _dblMontant As Double = 0
    Private _intNbSignatairesRequis As Integer = -1
    Private _blnDoubleSignataires As Boolean = False
    Private _strMontantVide As String = "0,00"
    Private _strEntrerUnMontant As String = "Entrer un montant ..."
    Private _strPasDeLimite As String = "Pas de limite"
    Private P2P_blnCouplesAjoutes As Boolean = False
#End Region

#Region "Déclaration des variables GLOBALES de connexion"

    ''' <summary>
    ''' The constructor replaces these with the caller's connections, so the instances created here
    ''' are not the ones queried.
    ''' </summary>
    Public gConnexionSOCW As New OleDbConnection      ' pour la connexion avec la base SOC
    Public gConnexionETEW As New OleDbConnection      ' pour la connexion avec la base ETEW
#End Region

#Region "Constructeurs"
    Public Sub New(ByVal BaseSOC As OleDbConnection, ByVal BaseETEW As OleDbConnection)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        gConnexionSOCW = BaseSOC
        gConnexionETEW = BaseETEW

        Me.Icon = General.IconeSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau

        ' This runs after InitializeComponent so that the controls to translate already exist.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        If General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
            Dim objDonnees As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView)
            ' With no selected row the prefill is skipped and the fields keep their defaults; for
            ' example, both codes stay -1.
            If objDonnees Is Nothing Then Exit Sub
            Dim objParapheur As TurboDLL.ParapheurValideur.ClassParapheurValideur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(objDonnees.Item("CHEMIN_COMPLET"))

            _intSocCode = objParapheur.Contenu_Fichier.Compte_Emetteur.Soc_Code
            _intDosCode = objParapheur.Contenu_Fichier.Compte_Emetteur.Dos_Code
            _strOperation = TurboDLL.ParapheurValideur.TypeFichierToOperationParapheur(objParapheur.Contenu_Fichier.CodeOperation, 0, "")
            _dblMontant = objParapheur.Contenu_Fichier.Montant_Global.Value

            ' Company 0 needs no lookup, and any other code is resolved to SOC_NOM. For example,
            ' code 12 runs SELECT SOC_NOM FROM SOCIETE WHERE SOC_CODE = 12.
            If _intSocCode = 0 Then
                _strSociete = "Toutes"
            Else
                strRequeteSQL = "SELECT SOC_NOM FROM SOCIETE WHERE SOC_CODE = " & _intSocCode
                Dim DTSociete As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionSOCW)
                If Not DTSociete Is Nothing AndAlso DTSociete.Rows.Count > 0 Then
                    _strSociete = DTSociete.Rows(0)("SOC_NOM")
                Else
                    ' A company code with no matching row falls back to 0, the all-companies
                    ' value.
                    _intSocCode = 0
                End If
            End If

            If _intDosCode = 0 Then
                _strCompte = "Tous"
            Else
                strRequeteSQL = "SELECT DOS_INTITULE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & _intDosCode
                Dim DTCompte As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionSOCW)
                If Not DTCompte Is Nothing AndAlso DTCompte.Rows.Count > 0 Then
                    _strCompte = DTCompte.Rows(0)("DOS_INTITULE")
                Else
                    ' An account code with no row in DOMICILIATION_SOCIETE gets the same fallback
                    ' to 0.
                    _intDosCode = 0
                End If
            End If
        End If
    End Sub
#End Region

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are freed only on a disposing call, and the base form is disposed
        ' either way.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
