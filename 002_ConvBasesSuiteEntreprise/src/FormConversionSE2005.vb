Imports System.IO
Imports System.ComponentModel

''' <summary>
''' The conversion window of the Suite Entreprise 2005. The conversion runs in bgwConversion, once
''' for the folders already checked by TestLancementConvSE, or once for each profile of the SE2005
''' Config.xml when profiles are managed. The converters and the helpers of General report what
''' they do through MajProgressBar, MajNombreEnregistrements and MajResultatModule, which hand the
''' shared clsDonneesAAfficherConversionSE to the form through ReportProgress. The conversion
''' report (Rapport_de_conversion) is edited in bgwEditionRapport, at the end of a run over the
''' profiles and on btnRapport.
''' </summary>
Partial Public Class FormConversionSE2005

    ''' <summary>
    ''' blnListeProfilAtraiter: the profiles of the SE2005 Config.xml are converted one after the
    ''' other; strRepertoireSE is then the folder of the Suite Entreprise 2005, whose Donnees,
    ''' Remises and AFB subfolders stand for the folders a profile leaves empty.
    ''' </summary>
    Public Sub New(ByVal blnListeProfilAtraiter As Boolean, ByVal strRepertoireSE As String)
        MyBase.New()

        InitializeComponent()

        mblnListeProfilAtraiter = blnListeProfilAtraiter
        mstrRepertoireSE = strRepertoireSE

        If Logo.IconeSuiteEntreprise IsNot Nothing Then Me.Icon = Logo.IconeSuiteEntreprise
        If Logo.LogoSuiteEntreprise IsNot Nothing Then pbLogo.Image = Logo.LogoSuiteEntreprise
        If Logo.LogoBandeau IsNot Nothing Then pbGroupe.Image = Logo.LogoBandeau

        ' Status icons of the modules.
        If ImageOK Is Nothing Then ImageOK = My.Resources.Resources.statut_ok
        If ImageNOK Is Nothing Then ImageNOK = My.Resources.Resources.statut_erreur
        If ImageNC Is Nothing Then ImageNC = My.Resources.Resources.statut_nc
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Conversion"

    Private Sub FormConversionSE2005_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneralAfficherForm(Me)
        lblCheminBases.Text = gstrRepAnciennesBases
        lblProfilTraite.Text = gstrProfilEncoursDeTraitement

        ' The conversion starts with the window.
        bgwConversion.RunWorkerAsync()
    End Sub

    Private Sub bgwConversion_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwConversion.DoWork

        Try
            ' A new report for this run; Init keeps the profiles of the previous one.
            clsDonneesRapportConversionSE.Init()
            clsDonneesRapportConversionSE.ProfilsTraites = New List(Of clsProfilsTraites)

            If mblnListeProfilAtraiter Then
                ConvertirProfils()
            Else
                clsDonneesUtilisateurConversionSE.maxProgressTotal = 1
                ConvertirBases()
                AvancerProgressionTotale()
            End If

        Catch ex As Exception
            AvertissementUtilisateur(ex.Message, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, , True)
        End Try

    End Sub

    ''' <summary>
    ''' Converts the folders of each profile of the SE2005 Config.xml, then shows the report. Each
    ''' profile gets its entry in the report before its checks, so that what AvertissementUtilisateur
    ''' records goes to it.
    ''' </summary>
    Private Sub ConvertirProfils()
        Dim tabProfils() As CONFIG_SE2005_PROFILS = ConfigXMLSE2005.PROFILS

        If tabProfils Is Nothing Then tabProfils = New CONFIG_SE2005_PROFILS() {}
        clsDonneesUtilisateurConversionSE.maxProgressTotal = Math.Max(tabProfils.Length, 1)

        For Each objProfil As CONFIG_SE2005_PROFILS In tabProfils
            Dim strCheminDonnees, strCheminRemises, strCheminAFB As String
            Dim strCheminDonneesNv, strCheminRemisesNv, strCheminAFBNv As String

            gstrProfilEncoursDeTraitement = objProfil.NOM

            ' A folder the profile leaves empty is the one of the SE2005 folder, as in Bpeuro.ini.
            strCheminDonnees = objProfil.CHEMINDONNEES
            If String.IsNullOrEmpty(strCheminDonnees) Then strCheminDonnees = Path.Combine(mstrRepertoireSE, "Donnees")
            strCheminRemises = objProfil.CHEMINREMISES
            If String.IsNullOrEmpty(strCheminRemises) Then strCheminRemises = Path.Combine(mstrRepertoireSE, "Remises")
            strCheminAFB = objProfil.CHEMINAFB
            If String.IsNullOrEmpty(strCheminAFB) Then strCheminAFB = Path.Combine(mstrRepertoireSE, "AFB")

            ' The new folders are the old ones under the SEv2 folder instead of the SE2005 one.
            strCheminDonneesNv = Replace(strCheminDonnees, gStrRepertoireSE2005, gStrRepertoireSEv2, 1, -1, CompareMethod.Text)
            strCheminRemisesNv = Replace(strCheminRemises, gStrRepertoireSE2005, gStrRepertoireSEv2, 1, -1, CompareMethod.Text)
            strCheminAFBNv = Replace(strCheminAFB, gStrRepertoireSE2005, gStrRepertoireSEv2, 1, -1, CompareMethod.Text)

            Dim objProfilTraite As New clsProfilsTraites(objProfil.NOM, strCheminDonnees)
            clsDonneesRapportConversionSE.ProfilsTraites.Add(objProfilTraite)

            Try
                Select Case TestLancementConvSE(True, mstrRepertoireSE, strCheminDonnees, strCheminDonneesNv, strCheminRemises, strCheminRemisesNv, strCheminAFB, strCheminAFBNv, gStrRepertoireSEv2)
                    Case 0 'OK
                        ConvertirBases()
                    Case 1 'Deja créer
                        ' Only the configuration of the profile is taken up again.
                        RepriseConfigXMLEtIni()
                End Select
            Catch ex As Exception
                AvertissementUtilisateur(ex.Message, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Compteurs du rapport
            clsDonneesRapportConversionSE.LblNbBDDTraitees += 1
            If objProfilTraite.TachesTraitees.Exists(Function(t) t.Type = "ERREUR") Then
                clsDonneesRapportConversionSE.LblNbAvecErreurs += 1
                objProfilTraite.Status = ImageNOK
            Else
                clsDonneesRapportConversionSE.LblNbSansErreurs += 1
                objProfilTraite.Status = ImageOK
            End If

            AvancerProgressionTotale()
        Next

        clsDonneesUtilisateurConversionSE.AfficherbtnRapport = True
        clsDonneesUtilisateurConversionSE.EditerLeRapport = True
    End Sub

    ''' <summary>
    ''' Converts the old bases of gstrRepAnciennesBases into new bases in gstrRepNouvellesBases:
    ''' the old bases are brought up to date, copied as their Ini work copies beside the blank new
    ''' bases (Temp), each module is converted, then the new bases take their names, the
    ''' configuration is taken up and RapportConversion.txt marks the old folder as converted.
    ''' False at the first step that fails; the new bases are then not put in place.
    ''' </summary>
    Private Function ConvertirBases() As Boolean
        Dim blnConversionOK As Boolean

        ' Vide l'interface pour ces bases
        clsDonneesUtilisateurConversionSE.Init()
        clsDonneesUtilisateurConversionSE.curseurFormAAfficher = Cursors.WaitCursor
        clsDonneesUtilisateurConversionSE.InitInterface = True
        MajProgressBar("Conversion des bases du répertoire : " & gstrRepAnciennesBases, GereProgressBar.Continuer)

        ' Mise à jour des anciennes bases
        If Not MiseAJourBasesDeDonnees() Then
            Return False
        End If

        ' Copies de travail des anciennes bases
        MajProgressBar("Copie des bases de la Suite Entreprise 2005...", GereProgressBar.Continuer)
        For Each bi As clsBasesInitialesSE In objBasesDeDonneesSE.BasesInitiales.BasesIntiales
            If bi.BasePresente AndAlso Not CompacterBase(gstrRepAnciennesBases, gstrRepNouvellesBases, bi.NomBase, gstrExtentionAncienneBases, "Ini") Then
                Return False
            End If
        Next

        ' Bases vierges de la SEv2
        MajProgressBar("Copie des bases vierges de la Suite Entreprise v2...", GereProgressBar.Continuer)
        For Each bc As clsBasesCiblesSE In objBasesDeDonneesSE.BasesCibles.BasesCibles
            If Not CompacterBase(gstrRepBasesVierges, gstrRepNouvellesBases, bc.NomBase, gstrExtentionNouvelleBases, "Temp") Then
                Return False
            End If
        Next

        MajProgressBar("Ouverture des bases de données...", GereProgressBar.Continuer)
        If Not OuvertureBasesSE() Then
            Return False
        End If

        MajProgressBar("Nettoyage des bases de la Suite Entreprise 2005...", GereProgressBar.Continuer)
        NettoyerBasesSE()

        ' Conversion des modules, dans l'ordre
        blnConversionOK = ConvertirSocieteSE2005() AndAlso _
                          ConvertirPortefeuilleSE2005() AndAlso _
                          ConvertirPrelevementSE2005() AndAlso _
                          ConvertirReleveSE2005() AndAlso _
                          ConvertirReleveDeLCRSE2005() AndAlso _
                          ConvertirVirementSE2005() AndAlso _
                          ConvertirVirementInternationalSE2005() AndAlso _
                          ConvertirSCTSE2005() AndAlso _
                          ConvertirTransmissionSE2005() AndAlso _
                          ConvertirTurboRatingSE2005()

        MajProgressBar("Fermeture des bases de données...", GereProgressBar.Continuer)
        FermetureBasesSE()
        DetruireFichiersSE("Ini" & gstrExtentionAncienneBases, True)

        If Not blnConversionOK Then
            DetruireFichiersSE("Temp" & gstrExtentionNouvelleBases, False)
            AvertissementUtilisateur("La conversion des bases du répertoire " & gstrRepAnciennesBases & " a échoué : les nouvelles bases n'ont pas été créées.", "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, True)
            clsDonneesUtilisateurConversionSE.curseurFormAAfficher = Cursors.Default
            MajProgressBar("Conversion interrompue.", GereProgressBar.Continuer)
            Return False
        End If

        MajProgressBar("Mise en place des nouvelles bases...", GereProgressBar.Continuer)
        If Not RenommerFichiersCiblesSE("Temp" & gstrExtentionNouvelleBases, gstrExtentionNouvelleBases) Then
            Return False
        End If

        MajProgressBar("Compactage des nouvelles bases...", GereProgressBar.Continuer)
        CompacterBase(gstrRepNouvellesBases)

        MajProgressBar("Reprise de la configuration et des fichiers ini...", GereProgressBar.Continuer)
        RepriseConfigXMLEtIni()
        EcrireRapportConversion()

        clsDonneesUtilisateurConversionSE.curseurFormAAfficher = Cursors.Default
        MajProgressBar("Conversion terminée.", GereProgressBar.Continuer)
        AvertissementUtilisateur("Conversion des bases du répertoire " & gstrRepAnciennesBases & " vers " & gstrRepNouvellesBases & " : OK", Nothing, MessageBoxButtons.OK, MessageBoxIcon.None, True)
        Return True
    End Function

    ''' <summary>
    ''' Writes RapportConversion.txt in the old data folder, which TestLancementConvSE reads to
    ''' tell that this folder was already converted: date; hour; computer; then the old and new
    ''' DONNEES, REMISES and AFB folders, separated by ";".
    ''' </summary>
    Private Sub EcrireRapportConversion()
        Dim strDonneesRapport() As String = {Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"), Environment.MachineName, _
                                             gstrRepAnciennesBases, gstrRepNouvellesBases, _
                                             gstrRepAncienRemises, gstrRepNouveauRemises, _
                                             gstrRepAncienAFB, gstrRepNouveauAFB}
        File.WriteAllText(Path.Combine(gstrRepAnciennesBases, "RapportConversion.txt"), String.Join(";", strDonneesRapport), System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' One step of the total progress: one profile, or the single run without profiles.
    ''' </summary>
    Private Sub AvancerProgressionTotale()
        clsDonneesUtilisateurConversionSE.stepProgressTotal = 1
        AfficherDonnees(-1)
    End Sub

    Private Sub bgwConversion_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwConversion.ProgressChanged

        If Not IsNothing(e.UserState) Then
            Dim DonneesAAfficher As General.clsDonneesAAfficherConversionSE = DirectCast(e.UserState, General.clsDonneesAAfficherConversionSE)

            ' Start of the bases of a new folder: the counts and the results of the previous ones
            ' are cleared.
            If DonneesAAfficher.InitInterface Then
                InitialiserInterface()
                DonneesAAfficher.InitInterface = False
            End If

            ' -1 carries no step of the task in progress.
            If e.ProgressPercentage <> -1 AndAlso DonneesAAfficher.stepProgressEnCours <> -1 Then
                Me.pgbAvancementTacheEncours.Properties.Step = DonneesAAfficher.stepProgressEnCours
                Me.pgbAvancementTacheEncours.PerformStep()
            End If

            If DonneesAAfficher.stepProgressTotal <> -1 Then
                Me.pbgAvancementTotal.Properties.Maximum = DonneesAAfficher.maxProgressTotal
                Me.pbgAvancementTotal.Properties.Step = DonneesAAfficher.stepProgressTotal
                Me.pbgAvancementTotal.PerformStep()
                DonneesAAfficher.stepProgressTotal = -1
            End If

            ' Résultats des modules
            Me.gcSociete.CaptionImage = DonneesAAfficher.imgSOCAAfficher
            Me.gcPortefeuille.CaptionImage = DonneesAAfficher.imgPORTAAfficher
            Me.gcPrelevement.CaptionImage = DonneesAAfficher.imgPRELAAfficher
            Me.gcReleve.CaptionImage = DonneesAAfficher.imgRELAAfficher
            Me.gcReleveLCR.CaptionImage = DonneesAAfficher.imgRELLCRAAfficher
            Me.gcVirement.CaptionImage = DonneesAAfficher.imgVIRAAfficher
            Me.gcVirementEtranges.CaptionImage = DonneesAAfficher.imgVIRINTAAfficher
            Me.gcSCT.CaptionImage = DonneesAAfficher.imgSCTAAfficher
            Me.gcTransmission.CaptionImage = DonneesAAfficher.imgTRANSAAfficher
            Me.gcTurboRating.CaptionImage = DonneesAAfficher.imgCOFACERATINGAAfficher

            Me.lblTacheEffectuee.Text = DonneesAAfficher.TextLblTacheEffectuee
            Me.lblCheminBases.Text = gstrRepAnciennesBases
            Me.lblProfilTraite.Text = gstrProfilEncoursDeTraitement
            Me.btnQuitter.Enabled = DonneesAAfficher.EnabledBtnQuitter
            Me.btnRapport.Visible = DonneesAAfficher.AfficherbtnRapport
            Me.Cursor = DonneesAAfficher.curseurFormAAfficher

            ' Compteurs d'enregistrements
            If Not IsNothing(DonneesAAfficher.objTextbox1) Then DonneesAAfficher.objTextbox1.Text = DonneesAAfficher.TextTextbox1
            If Not IsNothing(DonneesAAfficher.objTextbox2) Then DonneesAAfficher.objTextbox2.Text = DonneesAAfficher.TextTextbox2
        End If

    End Sub

    ''' <summary>
    ''' Clears the record counts, the results of the modules and the bar of the task in progress.
    ''' </summary>
    Private Sub InitialiserInterface()
        For Each objGroupe As Control In XtraScrollableControl1.Controls
            If TypeOf objGroupe Is DevExpress.XtraEditors.GroupControl Then
                DirectCast(objGroupe, DevExpress.XtraEditors.GroupControl).CaptionImage = Nothing
                For Each objControle As Control In objGroupe.Controls
                    If TypeOf objControle Is DevExpress.XtraEditors.TextEdit Then objControle.Text = ""
                Next
            End If
        Next
        Me.pgbAvancementTacheEncours.Position = 0
    End Sub

    Private Sub bgwConversion_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwConversion.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        Me.btnQuitter.Enabled = True
        Me.btnRapport.Visible = clsDonneesUtilisateurConversionSE.AfficherbtnRapport

        ' After the profiles, the report is shown at once.
        If clsDonneesUtilisateurConversionSE.EditerLeRapport Then
            clsDonneesUtilisateurConversionSE.EditerLeRapport = False
            LancerEditionRapport()
        End If
    End Sub

#End Region

#Region "Mise à jour de l'affichage"

    ''' <summary>
    ''' Shows the task in progress and moves its bar: one step for -1 (GereProgressBar.Continuer),
    ''' else the number of steps given, those of the tables of a base that is absent.
    ''' </summary>
    Public Sub MajProgressBar(ByVal strTacheEffectuee As String, ByVal intAvancement As Integer)
        clsDonneesUtilisateurConversionSE.TextLblTacheEffectuee = strTacheEffectuee
        If intAvancement = GereProgressBar.Continuer Then
            clsDonneesUtilisateurConversionSE.stepProgressEnCours = 1
        Else
            clsDonneesUtilisateurConversionSE.stepProgressEnCours = intAvancement
        End If
        AfficherDonnees(clsDonneesUtilisateurConversionSE.stepProgressEnCours)
    End Sub

    ''' <summary>
    ''' Shows in ctrl how many records strTable holds in strBase (an old base).
    ''' </summary>
    Public Sub MajNombreEnregistrements(ByVal strTable As String, ByVal strBase As String, ByVal ctrl As DevExpress.XtraEditors.TextEdit)
        Dim objTableNombre As DataTable = RecupererDonneesBase("SELECT COUNT(*) AS NB_ENREGISTREMENTS FROM " & strTable & ";", strBase)

        clsDonneesUtilisateurConversionSE.objTextbox1 = ctrl
        If objTableNombre Is Nothing OrElse objTableNombre.Rows.Count = 0 Then
            clsDonneesUtilisateurConversionSE.TextTextbox1 = "0"
        Else
            clsDonneesUtilisateurConversionSE.TextTextbox1 = objTableNombre.Rows(0).Item(0).ToString
        End If
        AfficherDonnees(-1)
    End Sub

    ''' <summary>
    ''' Shows in ctrl the number of records written so far.
    ''' </summary>
    Public Sub MajNombreEnregistrements(ByVal ctrl As DevExpress.XtraEditors.TextEdit, ByVal intNombreEnregistrements As Integer)
        clsDonneesUtilisateurConversionSE.objTextbox2 = ctrl
        clsDonneesUtilisateurConversionSE.TextTextbox2 = intNombreEnregistrements.ToString
        AfficherDonnees(-1)
    End Sub

    ''' <summary>
    ''' The result of the conversion of a module (strBase, its old base): not concerned when the
    ''' base is absent, OK or in error; it shows beside the module and goes to the report.
    ''' </summary>
    Public Sub MajResultatModule(ByVal strBase As String, ByVal blnBasePresente As Boolean, ByVal blnConversionOK As Boolean)
        Dim imgResultat As System.Drawing.Image
        Dim strModule As String = ""

        If Not blnBasePresente Then
            imgResultat = ImageNC
        ElseIf blnConversionOK Then
            imgResultat = ImageOK
        Else
            imgResultat = ImageNOK
        End If

        Select Case strBase
            Case SOC_SE1
                clsDonneesUtilisateurConversionSE.imgSOCAAfficher = imgResultat
                strModule = "SOCIETE"
            Case PORT_SE1
                clsDonneesUtilisateurConversionSE.imgPORTAAfficher = imgResultat
                strModule = "PORTEFEUILLE"
            Case PREL_SE1
                clsDonneesUtilisateurConversionSE.imgPRELAAfficher = imgResultat
                strModule = "PRELEVEMENT"
            Case REL_SE1
                clsDonneesUtilisateurConversionSE.imgRELAAfficher = imgResultat
                strModule = "RELEVE"
            Case RELLCR_SE1
                clsDonneesUtilisateurConversionSE.imgRELLCRAAfficher = imgResultat
                strModule = "RELEVE DE LCR"
            Case VIR_SE1
                clsDonneesUtilisateurConversionSE.imgVIRAAfficher = imgResultat
                strModule = "VIREMENT"
            Case VIRINT_SE1
                clsDonneesUtilisateurConversionSE.imgVIRINTAAfficher = imgResultat
                strModule = "VIREMENT INTERNATIONAL"
            Case SCT_SE1
                clsDonneesUtilisateurConversionSE.imgSCTAAfficher = imgResultat
                strModule = "EUROVIREMENT SEPA"
            Case TRANS_SE1
                clsDonneesUtilisateurConversionSE.imgTRANSAAfficher = imgResultat
                strModule = "TRANSMISSION"
            Case TURBORATING_SE1
                clsDonneesUtilisateurConversionSE.imgCOFACERATINGAAfficher = imgResultat
                strModule = "TURBO @RATING"
        End Select

        If blnBasePresente Then
            If blnConversionOK Then
                AvertissementUtilisateur("Conversion de la base " & strModule & " : OK", Nothing, MessageBoxButtons.OK, MessageBoxIcon.None, True)
            Else
                AvertissementUtilisateur("Erreur lors de la conversion de la base " & strModule & ".", "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, True)
            End If
        End If

        AfficherDonnees(-1)
    End Sub

    ''' <summary>
    ''' Hands the state to show to the form. Called from the worker, it waits until the form has
    ''' shown it, since the next step changes the same shared state.
    ''' </summary>
    Private Sub AfficherDonnees(ByVal intAvancement As Integer)
        bgwConversion.ReportProgress(intAvancement, clsDonneesUtilisateurConversionSE)
        If Me.InvokeRequired AndAlso Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
            Me.Invoke(New MethodInvoker(AddressOf AffichageEffectue))
        End If
    End Sub

    Private Sub AffichageEffectue()
    End Sub

#End Region

#Region "Rapport de conversion"

    Private Sub btnRapport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRapport.Click
        LancerEditionRapport()
    End Sub

    ''' <summary>
    ''' Edits the report in the background while FormAttente is shown.
    ''' </summary>
    Private Sub LancerEditionRapport()
        If bgwEditionRapport.IsBusy Then Return

        btnRapport.Enabled = False
        FormAttenteEdition = New FormAttente
        FormAttenteEdition.Show(Me)
        bgwEditionRapport.RunWorkerAsync()
    End Sub

    Private Sub bgwEditionRapport_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwEditionRapport.DoWork
        bgwEditionRapport.ReportProgress(0, "Préparation des données du rapport...")
        Rapport = New Rapport_de_conversion(clsDonneesRapportConversionSE)
        bgwEditionRapport.ReportProgress(50, "Mise en page du rapport...")
        Rapport.CreateDocument()
        bgwEditionRapport.ReportProgress(100, "Rapport prêt.")
    End Sub

    Private Sub bgwEditionRapport_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwEditionRapport.ProgressChanged
        If FormAttenteEdition IsNot Nothing AndAlso Not IsNothing(e.UserState) Then
            FormAttenteEdition.MajMessage(CStr(e.UserState))
        End If
    End Sub

    Private Sub bgwEditionRapport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwEditionRapport.RunWorkerCompleted
        If FormAttenteEdition IsNot Nothing Then
            FormAttenteEdition.Close()
            FormAttenteEdition.Dispose()
            FormAttenteEdition = Nothing
        End If
        btnRapport.Enabled = True

        If e.Error IsNot Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, e.Error.Message, "Rapport de conversion", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Rapport.ShowPreviewDialog()
    End Sub

#End Region

#Region "A propos et aide"

    Private Sub btnApropos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApropos.Click
        Using frmApropos As New FormAPropos
            frmApropos.ShowDialog()
        End Using
    End Sub

    Private Sub btnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAide.Click
        ' The help file must sit in the same folder as the executable.
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Suite_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Utilitaires/ConvBase.htm")
    End Sub

#End Region

End Class
