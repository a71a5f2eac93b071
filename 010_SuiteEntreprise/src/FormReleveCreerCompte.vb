''' <summary>
''' Dialog that completes a new bank account from RIB parts passed by the caller: on load it fills
''' the company list and looks up the bank and agency names from the bank and branch codes. When
''' closed with OK it checks the required fields and rejects a label that already exists for the
''' chosen company, then hands the result back through Tag. The field objTableTemp is a shared
''' scratch table that is overwritten by each query and passed to the bank lookup.
''' </summary>
Public Class FormReleveCreerCompte

    Dim objTableTemp As New DataTable
    Dim strDevise As String = ""

    ''' <summary>
    ''' Receives the bank code, branch code, account number and RIB key, plus the currency shown in
    ''' the RIB label. Load later reuses the first two boxes to look up the bank and agency names.
    ''' </summary>
    Public Sub New(ByVal txtCB As String, ByVal txtCG As String, ByVal txtCOMPTE As String, ByVal txtCLERIB As String, ByVal txtDevise As String)
        MyBase.New()

        'Cet appel est requis par le concepteur.
        InitializeComponent()
        Icon = General.IconeSuiteEntreprise

        'Initialiser les valeurs par défaut
        'La banque, l'agence
        txtnumRib1.Text = txtCB
        txtnumRib2.Text = txtCG
        txtRib3.Text = txtCOMPTE
        txtnumRib4.Text = txtCLERIB
        lblRib.Text = TurboDLL.General.Traduire("RIB") & " (" & txtDevise & ")"
        strDevise = txtDevise

        ' Runs after the texts are set, so the whole form, including the RIB label built above,
        ' goes through translation.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Valide les champs saisis. Retourne le numéro de l'alerte si le contrôle est faux, 0 sinon.
    ''' </summary>
    ''' <returns>le numéro de l'alerte</returns>
    Private Function TestValidationChamps() As Integer
        ' Checks run in a fixed order, and only the first failing field gets focus. If both
        ' company and label are empty, 5324 is returned and the company combo is focused. The
        ' return value is an alert number, -1 when the existence query returns no table, or 0 when
        ' everything is valid.
        If cboSociete.Text = "" Then
            cboSociete.Focus()
            Return 5324
        End If
        If txtIntitule.Text = "" Then
            txtIntitule.Focus()
            Return 5102
        End If
        If txtAgence.Text = "" Then
            txtAgence.Focus()
            Return 5103
        End If
        If txtBanque.Text = "" Then
            ' Focuses whichever bank control is on screen, since the bank may be shown in either
            ' the combo or the text box.
            If cboBanque.Visible = True Then
                cboBanque.Focus()
            Else
                txtBanque.Focus()
            End If
            Return 5319
        End If

        'Contrôle d'existence
        Dim strRequete As String = "SELECT DOS_CODE from DOMICILIATION_SOCIETE " & _
                                   "WHERE (SOC_CODE = " & TurboDLL.General.TransformeCStr(cboSociete.SelectedValue, False, True) & " AND DOS_INTITULE = '" & txtIntitule.Text.Replace("'", "''") & "') "
        ' Duplicate check on the pair of company and label. Apostrophes in the label are doubled
        ' so they stay inside the SQL literal.
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return -1
        End If
        ' Any matching row means this company already has a domiciliation with that label.
        If objTableTemp.Rows.Count <> 0 Then
            'la domiciliation existe déjà
            txtIntitule.Focus()
            Return 5701
        End If
        Return 0
    End Function

    Private Sub RemplirComboSociete()
        'Renplissage du combo 
        Dim strRequeteSQL As String = "SELECT SOCIETE.SOC_CODE AS SOC_CODE, SOCIETE.SOC_NOM AS SOC_NOM from SOCIETE "
        ' When restricted, only companies owning at least one domiciliation from gstrListeComptes
        ' are offered.
        If General.gblnRestreindreSociete Then
            strRequeteSQL += " WHERE SOCIETE.SOC_CODE IN (SELECT DOMICILIATION_SOCIETE.SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.DOS_CODE IN (" & General.gstrListeComptes & ")) "
        End If
        strRequeteSQL += " ORDER BY SOC_NOM;"
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp IsNot Nothing Then
            cboSociete.DataSource = Nothing
            cboSociete.DataSource = objTableTemp
            cboSociete.DisplayMember = "SOC_NOM"
            cboSociete.ValueMember = "SOC_CODE"
            ' A lone company is preselected. Otherwise nothing is selected, so the user has to
            ' choose one.
            If objTableTemp.Rows.Count = 1 Then
                cboSociete.SelectedIndex = 0
            Else
                cboSociete.SelectedIndex = -1
            End If

        End If
    End Sub

#Region "Gestion des événements"

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter acts like Tab and moves focus to the next control.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FormReleveCreerCompte_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule, "#Creer", "")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormReleveCreerCompte_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The company combo is filled first. The bank is then resolved from the bank code, and the
        ' agency from the bank and branch codes.
        RemplirComboSociete()
        General.GeneralRecupererBanqueFR(txtnumRib1.Text, txtBanque, cboBanque, objTableTemp, "", True)
        General.GeneralRecupererAgence(txtnumRib1.Text, txtnumRib2.Text, txtAgence, "", -1)

        ' Without the company right in the profile, no new company can be created from here.
        If TurboDLL.AccesModules.AccesModule.Profil.Societe = False Then
            btnNouvelleSociete.Enabled = False
        End If

        ' The label defaults to the agency name cut to 20 characters, so a 25-character name keeps
        ' only its first 20.
        If txtAgence.Text.Length > 20 Then
            txtIntitule.Text = txtAgence.Text.Substring(0, 20)
        Else
            txtIntitule.Text = txtAgence.Text
        End If
        ' Copies the combo's bank into txtBanque, so txtBanque holds the bank name in both display
        ' modes.
        If cboBanque.Visible Then
            txtBanque.Text = cboBanque.Text
        End If
        General.GeneralAfficherForm(Me)
    End Sub

    Private Sub FormReleveCreerCompte_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A positive alert shows a message and keeps the form open. A negative one (failed query)
        ' keeps it open without a message. Zero lets it close.
        If Me.DialogResult = DialogResult.OK Then
            Dim inAlerte As Integer = TestValidationChamps()
            If inAlerte > 0 Then
                Alerte1.AlerteAfficherMessage(inAlerte, "", "", "")
                e.Cancel = True
            ElseIf inAlerte < 0 Then
                e.Cancel = True
            Else
                If cboBanque.Visible Then
                    txtBanque.Text = cboBanque.Text
                End If
                ' Caller reads Tag in this order: SOC_CODE, label, agency, bank, company name.
                Me.Tag = New String() {CStr(cboSociete.SelectedValue), txtIntitule.Text, txtAgence.Text, txtBanque.Text, cboSociete.Text}
            End If
        ElseIf Me.DialogResult = DialogResult.Cancel Then
            ' Only Cancel clears Tag. Any other result leaves Tag unchanged.
            Me.Tag = Nothing
        End If
    End Sub

    Private Sub btnNouvelleSociete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouvelleSociete.Click
        Dim frmTmp As FormSociete = New FormSociete(False, False, False)
        frmTmp.ShowDialog()
        ' After a company is created, the list is reloaded and the new entry is selected by the
        ' value returned in the child form's Tag.
        If frmTmp.DialogResult = DialogResult.OK Then
            RemplirComboSociete()
            cboSociete.SelectedValue = frmTmp.Tag
        End If
    End Sub

#End Region

End Class
