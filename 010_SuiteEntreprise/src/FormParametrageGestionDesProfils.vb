' Lets an administrator turn profile management on or off, together with the administrator-only
' access to settings and to transmission and the profile XML sync option. Load reads the current
' choices from the encrypted XML configuration values and from the RalreRex.ini file. When the
' form closes with OK, Closing writes them back in the same places, updates the global flags and
' refreshes the status bar. Tag ends as 1 or 0 to report whether profile management is active.
Imports DevExpress.XtraEditors
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL

Public Class FormParametrageGestionDesProfils
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        Me.Icon = SuiteEntreprise.General.IconeSuiteEntreprise
        Me.Logo.Image = SuiteEntreprise.General.LogoSuiteEntreprise
        LogoEvreRa.Image = SuiteEntreprise.General.LogoBandeau
        Me.Text = TurboDLL.General.gstrNomProduit & " : Paramètrage des profils"
        ' The Turbo logo is shown only when the global flag allows it; it is then stretched to a
        ' fixed 132×50 box.
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = SuiteEntreprise.General.LogoTurbo
        ' Runs after the images and title are set, so the translation pass covers every control
        ' that InitializeComponent created.
        TurboDLL.General.GeneralRechercherControlATraduire(CType(Me, System.Windows.Forms.Control))
    End Sub

    Private Sub FormParametrageGestionDesProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Sets the help context to the profiles topic before handing the event to the main form's
        ' help handler.
        Aide.AideMajParametres("-1", "", "PROFILS")
        SuiteEntreprise.General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormParametrageGestionDesProfils_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Dim strNom As String = ""

        ' Nothing is saved on Cancel or any other result, so the stored configuration stays as it
        ' was.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If radActiverGestion.Checked = True Then
                strNom = TurboDLL.General.Crypter("oui")
                TurboDLL.General.gblnGestionDesProfilsActivee = True
                Me.Tag = 1
            Else
                strNom = TurboDLL.General.Crypter("non")
                TurboDLL.General.gblnGestionDesProfilsActivee = False
                ' With profile management off, the current profile user name is cleared so no
                ' profile stays active.
                TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                Me.Tag = 0
            End If

            General.gblnAccesParametrageAdmin = chxActiverAccesParametrage.Checked

            GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS = strNom

            If chxActiverAccesParametrage.Checked = True Then
                GestionFichierXML.ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("oui")
            Else
                GestionFichierXML.ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("non")
            End If

            If chxActiverAccesTransmission.Checked = True Then
                GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("oui")
            Else
                GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("non")
            End If

            ' The encrypted values assigned above reach the XML configuration only through this
            ' Serialize call.
            GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)

            Dim objGestionIni As _
                GestionFichierIni = New GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")

            ' Stores Checked And Enabled, so while the checkbox is disabled (management off) the
            ' INI gets "False" whatever the box shows.
            objGestionIni.EcrireINI("GENERAL", "SynchroProfilXML", CStr(CheckEditXmlSync.Checked And CheckEditXmlSync.Enabled))

            If CheckEditXmlSync.Checked = True AndAlso CheckEditXmlSync.Enabled = True Then
                General.SyncProfilXml(CheckEditXmlSync.Checked And CheckEditXmlSync.Enabled, True)
            End If

            StatusBar.StatusBarChangerNomProfil()


        End If

    End Sub

    Private Sub FormParametrageGestionDesProfils_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Management counts as active only when the decrypted value equals "oui", ignoring case;
        ' any other value, including an empty one, leaves it off.
        If StrComp(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS), "oui", CompareMethod.Text) <> 0 Then
            radNePasActiverGestion.Checked = True
            Me.Tag = 0
        Else
            Me.Tag = 1
        End If

        ' Unlike the line above, only an explicit "non" clears these two boxes; any other
        ' decrypted value checks them.
        If StrComp(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR), "non", CompareMethod.Text) = 0 Then
            chxActiverAccesParametrage.Checked = False
        Else
            chxActiverAccesParametrage.Checked = True
        End If

        If StrComp(TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR), "non", CompareMethod.Text) = 0 Then
            chxActiverAccesTransmission.Checked = False
        Else
            chxActiverAccesTransmission.Checked = True
        End If

        Dim objGestionIni = New GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")

        ' A missing key falls back to "False", so sync starts unchecked.
        CheckEditXmlSync.Checked = TurboDLL.General.TransformeCBool(objGestionIni.LireINI("GENERAL", "SynchroProfilXML", CStr(False)))


    End Sub

    Private Sub radNePasActiverGestion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNePasActiverGestion.CheckedChanged
        ' The dependent options apply only while management is on. Switching management back on
        ' re-enables both access boxes and forces them checked, replacing the values read in Load.
        If radNePasActiverGestion.Checked = True Then
            chxActiverAccesParametrage.Enabled = False
            chxActiverAccesTransmission.Enabled = False
            CheckEditXmlSync.Enabled = False
        Else
            chxActiverAccesParametrage.Enabled = True
            chxActiverAccesParametrage.Checked = True
            chxActiverAccesTransmission.Enabled = True
            chxActiverAccesTransmission.Checked = True
            CheckEditXmlSync.Enabled = True

        End If
    End Sub


End Class
