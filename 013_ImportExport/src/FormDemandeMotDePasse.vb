' Shows a login dialog where the user picks a profile from the XML configuration and enters its
' password before an import or export run. Load fills the profile combo. Closing checks the
' password, and administrator rights for ACCDB export, and records success in Tag. FormClosing
' then reads Tag to save the encrypted profile|password pair in the IMPEXP section of an INI file
' beside the executable, and to set the global profile name. A per-instance counter allows three
' failed attempts before the dialog is allowed to close with Tag False.
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports GestionDesFichiersIni

Public Class FormDemandeMotDePasse
    ''' <summary>
    ''' Counts failed attempts in this dialog instance; reaching 3 stops the close from being
    ''' cancelled.
    ''' </summary>
    Private intCompteEssai As Integer = 0
    Private blAppelMenu As Boolean = False
    ''' <summary>
    ''' The constructor always overwrites this with typeBatchPP, whose default None makes
    ''' FormClosing skip the INI write.
    ''' </summary>
    Private typeBatch As General.enumTypeBatch = General.enumTypeBatch.ExportAutoACCDB
    ''' <summary>
    ''' When non-empty, Load lists only the profile whose name matches this value, ignoring case.
    ''' </summary>
    Private _strProfil As String = String.Empty

    ''' <summary>
    ''' bAppelMenu decides which of the two cancel buttons is shown and bound to CancelButton, so
    ''' Esc triggers the visible one.
    ''' </summary>
    Public Sub New(ByVal bAppelMenu As Boolean, Optional ByVal typeBatchPP As General.enumTypeBatch = General.enumTypeBatch.None, Optional ByVal strProfil As String = "")
        MyBase.New()

        'Cet appel est requis par le concepteur.
        InitializeComponent()
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        blAppelMenu = bAppelMenu
        If blAppelMenu Then
            btnAnnuler.Visible = True
            btnQuitter.Visible = False
            CancelButton = btnAnnuler
        Else
            btnAnnuler.Visible = False
            btnQuitter.Visible = True
            CancelButton = btnQuitter
        End If
        Me.Icon = Main.IconeSuiteEntreprise
        Me.Logo.Image = Main.LogoSuiteEntreprise

        LogoEvreRa.Image = Main.LogoBandeau
        'Ajout des logos sur la gauche
        If TurboDLL.General.gblnAfficherLogoTurbo Then imgLogoTurbo.Visible = True Else imgLogoTurbo.Visible = False
        ' The fixed 132x50 box with StretchImage scales any logo to that size whatever its
        ' proportions.
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Main.LogoTurbo
        typeBatch = typeBatchPP
        _strProfil = strProfil
    End Sub

    Private Sub FormDemandeMotDePasse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Uses the same INI file and IMPEXP section as MemoriserMDP. The key depends on the batch
        ' type, and any other type leaves it empty so nothing is written.
        Dim iniProfilMDP As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.INI"))
        Dim strIDVA As String = String.Empty
        Select Case typeBatch
            Case General.enumTypeBatch.Export
                strIDVA = "ENREG"
            Case General.enumTypeBatch.ExportAutoACCDB
                strIDVA = "IDVAL"
            Case General.enumTypeBatch.Import
                strIDVA = "ABRC"
        End Select

        Dim strProfil As String = ""
        Dim strMDP As String = ""
        strProfil = cboUtilisateurs.Text
        strMDP = txtMDP.Text
        ' Closing is raised before FormClosing with the same arguments, so a cancelled close or a
        ' failed check (Tag False or never set) skips saving here.
        Dim blnValide As Boolean = Not e.Cancel AndAlso CBool(Tag)

        If Not strIDVA = String.Empty AndAlso blnValide Then
            ' A missing key returns "-1", which goes through DeCrypter like any stored value. A
            ' decrypt exception is swallowed, so the list then starts from empty text.
            Dim strCrypt As String = iniProfilMDP.LireINI("IMPEXP", strIDVA, "-1")

            Dim strMDPDeCrypt As String = String.Empty
            If Not (strCrypt Is Nothing) AndAlso strCrypt.Length > 0 Then
                Try
                    strMDPDeCrypt = DeCrypter(strCrypt)
                Catch
                End Try
            End If
            Dim lstProfilsMdp As New List(Of String)
            ' The stored value is a ;-separated list of profil|mdp pairs with duplicates dropped.
            ' For example, stored "A|1;A|1" with input A|1 is rewritten as "A|1;".
            For Each strProfilMdp As String In strMDPDeCrypt.Split(";"c)
                If Not lstProfilsMdp.Contains(strProfilMdp) Then lstProfilsMdp.Add(strProfilMdp)
            Next
            If Not lstProfilsMdp.Contains(strProfil & "|" & strMDP) Then lstProfilsMdp.Add(strProfil & "|" & strMDP)
            Dim sb As New System.Text.StringBuilder()
            With sb
                For Each strProfilMdp As String In lstProfilsMdp
                    .Append(strProfilMdp).Append(";")
                Next
            End With

            ' The whole list is re-encrypted and replaces the previous value, so earlier pairs are
            ' kept and only a new pair is appended.
            Dim strCryptOut As String = Crypter(sb.ToString)

            If Not strIDVA = String.Empty Then
                iniProfilMDP.EcrireINI("IMPEXP", strIDVA, strCryptOut)
            End If
        End If

        ' The global profile name is updated only after a successful check and when a name was
        ' entered.
        If blnValide AndAlso Not General.IsEmpty(strProfil, True) Then gstrProfil = strProfil
    End Sub

    Private Sub FormDemandeMdp_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking help as handled stops F1 from passing the request on to parent controls.
        hlpevent.Handled = True
    End Sub

    Private Sub FormDemandeMdp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tableTablesDemande As DataTable
        Dim colonneTablesDemande As DataColumn
        Dim ligneTablesDemande As DataRow
        Dim indice As Integer

        ' Builds an in-memory table with password and name columns. The combo shows and returns
        ' the name, and Closing reads the password column of the selected row.
        tableTablesDemande = New DataTable()
        For indice = 0 To 1
            colonneTablesDemande = New DataColumn()
            Select Case indice
                Case 0
                    colonneTablesDemande.DataType = Type.GetType("System.String")
                    colonneTablesDemande.ColumnName = "MDP"
                Case 1
                    colonneTablesDemande.DataType = Type.GetType("System.String")
                    colonneTablesDemande.ColumnName = "Utilisateur"
            End Select
            tableTablesDemande.Columns.Add(colonneTablesDemande)
        Next

        ' The view sorts by Utilisateur, so the entry selected below is the alphabetically first
        ' profile.
        Dim dv As DataView = New DataView(tableTablesDemande, "", "Utilisateur", DataViewRowState.CurrentRows)
        If Not IsNothing(ConfigXMLSe.PROFILSCollection) Then
            If ConfigXMLSe.PROFILSCollection.Count > 0 Then
                For Each p As PROFILS In CType(ConfigXMLSe.PROFILSCollection, ArrayList)
                    'memorisation informations de connexion
                    If Not p.NOM = "_DEFAULT_" Then
                        ligneTablesDemande = tableTablesDemande.NewRow()
                        ' A profile without a password keeps a null MDP cell.
                        If Not IsNothing(p.PASSWORD) AndAlso Not p.PASSWORD = "" Then ligneTablesDemande("MDP") = DeCrypter(p.PASSWORD)
                        ligneTablesDemande("Utilisateur") = p.NOM
                        If Not General.IsEmpty(_strProfil, True) Then
                            If ligneTablesDemande("Utilisateur").ToString.ToLower = _strProfil.ToLower Then
                                tableTablesDemande.Rows.Add(ligneTablesDemande)
                            End If
                        Else
                            tableTablesDemande.Rows.Add(ligneTablesDemande)
                        End If
                    End If
                Next p  ' Next profil
                cboUtilisateurs.Properties.DataSource = dv
                cboUtilisateurs.Properties.DisplayMember = "Utilisateur"
                cboUtilisateurs.Properties.ValueMember = "Utilisateur"
                If dv.Count > 0 Then cboUtilisateurs.EditValue = dv(0)("Utilisateur")
            Else
                ' With an empty profile collection the dialog marks failure and sets Cancel, which
                ' closes it when it is shown modally.
                Tag = False
                DialogResult = DialogResult.Cancel
            End If
        End If
        ' Focus goes to the password box so the user can type at once.
        txtMDP.Select()
    End Sub

    Private Sub FormDemandeMdp_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only an OK result is checked; any other close marks failure in Tag.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ' rechercher le profil courant
            Dim indiceProfil As Integer
            ' The index is looked up by the combo's text and stored in gProfil before the password
            ' check, so gProfil changes even when the password is wrong.
            indiceProfil = ConfigXMLSe.RecupIndexProfils(cboUtilisateurs.Text)
            gProfil = CType(ConfigXMLSe.PROFILSCollection(indiceProfil), _
                       PROFILS)

            ' Passes if the typed text equals the selected row's stored password ignoring case, or
            ' if IsPasswordBanqueValide accepts it; Or evaluates both operands.
            If StrComp(CStr(cboUtilisateurs.GetColumnValue("MDP")), txtMDP.Text, CompareMethod.Text) = 0 _
                Or TurboDLL.General.IsPasswordBanqueValide(txtMDP.Text, Nothing) Then
                Tag = (True)
                gstrCheminDonnees = CType(ConfigXMLSe.PROFILSCollection(indiceProfil), PROFILS). _
                                        CHEMINDONNEES

                ' The administrator right is required only for ACCDB export. In that case the pair
                ' is also saved when the remember box is ticked.
                If blnExportACCDB AndAlso blnExportACCDB Then
                    If CBool(CType(ConfigXMLSe.PROFILSCollection(indiceProfil), PROFILS).DROITS_ADMINISTRATEUR) Then
                        Tag = (True)
                        If chkMemoriserMDP.Checked Then
                            MemoriserMDP()
                        End If
                    Else
                        XtraMessageBox.Show("Cet utilisateur n'est pas habilité à utiliser cette fonctionnalité.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        intCompteEssai = intCompteEssai + 1
                        ' On the third failure the close is not cancelled, so the dialog closes
                        ' with Tag False. Before that, e.Cancel keeps it open with the password
                        ' selected for retyping.
                        If intCompteEssai = 3 Then
                            XtraMessageBox.Show("Troisième erreur consécutive lors de la saisie du mot de passe. L'application va être arrêtée.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tag = (False)
                        Else
                            txtMDP.Focus()
                            txtMDP.SelectAll()
                            e.Cancel = True
                        End If
                    End If
                End If
            Else
                XtraMessageBox.Show("Le mot de passe est incorrect.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                ' This is the same counter as the rights failure, so wrong passwords and missing
                ' rights add up toward three.
                intCompteEssai = intCompteEssai + 1
                If intCompteEssai = 3 Then
                    XtraMessageBox.Show("Troisième erreur consécutive lors de la saisie du mot de passe. L'application va être arrêtée.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Tag = (False)
                Else
                    txtMDP.Focus()
                    txtMDP.SelectAll()
                    e.Cancel = True
                End If
            End If
        Else
            Tag = (False)
        End If
    End Sub

    Private Sub FormDemandeMdp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter goes through the OK button's click, and Escape through btnAnnuler's click.
        If e.KeyCode = Keys.Enter Then
            btnOK.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            btnAnnuler.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Writes one encrypted profil|mdp pair to the IDVAL key. When the batch type is
    ''' ExportAutoACCDB, FormClosing runs after Closing, reads this value back and merges it into
    ''' its pair list.
    ''' </summary>
    Private Sub MemoriserMDP()
        Dim INIProfilMDP As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.INI"))
        Dim strProfil As String = ""
        Dim strMDP As String = ""
        strProfil = cboUtilisateurs.Text
        strMDP = txtMDP.Text
        Dim strCrypto As String = Crypter(strProfil & "|" & strMDP)
        INIProfilMDP.EcrireINI("IMPEXP", "IDVAL", strCrypto)
    End Sub
End Class
