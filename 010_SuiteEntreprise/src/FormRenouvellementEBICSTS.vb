' Lets a user swap the hardware signing certificate of their EBICS bank connections for a newly
' plugged-in one, using DevExpress editors bound to the shared tables DTCertMat, DTCertPKCS11Sign
' and DTServerEBICS. Loading fills the profile list, and a profile selection reloads the old
' certificates from SERV_EBICS_PROFIL. A chosen old certificate then filters the server grid and,
' when near expiry, triggers detection of new PKCS#11 certificates. The renew button snapshots the
' grid and chosen certificate on the UI thread and hands them to a background worker, which writes
' the *_NEW configs and profile configs to the database and launches the external renewal process.
' FORCE_CAPI is forced on while the form is open and put back on close.
Imports DevExpress.XtraEditors

Public Class FormRenouvellementEBICSTS

    ''' <summary>
    ''' Holds FORCE_CAPI as read at load, before this form sets it to True, so FormClosing knows
    ''' whether to put it back to False.
    ''' </summary>
    Private isModeCAPI As Boolean
    ''' <summary>
    ''' Position of the current user's profile in SelectProfil, set by RemplirProfils; -1 means not
    ''' found, and Load then falls back to index 0.
    ''' </summary>
    Private InitProfil As String = -1

    Dim Current_Certif As System.Security.Cryptography.X509Certificates.X509Certificate2
    ''' <summary>
    ''' Stays False until the end of Load, so RemplirNewCertificatsMateriels stays silent when no
    ''' new certificate is found during initial binding.
    ''' </summary>
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' Set by RemplirNewCertificatsMateriels when the detected devices include the old certificate
    ''' chosen in SelectCert; BtnAuto refuses to run without it.
    ''' </summary>
    Private OldCertIsConnected As Boolean = False
    ''' <summary>
    ''' Number of months before expiry at which a certificate counts as due for renewal; Load
    ''' overwrites it from the INI value minus one.
    ''' </summary>
    Private intWarning_Expiration As Integer = 2
    ' Values read on the UI thread before the background worker starts.
    Private SnapshotServeurs As DataView
    ''' <summary>
    ''' Copies of control values taken in BtnAuto_Click, because PreparationBasesEBICS runs on the
    ''' worker thread and cannot read the controls.
    ''' </summary>
    Private SnapshotNewCertConfig As Object
    Private SnapshotProfil As Object

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' Order matters: lookups are bound before profiles are filled, and setting
    ''' SelectProfil.SelectedIndex afterwards fires SelectProfil_SelectedIndexChanged, which loads
    ''' the old certificates and selects the first one.
    ''' </summary>
    Private Sub FormRenouvellementEBICSTS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            'Nombre de mois attendus restant sur le certificat (2 ans moins ce chiffre pour avoir le nombre d'années de validité restantes)
            intWarning_Expiration = CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(TurboDLL.GestionDesFichiersIni.gstrPathBPEtewIni, "EBICS", "WARNING_EXPIRATION", "3")) - 1

            ' Must run before any other setup so the original FORCE_CAPI value is captured before
            ' it is overwritten.
            ForcerModeCAPI()
            InitMyLookUpEdit()
            ' False means the query returned no profile with a CAPI or PKCS11 signing config.
            If Not Me.RemplirProfils() Then
                XtraMessageBox.Show(TurboDLL.General.Traduire("Aucun profil possedant un certificat materiel n'a été trouvé."), TurboDLL.General.Traduire("Aucun profil n'a été trouvé"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
            End If
            RefreshGrille()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error lors du remplissager de la form Renouvellement EBICS TS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs even after a caught exception, so these controls get a starting selection whatever
        ' the fill above did.
        Me.SelectCert.ItemIndex = 0
        ' Example: InitProfil "2" selects the third profile; "-1" selects the first one.
        SelectProfil.SelectedIndex = IIf(CDbl(InitProfil) > -1, InitProfil, 0)
        Me.CBVisualizeAll.Checked = False
        ' Set last so the events fired by the selections above still see the form as loading.
        isLoaded = True

    End Sub

    ''' <summary>
    ''' Binds the two lookups to their tables and defines the columns. Config (new list) and pem
    ''' (old list) become the EditValue that the change handlers split or decode.
    ''' </summary>
    Public Sub InitMyLookUpEdit()
        ' Display is the certificate CN; the value is the full
        ' "PKCS11;CN=...;provider...;SN=...;PEM=...;" config string built in
        ' RemplirNewCertificatsMateriels.
        SelectNewCert.Properties.DataSource = DTCertPKCS11Sign
        SelectNewCert.Properties.DisplayMember = "Objet"
        SelectNewCert.Properties.ValueMember = "Config"
        SelectNewCert.Properties.Columns.Clear()
        SelectNewCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Objet", 0, "Nom certificat"))
        SelectNewCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Emetteur", 1, "Délivré par"))
        SelectNewCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Provider", 2, ""))
        SelectNewCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Valid", 3, "Expire"))
        SelectNewCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Config", 4, ""))
        SelectNewCert.Properties.Columns(0).Width = 70
        SelectNewCert.Properties.Columns(1).Width = 40
        SelectNewCert.Properties.Columns(2).Visible = False
        SelectNewCert.Properties.Columns(3).Width = 40
        SelectNewCert.Properties.Columns(4).Visible = False

        ' EditValue is the base64 certificate, which SelectCert_EditValueChanged decodes and also
        ' uses as the grid filter key.
        SelectCert.Properties.DataSource = DTCertMat
        SelectCert.Properties.ValueMember = "pem"
        SelectCert.Properties.DisplayMember = "Nom"
        SelectCert.Properties.Columns.Clear()
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IdServeur", 0, ""))
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nom", 1, "Nom certificat"))
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Issuer", 2, "Délivré par"))
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DateExpiration", 3, "Expire"))
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DateCrea", 4, ""))
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("pem", 5, ""))
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", 6, ""))
        SelectCert.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PartnerID", 7, ""))
        SelectCert.Properties.Columns(0).Visible = False
        SelectCert.Properties.Columns(1).Width = 70
        SelectCert.Properties.Columns(2).Width = 40
        SelectCert.Properties.Columns(3).Width = 50
        SelectCert.Properties.Columns(4).Visible = False
        SelectCert.Properties.Columns(5).Visible = False
        SelectCert.Properties.Columns(6).Visible = False
        SelectCert.Properties.Columns(7).Visible = False
    End Sub

    ''' <summary>
    ''' Reads FORCE_CAPI from bp_etew.ini beside the executable and forces it to True if it was not
    ''' already. FormClosing restores False only in that case.
    ''' </summary>
    Public Sub ForcerModeCAPI()
        Dim gcls_Fichier_IniLocal As TurboDLL.GestionDesFichiersIni.GestionFichierIni

        gcls_Fichier_IniLocal = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bp_etew.ini")
        ' Convert.ToBoolean throws on any text other than True/False, ignoring case; Load's Try
        ' catches this.
        isModeCAPI = Convert.ToBoolean(gcls_Fichier_IniLocal.LireINI("EBICS", "FORCE_CAPI", "False"))
        If Not isModeCAPI Then gcls_Fichier_IniLocal.EcrireINI("EBICS", "FORCE_CAPI", "True")
    End Sub

    ''' <summary>
    ''' Fills DTCertPKCS11Sign from Configuration_PKCS11.txt in the startup folder, which is the
    ''' same folder passed as /pathcreation in ReadNewCertificates. Each useful line is
    ''' "provider=...;&lt;base64 certificate&gt;".
    ''' </summary>
    Private Sub RemplirNewCertificatsMateriels()
        ' Reset on every scan, so the old device counts as connected only if this scan sees it.
        OldCertIsConnected = False
        Dim LocalPath As String = System.Windows.Forms.Application.StartupPath & "\Configuration_PKCS11.txt"

        ' A missing or empty file leaves the current list untouched and only raises the alert
        ' below.
        If System.IO.File.Exists(LocalPath) AndAlso My.Computer.FileSystem.GetFileInfo(LocalPath).Length > 0 Then
            DTCertPKCS11Sign.Clear()
            DTCertPKCS11Sign.BeginLoadData()
            ' The file is split on CRLF; lines ending in a bare LF stay joined.
            Dim LinesInFile() As String = Split(System.IO.File.ReadAllText(LocalPath), vbNewLine)

            For Each lines As String In LinesInFile
                ' Only lines longer than two characters that mention provider= (any case) are
                ' parsed; others are skipped.
                If lines.Length > 2 AndAlso InStr(lines.ToLower, "provider=") > 0 Then
                    Dim Provider As String = Split(lines, ";")(0)
                    ' Field 0 is the provider part, kept whole with its "provider=" prefix; field
                    ' 1 is the DER certificate in base64.
                    Dim oCertificate As System.Security.Cryptography.X509Certificates.X509Certificate2 = New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(Split(lines, ";")(1)))
                    Dim KeyUsage As String = ""
                    For Each ext As System.Security.Cryptography.X509Certificates.X509Extension In oCertificate.Extensions
                        If ext.Oid.Value = "2.5.29.15" Then
                            Dim kue As System.Security.Cryptography.X509Certificates.X509KeyUsageExtension = ext
                            KeyUsage = kue.KeyUsages
                            ' &H40 is the NonRepudiation key usage flag. A signing candidate must
                            ' also be unexpired, not self-signed (subject differs from issuer) and
                            ' use a key of at least 2048 bits.
                            If CLng(KeyUsage) And &H40 AndAlso oCertificate.NotAfter >= Now AndAlso oCertificate.SubjectName.Name <> oCertificate.IssuerName.Name AndAlso oCertificate.PublicKey.Key.KeySize >= 2048 Then

                                Dim newcert As DataRow = DTCertPKCS11Sign.NewRow
                                newcert("Objet") = IIf(ExtractCN(oCertificate.Subject) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(oCertificate.Subject))
                                newcert("Emetteur") = IIf(ExtractCN(oCertificate.Issuer) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(oCertificate.Issuer))
                                newcert("Provider") = Provider

                                newcert("pem") = Split(lines, ";")(1)
                                newcert("Valid") = oCertificate.NotAfter
                                ' Example layout: "PKCS11;CN=Name;provider=X;SN=01AB;PEM=MII...;".
                                ' Splitting on ";" puts "PEM=..." at index 4, which
                                ' SelectNewCert_EditValueChanged relies on.
                                newcert("Config") = "PKCS11;" & "CN=" & ExtractCN(oCertificate.Subject) & ";" & Provider & _
                                                ";SN=" & oCertificate.SerialNumber & _
                                                ";PEM=" & Split(lines, ";")(1) & ";"
                                ' Skips a certificate already listed, so one device reported on
                                ' several lines appears once.
                                If DTCertPKCS11Sign.Select("pem= '" & Split(lines, ";")(1) & "'").Length = 0 Then
                                    ' The old certificate is recognised by identical base64 text.
                                    ' It is kept out of the new list so it cannot be chosen as its
                                    ' own replacement.
                                    If SelectCert.EditValue.ToString.Equals(Split(lines, ";")(1)) Then
                                        OldCertIsConnected = True
                                    Else
                                        DTCertPKCS11Sign.Rows.Add(newcert)
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            DTCertPKCS11Sign.EndLoadData()
            ' With no candidates the new-certificate panel is hidden, and the message is shown
            ' only after loading has finished.
            If DTCertPKCS11Sign.Rows.Count = 0 Then
                PanelNewCert.Visible = False
                IconDateNew.Visible = False
                If isLoaded = True Then
                    XtraMessageBox.Show(TurboDLL.General.Traduire("Aucun nouveau certificat materiel n'a été trouvé.") & vbCrLf & vbCrLf & _
                                        "Veuillez rebrancher la clé USB ou vérifier que tous les pilotes sont bien installés.", _
                                        TurboDLL.General.Traduire("Détection certificats materiels"), MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                End If
            Else
                PanelNewCert.Visible = True
                IconDateNew.Visible = True
                Dim newview As DataView = New DataView(DTCertPKCS11Sign)
                ' Latest expiry first, so ItemIndex 0 picks the longest-lived new certificate.
                newview.Sort = "Valid DESC"
                SelectNewCert.Properties.DataSource = newview
                SelectNewCert.ItemIndex = 0
            End If

        Else
            ' Shown when the detection file is missing or empty.
            Alerte1.AlerteAfficherMessage(5380, TurboDLL.General.Traduire("Détection certificat matériel"), "", "")
        End If

    End Sub


    ''' <summary>
    ''' Adds the profile names that have a CAPI or PKCS11 signing config to SelectProfil. An
    ''' administrator sees all of them; anyone else sees only their own. Returns False when the
    ''' query finds none.
    ''' </summary>
    Private Function RemplirProfils() As Boolean
        Dim SQLstring As String = String.Empty
        If gblnProfilEnCoursAdministrateur Then
            SQLstring = "SELECT NOM_PROFIL_SE FROM SERV_EBICS_PROFIL WHERE CERT_SIGN_CONFIG LIKE 'CAPI;%' OR CERT_SIGN_CONFIG LIKE 'PKCS11;%' GROUP BY NOM_PROFIL_SE ;"
        Else
            ' Single quotes in the user name are doubled so the literal stays valid SQL.
            SQLstring = "SELECT NOM_PROFIL_SE FROM SERV_EBICS_PROFIL WHERE NOM_PROFIL_SE='" & Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''") & "' AND (CERT_SIGN_CONFIG LIKE 'CAPI;%' OR CERT_SIGN_CONFIG LIKE 'PKCS11;%') GROUP BY NOM_PROFIL_SE ;"
        End If
        Dim TableProfils As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SQLstring, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        If TableProfils.Rows.Count < 1 Then Return False

        Dim index As Integer = 0
        For Ilig As Integer = 0 To TableProfils.Rows.Count - 1
            Dim Nom As String = TableProfils.Rows(Ilig)("NOM_PROFIL_SE").ToString
            ' index counts only listed items, so it is the combo position of the current user's
            ' profile.
            If TurboDLL.General.gstrNomUtilisateurProfilEnCours.Equals(Nom) Then
                InitProfil = index
            End If
            ' _DEFAULT_ is never offered as a choice.
            If Not Nom.Equals("_DEFAULT_") Then
                Me.SelectProfil.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(Nom, Nom, 3))
                index += 1
            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds DTCertMat from the signing configs of the selected profil, or of the current user
    ''' when nothing is selected, and binds SelectCert to a view sorted by expiry.
    ''' </summary>
    Private Sub RemplirOldCertificates()
        Dim SQLstring As String = String.Empty
        SQLstring = "SELECT * FROM SERV_EBICS_PROFIL WHERE NOM_PROFIL_SE='" & Replace(IIf(SelectProfil.SelectedItem Is Nothing, TurboDLL.General.gstrNomUtilisateurProfilEnCours, _
                    SelectProfil.SelectedItem).ToString, "'", "''") & "' AND (CERT_SIGN_CONFIG LIKE 'CAPI;%' OR CERT_SIGN_CONFIG LIKE 'PKCS11;%' );"

        Dim TableCertificat As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SQLstring, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        DTCertMat.BeginLoadData()
        DTCertMat.Clear()

        For Ilig As Integer = 0 To TableCertificat.Rows.Count - 1

            'Incrémentation certificat materiel
            Dim repCert As String = TableCertificat.Rows(Ilig)("CERT_SIGN_CONFIG").ToString
            ' Assumes the stored config has the same layout as the one built for new certificates,
            ' with "PEM=..." as the fifth field.
            Dim pemCert = repCert.Split(";")(4).Replace("PEM=", "")
            Dim MyCertificate As New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(pemCert))
            Dim dd = MyCertificate.NotAfter.ToShortDateString

            Dim newcert As DataRow = DTCertMat.NewRow
            newcert("IdServeur") = TableCertificat.Rows(Ilig)("ID_SERVEUR").ToString
            newcert("UserID") = TableCertificat.Rows(Ilig)("USERID").ToString
            newcert("PartnerID") = TableCertificat.Rows(Ilig)("PARTNERID").ToString
            newcert("pem") = pemCert
            newcert("Issuer") = ExtractCN(MyCertificate.Issuer)
            newcert("Nom") = ExtractCN(MyCertificate.Subject)
            ' Keeps only the first 10 characters of the culture-formatted start date.
            newcert("DateCrea") = MyCertificate.GetEffectiveDateString().Substring(0, 10)
            newcert("DateExpiration") = MyCertificate.NotAfter
            ' Several servers sharing one certificate produce a single entry; the IdServeur kept
            ' is the first row's.
            If DTCertMat.Select("pem='" & pemCert & "'").Length = 0 Then
                DTCertMat.Rows.Add(newcert)
            End If

        Next

        ' Soonest expiry first, so ItemIndex 0 selects the most urgent certificate.
        Dim view As DataView = New DataView(DTCertMat)
        view.Sort = "DateExpiration ASC"

        SelectCert.Properties.DataSource = view

        DTCertMat.EndLoadData()

        If view.Count = 0 Then
            LabelGridView.Visible = True
        Else
            LabelGridView.Visible = False
        End If
        ' Example: 1 row gives "1 certificat materiel."; 3 rows give "3 certificats materiels.".
        LabelNbCert.Text = DTCertMat.Rows.Count.ToString & " " & IIf(DTCertMat.Rows.Count > 1, _
                                        TurboDLL.General.Traduire("certificats materiels"), _
                                        TurboDLL.General.Traduire("certificat materiel")).ToString & "."
    End Sub

    ''' <summary>
    ''' Reloads DTServerEBICS with one row per server of the selected profil that uses a PKCS11 or
    ''' CAPI signing config, and binds it to the grid. Every row starts selected.
    ''' </summary>
    Private Sub RefreshGrille()
        Dim SQLstring As String

        Dim newSQLstring As String = "SELECT * FROM (((PROFILS p INNER JOIN SERV_EBICS_PROFIL sep ON p.ID_PROFIL=sep.ID_PROFIL)" _
                                    & "INNER JOIN SERV_EBICS         se ON sep.ID_SERVEUR=se.ID_SERVEUR)" _
                                    & "INNER JOIN SERVEUR s ON s.ID_SERVEUR=se.ID_SERVEUR) " _
                                    & "WHERE (CERT_SIGN_CONFIG LIKE '%PKCS11;%' OR CERT_SIGN_CONFIG LIKE '%CAPI;%')  AND sep.NOM_PROFIL_SE='" & Replace(IIf(SelectProfil.SelectedItem Is Nothing, TurboDLL.General.gstrNomUtilisateurProfilEnCours, _
                    SelectProfil.SelectedItem).ToString, "'", "''") & "';"

        ' LEFT JOINs keep a profile row even when its server or profil record is missing; only
        ' SQLstring is executed.
        SQLstring = " SELECT * FROM (((SERV_EBICS_PROFIL LEFT JOIN PROFILS ON SERV_EBICS_PROFIL.ID_PROFIL=PROFILS.ID_PROFIL) " _
                    & " LEFT JOIN SERV_EBICS ON SERV_EBICS_PROFIL.ID_SERVEUR=SERV_EBICS.ID_SERVEUR) " _
                    & " LEFT JOIN SERVEUR ON SERV_EBICS.ID_SERVEUR=SERVEUR.ID_SERVEUR) " _
                    & " WHERE   (CERT_SIGN_CONFIG LIKE '%PKCS11;%' OR CERT_SIGN_CONFIG LIKE '%CAPI;%') " _
                    & " AND SERV_EBICS_PROFIL.NOM_PROFIL_SE='" & Replace(IIf(SelectProfil.SelectedItem Is Nothing, TurboDLL.General.gstrNomUtilisateurProfilEnCours, _
                    SelectProfil.SelectedItem).ToString, "'", "''") & "';"

        Dim TableServeur As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SQLstring, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        DTServerEBICS.BeginLoadData()
        DTServerEBICS.Clear()

        For Ilig As Integer = 0 To TableServeur.Rows.Count - 1
            Dim newRow = DTServerEBICS.NewRow
            ' Column names are qualified because ID_SERVEUR and ID_PROFIL occur in several joined
            ' tables.
            newRow("IDServeur") = TableServeur.Rows(Ilig)("SERV_EBICS_PROFIL.ID_SERVEUR")
            ' Every server starts checked; GridView1_RowClick toggles it.
            newRow("Selection") = True
            newRow("NomServeur") = TableServeur.Rows(Ilig)("NOM_SERVEUR").ToString
            newRow("UserId") = TableServeur.Rows(Ilig)("USERID").ToString
            newRow("PartnerId") = TableServeur.Rows(Ilig)("PARTNERID").ToString
            newRow("URL") = TableServeur.Rows(Ilig)("URL").ToString
            newRow("pem") = TableServeur.Rows(Ilig)("CERT_SIGN_X509").ToString
            newRow("HostId") = TableServeur.Rows(Ilig)("HOSTID").ToString
            newRow("IdProfil") = TableServeur.Rows(Ilig)("SERV_EBICS_PROFIL.ID_PROFIL").ToString
            ' Keeps the part after the first ";", e.g. "PKCS12;auth.p12" gives "auth.p12". This is
            ' the name later passed to GenerateNewCertificateName.
            newRow("CERT_AUTH") = TableServeur.Rows(Ilig)("CERT_AUTH_CONFIG").ToString.Split(";")(1)
            newRow("CERT_ENCR") = TableServeur.Rows(Ilig)("CERT_ENCR_CONFIG").ToString.Split(";")(1)

            DTServerEBICS.Rows.Add(newRow)
        Next
        DTServerEBICS.EndLoadData()
        ' SelectCert_EditValueChanged casts this grid's DataSource to a DataView and sets its
        ' RowFilter.
        Me.GridView1.GridControl.DataSource = DTServerEBICS

    End Sub
    ''' <summary>
    ''' Shows the name, issuer and expiry of the chosen new certificate, colouring expired red,
    ''' within the warning window orange, otherwise green, then re-evaluates the renew button.
    ''' </summary>
    Private Sub SelectNewCert_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectNewCert.EditValueChanged
        'Récupération du certificat matériel selectionné
        Dim repCert As String = SelectNewCert.EditValue.ToString
        ' Takes "PEM=..." from index 4 of the Config string and strips the prefix to get the
        ' base64 certificate.
        Dim pemCert = repCert.Split(";")(4).Replace("PEM=", "")

        Dim MyCertificate As New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(pemCert))
        Dim DateCertDate As Date = MyCertificate.NotAfter.Date

        DateCertNew.Text = DateCertDate.ToString.Substring(0, 10)
        NomCertNew.Text = General.ExtractCN(MyCertificate.Subject)
        IssuerCertNew.Text = General.ExtractCN(MyCertificate.Issuer)
        ' DateCertDate has no time part, so a certificate expiring today already counts as expired
        ' once the current time is past midnight.
        If DateCertDate < DateAndTime.Now Then
            Me.IconDateNew.Image = My.Resources.err16x16
            DateCertNew.ForeColor = Drawing.Color.DarkRed

        ElseIf DateCertDate < DateTime.Now.AddMonths(intWarning_Expiration) Then
            Me.IconDateNew.Image = My.Resources.WAR16x16
            DateCertNew.ForeColor = Drawing.Color.DarkOrange
        Else
            Me.IconDateNew.Image = My.Resources.OK16x16
            DateCertNew.ForeColor = Color.Green

        End If
        Me.IconDateNew.Visible = True
        PanelNewCert.Visible = True
        CheckBoutonRenew()

    End Sub

    ''' <summary>
    ''' Reacts to a new old-certificate choice: shows its details, limits the grid to its servers,
    ''' scans for new devices when renewal is due, and preselects a matching new certificate.
    ''' </summary>
    Private Sub SelectCert_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectCert.EditValueChanged
        'Récupération du certificat matériel selectionné
        Dim pemCert As String = Me.SelectCert.EditValue.ToString

        Dim MyCertificate As New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(pemCert))
        Dim DateCertDate As Date = MyCertificate.NotAfter.Date

        DateCert.Text = DateCertDate.ToString.Substring(0, 10)
        NomCert.Text = General.ExtractCN(MyCertificate.Subject)
        IssuerCert.Text = General.ExtractCN(MyCertificate.Issuer)
        If DateCertDate < DateAndTime.Now Then
            Me.IconDate.Image = My.Resources.err16x16
            DateCert.ForeColor = Drawing.Color.Red

        ElseIf DateCertDate < DateTime.Now.AddMonths(intWarning_Expiration) Then
            Me.IconDate.Image = My.Resources.WAR16x16
            DateCert.ForeColor = Drawing.Color.DarkOrange
        Else
            Me.IconDate.Image = My.Resources.OK16x16
            DateCert.ForeColor = Color.Green
        End If

        ' Only servers whose stored signing certificate is this one remain visible, and only those
        ' are counted or renewed.
        Dim dv As DataView = GridView1.DataSource
        dv.RowFilter = "pem = '" & pemCert & "'"

        Current_Certif = New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(Me.SelectCert.EditValue.ToString))

        ' Renewal is due within the warning window, or when the shared helper flags the
        ' certificate. The click runs detection and the rescan, which also sets
        ' OldCertIsConnected.
        If DateCertDate < DateTime.Now.AddMonths(intWarning_Expiration) OrElse General.isCertificatCertEuropeV4ARenouveller(Current_Certif) Then
            BtnRefreshNewCert.PerformClick()
        End If

        ' Default choice is the longest-lived new certificate, before any CN match below.
        SelectNewCert.ItemIndex = 0

        'Selection automatique de l'utilisateur si "CertEurope eID User"
        If General.isCertificatCertEuropeV4ARenouveller(Current_Certif) Then
            ' Any failure while matching is ignored, leaving the default choice from above.
            Try
                Dim dvNew As DataView = Me.SelectNewCert.Properties.DataSource
                ' Looks for a new certificate with the same CN as the old one from the specific
                ' issuer named in the filter.
                If dvNew IsNot Nothing AndAlso dvNew.Table.Select("Emetteur='CertEurope eID User' AND Objet='" & Replace(NomCert.Text, "'", "''") & "'").Length > 0 Then
                    Dim drView As DataRowView = dvNew.Table.DefaultView.Item(dvNew.Table.Rows.IndexOf(dvNew.Table.Select("Emetteur='CertEurope eID User' AND Objet='" & Replace(NomCert.Text, "'", "''") & "'")(0)))
                    ' DataView.Find searches the view's sort key (Valid), so the fourth field of
                    ' the matched row must hold the expiry date.
                    SelectNewCert.ItemIndex = dvNew.Find(drView.Row.ItemArray(3))
                End If
            Catch ex As Exception

            End Try

        End If
        CheckSiGrilleAMontrer()
        CheckBoutonRenew()
    End Sub

    ''' <summary>
    ''' Reads the path of the external executable from bpeuro.ini and runs it in PKCS#11 signing
    ''' detection mode, writing its output to the startup folder.
    ''' </summary>
    Sub ReadNewCertificates()

        Dim IniFile As TurboDLL.GestionDesFichiersIni.GestionFichierIni

        IniFile = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        Dim strPathEtebac3 As String = IniFile.LireINI("GENERAL", "ETEBAC", "-1")

        If IO.File.Exists(strPathEtebac3) Then

            ' The startup path is wrapped in quotes so folders with spaces pass as one argument.
            Dim strParam As String = " /detectionpkcs11 /mode=sign /pathcreation=""" & System.Windows.Forms.Application.StartupPath & """"
            General.LancerProcessus(strPathEtebac3, gfrmMainForm, strParam)
        Else
            Alerte1.AlerteAfficherMessage(51159, strPathEtebac3, "", "")
        End If


    End Sub

    ''' <summary>
    ''' Detection first, then reading of the file it produces; the file read is whatever exists when
    ''' LancerProcessus returns.
    ''' </summary>
    Private Sub BtnRefreshNewCert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshNewCert.Click
        ReadNewCertificates()
        RemplirNewCertificatsMateriels()

    End Sub

    ''' <summary>
    ''' Checks in order that a new certificate is chosen, the old device is connected and at least
    ''' one server is checked. It then asks for confirmation and starts the background renewal.
    ''' </summary>
    Private Sub BtnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAuto.Click
        If SelectNewCert.EditValue Is Nothing Then
            XtraMessageBox.Show("Avant de continuer," & vbCrLf & _
                                "veuillez brancher le nouveau certificat materiel et le sélectionner.", _
                                "Sélectionner le nouveau certificat", MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not OldCertIsConnected Then
            XtraMessageBox.Show("Avant de continuer," & vbCrLf & _
                                "veuillez brancher l'ancien certificat materiel.", _
                                "Brancher l'ancien certificat", MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
            Exit Sub

        End If


        ' Counts checked rows in the filtered view only, so hidden servers never count.
        Dim nbrows As Integer = Me.GetNumberOfSelectedRows(GridView1)
        Dim WantProcess As Windows.Forms.DialogResult
        Dim strResult As String = nbrows.ToString & " serveur"
        If nbrows = 0 Then
            XtraMessageBox.Show("Avant de continuer," & vbCrLf & _
                                "veuillez sélectionner au moins un serveur bancaire à renouveler.", _
                                "Sélectionner le serveur à modifier", MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
            Exit Sub
        ElseIf nbrows > 1 Then
            ' Example: 3 gives "3 serveurs impactés"; 1 gives "1 serveur impacté".
            strResult += "s impactés"
        Else
            strResult += " impacté"

        End If
        ' The form is hidden while the confirmation box is open and shown again right after.
        Me.Visible = False
        WantProcess = XtraMessageBox.Show("Lors du processus de renouvellement qui va suivre, veuillez indiquer le mot de passe de l'ancien certificat." & vbCrLf & _
                                  "Le mot de passe du nouveau certificat vous sera demandé lors des prochaines signatures." & vbCrLf & vbCrLf & _
                              "Êtes-vous sûr de vouloir renouveler ce certificat materiel (" & strResult & ") ?", _
                              "Confirmation du renouvellement de certificat", MessageBoxButtons.YesNo, _
                              MessageBoxIcon.Information)
        Me.Visible = True
        If WantProcess = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        LabelPB.Text = "Renouvellement en cours ..."
        LabelPB.Visible = True
        PBar.Visible = True
        BtnQuitter.Enabled = False
        BtnAuto.Enabled = False
        ' ToTable copies the visible rows, so later grid refreshes cannot change what the worker
        ' processes.
        SnapshotServeurs = CType(GridView1.DataSource, DataView).ToTable().DefaultView
        SnapshotNewCertConfig = SelectNewCert.EditValue
        SnapshotProfil = SelectProfil.SelectedItem
        ' Both buttons stay disabled until RunWorkerCompleted re-enables them, which blocks a
        ' second run and closing mid-way.
        BackgroundWorkerPBar.RunWorkerAsync()

    End Sub

    Private Sub GridServeurs_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Toggles the clicked server's checkbox, then enables renewal only if at least one server is
    ''' checked and a new certificate is available.
    ''' </summary>
    Private Sub GridView1_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        GridView1.GetDataRow(e.RowHandle)("Selection") = Not Convert.ToBoolean(GridView1.GetDataRow(e.RowHandle)("Selection"))
        If GetNumberOfSelectedRows(GridView1) > 0 AndAlso DTCertPKCS11Sign.Rows.Count > 0 Then
            BtnAuto.Enabled = True
        Else
            BtnAuto.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Counts the rows of the grid's bound view whose Selection is True; rows hidden by the
    ''' RowFilter are skipped.
    ''' </summary>
    Private Function GetNumberOfSelectedRows(ByVal DG As DevExpress.XtraGrid.Views.Grid.GridView) As Integer
        GetNumberOfSelectedRows = 0
        For Each drv As DataRowView In DG.DataSource
            If Convert.ToBoolean(drv("Selection")) Then GetNumberOfSelectedRows += 1
        Next
    End Function

    Private Sub FormRenouvellementEBICSTS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode.Equals(Keys.Escape) Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread using only the Snapshot fields. It writes one command line per
    ''' checked server to log\Certificate_To_Renew.tmp, stores the new configs in two transactions,
    ''' then launches the external renewal. Returns True only once the process is started; any
    ''' exception is logged and the result is False.
    ''' </summary>
    Private Function PreparationBasesEBICS() As Boolean
        Try
            Dim MessageValidation As String
            Dim CertificatName As String = "Certificate_To_Renew.tmp"
            Dim PathLogEtew As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "log")
            CertificatName = (IO.Path.Combine(PathLogEtew, CertificatName))

            ' Overwrites any earlier file, so it lists only this run's servers; the log folder
            ' must already exist.
            Dim fichierCertificat As New System.IO.StreamWriter(CertificatName)

            Dim sSQL As String = ""
            Dim MycolSQLServeur As New List(Of String)
            Dim MycolSQLprofil As New List(Of String)

            For Each drv As DataRowView In SnapshotServeurs
                ' Unchecked rows were copied too, so the Selection check is repeated here.
                If Not Convert.ToBoolean(drv("Selection")) Then Continue For
                Dim NewNameAuth As String = General.GenerateNewCertificateName(drv("CERT_AUTH").ToString)
                Dim NewNameCrypt As String = General.GenerateNewCertificateName(drv("CERT_ENCR").ToString)
                'Update table serv_ebics_profil
                sSQL = "UPDATE SERV_EBICS_PROFIL SET " & _
                       " CERT_AUTH_CONFIG_NEW = 'PKCS12;" & Replace(NewNameAuth, "'", "''") & "', " & _
                       " CERT_ENCR_CONFIG_NEW = 'PKCS12;" & Replace(NewNameCrypt, "'", "''") & "', " & _
                       " CERT_SIGN_CONFIG_NEW = '" & Replace(SnapshotNewCertConfig.ToString, "'", "''") & "' " & _
                       " WHERE ID_PROFIL = " & drv("IdProfil").ToString & _
                       " AND ID_SERVEUR = " & drv("IdServeur").ToString & ";"
                ' All server updates go into one list so they commit together; profile updates are
                ' committed in a second transaction.
                MycolSQLServeur.Add(sSQL)
                'Update table profils
                sSQL = "UPDATE PROFILS SET " & _
                           " CONFIG_CERT_SIGN = '" & Replace(SnapshotNewCertConfig.ToString, "'", "''") & "', " & _
                           " CONFIG_CERT_AUTH = 'PKCS12;" & Replace(NewNameAuth, "'", "''") & "', " & _
                           " CONFIG_CERT_ENCR = 'PKCS12;" & Replace(NewNameCrypt, "'", "''") & "' " & _
                           " WHERE ID_PROFIL = " & drv("IdProfil").ToString & ";"
                MycolSQLprofil.Add(sSQL)

                ' Each line carries an HCS order for one server and the profile names, for the
                ' external process to read from the file.
                MessageValidation = "/ebi+""ordertype=HCS;URL=" & _
                                     drv("URL").ToString & _
                                     ";HostId=" & _
                                     drv("HostId").ToString & _
                                     ";Profil_ebics=" & _
                                     SnapshotProfil.ToString & _
                                     ";server_name=" & _
                                     drv("NomServeur").ToString & ";""" & _
                                         " /profils+""" & If(TurboDLL.General.gstrNomUtilisateurProfilEnCours = "", "_DEFAULT_", TurboDLL.General.gstrNomUtilisateurProfilEnCours) & """"
                fichierCertificat.WriteLine(MessageValidation)

            Next
            fichierCertificat.Close()

            ' If the first transaction fails nothing is changed; if the second fails, the
            ' SERV_EBICS_PROFIL changes have already been committed.
            If TurboDLL.BaseDeDonnees.ExecuterTransaction(MycolSQLServeur, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), Nothing) < 0 Then
                Return False
            End If
            If TurboDLL.BaseDeDonnees.ExecuterTransaction(MycolSQLprofil, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), Nothing) < 0 Then
                Return False
            End If

            Dim paramNewProfil As String = ""
            ' The /profils argument is added only when profile management is on and a user profile
            ' is active.
            If TurboDLL.General.gblnGestionDesProfilsActivee AndAlso (TurboDLL.General.gstrNomUtilisateurProfilEnCours <> "") Then paramNewProfil = " /profils=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """"

            Dim strParam As String = "/renewcerthard+" & paramNewProfil & ";filename=""" & CertificatName & """ /profils+""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """"

            Dim IniFile As TurboDLL.GestionDesFichiersIni.GestionFichierIni

            IniFile = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
            Dim strPathEtebac3 As String = IniFile.LireINI("GENERAL", "ETEBAC", "-1")

            ' A missing executable shows an alert and returns False, although the database updates
            ' above have already been committed.
            If IO.File.Exists(strPathEtebac3) Then
                General.LancerProcessus(strPathEtebac3, gfrmMainForm, strParam)
            Else
                Alerte1.AlerteAfficherMessage(51159, strPathEtebac3, "", "")
                Exit Function
            End If
            Return True


        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog(ex.Message & " " & ex.StackTrace)
        End Try


    End Function
    ''' <summary>
    ''' Runs PreparationBasesEBICS off the UI thread; its Boolean becomes e.Result.
    ''' </summary>
    Private Sub BackgroundWorkerPBar_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerPBar.DoWork
        e.Result = PreparationBasesEBICS()

    End Sub

    ''' <summary>
    ''' Back on the UI thread: shows the outcome, re-enables the buttons and reloads certificates
    ''' and servers so the grid reflects the new configs.
    ''' </summary>
    Private Sub BackgroundWorkerPBar_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerPBar.RunWorkerCompleted
        PBar.Visible = False
        ' e.Error is checked first because reading e.Result throws when DoWork raised an
        ' exception.
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            LabelPB.Text = "Opération terminée."
        Else
            LabelPB.Text = "Le renouvellement n'a pas abouti."
        End If
        BtnQuitter.Enabled = True
        BtnAuto.Enabled = True
        ' Unchecking brings back the filtered view; the CheckedChanged handler runs only if the
        ' box was checked.
        CBVisualizeAll.Checked = False

        RemplirOldCertificates()
        RefreshGrille()
        Dim strPlus As String = ""
        ' Scans the refreshed checked servers for a URL containing a given host.
        For Each drv As DataRowView In GridView1.DataSource
            If Convert.ToBoolean(drv("Selection")) And drv("URL").ToString.Contains("ebics.banquepopulaire.fr") Then
                strPlus = "Veuillez confirmer votre envoi à la banque pour activer le renouvellement."
                Exit For
            End If
        Next

        ' Reselecting the first certificate refires SelectCert_EditValueChanged and re-applies the
        ' grid filter.
        If DTCertMat.Rows.Count > 0 Then SelectCert.ItemIndex = 0

    End Sub

    ''' <summary>
    ''' Restores FORCE_CAPI to False only if ForcerModeCAPI found it False and set it to True.
    ''' </summary>
    Private Sub FormRenouvellementEBICSTS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not isModeCAPI Then
            Dim gcls_Fichier_IniLocal As TurboDLL.GestionDesFichiersIni.GestionFichierIni
            gcls_Fichier_IniLocal = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bp_etew.ini")
            gcls_Fichier_IniLocal.EcrireINI("EBICS", "FORCE_CAPI", "False")
        End If
    End Sub

    ''' <summary>
    ''' A profile change reloads its certificates; selecting the first one refreshes the details and
    ''' the grid.
    ''' </summary>
    Private Sub SelectProfil_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectProfil.SelectedIndexChanged
        RemplirOldCertificates()
        If DTCertMat.Rows.Count > 0 Then SelectCert.ItemIndex = 0
    End Sub

    Private Sub BtnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Showing all servers bypasses the expiry check in CheckSiGrilleAMontrer.
    ''' </summary>
    Private Sub CBVisualizeAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBVisualizeAll.CheckedChanged
        CheckSiGrilleAMontrer()

    End Sub
    ''' <summary>
    ''' Decides whether the server grid is shown. Unless "visualize all" is checked, a certificate
    ''' that is not due for renewal gets an empty grid and a disabled renew button. CheckBoutonRenew
    ''' may then change the button state again.
    ''' </summary>
    Public Sub CheckSiGrilleAMontrer()
        If Not CBVisualizeAll.Checked AndAlso Current_Certif IsNot Nothing Then
            ' Example with a 2-month window: expiry in 5 months and not flagged hides the grid;
            ' expiry in 1 month shows it.
            If Current_Certif.NotAfter >= DateTime.Now.AddMonths(intWarning_Expiration) AndAlso _
            Not General.isCertificatCertEuropeV4ARenouveller(Current_Certif) Then
                LabelGridView.Visible = True
                DTServerEBICS.Clear()
                BtnAuto.Enabled = False
            Else
                LabelGridView.Visible = False
                BtnAuto.Enabled = True
                RefreshGrille()
            End If
        Else
            LabelGridView.Visible = False
            BtnAuto.Enabled = True
            RefreshGrille()
        End If

    End Sub
    ''' <summary>
    ''' Same rule as GridView1_RowClick: at least one checked server and at least one detected new
    ''' certificate.
    ''' </summary>
    Public Sub CheckBoutonRenew()
        If GetNumberOfSelectedRows(GridView1) > 0 AndAlso DTCertPKCS11Sign.Rows.Count > 0 Then
            BtnAuto.Enabled = True
        Else
            BtnAuto.Enabled = False
        End If
    End Sub
End Class
