' Constructor and cleanup for the account form, plus the fields that the rest of the partial class
' reads. The constructor copies its optional creation values into these fields, reads the selected
' element id from General only in modify mode, then sets the icon and passes the form to TurboDLL.
' Field initializers run before the constructor body, so the defaults below are already in place
' when it starts.
Imports SuiteEntreprise.Divers
Imports SuiteEntreprise.ADO
Imports SuiteEntreprise.General
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal strBbanIbanPP As String = Nothing, Optional ByVal blnIbanBbanHasKey As Boolean = False, Optional ByVal strModuleConcernePP As String = Nothing, Optional ByVal strICSSuggerePP As String = Nothing, Optional ByVal strNNESuggerePP As String = Nothing, Optional ByVal blnTopMost As Boolean = True, Optional ByVal strBicPP As String = Nothing, Optional ByVal strIntitulePP As String = Nothing, Optional ByRef strSocParDefaut As String = Nothing, Optional ByVal blnEmpecherModifInterThread As Boolean = False)

        ' Cet appel est requis par le Concepteur Windows Form.
        isChargementForm = True
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        If blnModif = True Then
            ' Only in modify mode; otherwise intIdCompte keeps its initial -1.
            intIdCompte = General.gintIdElementSelectionne
        End If

        ' Removes every space, so "AB12 34" becomes "AB1234". Nothing stays Nothing, which avoids
        ' calling Replace on a null string.
        strBbanIbanCreation = If(strBbanIbanPP Is Nothing, Nothing, strBbanIbanPP.Replace(" ", ""))
        strModuleConcerneCreation = strModuleConcernePP
        blnBbanIbanHasKey = blnIbanBbanHasKey
        strICSSuggere = strICSSuggerePP
        strNNESuggere = strNNESuggerePP
        strBicCreation = strBicPP
        strIntituleCreation = strIntitulePP
        _strSocParDefaut = strSocParDefaut
        _blnEmpecherModifInterThread = blnEmpecherModifInterThread

        ' This only brings the window forward. It does not set the form's TopMost property.
        If blnTopMost = True Then
            Me.BringToFront()
        End If

        Me.Icon = IconeSuiteEntreprise

        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only on an explicit Dispose call, and only if the designer
        ' created it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Notes pour un affichage modifié 
    'Dans tNomDeFichier.txt, puis regenerer le Form 
    'D'apres la DataBase ---> 
    'ConvertirNomTableEnFichierDeDonneesForm

    Public donnees() As String = {"", "", "", "", "", "", "False", "False", "False", "False", "", "False", "", _
                                  "", "", "", "False", "", "False", "False", "True", "0", "False", "", "", "", "", "False", _
                                  "", "False", "", "", "", "", "", "False", "", "False", "False", "", "False", "", ""} '43

    ''' <summary>
    ''' Stays -1 unless the constructor was called with blnModif True.
    ''' </summary>
    Dim intIdCompte As Integer = -1 'Initialisation de la variable de session à -1

    Dim strDevise As String = "EUR"

    'Déclaration des variables 
    '-------------------------
    Dim isChargementForm As Boolean = False
    '-------------------------

    'Déclaration de variables globale
    Dim objTableTemp As DataTable = New DataTable
    Dim objTableBanque As DataTable = New DataTable
    Dim objTableTypesRemises As DataTable = New DataTable
    Dim objTableComptesFrais As DataTable = New DataTable
    Dim objTableCodesPays As DataTable = New DataTable
    Dim objTableDevises As DataTable = New DataTable
    Dim objTableBanqueDebiter As DataTable = New DataTable

    Public strLibelleBanqueInitial As String = ""
    Public strLibelleAgenceInitial As String = ""
    Public strLibelleCompteInitial As String = ""
    Public strLibelleBanqueDebiterInitial As String = ""
    Public strRib1Initial As String = ""
    Public blnVerrueNBP As Boolean = False
    Public blnVerrueAncNorme As Boolean = False
    Public blnMajBanque As Boolean = True
    Public blnMajBanqueDebiter As Boolean = True
    Public blnActiverEventCboLeave As Boolean = False
    Public blnActiverEventCboSelectChanged As Boolean = False
    Dim blnRemplirComboTab1 As Boolean = True
    Dim blnRemplirComboTab2 As Boolean = True
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 3 elements and strDonneesSwift holds 7.
    ''' </summary>
    Public strDonneesVirInt(2) As String
    Public strDonneesSwift(6) As String

    'Variables permettant de valider la saisie
    ''' <summary>
    ''' This holds the constructor flag blnIbanBbanHasKey. The name order differs from the
    ''' parameter.
    ''' </summary>
    Dim blnBbanIbanHasKey As Boolean = False
    ''' <summary>
    ''' Assigned from a ByRef parameter, but later writes to this field do not reach the caller's
    ''' variable.
    ''' </summary>
    Friend _strSocParDefaut As String = Nothing
    Private _blnEmpecherModifInterThread As Boolean = False

End Class
