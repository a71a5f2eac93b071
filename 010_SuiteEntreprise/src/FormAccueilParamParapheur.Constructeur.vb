' Partial form class that holds the form's state fields, its constructor and its disposal. The
' constructor calls the base constructor, then InitializeComponent, and only then sets the icon,
' logos and title. Next it shows or hides the Turbo logo from a global flag, and finally hands the
' form to TurboDLL.General.GeneralRechercherControlATraduire. Dispose releases the designer
' components container before delegating to the base form.
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Partial Public Class FormAccueilParamParapheur
    Inherits DevExpress.XtraEditors.XtraForm


    '**********************************************************************************
    ' Déclaration des controles 
    '**********************************************************************************

    Private _blnAnnulerEvenement As Boolean = False
    Private _blnParapheurActif As Boolean = False
    Private _intIndexCheminDonneesTampon As Integer = -1
    Private _intIDService As Integer = -1
    Private _intEnvoiFluxInsuffisammentSigneEnModeT As Integer = -1
    Private _blnActiverEvenement As Boolean = True
    Private _blnChangementLigne As Boolean = True
    Private mintIDNumeroLigneService As Integer = -1
    ''' <summary>
    ''' Each connection object is created with no connection string, so it has to be configured
    ''' before it can be opened.
    ''' </summary>
    Private gConnexionSOCW As New OleDbConnection
    Private gConnexionETEW As New OleDbConnection
    Private gConnexionLOGW As New OleDbConnection
    Private gConnexionSOCW_SQL As New System.Data.SqlClient.SqlConnection
    Private gConnexionETEW_SQL As New System.Data.SqlClient.SqlConnection
    Private gConnexionLOGW_SQL As New System.Data.SqlClient.SqlConnection
    Private _strMontantVide As String = "0,00"
    Private _strEntrerUnMontant As String = "Entrer un montant ..."
    Private _strPasDeLimite As String = "Pas de limite"
    Private _strDoubleSignatureInterdite As String = "Double Signature Interdite"
    Private _blnActiverEnregistrementLigne As Boolean = False
    Private _dblPasDeLimite As Double = 999999999999.0
    Private _dblDoubleSignatureInterdite As Double = -1
    Private _blnRemplirForm As Boolean = False
    Private _intLigneEnCours As Integer = -1
    Private _blnAfficherMontantVide As Boolean = False
    Private _strPlafondSimpleSignatureEnregistrement As String = String.Empty
    Private _strPlafondDoubleSignatureEnregistrement As String = String.Empty
    Private _strAdresseMailEnregistrement As String = String.Empty
    Private _blnDroitsTransportEnregistrement As Boolean = False
    Private _blnDroitsSignatureEnregistrement As Boolean = False
    Private _blnApresEnregistrement As Boolean = False
    Private _strProfilEnCours As String = String.Empty
    Private _strPlafondSimpleSignatureEnCours As String = String.Empty
    Private _strPlafondDoubleSignatureEnCours As String = String.Empty
    Private _strAdresseMailEnCours As String = String.Empty
    Private _blnDroitsTransportEnCours As Boolean = False
    Private _blnDroitsSignatureEnCours As Boolean = False

    'Iniciste la form
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise

        LogoEvreRa.Image = General.LogoBandeau

        Me.Text = TurboDLL.General.gstrNomProduit & " : Accueil gestion du Parapheur"

        'Affichage du logo Turbo En haut à gauche de la form
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' Size, stretch mode and image are set whether or not the logo is visible, so the picture
        ' is always scaled to 132 by 50 pixels.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        ' Called last, after every control, image and the title are in place, so the call sees the
        ' form in its final state.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    'La form overrides la fonction dispose pour déliter la form
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The designer creates components only when the form needs it, so it can be Nothing;
            ' this check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs for both true and false values of disposing, so the form's own
        ' resources are released in either case.
        MyBase.Dispose(disposing)
    End Sub

End Class
