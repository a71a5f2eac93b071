Imports DevExpress.XtraTab
Imports ControlUtil
Imports EbicsSecurityClientNet
Imports TurboDLL

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Déclaration des variables "

    ' Introduction dim_
    Dim objTableTemp As New DataTable
    Dim objTableBanque As New DataTable

    'Tbale des types de remises
    Dim objTableTypesRemises As New DataTable

    'Table des comptes de frais
    Dim objTableComptesFrais As New DataTable

    'Table des codes pays
    Dim objTableCodesPays As New DataTable
    'Table des devises
    Dim objTableDevises As New DataTable

    'Initialisation des variables de modification du Compte bancaire
    Dim objTableBanqueDebiter As New DataTable
    Dim _strSocParDefaut As String 'strSocParDefaut dim_

#End Region

#Region " Variables utilisées pour modification "
    ' Dim_du tableau example
    Dim donnees() As String = {"", "", "", "", "", "", "", "", "", "False", "", "", "", "False", "", "False", "", "", "False", _
                               "True", "False", "0", "", "False", "", "False", "", "", "", "", "", "False", "", "False", ""}
    ' Dim_du tableau des données réelles
    Dim donneesBase() As String = {"", "", "", "", "", "", "", "", "", "False", "", "", "", "False", "", "False", "", "", "False", _
                               "True", "False", "0", "", "False", "", "False", "", "", "", "", ""}
    ''' <summary>
    ''' -1 means creation mode. Only the first constructor replaces it, and only when blnModif is
    ''' True, so the second constructor always leaves it at -1.
    ''' </summary>
    Dim intIdCompte As Integer = -1

    Dim strLibelleBanqueInitial As String = ""
    Dim strLibelleAgenceInitial As String = ""
    Dim strLibelleCompteInitial As String = ""
    Dim strLibelleBanqueDebiterInitial As String = ""
    Dim strRib1Initial As String = ""
    Dim blnVerrueNBP As Boolean = False
    Dim blnVerrueAncNorme As Boolean = False
    Dim blnMajBanque As Boolean = True
    Dim blnMajBanqueDebiter As Boolean = True
    Dim blnRemplirComboTab1 As Boolean = True

#End Region

#Region " Déclaration des variables pour SWIFT, IBAN, Band, clearing "
    ''' <summary>
    ''' A VB array bound of 6 gives seven slots, indexes 0 to 6.
    ''' </summary>
    Dim strDonneesSwift(6) As String

#End Region

    'Devise Saisie PP
    Dim _strDevise As String = String.Empty
    'BIC du PP
    Dim _strBic As String = String.Empty
    Dim _strIban As String = String.Empty
    Dim _strOwner As String = String.Empty
    Dim _strCodePays As String = String.Empty
    ''' <summary>
    ''' True by default, so the first constructor never sets it and keeps IBAN as the account number
    ''' type. The second constructor defaults it to True as well.
    ''' </summary>
    Dim _isIban As Boolean = True
    Dim _blnCreationAvecIBANEnParametre As Boolean = False

#Region " CONSTRUCTEUR (Creation , modification de compte ) "
    Public Sub New(Optional ByRef blnModif As Boolean = False)


        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajout de code pour gérer les cas où l'utilisateur a modifié un élément
        If blnModif = True Then

            ' The id is copied from the global selection once, at construction.
            ' General.gintIdElementSelectionne must therefore hold the account to edit before this
            ' form is created.
            intIdCompte = General.gintIdElementSelectionne


        End If

        ' Icône de la form
        Me.Icon = General.IconeSuiteEntreprise
        ' This runs after InitializeComponent because it walks the form's controls, which must
        ' already exist.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub
    ''' <summary>
    '''  Constructeur pour création d'un compte en devise , pouvant être initialisé avec 
    ''' </summary>
    ''' <param name="strDevisePP"></param>
    ''' <param name="strBicPP"></param>
    ''' <param name="strIbanPP"></param>
    ''' <param name="strOwnerPP"></param>
    ''' <param name="isIbanPP"></param>
    ''' <param name="strcodePays"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strDevisePP As String, ByVal strBicPP As String, ByVal strIbanPP As String, ByVal strOwnerPP As String, Optional ByVal isIbanPP As Boolean = True, Optional ByVal strcodePays As String = "FR")


        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()


        ' Icône de la form
        Me.Icon = General.IconeSuiteEntreprise
        ' This follows InitializeComponent for the same reason as in the other constructor.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        ' The pre-fill values are only stored at this point. No control receives them in the
        ' constructor.
        _strDevise = strDevisePP
        _strBic = strBicPP
        _strIban = strIbanPP
        _strOwner = strOwnerPP
        _isIban = isIbanPP
        ' The country defaults to "FR" when the caller omits it. With the first constructor
        ' _strCodePays stays empty.
        _strCodePays = strcodePays
        ' Set only here, so this flag tells the form it was opened pre-filled. The first
        ' constructor leaves it False.
        _blnCreationAvecIBANEnParametre = True

    End Sub
    ' Ajoutez une procédure Dispose pour nettoyer les ressources utilisées.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose. When disposing is False they
        ' are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in every case, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

#End Region


End Class
