' Receives repaired databases for the terminal identified by Num_serie. On load the form starts
' bgwReception, whose DoWork runs Reception on a worker thread. Reception first asks the UI thread
' to run DetectionProxy and waits until that is done. It then queries the intervention status,
' downloads the archive, backs up the current bases, unpacks the archive over them and confirms to
' the web server. Every screen change goes through the shared clsDonneesUtilisateurReception
' object passed to ReportProgress, and bgwReception_ProgressChanged copies its fields onto the
' labels, buttons and progress bar.
Option Explicit On 

Imports TurboDll.ToolsDll
Imports System.IO
Imports System.Threading

Public Class FrmReception
    ''' <summary>
    ''' Handshake flag between the worker and the UI thread: Reception sets it True, and the -3
    ''' branch of ProgressChanged clears it after DetectionProxy returns, which releases the polling
    ''' loop in Reception.
    ''' </summary>
    Friend gBlnAttenteForm As Boolean = False
    Private Sub Form_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' The help file is looked up next to the executable on each request, and setting Handled
        ' stops the default help processing.
        Me.HelpProvider1.HelpNamespace = System.Windows.Forms.Application.StartupPath & "\Gamme_Entreprise.chm"
        System.Windows.Forms.Help.ShowHelp(Me, Me.HelpProvider1.HelpNamespace, System.Windows.Forms.HelpNavigator.Topic, "Accueil/Turbomaintenance.htm")
        hlpevent.Handled = True
    End Sub

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau

    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click

        Dim reponseUtilisateur As DialogResult
        'affiche une boite de message pour confirmation de l'abandon
        reponseUtilisateur = DevExpress.XtraEditors.XtraMessageBox.Show("Etes-vous sur de vouloir interrompre l'envoi des bases ?", "Interruption de l'envoi", MessageBoxButtons.YesNo)
        ' On Yes, -1 is stored in Internet.Interruption_Utilisateur and the form result becomes
        ' Cancel; the worker is not stopped here. On No nothing changes.
        If reponseUtilisateur = Windows.Forms.DialogResult.Yes Then
            'l'utilisateur confirme l'abandon
            'la variable globale "Interruption_Utilisateur" est mise à -1
            Internet.Interruption_Utilisateur = -1
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            'l'utilisateur annule l'abandon de l'envoi
        End If
    End Sub
    ''' <summary>
    ''' procedure de réception
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Reception()
        ' Progress code -3 carries this form and True so that the UI thread can run
        ' DetectionProxy. The worker sleeps 100 ms between DoEvents calls until ProgressChanged
        ' clears the flag, so proxy detection completes before the server is contacted.
        gBlnAttenteForm = True
        Call bgwReception.ReportProgress(-3, New Object() {Me, True})
        While gBlnAttenteForm = True
            Thread.Sleep(100)
            Windows.Forms.Application.DoEvents()
        End While

        ' - Etape 1 : Contrôle auprès du serveur web de
        '             la présence d'une intervention en cours
        '             sur le TPE
        Dim strMess As String
        Dim strResult As String
        Dim strFichier As String
        Dim blnDecompactage As Boolean

        clsDonneesUtilisateurReception.TextLblMessage = "Controle de l'intervention"
        Call Main.Frm_Reception.bgwReception.ReportProgress(-1, Main.clsDonneesUtilisateurReception)

        ' The server reply picks the branch: three fixed status words only set an end message, and
        ' any other reply is treated as either a download answer or an error text.
        strResult = Controle_Intervention(Main.Num_serie, "RECEPTION")
        Select Case strResult

            Case "AUCUNE_INTERVENTION"
                'aucune intervention n'a été trouvé, soit l'agent n'a pas pris son appareil en dépannage
                'soit le réseau ne fonctionne pas ...
                clsDonneesUtilisateurReception.TextLblMessageFin = _
                "Aucune intervention n'a été trouvée." & vbNewLine & _
                "Contacter votre banque pour créer une intervention."
            Case "EN_ATTENTE_BASES"
                'L'intervention a été créée et attend que l'agent envoie ses bases
                clsDonneesUtilisateurReception.TextLblMessageFin = _
                "Une intervention est ouverte mais vous n'avez pas encore envoyé vos données." & vbNewLine & _
                "Relancez la télémaintenance pour envoyer vos données."
            Case "EN_COURS", "REPARATION_BANQUE"
                'Intervention en cours d'envoi par la banque ou en cours de traitement
                clsDonneesUtilisateurReception.TextLblMessageFin = "Votre intervention est en cours de résolution."
            Case Else

                ' The reply is accepted only if it contains OK:: and the text from character 5 on
                ' holds no character that is invalid in a file name, because that text goes into
                ' the local path. Mid is 1-based, so position 5 skips the four prefix characters:
                ' for OK::1234 the identifier is 1234.
                If InStr(strResult, "OK::") <> 0 AndAlso Mid(strResult, 5).IndexOfAny(Path.GetInvalidFileNameChars()) < 0 Then
                    ' - Etape 2 : Récupération du nom du fichier compressé
                    '             devant être téléchargé .. sous la forme
                    '             OK::<NOM_DU_FICHIER>
                    Dim strID_intervention As String
                    strID_intervention = Mid(strResult, 5)

                    ' - Etape 3 : Téléchargement du fichier compressé contenant
                    '             les nouvelles bases
                    ' - Etape 4 : Sauvegarde des anciennes bases
                    strFichier = Application.StartupPath & _
                                 "\Intervention\" & Num_serie & strID_intervention & ".repare.zip"

                    Call Main.Frm_Reception.bgwReception.ReportProgress(-1, Main.clsDonneesUtilisateurReception)
                    clsDonneesUtilisateurReception.TextLblMessage = "Récupération des données"
                    clsDonneesUtilisateurReception.MontrerProgressBar1 = True
                    Call Main.Frm_Reception.bgwReception.ReportProgress(-1, Main.clsDonneesUtilisateurReception)

                    strResult = ReceptionFichier(ServeurWeb, Num_serie, strID_intervention, strFichier)
                    ' This change reaches the screen only with the next report.
                    clsDonneesUtilisateurReception.MontrerLblTailleFichier = False

                    ' The download counts as complete only when the ReceptionFichier reply
                    ' contains OKFINFICHIER; otherwise that reply is shown as the error message.
                    If InStr(strResult, "OKFINFICHIER") <> 0 Then
                        ' GriserBtnTerminer feeds BtnTerminer.Enabled directly, so False keeps the
                        ' finish button disabled during backup and unpacking.
                        clsDonneesUtilisateurReception.GriserBtnTerminer = False
                        Me.bgwReception.ReportProgress(-1, Main.clsDonneesUtilisateurReception)

                        ' The old bases are saved before unpacking so that Restaurer_Bases can be
                        ' called if unpacking fails. If saving fails, nothing is unpacked or
                        ' overwritten.
                        If Sauvegarde_bases() = True Then
                            ' - Etape 5 : Décompactage du fichier compressé .. avec ecrasement
                            '             des bases
                            clsDonneesUtilisateurReception.TextLblMessage = "Décompression des données"
                            Call Main.Frm_Reception.bgwReception.ReportProgress(-1, Main.clsDonneesUtilisateurReception)

                            blnDecompactage = Decompactage_Bases(strFichier, Me.ProgressBarControl1)
                            ' The archive is deleted whether unpacking succeeded or not.
                            If File.Exists(strFichier) Then
                                File.Delete(strFichier)
                            End If

                            If blnDecompactage = True Then
                                ' - Etape 6 : confims de réception des bases vers le serveur
                                strMess = ServeurWeb & "confirmation_fichier.php?" & _
                                          "fin_fichier=OK" & _
                                          "&numero_intervention=" & strID_intervention & _
                                          "&type=RECEPTION"
                                Call Ecrit_Log("--> " & strMess)
                                strResult = Internet.OpenUrl(strMess)
                                Call Ecrit_Log("<-- " & strResult)

                                'on Supprime les parametres DateDernierEnvoi et Statut du fichier INI
                                Call EcrireFichierINI(Internet.IniFile, "TELEMAINTENANCE", "DateDernierEnvoi", "")
                                Call EcrireFichierINI(Internet.IniFile, "TELEMAINTENANCE", "Statut", "")

                                clsDonneesUtilisateurReception.TextLblMessageFin = "L'opération de récupération s'est déroulée correctement." & vbNewLine

                                'on supprime les fichiers .bak situés dans le repertoire intervention
                                Dim dir As String
                                dir = Application.StartupPath + "\Intervention"
                                ' .bak files in the Intervention folder are removed only on this
                                ' success path; the failure paths leave them in place.
                                For Each Fichier As String In Directory.GetFiles(dir, "*.bak")
                                    deleteFichier(Fichier)
                                Next
                            Else
                                Restaurer_Bases()
                                clsDonneesUtilisateurReception.TextLblMessageFin = _
                                "L'opération de récupération a échoué." & vbNewLine & vbNewLine & _
                                "Pour obtenir le détail de l'erreur, consultez le fichier Log_Telemaintenance.txt."
                            End If
                        Else
                            'impossible de créer et d'ouvrir les bases
                            clsDonneesUtilisateurReception.TextLblMessageFin = _
                            "L'opération de récupération a échoué car la sauvegarde de vos anciennes données n'a pu être effectuée." & vbNewLine & vbNewLine & _
                            "Pour obtenir le détail de l'erreur, consultez le fichier Log_Telemaintenance.txt."
                        End If
                    Else
                        clsDonneesUtilisateurReception.TextLblMessageFin = _
                        "Une erreur est intervenue pendant la réception des bases." & vbNewLine & vbNewLine & _
                        "Veuillez contacter votre banque." & vbNewLine & vbNewLine & _
                        "Message d'erreur : " & vbNewLine & strResult
                    End If
                Else
                    clsDonneesUtilisateurReception.TextLblMessageFin = _
                    "Une erreur est intervenue pendant la réception des bases." & vbNewLine & vbNewLine & _
                    "Veuillez contacter votre banque." & vbNewLine & vbNewLine & _
                    "Message d'erreur : " & vbNewLine & strResult
                End If
        End Select

        ' This is the final screen for every branch: the message label and cancel button are
        ' hidden, the end message and an enabled finish button are shown, and code 100 also fills
        ' the progress bar.
        clsDonneesUtilisateurReception.MontrerPictureBox3 = False
        clsDonneesUtilisateurReception.MontrerLblMessage = False
        clsDonneesUtilisateurReception.MontrerLblMessageFin = True
        clsDonneesUtilisateurReception.MontrerBtnAnnuler = False
        clsDonneesUtilisateurReception.MontrerBtnTerminer = True
        clsDonneesUtilisateurReception.GriserBtnTerminer = True
        Call Me.bgwReception.ReportProgress(100, Main.clsDonneesUtilisateurReception)
        Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub BtnTerminer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTerminer.Click
        End
    End Sub

    Private Sub FrmReception_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared ProgressBarInternet and LblTailleFichierInternet are pointed at this form's
        ' controls before the worker starts, so they are already set when ReceptionFichier runs.
        ProgressBarInternet = ProgressBarControl1
        Me.ProgressBarControl1.Visible = False
        LblTailleFichierInternet = Me.LblTailleFichier

        ' Starting the worker from Load puts the whole reception on a background thread, and its
        ' screen updates come back through ProgressChanged.
        Call bgwReception.RunWorkerAsync()
    End Sub

    Private Sub bgwReception_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwReception.DoWork
        Call Reception()
    End Sub

    Private Sub bgwReception_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwReception.ProgressChanged
        Dim item As clsDonneesAAfficherReception

        ' Code -3 is the proxy handshake. UserState is the {form, flag} array built in Reception
        ' and is read by late binding. Clearing gBlnAttenteForm afterwards lets the worker
        ' continue.
        If e.ProgressPercentage = -3 Then
            Me.Refresh()
            Dim c As Object = e.UserState
            Call DetectionProxy(c(0), CBool(e.UserState(1)))
            Me.Refresh()
            gBlnAttenteForm = False
        Else
            ' -1 means text and visibility only; any other code, such as the final 100, is also
            ' written to the progress bar.
            If e.ProgressPercentage <> -1 Then
                Me.ProgressBarControl1.EditValue = e.ProgressPercentage
                Me.ProgressBarControl1.Refresh()
            End If

            ' Each other report carries the shared clsDonneesAAfficherReception, and all of its
            ' fields are copied onto the controls every time. A field changed without a following
            ' report therefore appears only at the next report, as with MontrerLblTailleFichier
            ' after the download.
            If IsNothing(e.UserState) = False Then
                item = CType(e.UserState, clsDonneesAAfficherReception)
                Me.LblMessage.Text = item.TextLblMessage
                Me.LblMessageFin.Text = item.TextLblMessageFin
                Me.LblTailleFichier.Text = item.TextLblTailleFichier
                Me.ProgressBarControl1.Visible = item.MontrerProgressBar1
                Me.PictureBox3.Visible = item.MontrerPictureBox3
                Me.LblTailleFichier.Visible = item.MontrerLblTailleFichier
                Me.LblMessage.Visible = item.MontrerLblMessage
                Me.LblMessageFin.Visible = item.MontrerLblMessageFin
                Me.BtnAnnuler.Visible = item.MontrerBtnAnnuler
                Me.BtnTerminer.Visible = item.MontrerBtnTerminer
                Me.BtnTerminer.Enabled = item.GriserBtnTerminer
            End If
        End If
    End Sub
End Class
