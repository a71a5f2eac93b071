''' <summary>
''' The conversion of the Gamme Entreprise Euro that bgwConversion runs (LancerConversion), and
''' what the converters call to show their progress. The state to show is the shared
''' clsDonneesAAfficherConversionGEE, handed to bgwConversion_ProgressChanged through
''' ReportProgress.
''' </summary>
Partial Public Class FormConversionGEE

    Private Sub FormConversionGEE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneralAfficherForm(Me)
        If Logo.IconeSuiteEntreprise IsNot Nothing Then Me.Icon = Logo.IconeSuiteEntreprise
        If Logo.LogoSuiteEntreprise IsNot Nothing Then pbLogo.Image = Logo.LogoSuiteEntreprise
        If Logo.LogoBandeau IsNot Nothing Then pbGroupe.Image = Logo.LogoBandeau

        ' Status icons of the modules.
        If ImageOK Is Nothing Then ImageOK = My.Resources.Resources.statut_ok
        If ImageNOK Is Nothing Then ImageNOK = My.Resources.Resources.statut_erreur
        If ImageNC Is Nothing Then ImageNC = My.Resources.Resources.statut_nc

        ' The conversion starts with the window.
        bgwConversion.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Converts the old bases of gstrRepAnciennesBases (checked by TestLancementConvGEE) into new
    ''' bases in gstrRepNouvellesBases: Ini work copies of the old bases beside the blank new bases
    ''' (Temp), each module converted in turn, then the new bases take their names and the ini
    ''' files of the new range are updated. Whatever happens, the Quitter button is enabled at the
    ''' end.
    ''' </summary>
    Public Sub LancerConversion()
        Dim intCptBase As Integer
        Dim blnConversionOK As Boolean

        clsDonneesUtilisateurConversionGEE.Init()
        clsDonneesUtilisateurConversionGEE.curseurFormAAfficher = Cursors.WaitCursor

        Try
            ' Copies de travail des anciennes bases
            MajProgressBar("Copie des bases de la Gamme Entreprise Euro...", GereProgressBar.Continuer)
            For intCptBase = 0 To gstrNomsBasesIniGEE.Length - 1
                If CBool(gstrPresenceBasesIniGEE(intCptBase)) AndAlso Not CompacterBase(gstrRepAnciennesBases, gstrRepNouvellesBases, gstrNomsBasesIniGEE(intCptBase), gstrExtentionAncienneBases, "Ini") Then
                    Exit Sub
                End If
            Next

            ' Bases vierges de la SEv2
            MajProgressBar("Copie des bases vierges de la Suite Entreprise v2...", GereProgressBar.Continuer)
            For intCptBase = 0 To gstrNomsBasesGEE.Length - 1
                If Not CompacterBase(gstrRepBasesVierges, gstrRepNouvellesBases, gstrNomsBasesGEE(intCptBase), gstrExtentionNouvelleBases, "Temp") Then
                    Exit Sub
                End If
            Next

            MajProgressBar("Ouverture des bases de données...", GereProgressBar.Continuer)
            If Not OuvertureBasesGEE() Then
                Exit Sub
            End If

            MajProgressBar("Nettoyage des bases de la Gamme Entreprise Euro...", GereProgressBar.Continuer)
            NettoyerBasesGEE()

            ' Conversion des modules, dans l'ordre
            blnConversionOK = ConvertirSocieteGEE() AndAlso _
                              ConvertirPortefeuilleGEE() AndAlso _
                              ConvertirPrelevementGEE() AndAlso _
                              ConvertirReleveGEE() AndAlso _
                              ConvertirVirementGEE() AndAlso _
                              ConvertirTransmissionGEE()

            MajProgressBar("Fermeture des bases de données...", GereProgressBar.Continuer)
            FermetureBasesGEE()
            DetruireFichiersGEE("Ini" & gstrExtentionAncienneBases, True)

            If Not blnConversionOK Then
                DetruireFichiersGEE("Temp" & gstrExtentionNouvelleBases, False)
                MajProgressBar("Conversion interrompue.", GereProgressBar.Continuer)
                AvertissementUtilisateur("La conversion des bases du répertoire " & gstrRepAnciennesBases & " a échoué : les nouvelles bases n'ont pas été créées.", "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            MajProgressBar("Mise en place des nouvelles bases...", GereProgressBar.Continuer)
            If Not RenommerFichiersGEE("Temp" & gstrExtentionNouvelleBases, gstrExtentionNouvelleBases) Then
                Exit Sub
            End If

            MajProgressBar("Compactage des nouvelles bases...", GereProgressBar.Continuer)
            CompacterBase(gstrRepNouvellesBases)

            MajProgressBar("Mise à jour des fichiers ini...", GereProgressBar.Continuer)
            MajFichierIniGEE()

            MajProgressBar("Conversion terminée.", GereProgressBar.Continuer)

        Finally
            clsDonneesUtilisateurConversionGEE.curseurFormAAfficher = Cursors.Default
            clsDonneesUtilisateurConversionGEE.EnabledBtnQuitter = True
            AfficherDonnees(-1)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the task in progress and moves the bar: one step for -1, else the number of steps
    ''' given, those of the tables of a base that is absent.
    ''' </summary>
    Public Sub MajProgressBar(ByVal strTacheEffectuee As String, ByVal intAvancement As Integer)
        clsDonneesUtilisateurConversionGEE.TextLblTacheEffectuee = strTacheEffectuee
        If intAvancement = GereProgressBar.Continuer Then
            clsDonneesUtilisateurConversionGEE.stepProgress = 1
        Else
            clsDonneesUtilisateurConversionGEE.stepProgress = intAvancement
        End If
        AfficherDonnees(clsDonneesUtilisateurConversionGEE.stepProgress)
    End Sub

    ''' <summary>
    ''' Shows in ctrl how many records strTable holds in strBase (an old base).
    ''' </summary>
    Public Sub MajNombreEnregistrements(ByVal strTable As String, ByVal strBase As String, ByVal ctrl As DevExpress.XtraEditors.TextEdit)
        Dim objTableNombre As DataTable = RecupererDonneesBase("SELECT COUNT(*) AS NB_ENREGISTREMENTS FROM " & strTable & ";", strBase)

        clsDonneesUtilisateurConversionGEE.objTextbox1 = ctrl
        If objTableNombre Is Nothing OrElse objTableNombre.Rows.Count = 0 Then
            clsDonneesUtilisateurConversionGEE.TextTextbox1 = "0"
        Else
            clsDonneesUtilisateurConversionGEE.TextTextbox1 = objTableNombre.Rows(0).Item(0).ToString
        End If
        AfficherDonnees(-1)
    End Sub

    ''' <summary>
    ''' Shows in ctrl the number of records written so far.
    ''' </summary>
    Public Sub MajNombreEnregistrements(ByVal ctrl As DevExpress.XtraEditors.TextEdit, ByVal intNombreEnregistrements As Integer)
        clsDonneesUtilisateurConversionGEE.objTextbox2 = ctrl
        clsDonneesUtilisateurConversionGEE.TextTextbox2 = intNombreEnregistrements.ToString
        AfficherDonnees(-1)
    End Sub

    ''' <summary>
    ''' The result of the conversion of a module (strBase, its old base), shown beside the module:
    ''' not concerned when the base is absent, OK or in error.
    ''' </summary>
    Public Sub MajResultatModule(ByVal strBase As String, ByVal blnBasePresente As Boolean, ByVal blnConversionOK As Boolean)
        Dim imgResultat As System.Drawing.Image

        If Not blnBasePresente Then
            imgResultat = ImageNC
        ElseIf blnConversionOK Then
            imgResultat = ImageOK
        Else
            imgResultat = ImageNOK
        End If

        Select Case strBase
            Case SOC_GEE1
                clsDonneesUtilisateurConversionGEE.imgSOCAAfficher = imgResultat
            Case PORT_GEE1
                clsDonneesUtilisateurConversionGEE.imgPORTAAfficher = imgResultat
            Case PREL_GEE1
                clsDonneesUtilisateurConversionGEE.imgPRELAAfficher = imgResultat
            Case REL_GEE1
                clsDonneesUtilisateurConversionGEE.imgRELAAfficher = imgResultat
            Case VIR_GEE1
                clsDonneesUtilisateurConversionGEE.imgVIRAAfficher = imgResultat
            Case TRANS_GEE1
                clsDonneesUtilisateurConversionGEE.imgTRANSAAfficher = imgResultat
        End Select

        AfficherDonnees(-1)
    End Sub

    ''' <summary>
    ''' Hands the state to show to the form. Called from the worker, it waits until the form has
    ''' shown it, since the next step changes the same shared state.
    ''' </summary>
    Private Sub AfficherDonnees(ByVal intAvancement As Integer)
        bgwConversion.ReportProgress(intAvancement, clsDonneesUtilisateurConversionGEE)
        If Me.InvokeRequired AndAlso Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
            Me.Invoke(New MethodInvoker(AddressOf AffichageEffectue))
        End If
    End Sub

    Private Sub AffichageEffectue()
    End Sub

End Class
