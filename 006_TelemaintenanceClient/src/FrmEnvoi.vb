' Runs the database upload for a telemaintenance request while the form shows its progress. On
' load, a BackgroundWorker runs Envoi, which checks the intervention with the server, compresses
' and AES-encrypts the databases, uploads the encrypted file and records the outcome in the INI
' file. The worker never touches controls itself: it fills the shared clsDonneesUtilisateurEnvoi
' object and calls ReportProgress, and bgwEnvoi_ProgressChanged applies that state on the UI
' thread. Proxy detection needs the form, so the worker raises code -3 and waits on
' gBlnAttenteForm until the UI thread has finished it.
Imports System.IO
Imports DevExpress.XtraEditors
Imports TurboDLL

Public Class FrmEnvoi
	
	''' <summary>
	''' Handshake flag between the worker and the UI thread. Envoi sets it before reporting -3 and
	''' polls it, and ProgressChanged clears it once DetectionProxy returns.
	''' </summary>
	Friend gBlnAttenteForm As Boolean = False
    ''' <summary>
    ''' Starts at -1 so the first percentage above 1 is accepted, and later reports can never move
    ''' the bar backwards.
    ''' </summary>
    Private _intLastProgression As Integer = -1
	
#Region "Initialisation"

	Public Sub New()
		MyBase.New()

		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()

		'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
		Icon               = Logo.IconeSuiteEntreprise
		' Branding images come from the shared Logo class, so every form in the suite shows the
		' same icon and banners.
		pbLogo.Image       = Logo.LogoSuiteEntreprise
		pbGroupe.Image     = Logo.LogoBandeau
		
	End Sub
	
#End Region

