Imports System.Data.OleDb
Imports System.IO
Imports System.Xml

Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Threading


Public Class FrmMiseAJour   ' MODES : LIGNE DE COMMANDE : MAJTURBOMAJ SILENT = Lancement de la mise à jour sans IHM

    Friend gBlnAttenteForm As Boolean = False
    Dim blnFormEnSavoirPlusLancee As Boolean = False

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        Me.Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        pbGroupe.Image = Logo.LogoBandeau
        If Logo.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Logo.LogoTurbo
        'Ajoutez un traitement de création après l'appel InitializeComponent

    End Sub

#End Region

    Private Sub Lancement_Mise_A_Jour()

        'Exécute en TACHE DE FOND car appelé par BgwReception_DoWork

        Try
            'variablez objets de classe
            Dim obj As New FormSkin
            obj.Dispose()
            MAJTooltips("Lancement de la mise à jour...")
            clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblMessage = "Démarrage de la mise à jour" & vbNewLine
            BgwReception.ReportProgress(-1, clsDonneesUtilisateurAAfficherFrmMiseAJour)
            Application.DoEvents()
            ' Détection du processus SuiteEntreprise.exe &  pour installer les mises à jour, SuiteEntreprise.exe ne doit pas être actif


            If Mode <> "SILENT" Then
                Do While DetectionProcess("Suite Entreprise") = True

                    If blInstall_donnees = False Then
                        Dim blsgb As New ClsModalMsgBox(Logo.gstrNomProduit & " est en cours d'utilisation." & vbNewLine & _
                                                        "Veuillez fermer l'application " & Logo.gstrNomProduit & " avant de cliquer sur 'OK'", "Mise à jour", MessageBoxButtons.OKCancel, MessageBoxIcon.None)
                        ShowModalMsgBoxDialog(blsgb)
                        Do While gBlnAttenteForm = True
                            Threading.Thread.Sleep(100)
                        Loop

                        If blsgb.Result = Windows.Forms.DialogResult.Cancel Then
                            End
                        End If
                    ElseIf blInstall_donnees = True Then
                        End
                    End If
                Loop
            End If

            EcrireFichierINI(IniFile, "GENERAL", "DernMiseAJour", Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year)
            gBlnAttenteForm = True
            BgwReception.ReportProgress(-3, New Object() {Me, True})
            Do While gBlnAttenteForm = True
                Threading.Thread.Sleep(100)
                Application.DoEvents()
            Loop

            If Get_NumeroVersionGlobale() = False Then
                Throw New Exception("Erreur lors de la récupération du numéro de version globale. Vérifiez votre connexion Internet")
            End If

            ' Création et test du répertoire des mises à jour en Cache
            If System.IO.Directory.Exists(Application.StartupPath & "\TurboUpdate\" & gVersion_Globale) = False Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\TurboUpdate\" & gVersion_Globale)
            End If

            If Get_ServeurTelechargement("") = False Then
                Throw New Exception("Erreur lors de la récupération du serveur de téléchargement. Vérifiez votre connexion Internet")
            End If

            clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblMessage = "Vérification de l'abonnement"
            BgwReception.ReportProgress(-1, clsDonneesUtilisateurAAfficherFrmMiseAJour)

            'controle abonnement -> non souscrit à la mise à jour
            If ControleHabilitation.Controle_Habilitation(Numero_Serie, 7) = False Then
                Throw New Exception("Vous n'êtes pas habilité à utiliser le module de mise à jour.")
            End If

            clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblMessage = "Récupération de la liste des mises à jour"
            BgwReception.ReportProgress(-1, clsDonneesUtilisateurAAfficherFrmMiseAJour)
            Application.DoEvents()

            'Récupération de la liste des fichiers à MAJ via un fichier XML sur le serveur
            If Get_Liste_Version_Fichier() = False Then Throw New Exception("La récupération de la liste des mises à jour s'est mal déroulée.")

            'Contôle s'il y a une MAJ à installer via la  liste_maj.xml et fichier MAJ.ini
            If MiseAJourNecessaire() = False Then
                If blTelech_donnees = False Then
                    MAJNBEssais(0)
                    'Variable remise à 1 si aucune installation 
                    MAJFaireInstallation(1)

                Else
                    MAJFaireInstallation(1)
                End If
                If blInstall_donnees = False Then
                    EcrireFichierINI(IniFile, "GENERAL", "NumVersion", gVersion_Globale)
                    EcrireFichierINI(IniFile, "GENERAL", "InstallationMAJ", 0)
                    EcrireFichierINI(IniFile, "GENERAL", "InstallationDONNEES", 0)
                    MAJNBEssais(0)
                ElseIf blInstall_donnees = True Then
                    EcrireFichierINI(IniFile, "GENERAL", "InstallationDONNEES", 0)
                End If
                Throw New Exception("Votre logiciel est à jour. Aucune mise à jour n'a été installée.")
            End If


            'IDENTIFIANT NUMERO DE SERIE UTILISATEUR EN <<CACHE>>
            If Mode = "SILENT" Then
                'Process:  on vérifie le /MODE(/SILENT) SI SILENT   & ON EST EN BACKGROUND
                MAJTooltips("Entrée en file d'attente..")
                Dim _Cls_Etat_File_Attente As Cls_Etat_File_Attente
                Dim intTpsAttente As Long = CST_TEMPS_FILE_ATTENTE_DEFAUT

                Do
                    'Stopper la mise à jour avant le lancement(variable globale FLAG_ARRET_MAJ)
                    If Interruption_Utilisateur = True Then Throw New Exception("Mise à jour interrompue")
                    ' 2 - on stocke l'appel à la fonction Etat_File_Attente qui renvoi 3 infos: 
                    _Cls_Etat_File_Attente = Etat_file_Attente()

                    If _Cls_Etat_File_Attente.blnOK = True Then
                        'Logique IF 
                        ' 1 - Rendez-vous autorisé(status =  "OK" et URL SERVEUR CACHE <> "") -> 
                        Exit Do
                    Else

                        If _Cls_Etat_File_Attente.strTextEtat = "ATTENTE" Then
                            intTpsAttente = _Cls_Etat_File_Attente.Temps_Attente
                            MAJTooltips(_Cls_Etat_File_Attente.strTextTooltip)
                        Else
                            ' 3 -   Quitter le processus NumClient_OK étant à OK, il faut éviter l'interrogation permanante du serveur du serveur d'attente (file_attente.php)
                            Throw New Exception(_Cls_Etat_File_Attente.strTextEtat)
                        End If

                    End If
                    ' 4 - et / ou Attendre le temps de réponse renvoyé par le serveur d'attente ( variable poss par refréfence)
                    Threading.Thread.Sleep(CInt(intTpsAttente))
                Loop
            End If


            'Prépare les objets à télécharger
            byteTotal = RecupTailleFichiersATelecharger()

            ' lancement du téléchargement
            'Récup de la liste des fichiers à télécharger avec la fonction Telechargement_Mise_A_Jour



            ' Mise à jour des fichiers soit en TACHE DE FOND (automatisé) soit en version normale(avec affichage du module)

            'Si le téléchargement en TACHE DE FOND  se déroule correctement
            If Telechargement_Mise_A_Jour() = False Then
                'on incrémente le nombre d'essais avec Calcul_NB_essais
                MAJNBEssais(-1)
                Throw New Exception("Le téléchargement des mises à jour s'est mal déroulé.")
            End If

            'Fichiers vidés dans le répertoire cache par Installation_Mise_A_Jour


            ' Envoi au serveur que le téléchargement est terminé -  si en mode silent ET que la première partie du tel(les données) n'est pas effectuée
            If Mode = "SILENT" Then
                OpenUrl(ServeurWeb & "file_attente.php?&numero_serie=" & Numero_Serie & "&termine=true")
                If blTelech_donnees = False Then
                    'Pour éviter login sur Suite Entreprise avant installation au démarrage
                    MAJNBEssais(0)
                    MAJFaireInstallation(1)
                    If DetectionProcess("Suite Entreprise") = False Then
                        If DevExpress.XtraEditors.XtraMessageBox.Show("Le téléchargement des mises à jour est terminé." & vbNewLine & "Voulez-vous lancer l'installation maintenant ?", "Mise à jour", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Shell(Application.ExecutablePath & " /NODETECT", AppWinStyle.NormalFocus)
                        End If
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show("Le téléchargement de la mise à jour de la " & Logo.gstrNomProduit & " est terminé." & vbNewLine & "L'installation débutera lors de la prochaine fermeture du logiciel.", "Mise à jour : Téléchargement terminé", MessageBoxButtons.OK, MessageBoxIcon.Information)  'Si application active alors afficher msgbox :
                    End If
                ElseIf blTelech_donnees = True Then
                    'On Indique que la premiere partie du téléchargement est OK (concerne la base de données)
                    EcrireFichierINI(IniFile, "GENERAL", "InstallationDONNEES", 1)
                End If

            End If
            'Fin de la tache de fond(téléchargement)
            If Mode <> "SILENT" Then
                If Installation_Mise_A_Jour() = False Then
                    Throw New Exception("Certaines mises à jour n'ont pas été effectuées. Veuillez relancer la mise à jour.")
                End If


                If FlagMAJonQuit Then
                    Shell(Application.StartupPath & "\MAJTurboMAJ2009.exe " & gVersion_Globale, AppWinStyle.NormalFocus)
                    End

                End If

                'Pas de mise à jour des donnees si mode silent
                clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblMessageFin = "La mise à jour s'est bien déroulée."
                'Ecriture du nouveau numero de version si MAJ réussie    --permet à turboupdate de faire le test sur less données a installer si esmod =1 ...IniUpdate = MAJ.INI
                If IsNumeric(gVersion_Globale) = True AndAlso blInstall_donnees = False Then
                    EcrireFichierINI(IniFile, "GENERAL", "NumVersion", gVersion_Globale)
                    EcrireFichierINI(IniFile, "GENERAL", "InstallationMAJ", 0)
                    EcrireFichierINI(IniFile, "GENERAL", "InstallationDONNEES", 0)
                    'Remise a zero du compteur dans le fichier MAJ.INI
                    MAJNBEssais(0)
                ElseIf blInstall_donnees = True Then
                    EcrireFichierINI(IniFile, "GENERAL", "InstallationDONNEES", 0)
                    Interruption_Utilisateur = True
                End If
            End If


        Catch ex As Exception
            Ecrit_Log(ex.Message)
            clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblMessageFin = ex.Message
        Finally
            clsDonneesUtilisateurAAfficherFrmMiseAJour.EnableLblMessage = False
            clsDonneesUtilisateurAAfficherFrmMiseAJour.EnableLblTailleFichier = False
            clsDonneesUtilisateurAAfficherFrmMiseAJour.EnableProgressBar1 = False
            clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblBtnAnnuler = "Terminer"
            clsDonneesUtilisateurAAfficherFrmMiseAJour.EnablePictureBox3 = False
            TurboUpdateSilent.Visible = False
            BgwReception.ReportProgress(-1, clsDonneesUtilisateurAAfficherFrmMiseAJour)
            Application.DoEvents()
        End Try

    End Sub

    Public Function Telechargement_Mise_A_Jour() As Boolean

        ' Contrôle s'il y a une MAJ à installer via la  liste_maj.xml 
        Dim tableauliste_version_fichier As DataSet
        Try
            tableauliste_version_fichier = New DataSet
            tableauliste_version_fichier.ReadXml(Application.StartupPath & "\Liste_MAJ.XML")
            If tableauliste_version_fichier.Tables.Count > 0 Then
                gListe_Fichier_A_Installer = New List(Of Cls_Fichier_A_Mettre_A_Jour)
                For i = 0 To tableauliste_version_fichier.Tables(0).Rows.Count - 1
                    'On sélectionne les fichiers de mises à jour à déclarer dans le catalogue
                    If (blInstall_donnees = False AndAlso blTelech_donnees = False) OrElse UCase(System.IO.Path.GetExtension(tableauliste_version_fichier.Tables(0).Rows(i)("Nom"))) = ".ACCDB" Then
                        With tableauliste_version_fichier.Tables(0).Rows(i)
                            If ControleMAJ(.Item("Nom"), .Item("Version"), .Item("Date_Modification")) = True Then
                                clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblMessage = "Récupération du fichier " & .Item("Nom") & " "
                                BgwReception.ReportProgress(-1, clsDonneesUtilisateurAAfficherFrmMiseAJour)
                                Application.DoEvents()
                                'Copie du fichier
                                'Si la mise en cache échoue on quitte
                                'premier controle on test sur les données sont déjà en cache puis on télécharge
                                If TestDejaEnCache(.Item("Nom"), .Item("Version"), .Item("Date_Modification")) = False Then
                                    If Get_Fichier_A_Jour(ServeurWebTelechargement, .Item("Nom")) = False Then
                                        Return False
                                    End If
                                End If
                                'Ajout dans le catalogue
                                gListe_Fichier_A_Installer.Add(New Cls_Fichier_A_Mettre_A_Jour(.Item("Nom"), .Item("MAJ")))
                            End If
                        End With
                    End If
                Next
            End If
            Return True
        Catch ex As Exception
            Ecrit_Log(ex.Message)
            Return False
        End Try

    End Function

    Public Sub MAJTooltips(ByVal StrTexteAAfficher As String)
        TurboUpdateSilent.Text = StrTexteAAfficher
    End Sub

    Private Sub FrmMiseAJour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Mode = "SILENT" Then
            MAJTooltips("Préparation du téléchargement..")
            If blTelech_donnees Then
                TurboUpdateSilent.Visible = False
            Else
                TurboUpdateSilent.Visible = True
            End If
        Else
            BtnAnnuler.Focus()
            ProgressBar1.Visible = False
            TurboUpdateSilent.Visible = False
        End If

        BgwReception.RunWorkerAsync()

    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Interruption_Utilisateur = True
        Me.Close()

    End Sub

    Private Sub AnnulerTelechargement_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles AnnulerTelechargement.Click

        'Lors du téléargement en fond uniquement (Mode silent)
        Interruption_Utilisateur = True
        TurboUpdateSilent.Visible = False

        Me.Close()

    End Sub

    Public Sub TurboUpdateSilent_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TurboUpdateSilent.DoubleClick
        If blnFormEnSavoirPlusLancee = False Then
            blnFormEnSavoirPlusLancee = True
            Dim FrmEnSavoirPlus As New FormEnSavoirPlus
            FrmEnSavoirPlus.ShowDialog()
            blnFormEnSavoirPlusLancee = False
        End If
    End Sub

    Private Sub EnSavoirPlus_Click(ByVal sender As System.Object,
             ByVal e As System.EventArgs) Handles EnSavoirPlus.Click
        Dim FrmEnSavoirPlus As New FormEnSavoirPlus
        FrmEnSavoirPlus.ShowDialog()
    End Sub

#Region "BackgroundWorker"

    Private Sub bgwReception_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgwReception.DoWork
        Lancement_Mise_A_Jour()
    End Sub

    Private Sub bgwReception_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwReception.ProgressChanged
        If e.ProgressPercentage = -3 Then
            'Detection du proxy (Dégeu mais il fallait le mettre qqpart)
            Application.DoEvents()
            DetectionProxy(e.UserState(0), e.UserState(1))
            gBlnAttenteForm = False
            Exit Sub
        ElseIf e.ProgressPercentage <> -1 Then
            'Rempli la progress par le pourcentage
            ProgressBar1.EditValue = e.ProgressPercentage
            ProgressBar1.Refresh()
        End If

        If IsNothing(e.UserState) = False Then
            Dim clsDonnees As clsDonneesAAfficherFrmMiseAJour = CType(e.UserState, clsDonneesAAfficherFrmMiseAJour)
            LblMessage.Text = clsDonnees.TextLblMessage
            LblFinMessage.Text = clsDonnees.TextLblMessageFin
            ProgressBar1.Visible = clsDonnees.EnableProgressBar1
            PictureBox3.Visible = clsDonnees.EnablePictureBox3
            LblTailleFichier.Visible = clsDonnees.EnableLblTailleFichier
            LblMessage.Visible = clsDonnees.EnableLblMessage
            LblFinMessage.Visible = clsDonnees.EnableLblMessageFin
            BtnAnnuler.Visible = clsDonnees.EnableBtnAnnuler
            LblTailleFichier.Text = clsDonnees.TextLblTailleFichier
            BtnAnnuler.Text = clsDonnees.TextLblBtnAnnuler

        End If
    End Sub
#End Region

    Private Function Etat_file_Attente() As Cls_Etat_File_Attente


        'comportement d'attente - 
        ' 1 - Rendez-vous autorisé ( "OK" + URL SERVEUR CACHE <> "") -> 
        ' 2 - Mise en atttente du PC - ayant un param version_arret = OK et jusqu'à acquisition de l'OK ("NOK::paramtemps_attente::numero_client_position")
        ' 3 - Quitter le processus de MAJ si retour contient "ARRET"
        ' 4 - Tout autre cas de figure : ex erreur -> on quitte le processus de MAJ en renvoyant l'erreur

        ' requete type: http://localhost/suiteEV2_V3/FILE_ATTENTE.PHP?numero_serie=12345678&version_arret=OK

        ' RETOUR ARRET
        ' RETOUR NOK::10::56
        ' RETOUR OK::SUITEENTREPRISE_DOCUMENTS

        ' on quitte si le status n'est pas NOK et que l'url du serveur cache est inexistant  = parametre_2 <>"" 
        ' on récupérer l'adresse du serveur de cache et on quitte 
        Dim rtrnCls_Etat_File_Attente As New Cls_Etat_File_Attente

        Try


            MAJTooltips("Entrée dans la file d'attente..")

            Dim strmd5 As String = Internet.OpenUrl(ServeurWeb & "file_attente.php?&numero_serie=" & Numero_Serie & "&version_arret=OK&type_suite=SEV2")
            Dim strArr As String()   ' NOK : 3 éléments  --- OK : 2
            strArr = Split(strmd5, "::")


            If strArr(0) = "ARRET" Then
                rtrnCls_Etat_File_Attente.blnOK = False
                rtrnCls_Etat_File_Attente.strTextEtat = "ARRET"

            ElseIf strArr(0) = "OK" Then

                'Controle serveur cache OK ?
                If strArr.Length = 2 AndAlso strArr(1) <> "" Then
                    ServeurWebTelechargement = strArr(1)
                    rtrnCls_Etat_File_Attente.blnOK = True
                    rtrnCls_Etat_File_Attente.strTextEtat = "OK"
                    rtrnCls_Etat_File_Attente.strTextTooltip = "Téléchargement en cours ..."
                Else
                    rtrnCls_Etat_File_Attente.blnOK = False
                    rtrnCls_Etat_File_Attente.strTextEtat = "ERREUR_SERVEUR_TELECHARGEMENT"
                End If

            ElseIf strArr(0) = "NOK" Then
                If strArr.Length = 3 Then
                    'Controle serveur cache OK ?
                    If strArr(1) <> "" AndAlso IsNumeric(strArr(1)) Then
                        rtrnCls_Etat_File_Attente.blnOK = False
                        rtrnCls_Etat_File_Attente.strTextEtat = "ATTENTE"
                        rtrnCls_Etat_File_Attente.Temps_Attente = CLng(strArr(1))
                        rtrnCls_Etat_File_Attente.strTextTooltip = "Position dans la file d'attente : " & strArr(2)
                    Else
                        rtrnCls_Etat_File_Attente.blnOK = False
                        rtrnCls_Etat_File_Attente.strTextEtat = "ERREUR_SERVEUR_TELECHARGEMENT"
                    End If
                Else
                    rtrnCls_Etat_File_Attente.blnOK = False
                    rtrnCls_Etat_File_Attente.strTextEtat = "ERREUR_INTERROGATION_FILE_ATTENTE"
                End If
            Else
                rtrnCls_Etat_File_Attente.blnOK = False
                rtrnCls_Etat_File_Attente.strTextEtat = "ERREUR_INTERROGATION_FILE_ATTENTE"
            End If

        Catch ex As Exception
            rtrnCls_Etat_File_Attente.blnOK = False
            rtrnCls_Etat_File_Attente.strTextEtat = ex.Message
        End Try
        Return rtrnCls_Etat_File_Attente
    End Function

    Private Sub BgwReception_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwReception.RunWorkerCompleted
        If Mode = "SILENT" Or blInstall_donnees Then
            Me.Close()
        Else
            BtnAnnuler.Text = "Terminer"
        End If


    End Sub


    Private Delegate Function ShowModalMsgBoxHandler(ByRef Clsmsgbox As ClsModalMsgBox) As MsgBoxResult
    Public Function ShowModalMsgBoxDialog(ByRef Clsmsgbox As ClsModalMsgBox) As MsgBoxResult
        Dim result As MsgBoxResult
        If Me.InvokeRequired Then
            gBlnAttenteForm = True
            Me.BeginInvoke(New ShowModalMsgBoxHandler(AddressOf ShowModalMsgBoxDialog), New Object() { _
                   Clsmsgbox _
                   })
        Else
            result = CType(DevExpress.XtraEditors.XtraMessageBox.Show(Clsmsgbox.StrContenuMsgBox, Clsmsgbox.strCaptionMsgbox, Clsmsgbox.MsgBoxButtons, Clsmsgbox.IconMsgBox), MsgBoxResult)
            gBlnAttenteForm = False
            Clsmsgbox.Result = result
            Return result
        End If
    End Function

End Class
