''' <summary>
''' Lets the user pick a signature profile from a combo filled from the SIGN_PROFIL table, then
''' shows that profile's transport and signature rights, its single and double signature amounts and
''' its mail address. On load the combo is filled and its first item selected, which raises the
''' selection handler. That handler reads the profile's row into the AvantModif fields, then copies
''' them into the controls. Checkbox edits enable the save button and record the new state in the
''' ApresModif fields, so the loaded values and the edited values are kept side by side. Both
''' queries share strRequeteSQL and DataTableCombo, which each query overwrites.
''' </summary>
Public Class FormParamProfilParapheur

    Public strRequeteSQL As String = Nothing
    Public DataTableCombo As DataTable = Nothing
    Private _strProfilEnCours As String = Nothing
    ''' <summary>
    ''' Values as read from the database for the selected profile, set by MiseAJourChampsProfil and
    ''' displayed by RemplirFenetreGenerale.
    ''' </summary>
    Private _blnTransportAvantModif As Boolean = False
    Private _blnSignatureAvantModif As Boolean = False
    Private _blnVisuAvantModif As Boolean = False
    Private _dblMontantSimpleAvantModif As Double = 0
    Private _dblMontantDoubleAvantModif As Double = 0
    Private _strAdresseMailAvantModif As String = Nothing

    ''' <summary>
    ''' Values after user edits; only transport and signature are set, by the checkbox handlers.
    ''' </summary>
    Private _blnTransportApresModif As Boolean = False
    Private _blnSignatureApresModif As Boolean = False
    Private _blnVisuApresModif As Boolean = False
    Private _dblMontantSimpleApresModif As Double = 0
    Private _dblMontantDoubleApresModif As Double = 0
    Private _strAdresseMailApresModif As String = Nothing

    Sub New(Optional ByVal intInt As Integer = -1)

        'Appel requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If

        ' The fixed 132x50 box with StretchImage scales the logo to fit, whatever the image's own
        ' size.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        'Charger la langue pour les controles
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormParamProfilParapheur_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RemplirChamps()
        ' Selecting the first entry raises SelectedValueChanged, so the first profile is loaded
        ' and shown without a separate call.
        cbeProfils.SelectedIndex = 0
    End Sub

    Private Sub RemplirChamps()
        RemplirProfils()
        RemplirSocietes()
    End Sub

    Private Sub RemplirFenetreGenerale()
        RemplirDroits()
        RemplirMontants()
        RemplirMail()
    End Sub

    Private Sub RemplirDroits()
        ' If the state actually changes, CheckedChanged fires, so loading a profile can also
        ' enable the save button and set the matching ApresModif field.
        If _blnTransportAvantModif Then
            ceTransport.CheckState = CheckState.Checked
        Else
            ceTransport.CheckState = CheckState.Unchecked
        End If
        If _blnSignatureAvantModif Then
            ceSignature.CheckState = CheckState.Checked
        Else
            ceSignature.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub RemplirMontants()
        ' CStr follows the current culture, so 1500.5 shows as "1500,5" under a French culture.
        txtMontantMaxSimpleSign.Text = CStr(_dblMontantSimpleAvantModif)
        txtMontantMaxDoubleSign.Text = CStr(_dblMontantDoubleAvantModif)
    End Sub

    Private Sub RemplirMail()
        lblAdresseMail.Text = _strAdresseMailAvantModif
    End Sub

    Private Sub RemplirProfils()
        ' Items already present means the list was filled before, so it is not queried or added to
        ' again.
        If cbeProfils.Properties.Items.Count > 0 Then
            Exit Sub
        End If
        ' BeginUpdate and EndUpdate batch the additions so the list redraws once at the end.
        cbeProfils.Properties.BeginUpdate()
        strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL"
        DataTableCombo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        Dim row As DataRow
        ' A null or empty result leaves the combo with no items.
        If DataTableCombo IsNot Nothing AndAlso DataTableCombo.Rows.Count > 0 Then
            For Each row In DataTableCombo.Rows
                cbeProfils.Properties.Items.Add(row("PROFIL_SE"))
            Next
        End If
        cbeProfils.Properties.EndUpdate()
    End Sub

    Private Sub RemplirSocietes()
    End Sub

    Private Function AjouterParamProfilParapheur() As Boolean
        Dim strRequete As String = ""
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If
        Return True
    End Function

    Private Function AjouterFlux() As Boolean
        Dim strRequete As String = ""
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If
        Return True
    End Function

    Private Sub MiseAJourChampsProfil(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeProfils.SelectedValueChanged
        _strProfilEnCours = CStr(cbeProfils.SelectedItem)
        ' Single quotes are doubled, so a profile named O'Neil becomes 'O''Neil' inside the SQL
        ' literal.
        strRequeteSQL = "SELECT * FROM SIGN_PROFIL WHERE PROFIL_SE = '" & Replace(_strProfilEnCours, "'", "''") & "'"
        DataTableCombo = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' If several rows share the profile name, only the first is read.
        Dim row As DataRow = DataTableCombo.Rows(0)
        ' A right is granted only when the column text is exactly "1"; "0", any other text or a
        ' DBNull (whose text is empty) gives False.
        If row("DROITS_T").ToString() = "1" Then
            _blnTransportAvantModif = True
        Else
            _blnTransportAvantModif = False
        End If
        If row("DROITS_S").ToString() = "1" Then
            _blnSignatureAvantModif = True
        Else
            _blnSignatureAvantModif = False
        End If
        If row("DROITS_V").ToString() = "1" Then
            _blnVisuAvantModif = True
        Else
            _blnVisuAvantModif = False
        End If
        _strAdresseMailAvantModif = CStr(row("ADRESSEMAIL"))
        _dblMontantSimpleAvantModif = CDbl(row("MONTANT_SIMPLE_SIGNATURE"))
        _dblMontantDoubleAvantModif = CDbl(row("MONTANT_DOUBLE_SIGNATURE"))
        RemplirFenetreGenerale()
    End Sub

    Private Sub AutoriseEnregistrement()
        ' The first edit enables saving; later edits leave the button enabled.
        If Not btnEnregistrer.Enabled Then
            btnEnregistrer.Enabled = True
        End If
    End Sub

    Private Sub ceTransport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceTransport.CheckedChanged
        AutoriseEnregistrement()
        Select Case ceTransport.CheckState
            Case CheckState.Checked
                _blnTransportApresModif = True
            Case CheckState.Unchecked
                _blnTransportApresModif = False
            ' Any other state, such as Indeterminate, is treated as not granted.
            Case Else
                _blnTransportApresModif = False
        End Select
    End Sub

    Private Sub ceSignature_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceSignature.CheckedChanged
        AutoriseEnregistrement()
        ' Same mapping as for transport: only Checked gives True.
        Select Case ceSignature.CheckState
            Case CheckState.Checked
                _blnSignatureApresModif = True
            Case CheckState.Unchecked
                _blnSignatureApresModif = False
            Case Else
                _blnSignatureApresModif = False
        End Select
    End Sub

End Class
