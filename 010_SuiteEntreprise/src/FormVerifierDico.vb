' Shows the dictionary's path, language, ISO code, entry count and three project folders from
' global values, then runs the dictionary check on a BackgroundWorker when the user clicks the
' check button. The worker reports through ProgressChanged using negative codes rather than
' percentages, with the data passed in a shared object. Code -1 hands over a pending list row and
' the state of the current item, and -2 asks the UI thread to build the forms collection. When the
' worker ends, the finish button is re-enabled and a summary label is set.
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Public Class FormVerifierDico

    Sub New()

        ' Cet appel de méthode est requis par le Concepteur Windows Form.
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        LogoGroupeBP.Image = General.LogoBandeau
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

#Region "------------------------Fonctions et Procédures--------------------------"

    ''' <summary>
    ''' Runs on the worker thread through DoWork. It passes the global dictionary file, the three
    ''' project folders and the progress list view.
    ''' </summary>
    Private Sub ActiverLanguesVerifierDictionnaire()
        LanguesVerifierDictionnaire(gstrFichierDico, gstrRepertoireProjetSEv2, gstrRepertoireProjetTurboDLL, gstrRepertoireProjetBPEtew,
                                    ListViewAvancement)
    End Sub


#End Region

#Region "---------------------------------Evènements------------------------------"


    Private Sub FormVerifierDico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtEmplacement.Text = gstrFichierDico
        lblLangueDico.Text = gstrLangueDico
        lblCodeIsoDico.Text = gstrCodeIsoDico
        lblNbEntreesDico.Text = CStr(gintNBEntrees)
        txtProjetSEv2.Text = gstrRepertoireProjetSEv2
        txtProjetTurboDLL.Text = gstrRepertoireProjetTurboDLL
        txtProjetBPEtew.Text = gstrRepertoireProjetBPEtew
        btnTermine.Visible = False

    End Sub

    Private Sub btnVerifier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVerifier.Click

        ' Both buttons are disabled first so that a second click cannot call RunWorkerAsync while
        ' the worker is busy, which would throw InvalidOperationException.
        btnVerifier.Enabled = False
        btnPrecedent.Enabled = False

        ' RunWorkerAsync returns at once, so the buttons below are swapped while the check is
        ' still running.
        bgwAdminLangues.RunWorkerAsync()
        btnVerifier.Visible = False
        btnPrecedent.Enabled = True
        btnPrecedent.Visible = False
        btnTermine.Visible = True

    End Sub

    Private Sub bgwAdminLangues_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwAdminLangues.DoWork
        ActiverLanguesVerifierDictionnaire()
    End Sub

    Private Sub bgwAdminLangues_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwAdminLangues.ProgressChanged
        ' The finish button stays disabled while reports arrive, until RunWorkerCompleted enables
        ' it again.
        btnTermine.Enabled = False

        Select Case e.ProgressPercentage
            Case -1
                If objDonneesAAfficherAdminLangue.LigneListView IsNot Nothing Then
                    ListViewAvancement.Items.Add(objDonneesAAfficherAdminLangue.LigneListView)
                    ' The row is cleared after it is added so that a later -1 report without a new
                    ' row does not add it again.
                    objDonneesAAfficherAdminLangue.LigneListView = Nothing
                End If

                If objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing Then
                    objDonneesAAfficherAdminLangue.SetEtatItemEncours(ListViewAvancement)
                End If
            Case -2
                ' The collection is built here rather than in DoWork so that it runs on the thread
                ' that started the worker.
                objDonneesAAfficherAdminLangue.lstCollectionFormsProjet = LanguesCreerCollectionForms()
        End Select


    End Sub

    Private Sub bgwAdminLangues_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAdminLangues.RunWorkerCompleted
        ' Re-enabled whether the check succeeded or failed.
        btnTermine.Enabled = True

        ' The summary tells the check's error, or the texts that the check added, once it has run.
        If e.Error IsNot Nothing Then
            lblResumeTraitement.Text = "La vérification du dictionnaire a échoué : " & e.Error.Message
        ElseIf gintNBEntreesAjoutees = 0 Then
            lblResumeTraitement.Text = "Tous les textes du projet sont dans le dictionnaire."
        Else
            lblResumeTraitement.Text = CStr(gintNBEntreesAjoutees) & " textes ont été ajoutés au dictionnaires. Penser à les traduire."
        End If
    End Sub

#End Region


End Class