#Region "Gestion de l'aide"

    Private Sub Form_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Set the Help property.
        Me.HelpProvider1.HelpNamespace = Application.StartupPath & "\Gamme_Entreprise.chm"
        ' F1 opens the suite's CHM help file from the application folder on the Turbomaintenance
        ' home topic. Handled stops the event from bubbling further.
        Help.ShowHelp(Me, Me.HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Accueil/Turbomaintenance.htm")
        hlpevent.Handled = True
    End Sub
	
#End Region

#Region "Clique sur le bouton ""Annuler"""

    Private Sub BtnAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Dim intReponse As DialogResult = XtraMessageBox.Show("Etes-vous sur de vouloir interrompre l'envoi des bases ?", "Interruption de l'envoi", MessageBoxButtons.YesNo)
        If intReponse = DialogResult.Yes Then
            ' Asks for confirmation first, then records the interruption in the shared
            ' Interruption_Utilisateur value. Setting DialogResult closes the form when it was
            ' opened with ShowDialog.
            Interruption_Utilisateur = -1
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub
	
#End Region

#Region "Chargement du formulaire"

    Private Sub FrmEnvoi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These shared values are set before the worker starts so that Envoi never sees state left
        ' over from an earlier run. The form's own size label is handed over as
        ' LblTailleFichierInternet.
        ProgressBarInternet = Nothing
        LblTailleFichierInternet = LblTailleFichier
        bgwEnvoi.RunWorkerAsync()
    End Sub
	
#End Region

#Region "Analyse et envoi le fichier sur le serveur Web"

    Public Sub Envoi()
        ' Runs on the worker thread. Raising -3 makes the UI thread call DetectionProxy with this
        ' form, and the loop blocks until that handler clears gBlnAttenteForm, polling every 100
        ' ms.
        gBlnAttenteForm = True
        bgwEnvoi.ReportProgress(-3, New Object() {Me, True})
        Do While gBlnAttenteForm = True
            System.Threading.Thread.Sleep(100)
            Windows.Forms.Application.DoEvents()
        Loop
        ' The server reply picks the branch. AUCUNE_INTERVENTION and EN_COURS only set a message,
        ' "OK::" carries the intervention number, and anything else is shown as an error text.
        Dim result As String = Controle_Intervention(Num_serie, "ENVOI")
        Select Case result
            Case "AUCUNE_INTERVENTION"
                clsDonneesUtilisateurEnvoi.TextLblMessageFin = "Aucune intervention n'a été trouvée." + vbNewLine + "Contacter votre banque pour créer une intervention."
            Case "EN_COURS"
                clsDonneesUtilisateurEnvoi.TextLblMessageFin = "Une intervention est déjà en cours de résolution."
            Case Else
                If InStr(result, "OK::") Then
                    ' Mid is 1-based, so starting at the fifth character drops the four-character
                    ' prefix: "OK::1234" gives "1234".
                    Dim strNumIntervention As String = Mid(result, 5)
                    Dim strFichierCompactage As String = Compactage_Bases(Num_serie, strNumIntervention, Nothing)
                    ' The encrypted file sits beside the compressed one with its extension
                    ' replaced, so dir\bases.dat becomes dir\bases.cry.
                    Dim strFichierCrypte As String = Path.Combine(Path.GetDirectoryName(strFichierCompactage), Path.GetFileNameWithoutExtension(strFichierCompactage)) + ".cry"
                    Dim clefPasse(), bytearrayInitVector() As Byte
                    ' The key is the UTF-8 bytes of AES_Debut_Cle followed by the intervention
                    ' number, so each intervention gets its own key. The IV is the shared AES_IV.
                    clefPasse = (New System.Text.UTF8Encoding).GetBytes(AES_Debut_Cle & strNumIntervention)
                    bytearrayInitVector = AES_IV
                    If Not EncryptOrDecryptFile(strFichierCompactage, strFichierCrypte, clefPasse, bytearrayInitVector, CryptoAction.ActionEncrypt) Then
                        If File.Exists(strFichierCompactage) Then
                            File.Delete(strFichierCompactage)
                        End If
                        ' On encryption failure the path variable is set to the text form of
                        ' False, and the check below uses that as its failure marker.
                        strFichierCompactage = False
                    End If
                    ' The unencrypted archive is removed whatever the outcome, so only the .cry
                    ' file remains for the upload.
                    If File.Exists(strFichierCompactage) Then
                        File.Delete(strFichierCompactage)
                    End If
                    If strFichierCompactage = CStr(False) Then
                        clsDonneesUtilisateurEnvoi.TextLblMessageFin = "Les bases sont en cours d'utilisation." & vbNewLine & "Veuillez fermer toutes les applications utilisant les bases avant de relancer l'envoi des bases."
                    Else
                        ' PictureBox3 is shown only while EnvoiFichier runs, and afterwards both
                        ' it and the size label are hidden through another -1 report.
                        clsDonneesUtilisateurEnvoi.MontrerPictureBox3 = True
                        bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)
                        result = EnvoiFichier(ServeurWeb, Num_serie, strNumIntervention, strFichierCrypte)
                        clsDonneesUtilisateurEnvoi.MontrerPictureBox3 = False
                        clsDonneesUtilisateurEnvoi.MontrerLblTailleFichier = False
                        bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)
                        If InStr(result, "OKFINFICHIER") Then
                            ' The send date is stored as month/day/year without zero padding.
                            EcrireFichierINI(IniFile, "TELEMAINTENANCE", "DateDernierEnvoi", Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year)
                            EcrireFichierINI(IniFile, "TELEMAINTENANCE", "Statut", "En cours de resolution")

                            Dim strProfil As String = LireFichierINI(IniFile, "GENERAL", "Profil", "_DEFAULT_")
                            Dim intIndexProfil As Integer = GConfigXMLSe.RecupIndexProfils(strProfil)
                            Dim strCheminBases As String = Application.StartupPath + "\DONNEES\"
                            ' RecupIndexProfils returns -1 when the profile is unknown, and the
                            ' data path then falls back to the _DEFAULT_ profile.
                            If intIndexProfil <> -1 Then
                                strCheminBases = GConfigXMLSe.PROFILSCollection.Item(GConfigXMLSe.RecupIndexProfils(strProfil)).CHEMINDONNEES
                            Else
                                strCheminBases = GConfigXMLSe.PROFILSCollection.Item(GConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
                            End If
                            ' Forces a trailing backslash, so C:\Donnees is stored as C:\Donnees\.
                            If Microsoft.VisualBasic.Right(strCheminBases, 1) <> "\" Then
                                strCheminBases = strCheminBases + "\"
                            End If
                            EcrireFichierINI(IniFile, "TELEMAINTENANCE", "CheminDonnees", strCheminBases)
                            clsDonneesUtilisateurEnvoi.TextLblMessageFin = "L'envoi des bases est terminé." _
                            & vbNewLine & "Votre banque vous contactera lorsque la réparation sera terminée."
                            ' The encrypted file is deleted only after a confirmed upload. On an
                            ' upload error it stays on disk.
                            If File.Exists(strFichierCrypte) Then
                                File.Delete(strFichierCrypte)
                            End If
                        Else
                            clsDonneesUtilisateurEnvoi.TextLblMessageFin = "Une erreur est intervenue pendant l'envoi des bases." _
                            & vbNewLine & "Veuillez contacter votre banque." _
                            & vbNewLine & vbNewLine & "Message d'erreur : " _
                            & vbNewLine & result
                        End If

                    End If
                Else
                    clsDonneesUtilisateurEnvoi.TextLblMessageFin = "Une erreur est intervenue pendant l'envoi des bases." _
                    & vbNewLine & "Veuillez contacter votre banque." _
                    & vbNewLine & vbNewLine & "Message d'erreur : " _
                    & vbNewLine & result
                End If
        End Select

        ' Every branch ends here. The status message and picture are hidden, the final message is
        ' shown, and both buttons are hidden until RunWorkerCompleted shows Terminer again.
        clsDonneesUtilisateurEnvoi.MontrerPictureBox3 = False
        clsDonneesUtilisateurEnvoi.MontrerLblMessage = False

        Dim pointDeplacerLblMessageFin As New Point
        ' The strings are converted to integers, so the final message is moved to (184, 160).
        pointDeplacerLblMessageFin.X = "184"
        pointDeplacerLblMessageFin.Y = "160"

        clsDonneesUtilisateurEnvoi.DeplacerLblMessageFin = pointDeplacerLblMessageFin
        clsDonneesUtilisateurEnvoi.MontrerLblMessageFin = True
        clsDonneesUtilisateurEnvoi.MontrerBtnAnnuler = False
        clsDonneesUtilisateurEnvoi.MontrerBtnTerminer = False
        bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)
        Windows.Forms.Application.DoEvents()
    End Sub
	
