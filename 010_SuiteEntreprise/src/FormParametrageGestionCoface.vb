Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class FormParametrageGestionCoface

#Region "Déclarations de variables"
    ''' <summary>
    ''' Cette variable sert à savoir si l'event changedChecked doit être traité ou non. Si true, il est traité, si false, il ne l'est pas.
    ''' </summary>
    ''' <remarks>
    ''' Cette variable est utile à la fonction Me_Load afin de ne pas avoir d'event indésirable lorsque l'on charge le formulaire.
    ''' </remarks>
    Dim blnActiverEventChanged As Boolean = False

#End Region

#Region "Constructeur"
    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoGroupeBP.Image = General.LogoBandeau

        Me.Text = TurboDLL.General.gstrNomProduit & " : Paramètrage de l'accès à Ellisphere"
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' Replaces the designer height of 35 and stretches the image to fit.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        ' Kept last so it covers the title set above and every designer control.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub


#End Region

#Region "Événements"

    Private Sub FormParametrageGestionDesProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Si l'utilisateur a appuyé sur F1 et que le focus était sur le formulaire

        Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule(), "#Configuration", "TURBO@RATING")

        'Fin manipulation aide

        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormParametrageGestionDesProfils_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' radActiverGestion starts checked, so any stored value other than 0 leaves access
        ' enabled; checking this radio also disables gbxParametres.
        If gintActiverCofaceRating = 0 Then
            Me.radNePasActiverGestion.Checked = True
        End If
        Me.txtNbJours.Text = gintDelaiAffichageCoface
        ' Only 1 means enabled; any other stored value leaves the box unchecked.
        Me.chkIndicePondere.Checked = IIf(gintIndicePondereCoface = 1, True, False)

        ' Set only after the values above are loaded, so checking chkIndicePondere here does not
        ' open the disclaimer dialog.
        blnActiverEventChanged = True
    End Sub

    Private Sub radNePasActiverGestion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNePasActiverGestion.CheckedChanged
        If Me.radNePasActiverGestion.Checked Then
            Me.gbxParametres.Enabled = False
        Else
            Me.gbxParametres.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The button's DialogResult is OK, so the form closes once this handler returns.
    ''' </summary>
    Private Sub btnEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrer.Click
        ' The INI file sits beside the executable; all three keys go under the CofaceRating
        ' section.
        Dim strChemin As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"
        Dim GestionFichierIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni = _
            New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strChemin)

        ' Globals are updated before the INI writes and before the menu and status bar refresh
        ' below.
        gintDelaiAffichageCoface = Me.txtNbJours.Text
        gintIndicePondereCoface = IIf(Me.chkIndicePondere.Checked, 1, 0)

        GestionFichierIni.EcrireINI("CofaceRating", "DelaiAffichage", gintDelaiAffichageCoface)
        GestionFichierIni.EcrireINI("CofaceRating", "IndicePondere", gintIndicePondereCoface)
        If Me.radActiverGestion.Checked Then
            gintActiverCofaceRating = 1
            GestionFichierIni.EcrireINI("CofaceRating", "ActiverCofaceRating", 1)
        Else
            gintActiverCofaceRating = 0
            GestionFichierIni.EcrireINI("CofaceRating", "ActiverCofaceRating", 0)
        End If
        ' Called after every global is set, so the refresh sees the saved values.
        SuiteEntreprise.Menu.MenuModifierMenu()
        StatusBar.StatusBarInitialiserStatusBar()
    End Sub

    ''' <summary>
    ''' Evènement qui s'exécute à chaque changement de valeur du checkBox de l'indice pondéré.
    ''' Si l'utilisateur coche le checkbox, alors on lui affiche un message dans une FormMessageCoface.
    ''' </summary>
    Private Sub chkIndicePondere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIndicePondere.CheckedChanged
        ' False while Me_Load restores the saved value; only a user tick from then on asks for
        ' acceptance.
        If blnActiverEventChanged Then
            If chkIndicePondere.Checked Then

                ' Définition du message.
                Dim strMessage As String = _
                    "Le Score est le nouvel indicateur de défaillance de la société Ellisphere. " & vbCrLf & _
                    "Il s'appuie sur l'expertise d'Ellisphere, leader de l'information d'entreprises en France. " & _
                    "Etabli sur une échelle de risque de 10 positions, c'est une mesure du risque de défaillance " & _
                    "des entreprises à un an. " & _
                    "A chaque niveau de score est associé un taux de défaillance moyen à un an." & vbCrLf & _
                    """L'indice pondéré"" de l'encours proposé par " & TurboDLL.General.gstrNomProduit & " est une moyenne pondérée qui " & _
                    "prend en compte le poids" & _
                    " de l'encours de chaque client (pondéré par son score) dans votre encours global. " & _
                    "Cet indice n'est pas un service Ellisphere. " & _
                    "Cet indice n'est pas une probabilité de défaillance, il vous est proposé pour servir de repère " & _
                    "et n'engage Ellisphere en aucune manière, son usage est optionnel, vous pouvez accepter de " & _
                    "l'utiliser sous votre propre responsabilité ou le refuser."

                ' Création de la form.
                Dim frmMsg As New FormMessageCoface(strMessage, "Activer l'utilisation de ""l'indice pondéré de l'encours""")
                Dim result As DialogResult = frmMsg.ShowDialog
                frmMsg.Dispose()
                If result = Windows.Forms.DialogResult.Cancel Then
                    ' Unchecking raises this event again, but Checked is then False, so no second
                    ' dialog appears.
                    chkIndicePondere.Checked = False
                End If
            End If
        End If
        
    End Sub

#End Region

End Class
