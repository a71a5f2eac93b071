' Warning dialog shown before data reception: it tells the user that existing data will be
' overwritten and shows the restore directory. Each button only sets DialogResult, so the caller
' reads OK to continue, Cancel to abort and Retry to go back. OK is set only when DetectionProcess
' returns False for "Suite Entreprise".
Imports System
Imports Proxyv2

Public Class FrmReceptionAvertissement
    Inherits DevExpress.XtraEditors.XtraForm


    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Icon = Logo.IconeSuiteEntreprise
        pbLogo.Image = Logo.LogoSuiteEntreprise
        pbGroupe.Image = Logo.LogoBandeau
    End Sub

    'Auto-Aide
    Private Sub Form_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Gamme_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Accueil/Turbomaintenance.htm")
        hlpevent.Handled = True
    End Sub

    Private Sub FrmReceptionAvertissement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim NumProfil As Integer
        Dim NomProfil As String
        Dim CheminRestauration As String
        'Affiche du nom du chemin de restauration.

        NomProfil = LireFichierINI(IniFile, "GENERAL", "Profil", "_DEFAULT_")
        ' RecupIndexProfils returns -1 when the profile named in the INI file is unknown, and the
        ' path then stays at StartupPath\DONNEES\.
        NumProfil = GConfigXMLSe.RecupIndexProfils(NomProfil)
        CheminRestauration = Application.StartupPath & "\DONNEES" & "\"
        If Not NumProfil = -1 Then CheminRestauration = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils(NomProfil)).CHEMINDONNEES
        ' Adds a trailing backslash, so "C:\Data" becomes "C:\Data\".
        If (Not Microsoft.VisualBasic.Strings.Right(CheminRestauration, 1) = "\") Then
            CheminRestauration = CheminRestauration & "\"
        End If

        LblMessageAvertissemernt.Text = "La réception des données va écraser vos anciennes données." & vbCrLf & _
                                        "Il est recommandé d'effectuer une sauvegarde des données avant de lancer l'opération de réception." & vbCrLf & vbCrLf

        ' A TELEMAINTENANCE/CHEMINDONNEES entry in the INI file takes precedence and is shown as
        ' written. The computed profile path is only the default, so the backslash rule above does
        ' not apply to the INI value.
        LblCheminRestauration.Text = "La restauration des données s'effectuera dans le répertoire : " & LireFichierINI(IniFile, "TELEMAINTENANCE", "CHEMINDONNEES", CheminRestauration)

    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' While the process is detected, the dialog stays open and only shows a message, so the
        ' user can retry after closing it.
        If Not (DetectionProcess("Suite Entreprise")) Then
            Me.DialogResult = DialogResult.OK
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("La Suite Entreprise est en cours d'utilisation. Veuillez fermer la Suite Entreprise avant de continuer.")
        End If
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnPrecedent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrecedent.Click
        ' Retry is used to mean "previous step" to the caller.
        Me.DialogResult = DialogResult.Retry
    End Sub

End Class