#End Region

#Region "Clique sur le bouton ""Terminer"""

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub BtnTerminer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTerminer.Click
        End
    End Sub

#End Region

#Region "Gestion de la mise à jour de la progressbar"

    ''' <summary>
    ''' Envoi runs entirely inside DoWork. Every screen change it asks for goes through
    ''' ReportProgress.
    ''' </summary>
    Private Sub bgwEnvoi_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwEnvoi.DoWork
        Envoi()
    End Sub

    Private Sub bgwEnvoi_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwEnvoi.ProgressChanged
        Try
            ' 100 is reserved for passing a final message as UserState. Values above 1 that exceed
            ' the last one switch from the marquee to the determinate bar: after 40, a report of
            ' 30 is ignored.
            If e.ProgressPercentage = 100 Then
                Dim strFinMessage As String = General.TransformeCStr(e.UserState, False, True)
                LblMessageFin.Text = strFinMessage
                Exit Sub
            Else
                If e.ProgressPercentage > 1 AndAlso e.ProgressPercentage > _intLastProgression Then
                    MarqueeProgressBarControl1.Visible = False
                    ProgressBarControl1.Visible = True
                    _intLastProgression = e.ProgressPercentage
                    ProgressBarControl1.Text = e.ProgressPercentage
                End If
            End If
            ' Runs DetectionProxy with the form sent by Envoi, then releases the waiting worker by
            ' clearing gBlnAttenteForm.
            If e.ProgressPercentage = -3 Then
                Me.Refresh()
                Dim objStateForm As Object = e.UserState
                Dim frm As Form = CType(objStateForm(0), System.Windows.Forms.Form)
                DetectionProxy(frm, CType(e.UserState(1), Boolean))
                objStateForm(0) = frm
                Me.Refresh()
                gBlnAttenteForm = False
            Else
                ' Empty texts in the payload leave the labels as they are, so a report can change
                ' visibility without wiping a message.
                If Not IsNothing(e.UserState) Then
                    Dim clsDonneesAAfficher As clsDonneesAAfficherEnvoi = CType(e.UserState, clsDonneesAAfficherEnvoi)
                    If clsDonneesAAfficher.TextLblMessage <> "" Then
                        LblMessage.Text = clsDonneesAAfficher.TextLblMessage
                    End If
                    If clsDonneesAAfficher.TextLblMessageFin <> "" Then
                        LblMessageFin.Text = clsDonneesAAfficher.TextLblMessageFin
                    End If
                End If
                ' Visibility and position always come from the shared clsDonneesUtilisateurEnvoi,
                ' whatever UserState was sent. Point.Empty means the message label is not moved.
                If Not IsNothing(clsDonneesUtilisateurEnvoi.AjouterTextRichTextBoxInternet) Then
                    LblTailleFichier.Text = clsDonneesUtilisateurEnvoi.AjouterTextRichTextBoxInternet
                End If
                If clsDonneesUtilisateurEnvoi.DeplacerLblMessageFin <> Point.Empty Then
                    LblMessageFin.Location = clsDonneesUtilisateurEnvoi.DeplacerLblMessageFin
                End If
                PictureBox3.Visible = clsDonneesUtilisateurEnvoi.MontrerPictureBox3
                LblTailleFichier.Visible = clsDonneesUtilisateurEnvoi.MontrerLblTailleFichier
                LblMessage.Visible = clsDonneesUtilisateurEnvoi.MontrerLblMessage
                LblMessageFin.Visible = clsDonneesUtilisateurEnvoi.MontrerLblMessageFin
                BtnAnnuler.Visible = clsDonneesUtilisateurEnvoi.MontrerBtnAnnuler
                BtnTerminer.Visible = clsDonneesUtilisateurEnvoi.MontrerBtnTerminer
                BtnTerminer.Enabled = clsDonneesUtilisateurEnvoi.GriserBtnTerminer
                Me.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bgwEnvoi_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwEnvoi.RunWorkerCompleted
        ' Runs once Envoi returns and shows Terminer so the user can close the application.
        BtnTerminer.Visible = True
        MarqueeProgressBarControl1.Visible = False
    End Sub
	
#End Region

End Class
