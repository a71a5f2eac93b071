' Sets up the smartphone settings form when it is created. It stores the reset flag, builds the
' designer controls, and inserts the product name into the title, captions and labels. It shows or
' hides the two logos according to global flags, then passes the form to the translation routine.
' The fields also create two threads bound to the activation and deletion routines, but nothing
' here starts them.
Imports TurboDLL
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

    Private blnPreventRefresh As Boolean = False
    Dim blnFirstLaunch As Boolean = True
    Dim strEtatActivation As String = ""
    Dim blnChargement As Boolean = True
    Dim blnReinit As Boolean = False

    ''' <summary>
    ''' Ouverture du popup
    ''' </summary>
    ''' <param name="blnReinitPP"></param>
    ''' <comment>
    ''' Date de création : 07/02/2012
    ''' </comment>
    ''' <remarks></remarks>
    Public Sub New(Optional ByVal blnReinitPP As Boolean = False)
        blnReinit = blnReinitPP
        ' Must run before any control is touched, because the controls below only exist once it
        ' has run.
        Call InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise

        lblTitle.Text = "Paramétrage " & gstrNomProduitValnotra
        ckeActiverSuite.Properties.Caption = "Activer " & gstrNomProduitValnotra
        Label3.Text = "Mise à jour des informations " & gstrNomProduitValnotra & " :"
        LabelControl1.Text = "Synchronisation " & gstrNomProduitValnotra

        Me.Text = "Paramétrage " & gstrNomProduitValnotra

        '---- Chargment du logo client TURBO
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' The logo is stretched into a fixed 132x50 box, so any image size fills the same area.
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        If TurboDLL.General.gblnAfficherLogoVALNOTRA Then
            imgLogoVALNOTRA.Visible = True
        Else
            imgLogoVALNOTRA.Visible = False
        End If

        'traduction des controles
        TurboDLL.General.GeneralRechercherControlATraduire(CType(Me, Control))
    End Sub

    ''' <summary>
    ''' A .NET Thread can be started only once, so each of these can run once per form instance.
    ''' </summary>
    Dim ThreadActivationSmartphone As New Threading.Thread(AddressOf AsynchActivationSmartphone)
    Dim ThreadSuppressionSmartphone As New Threading.Thread(AddressOf AsynchSuppressionSmartphone)
    Dim blnSuppressionSmartphoneOK As Boolean = False
    Dim blnThreadSuppressionSmartphoneEnCours As Boolean = False

End Class
