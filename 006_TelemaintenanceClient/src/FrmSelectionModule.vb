' Lets the user choose which modules to send, then checks online whether an intervention is open
' for sending data. Each checkbox handler copies its state into a flag on Main, and closing the
' form also stores the TSS option. On load, the data folder for the current profile is shown and a
' background worker is started. The worker first asks the UI thread to run proxy detection and
' waits for it to finish. It then queries the intervention status and reports the message and the
' Next-button state back to the UI thread, while the dialog result tells the caller to continue,
' go back or cancel.
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Public Class FrmSelectionModule
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handshake flag between the worker and the UI thread: set True before the proxy request is
    ''' reported, polled by the worker while it waits, and cleared by the progress handler once
    ''' proxy detection has run.
    ''' </summary>
    Friend gBlnAttenteForm As Boolean = False

    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()


        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = Logo.IconeSuiteEntreprise
        pbLogo.Image = Logo.LogoSuiteEntreprise
        pbGroupe.Image = Logo.LogoBandeau

    End Sub

    Private Sub FrmSelectionModule_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This runs whatever the dialog result, so Cancel and Previous also record the TSS choice.
        Main.blnEnvoyerBaseTSS = chkTSS.Checked
    End Sub

    Private Sub Form_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Me.HelpProvider1.HelpNamespace = Application.StartupPath & "\Suite_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Accueil/Turbomaintenance.htm")
        ' Marking the event handled stops the help request from being passed on to parent
        ' controls.
        hlpevent.Handled = True
    End Sub

    Private Sub RadioUniquement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioUniquement.CheckedChanged
        Dim Control As Object
        Select Case RadioUniquement.Checked
            Case False
                Main.TousModules = True
                ' Only direct children of the form are scanned, and InStr is nonzero when "Check"
                ' appears anywhere in the name, so CheckEffets, for example, is disabled when all
                ' modules are chosen.
                For Each Control In Me.Controls
                    If InStr(Control.Name, "Check") Then Control.Enabled = False
                Next
            Case True
                Main.TousModules = False
                For Each Control In Me.Controls
                    If InStr(Control.Name, "Check") Then Control.Enabled = True
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Each module checkbox handler copies its box state into its own Main flag, so each flag
    ''' always equals the last state of its box.
    ''' </summary>
    Private Sub CheckEffets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEffets.CheckedChanged
        Select Case CheckEffets.Checked
            Case False
                Main.CocheEffet = False
            Case True
                Main.CocheEffet = True
        End Select
    End Sub

    Private Sub CheckVirements_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckVirements.CheckedChanged
        Select Case CheckVirements.Checked
            Case False
                Main.CocheVirement = False
            Case True
                Main.CocheVirement = True
        End Select
    End Sub

    Private Sub CheckPrelevement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPrelevement.CheckedChanged
        Select Case CheckPrelevement.Checked
            Case False
                Main.CochePrelevement = False
            Case True
                Main.CochePrelevement = True
        End Select
    End Sub

    Private Sub CheckTransmission_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckTransmission.CheckedChanged
        Select Case CheckTransmission.Checked
            Case False
                Main.CocheTeletransmission = False
            Case True
                Main.CocheTeletransmission = True
        End Select
    End Sub

    Private Sub CheckVirementsEuro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckVirementsEuro.CheckedChanged
        Select Case CheckVirementsEuro.Checked
            Case False
                Main.CocheVirementEuro = False
            Case True
                Main.CocheVirementEuro = True
        End Select
    End Sub

    Private Sub CheckReleve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckReleve.CheckedChanged
        Select Case CheckReleve.Checked
            Case False
                Main.CocheReleve = False
            Case True
                Main.CocheReleve = True
        End Select
    End Sub


    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Continuing is refused while DetectionProcess reports "Suite Entreprise"; the dialog then
        ' stays open and the user may retry.
        If Main.DetectionProcess("Suite Entreprise") = False Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            XtraMessageBox.Show("La Suite Entreprise est en cours d'utilisation. Veuillez fermer la Suite Entreprise avant de continuer.")
        End If
    End Sub

    Private Sub BtnPrecedent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrecedent.Click
        ' Previous closes with Retry, which keeps it distinct from both OK and Cancel for the
        ' caller.
        DialogResult = Windows.Forms.DialogResult.Retry
    End Sub

    Private Sub FrmSelectionModule_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'MODIF ENVOI CHEMIN DONNEES
        Dim Index As Integer
        ' The profile name comes from the INI file and defaults to "_DEFAULT_". If the XML config
        ' has no such profile (index -1), the _DEFAULT_ profile's data path is used instead.
        Dim Profil As String = LireFichierINI(IniFile, "GENERAL", "Profil", "_DEFAULT_")
        Index = GConfigXMLSe.RecupIndexProfils(Profil)
        Dim Chemin As String = Application.StartupPath & "\DONNEES\"
        If Not Index = -1 Then
            Chemin = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils(Profil)).CHEMINDONNEES
        Else
            Chemin = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
        End If
        ' A trailing backslash is added when missing, so C:\Data becomes C:\Data\ before it is
        ' displayed.
        If Not (Microsoft.VisualBasic.Right(Chemin, 1) = "\") Then
            Chemin = Chemin & "\"
        End If
        LblRepertoireBases.Text = "Répertoire des bases : " & Chr(13) & Chr(10) & Chemin
        ' The Internet progress and text references are cleared before the worker starts its
        ' requests.
        Internet.RichTextBoxInternet = Nothing
        Internet.ProgressBarInternet = Nothing
        Internet.LblTailleFichierInternet = Nothing
        ' Detection runs on the worker so the form stays responsive, and its results return only
        ' through ProgressChanged.
        bgwSelection.RunWorkerAsync()
    End Sub

    Public Sub DetectionIntervention()
        gBlnAttenteForm = True

        ' Progress -3 asks the UI thread to run proxy detection with this form. The loop below
        ' blocks the worker until that handler sets gBlnAttenteForm back to False.
        bgwSelection.ReportProgress(-3, New Object() {Me, True})
        'lance la fenetre de proxy
        While gBlnAttenteForm
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        End While

        ' The exact answers AUCUNE_INTERVENTION and EN_COURS keep Next disabled. Any other answer
        ' containing OK::, such as OK::42, enables it, and every remaining answer is shown in full
        ' as an error message.
        Dim ReceptionIDIntervention As String = Internet.Controle_Intervention(Num_serie, "ENVOI")
        Select Case ReceptionIDIntervention
            Case "AUCUNE_INTERVENTION"
                clsDonneesUtilisateurSelection.TextLblMessage = "Aucune intervention n'a été trouvée." & vbCrLf & "Contacter votre banque pour créer une intervention."
                clsDonneesUtilisateurSelection.EnabledBtnSuivant = False

            Case "EN_COURS"
                clsDonneesUtilisateurSelection.TextLblMessage = "Une intervention est déjà en cours de résolution."
                clsDonneesUtilisateurSelection.EnabledBtnSuivant = False

            Case Else
                If InStr(ReceptionIDIntervention, "OK::") Then
                    clsDonneesUtilisateurSelection.TextLblMessage = "Une intervention est ouverte pour l'envoi de vos données. Cliquez sur le bouton ""Envoi >>"" pour continuer."
                    clsDonneesUtilisateurSelection.EnabledBtnSuivant = True
                Else
                    clsDonneesUtilisateurSelection.TextLblMessage = "Une erreur est intervenue pendant la détection de l'intervention." & vbCrLf & "Veuillez contacter votre banque." & vbCrLf & vbCrLf & "Message d'erreur : " & vbCrLf & ReceptionIDIntervention
                    clsDonneesUtilisateurSelection.EnabledBtnSuivant = False
                End If
        End Select

        ' Progress -1 signals the final result. The handler reads it from the shared
        ' clsDonneesUtilisateurSelection rather than from UserState.
        bgwSelection.ReportProgress(-1, clsDonneesUtilisateurSelection)
    End Sub

    Private Sub bgwSelection_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSelection.DoWork
        ' The whole detection, including the wait for proxy detection, runs on the worker thread.
        DetectionIntervention()
    End Sub

    Private Sub bgwSelection_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSelection.ProgressChanged
        'détection inter
        If e.ProgressPercentage = -3 Then
            's'il y a une erreur de proxy
            Me.Refresh()
            ' UserState is the object array sent with progress -3: the form to use and the flag
            ' passed on to DetectionProxy.
            Dim proxyForm As Form = CType(e.UserState(0), Form) 'recupere la fenetre de proxy
            DetectionProxy(proxyForm, e.UserState(1)) 'detecte le proxy
            e.UserState(0) = proxyForm
            Me.Refresh()
            ' Clearing the flag releases the worker waiting in DetectionIntervention, which then
            ' sends its intervention request.
            gBlnAttenteForm = False

        Else
            ' Any progress value other than -3 is treated as the final result and updates the
            ' label and the Next button.
            LblMessage.Text = clsDonneesUtilisateurSelection.TextLblMessage
            BtnSuivant.Enabled = clsDonneesUtilisateurSelection.EnabledBtnSuivant
        End If
    End Sub
End Class
