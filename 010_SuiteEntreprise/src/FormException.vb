Imports System.Windows.Forms.Form
Imports System.Diagnostics
Imports System.IO
Imports TurboDLL

Public Class FormException

#Region "Déclarations"
    Private blnCacherQuitter As Boolean = False
#End Region

#Region "Gestion des évènements de la forme"
    Public Sub New(ByVal strTexteAAfficher As String, ByVal strURLAide As String, ByVal strDetails As String, Optional ByVal blnCacherQuitterPP As Boolean = False)
        Dim cn As Control
        InitializeComponent()
        ' The text must be RTF markup, because the Rtf setter rejects plain text with an
        ' exception.
        RichTextBoxInfos.Rtf = strTexteAAfficher
        RichTextBoxDetails.Text = strDetails
        blnCacherQuitter = blnCacherQuitterPP
        Me.Icon = General.IconeSuiteEntreprise
        lblTitre.Text = "DOC " & TurboDLL.General.gstrNomProduit
        cn = Me
        TurboDLL.General.GeneralRechercherControlATraduire(cn)
    End Sub

    Private Sub btnQuitter_Click _
        (ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click

        'Lorsqu'on ferme Doc Suite Entreprise en cliquant sur le bouton 'Quitter', on 'libère' la connexion utilisée par le logiciel, cette action est lancée de manière 
        'automatique lorsqu'on ferme simplement la forme 'frmPrincipale.vb', on la reproduit donc ici
        ConnexionReseau.TimerRAZConnexion.Enabled = False
        ConnexionReseau.TimerTSS.Enabled = False
        ConnexionReseau.TimerTSS_ProcessTssLinker.Enabled = False
        ' Timers are stopped before the release so none can tick between it and End, which stops
        ' the process without the usual form closing events.
        BaseDeDonnees.ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
        BaseDeDonnees.FermetureBasesDeDonnees()

        End

    End Sub

    Private Sub RichTextBoxInfos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBoxInfos.LinkClicked

        'Lancement de l'url dans le navigteur internet par défaut
        Process.Start(e.LinkText)
    End Sub

    Private Sub btnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetails.Click

        'Si le texte est 'Détails >>', on affiche les détails de l'erreur
        If btnDetails.Text = "Détails >>" Then
            'Affichage des détails
            PanelDetail.Visible = True
            ' The button caption is the only record of whether details are shown, so the height
            ' change must stay paired with the caption change or the form grows or shrinks twice.
            Me.Height = Me.Height + PanelDetail.Height
            PanelPrincipal.Height = Me.Height
            btnDetails.Text = "<< Détails"
            'Sinon on masque les détails de l'erreur
        Else
            'Masquage des détails
            PanelDetail.Visible = False
            Me.Height = Me.Height - PanelDetail.Height
            PanelPrincipal.Height = Me.Height
            btnDetails.Text = "Détails >>"
        End If
    End Sub

    Private Sub FormException_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            'Si le paramètre "Cacher quitter" est à "vrai", on masque le bouton 'Quitter'
            If blnCacherQuitter Then btnQuitter.Visible = False

            'Masquage des détails
            Me.Height = Me.Height - PanelDetail.Height
            ' Load starts the form collapsed by removing the detail panel height once;
            ' btnDetails_Click adds and removes that same height.
            PanelPrincipal.Height = Me.Height
            PanelDetail.Visible = False
            btnDetails.Text = "Détails >>"

            Dim varGestionFichierErreur As New TurboDLL.GestionDesFichiers.GestionFichier(Path.Combine(My.Application.Info.DirectoryPath, "Log"), "SEv2Erreur.log")

            ' The folder must exist before CreerFichier is called.
            If Not IO.Directory.Exists(Path.Combine(My.Application.Info.DirectoryPath, "Log")) Then IO.Directory.CreateDirectory(Path.Combine(My.Application.Info.DirectoryPath, "Log"))

            If Not CBool(varGestionFichierErreur.TestFichierExist()) Then varGestionFichierErreur.CreerFichier()

            ' Existence is tested again so nothing is written when creation failed.
            If CBool(varGestionFichierErreur.TestFichierExist()) Then
                ' Day/month/year, then 24-hour time, as a header above each logged error.
                varGestionFichierErreur.EcrireFichier(Format(Now, "dd/MM/yyyy à HH:mm"))
                varGestionFichierErreur.EcrireFichier(RichTextBoxInfos.Text.ToString)
                varGestionFichierErreur.EcrireFichier(RichTextBoxDetails.Text.ToString)
            End If

            General.GeneralAfficherForm(Me)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form_HelpRequested _
        (ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
        Handles Me.HelpRequested

        ' Marking the request handled stops F1 help from going on to parent controls.
        hlpevent.Handled = True

    End Sub

#End Region

    ''' <summary>
    ''' The designer gives this button DialogResult.Abort, so a modal display closes with Abort once
    ''' this handler returns.
    ''' </summary>
    Private Sub SimpleButtonSendMail_Click(sender As Object, e As EventArgs) Handles SimpleButtonSendMail.Click

        Dim objMessageEmail As New Net.Mail.MailMessage
        Dim objEmail As New EMail(True)

        'Construction du sujet
        objEmail.Sujet = TurboDLL.General.gstrNomProduit & " : Erreur rencontrée"

        'Construction déclaration variables
        Dim strInfoSysteme As String = "OS : " & My.Computer.Info.OSFullName & " (" & Environment.OSVersion.VersionString & ")" & vbCrLf
        Dim strPathRootInstall As String = Path.GetPathRoot(Application.ExecutablePath)
        Dim strPathRootDonnees As String = Path.GetPathRoot(BaseDeDonnees.gstrCheminDonnees)

        'Ajout des informations des disques d'installation et des bases de données
        For Each Disk As IO.DriveInfo In IO.DriveInfo.GetDrives
            If (Disk.DriveType = IO.DriveType.Fixed) Then
                'On affiche le pourcentage d'espace disponible et sa valeur en gigas et également celle du total
                If Disk.RootDirectory.FullName = strPathRootInstall Then
                    ' Sizes use decimal gigabytes: 250,000,000,000 bytes free of 500,000,000,000
                    ' gives "250Go /500Go (50 prc)". When install and data share a root, only the
                    ' install line appears because of ElseIf.
                    strInfoSysteme = strInfoSysteme & "Espace disponible sur le disque d'installation (" & Disk.RootDirectory.FullName & ") : " & Math.Round(Disk.AvailableFreeSpace / 1000000000, 2) & "Go /" & Math.Round(Disk.TotalSize / 1000000000, 2) & "Go (" & Math.Round(Disk.AvailableFreeSpace / Disk.TotalSize * 100, 2) & " prc)" & vbCrLf
                ElseIf Disk.RootDirectory.FullName = strPathRootDonnees Then
                    strInfoSysteme = strInfoSysteme & "Espace disponible sur le disque des bases de données (" & Disk.RootDirectory.FullName & ") : " & Math.Round(Disk.AvailableFreeSpace / 1000000000, 2) & "Go /" & Math.Round(Disk.TotalSize / 1000000000, 2) & "Go (" & Math.Round(Disk.AvailableFreeSpace / Disk.TotalSize * 100, 2) & " prc)" & vbCrLf
                End If
            End If
        Next

        'Ajout de la mémoire aux infos système
        strInfoSysteme = strInfoSysteme & "Mémoire disponible : " & Math.Round(My.Computer.Info.TotalPhysicalMemory / 1000000000, 2) & " Go"


        'Construction du message email
        objEmail.BodyTexte = "Bonjour," & vbCrLf & "Voici l'erreur rencontrée : " & vbCrLf & RichTextBoxInfos.Text & vbCrLf & vbCrLf & "Détails : -----------------" & vbCrLf & RichTextBoxDetails.Text & vbCrLf & vbCrLf & "Configuration du poste : -----------------" & vbCrLf & strInfoSysteme

        'Affichage du message d'erreur
        If Not objEmail.Generer() Then
            ' When the mail cannot be generated, the same report is offered as a text file
            ' instead.
            Alerte1.AlerteAfficherMessage(5929, "", "", "")
            'Ecriture dans un fichier
            Using Boite_De_Dialogue As New SaveFileDialog
                Boite_De_Dialogue.CheckPathExists = True
                Boite_De_Dialogue.FileName = "Erreur_Suite_Entreprise_V2.txt"
                If Boite_De_Dialogue.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                    ' This StreamWriter constructor overwrites an existing file rather than
                    ' appending.
                    Using outputFile As New IO.StreamWriter(Boite_De_Dialogue.FileName)
                        outputFile.WriteLine(RichTextBoxInfos.Text & vbCrLf & vbCrLf & "Détails : -----------------" & vbCrLf & RichTextBoxDetails.Text & vbCrLf & vbCrLf & "Configuration du poste : -----------------" & vbCrLf & strInfoSysteme)
                    End Using
                End If
            End Using
        End If

    End Sub

End Class
