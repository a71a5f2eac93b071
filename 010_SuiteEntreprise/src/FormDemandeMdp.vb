' Login dialog that lists the configured user profiles in a lookup combo and, when closed with OK,
' checks the typed password against the chosen profile before switching the application to that
' profile. Load builds a sorted view of the profile names and their stored encrypted passwords.
' Closing does the check, then rewrites the shared globals (data paths, admin and module rights,
' SQL parameters), the INI "Profil" entry and the connection logs. A wrong password cancels the
' close until the third failure. Tag reports the outcome to the caller: True after a successful
' switch, False otherwise.
Option Explicit On 

Imports DevExpress.Utils

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionFichierXML

Imports System.Drawing
Imports TurboDLL

Public Class FormDemandeMdp

    ''' <summary>
    ''' bAppelMenu picks which single button is shown and wired as the form's CancelButton: Annuler
    ''' when True, Quitter when False.
    ''' </summary>
    Public Sub New(ByVal bAppelMenu As Boolean)
        MyBase.New()
        TurboDLL.General.AddTrace("FormDemandeMdp MyBase.New OK, InitializeComponent...", "trace")
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        TurboDLL.General.AddTrace("InitializeComponent OK, chargement Skins ...", "trace")
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()
        TurboDLL.General.AddTrace("Chargement Skins OK, blnAppelMenu " & bAppelMenu, "trace")
        blAppelMenu = bAppelMenu
        If blAppelMenu Then
            btnAnnuler.Visible = True
            btnQuitter.Visible = False
            Me.CancelButton = btnAnnuler
        Else
            btnAnnuler.Visible = False
            btnQuitter.Visible = True
            Me.CancelButton = btnQuitter
        End If
        'Icône
        TurboDLL.General.AddTrace("Ajout de l'icone...", "trace")
        Me.Icon = General.IconeSuiteEntreprise
        'Logo
        TurboDLL.General.AddTrace("Ajout du logo ...", "trace")
        Logo.Image = General.LogoSuiteEntreprise
        'Logo
        TurboDLL.General.AddTrace("Ajout du bandeau ...", "trace")
        LogoEvreRa.Image = General.LogoBandeau
        'nom de la form
        Me.Text = TurboDLL.General.gstrNomProduit & " :  Sélection d'un profil utilisateur"

        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' The Turbo logo box is fixed at 132x50 with StretchImage, so any image fills it whatever
        ' its own size.
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        TurboDLL.General.AddTrace("Traduction de la form ...", "trace")
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        TurboDLL.General.AddTrace("FormDemandeMotDePasse New = OK", "trace")
    End Sub
    ''' <summary>
    ''' Failed attempt counter. It survives between Closing calls because a wrong password cancels
    ''' the close and the form stays open; the third failure lets the close go through.
    ''' </summary>
    Dim intCompteEssai As Integer = 0
    Dim blAppelMenu As Boolean = False


    ''' <summary>
    ''' Marking the help request handled stops the default help processing for this form.
    ''' </summary>
    Private Sub FormDemandeMdp_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        hlpevent.Handled = True
    End Sub

    Private Sub FormDemandeMdp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Two string columns: MDP holds the password exactly as stored in the configuration
            ' (still encrypted), and Utilisateur holds the profile name used as both display and
            ' value.
            Dim dtsProfils As New DataTable
            Dim CadreProfil As DataColumn
            Dim i As Integer
            For i = 0 To 1
                CadreProfil = New DataColumn
                Select Case i
                    Case 0
                        CadreProfil.DataType = System.Type.GetType("System.String")
                        CadreProfil.ColumnName = "MDP"
                    Case 1
                        CadreProfil.DataType = System.Type.GetType("System.String")
                        CadreProfil.ColumnName = "Utilisateur"
                End Select
                dtsProfils.Columns.Add(CadreProfil)
            Next i
            ' Empty filter and sort on Utilisateur, so the combo lists names alphabetically and
            ' Item(0) is the first name in that order, not the first profile in the configuration.
            ' The view is live, so rows added to the table below appear in it.
            Dim dtvProfil As New DataView(dtsProfils, "", "Utilisateur", DataViewRowState.CurrentRows)
            ' When the collection is Nothing, neither branch runs: the combo stays empty and Tag
            ' is left unset here.
            If Not IsNothing(ConfigXMLSe.PROFILSCollection) Then
                If CType(ConfigXMLSe.PROFILSCollection, ArrayList).Count > 0 Then
                    Dim Cadre As PROFILS
                    Dim CadreRow As DataRow

                    For Each Cadre In CType(ConfigXMLSe.PROFILSCollection, ArrayList)
                        ' The "_DEFAULT_" profile is never offered for selection.
                        If Not Cadre.NOM = "_DEFAULT_" Then
                            CadreRow = dtsProfils.NewRow
                            ' A profile with a null or empty password leaves MDP as DBNull, which
                            ' Closing turns into an empty comparison value.
                            If Not IsNothing(Cadre.PASSWORD) AndAlso Cadre.PASSWORD <> "" Then
                                CadreRow("MDP") = Cadre.PASSWORD
                            End If
                            CadreRow("Utilisateur") = Cadre.NOM
                            dtsProfils.Rows.Add(CadreRow)
                        End If
                    Next

                    cboUtilisateurs.Properties.DataSource = dtvProfil
                    cboUtilisateurs.Properties.DisplayMember = "Utilisateur"
                    cboUtilisateurs.Properties.ValueMember = "Utilisateur"
                    ' Preselects the alphabetically first profile so a value is always chosen when
                    ' the dialog opens.
                    cboUtilisateurs.EditValue = dtvProfil.Item(0)("Utilisateur")
                Else
                    ' No profiles at all: Tag False and a Cancel result close the dialog. Closing
                    ' then sees a non-OK result and sets Tag False again.
                    Me.Tag = False
                    Me.DialogResult = DialogResult.Cancel
                End If
            End If

            txtMDP.Select()

        Catch objException As Exception
            TurboDLL.General.AddTrace("FormDemandeMdp_Load > Erreur > " & objException.Message & objException.StackTrace, "trace")
        End Try



    End Sub


    Private Sub FormDemandeMdp_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        TurboDLL.General.AddTrace("Entrée dans FormDemandeMdp_Closing", "trace")

        ' Only an OK result triggers the password check. Any other close (cancel, quit, window
        ' close) just reports failure through Tag.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim objIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
            'récup les paramètres

            ' switch du profil
            Dim intProfil As Integer = GestionFichierXML.ConfigXMLSe.RecupIndexProfils(cboUtilisateurs.Text)

            ' Reads the MDP column of the selected row. A stored value is decrypted; DBNull
            ' becomes Nothing, and CStr(Nothing) gives "". So a profile saved without a password
            ' accepts an empty entry: "" compared with "" gives 0.
            Dim objMdpProfil As Object = cboUtilisateurs.GetColumnValue("MDP")
            If Not IsNothing(objMdpProfil) AndAlso Not IsDBNull(objMdpProfil) Then
                objMdpProfil = TurboDLL.General.DeCrypter(CStr(objMdpProfil))
            ElseIf IsDBNull(objMdpProfil) Then
                objMdpProfil = Nothing
            End If

            ' CompareMethod.Text makes the match case-insensitive ("Secret" matches "secret"). Or,
            ' not OrElse, means IsPasswordBanqueValide is evaluated even when the profile password
            ' already matched. The generic password opens any profile.
            If StrComp(CStr(objMdpProfil), txtMDP.Text, CompareMethod.Text) = 0 Or TurboDLL.General.IsPasswordBanqueValide(txtMDP.Text, Nothing) Then
                ' The decrypted password is dropped as soon as it has been compared.
                objMdpProfil = Nothing
                Me.Tag = True

                Try
                    ' Still holds the previously connected user's name at this point, because it
                    ' is only replaced further down. This logs that user's disconnection. A
                    ' logging failure is only traced and does not stop the login.
                    If Not TurboDLL.General.IsEmpty(TurboDLL.General.gstrNomUtilisateurProfilEnCours, True) Then
                        GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Général"), GestionLogs.CodeActionLog.Action5, GestionLogs.TypeElementLog.Util, _
                        "", True, Nothing, True, Nothing, Nothing, _
                        TurboDLL.General.Traduire("Déconnexion de l'utilisateur") & " '" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & "'", True, Nothing, Nothing)
                    End If
                Catch exc As Exception
                    TurboDLL.General.AddTrace("FormDemandeMdp_Closing > Erreur (non bloquante) " & exc.Message & exc.StackTrace, "trace")
                End Try


                ' Data, AFB and remises paths all come from the selected profile, looked up by the
                ' index returned for the combo text.
                BaseDeDonnees.gstrCheminDonnees = GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).CHEMINDONNEES
                TurboDLL.General.gstrCheminAFB = GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).CHEMINAFB
                TurboDLL.General.gstrCheminRemises = GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).CHEMINREMISES


                ' Remembers the chosen profile under GENERAL/Profil in RalreRex.ini, in the
                ' application directory.
                objIni.EcrireINI("GENERAL", "Profil", cboUtilisateurs.Text)

                'récupération des paramètres multi-utilisateurs
                General.gblnProfilEnCoursAdministrateur = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).DROITS_ADMINISTRATEUR) = "oui", True, False)
                ' Each right is stored encrypted and counts as granted only when it decrypts to
                ' exactly "oui". This administrator-parametrage flag is global to the
                ' configuration, unlike the per-profile rights around it.
                General.gblnAccesParametrageAdmin = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR) = "oui", True, False)
                General.gblnDroitsManagerRisque = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).DROITS_MANAGER_RISQUE) = "oui", True, False)

                'Récupération des paramètres Accès Modules
                AccesModule.Profil.Portefeuille = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_PORT) = "oui", True, False)
                ' Module access comes from the profile's first AUTORISATIONS entry only (index 0).
                ' Each flag follows the same decrypt-and-compare-to-"oui" rule.
                AccesModule.Profil.Virement = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_VIR) = "oui", True, False)
                AccesModule.Profil.VirementEuropeen = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_VIREUR) = "oui", True, False)
                AccesModule.Profil.Prelevement = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_PREL) = "oui", True, False)
                AccesModule.Profil.Releve = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_REL) = "oui", True, False)
                AccesModule.Profil.Transmission = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_TRANS) = "oui", True, False)
                AccesModule.Profil.Societe = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_SOC) = "oui", True, False)
                AccesModule.Profil.VirementInternational = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_VIRINT) = "oui", True, False)
                ''MT101
                AccesModule.Profil.MT101 = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_OPESWIFT) = "oui", True, False)
                ''SEPA
                AccesModule.Profil.SEPACreditTransfert = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_SCT) = "oui", True, False)
                AccesModule.Profil.SEPADebitDirect = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_SDD) = "oui", True, False)
                AccesModule.Profil.SEPADebitDirectB2b = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_SDD_B2B) = "oui", True, False)

                AccesModule.Profil.SEPAmailRUBIS = IIf(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil).AUTORISATIONSCollection(0).ACCES_SMR) = "oui", True, False)

                ' récupération des paramètres de connexion à la base SQL du profil sélectionné
                Try
                    ' SQL Server parameters are loaded from the selected profile. A failure is
                    ' logged at severity 2 and the login still completes.
                    SQLHelper.GetParametresSQLServer(GestionFichierXML.ConfigXMLSe.PROFILSCollection(intProfil))
                Catch objEx As Exception
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la récupération des paramètres SQL Server : " & objEx.Message & objEx.StackTrace)
                End Try


                ' The new user name becomes current only after the old user's disconnection has
                ' been logged, so the two log entries name different users.
                TurboDLL.General.gstrNomUtilisateurProfilEnCours = cboUtilisateurs.Text
                Try
                    If Not TurboDLL.General.IsEmpty(TurboDLL.General.gstrNomUtilisateurProfilEnCours, True) Then
                        TurboDLL.General.AddTrace("Ecriture dans la base LOG ... Connexion de l'utilisateur", "trace")
                        GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Général"), GestionLogs.CodeActionLog.Action5, GestionLogs.TypeElementLog.Util, _
                        "", True, Nothing, True, Nothing, Nothing, _
                        TurboDLL.General.Traduire("Connexion de l'utilisateur") & " '" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & "'", True, Nothing, Nothing)
                        TurboDLL.General.AddTrace("Ecriture dans la base LOG OK", "trace")

                        'Log utilisation mdp générique
                        If TurboDLL.General.IsPasswordBanqueValide(txtMDP.Text, Nothing) Then
                            TurboDLL.General.AddTrace("Ecriture dans la base LOG ... Utilisation du mot de passe générique", "trace")
                            GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Général"), GestionLogs.CodeActionLog.Action5, GestionLogs.TypeElementLog.Util, _
                            "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Utilisation du mot de passe générique"), _
                            True, Nothing, Nothing)
                            TurboDLL.General.AddTrace("Ecriture dans la base LOG OK", "trace")
                        End If

                    End If
                Catch exc As Exception
                    TurboDLL.General.AddTrace("FormDemandeMdp_Closing > Erreur non bloquante 2 > " & exc.Message & exc.StackTrace, "trace")
                End Try

                'purge de la base mémoire
                TurboDLL.BaseDeDonnees.PurgeBddMemoire(Nothing)

                ' With the new paths in place, the in-memory base is purged and the databases are
                ' closed before the dialog finishes closing.
                TurboDLL.BaseDeDonnees.FermetureBasesDeDonnees()

            Else
                ' Wrong password: message 8202 is shown and the failure is counted.
                Alerte1.AlerteAfficherMessage(8202, "", "", "")
                intCompteEssai += 1
                ' On the third failure, message 8200 is shown and Tag is set False.
                ' Closing-confirmation prompts are disabled and the close is not cancelled. The
                ' dialog then ends with an OK result, so callers must rely on Tag, not
                ' DialogResult.
                If intCompteEssai = 3 Then
                    Alerte1.AlerteAfficherMessage(8200, "", "", "")
                    Me.Tag = False
                    General.gblnPoserQuestionFermetureApplication = False
                    Exit Sub
                End If
                txtMDP.Focus()
                txtMDP.SelectAll()
                ' Cancelling the close keeps the dialog open, with the password selected for
                ' retyping.
                e.Cancel = True
            End If
        Else
            Me.Tag = False
        End If
    End Sub

    ''' <summary>
    ''' Enter acts as a click on OK and Escape as a click on Annuler, whichever of Annuler or
    ''' Quitter is visible.
    ''' </summary>
    Private Sub FormDemandeMdp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnOK.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            btnAnnuler.PerformClick()
        End If
    End Sub

End Class
