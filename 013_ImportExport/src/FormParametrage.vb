' Lets the user set three export options and stores them in bpeuro.ini, in the application's
' startup folder, under the "IMPEXP" section. Load reads each checkbox from the file and closing
' writes all three back. Each key is the checkbox's control name, so renaming a control changes
' its key and its stored value is no longer read.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.IO
Imports TurboDLL.GestionDesFichiersIni
Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Rubrique As String = "IMPEXP"
    Public Sub New()
        InitializeComponent()
        Me.Icon = Main.IconeSuiteEntreprise
        Me.Logo.Image = Main.LogoSuiteEntreprise
        ' Showing the Turbo logo depends on a shared flag in TurboDLL.
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' A fixed 132x50 box with StretchImage scales the logo to that size whatever the image's
        ' own dimensions.
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Main.LogoTurbo
    End Sub

    Private Class Onglets
        Const Portefeuille As Integer = 0
        Const Virements As Integer = 1
        Const VirEurInt As Integer = 2
        Const Prelevements As Integer = 3
        Const Releves As Integer = 4
        Const Ecritures As Integer = 5
        Const VirSEPA As Integer = 6
        Const BDD As Integer = 7
        Const PrelSEPAB2C As Integer = 8
        Const PrelSEPAB2B As Integer = 9
        Const Societe As Integer = 10
    End Class

    ''' <summary>
    ''' Runs on every close, however the form is closed, so the current checkbox states are always
    ''' saved.
    ''' </summary>
    Private Sub FormParametrage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim mGestionIni As GestionFichierIni
        mGestionIni = New GestionFichierIni(Path.Combine(Application.StartupPath, "bpeuro.ini"))
        ' CStr on a Boolean writes "True" or "False", which CBool in Load reads back.
        mGestionIni.EcrireINI(Rubrique, chkExporterRibSeparesParDesEspaces.Name, CStr(chkExporterRibSeparesParDesEspaces.Checked))
        mGestionIni.EcrireINI(Rubrique, chkExporterSocNomDosIntitule.Name, CStr(chkExporterSocNomDosIntitule.Checked))
        mGestionIni.EcrireINI(Rubrique, chkSCTExporterRefRemise.Name, CStr(chkSCTExporterRefRemise.Checked))
    End Sub

    Private Sub FormParametrage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mGestionIni As GestionFichierIni
        mGestionIni = New GestionFichierIni(Path.Combine(Application.StartupPath, "bpeuro.ini"))
        ' A missing key falls back to the given default: True for spaced RIBs, False for the other
        ' two. A stored value CBool cannot convert raises InvalidCastException here.
        chkExporterRibSeparesParDesEspaces.Checked = CBool(mGestionIni.LireINI(Rubrique, chkExporterRibSeparesParDesEspaces.Name, "True"))
        chkExporterSocNomDosIntitule.Checked = CBool(mGestionIni.LireINI(Rubrique, chkExporterSocNomDosIntitule.Name, "False"))
        chkSCTExporterRefRemise.Checked = CBool(mGestionIni.LireINI(Rubrique, chkSCTExporterRefRemise.Name, "False"))
    End Sub
End Class
