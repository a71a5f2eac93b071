''' <summary>
''' Lets the user pick a company and then one of its bank accounts, shows that account's bank
''' details, and starts a statement initialisation for that account, for every account of the
''' company, or for all companies. Company selection drives the account combo: a new company clears
''' the account fields and reloads the accounts, and picking an account fills the RIB fields and
''' enables the single-account button. objTableTemp holds whichever query ran last.
''' blnActiverEventCboSelectChanged mutes both selection handlers while data sources are rebound.
''' Single-company actions run only when ConnexionVerouiller returns True, and
''' ConnexionLiberrerSociete is called afterwards on every outcome.
''' </summary>
Public Class FormReleveInitCompte
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the company list after RemplirComboSociete and then the account list after
    ''' RemplirComboCompte; RemplirChampsCompte indexes it by cboIntitule.SelectedIndex, so it must
    ''' be the table currently bound to cboIntitule.
    ''' </summary>
    Dim objTableTemp As New DataTable

    Dim blnCodeBanqueTrouve As Boolean = False
    Dim strDevise As String = ""
    ''' <summary>
    ''' When False, both SelectedIndexChanged handlers return at once; it is lowered around
    ''' DataSource changes because rebinding a combo raises SelectedIndexChanged.
    ''' </summary>
    Dim blnActiverEventCboSelectChanged As Boolean = False
    Dim intIdCompte As Integer = -1

    Public Sub New()

        ' Cet appel est requis par le concepteur de formulaires 
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Unbinds the account combo by assigning the now-Nothing table, blanks the RIB fields and
    ''' label, and leaves the guard flag True on exit.
    ''' </summary>
    Private Sub ViderChampsCompte()
        objTableTemp = Nothing
        blnActiverEventCboSelectChanged = False
        cboIntitule.DataSource = objTableTemp
        txtnumRib1.ResetText()
        txtnumRib2.ResetText()
        txtRib3.ResetText()
        txtnumRib4.ResetText()
        txtAgence.ResetText()
        txtBanque.ResetText()
        lblRib.Text = "RIB"
        btnInitialiser.Enabled = False
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub RemplirComboSociete()
        Dim strRequete As String
        Dim objRow As DataRow

        blnActiverEventCboSelectChanged = False

        ' FIRST with GROUP BY SOC_NOM collapses a company that has several qualifying accounts
        ' into one row; only companies with an account joined to a NO_EMETTEUR row with APPL_CODE
        ' 'TRVW' are listed.
        strRequete = "SELECT FIRST(SOCIETE.SOC_CODE) AS SOC_CODE, FIRST(SOCIETE.SOC_NOM) AS SOC_NOM, " & _
        "FIRST(domiciliation_societe.SOC_CODE), FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE) " & _
        "from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
        "WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE " & _
        "AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' "

        ' gstrListeComptes is inserted verbatim into the IN list, so it must already be SQL-ready;
        ' the clause is added before GROUP BY so that the query stays valid.
        If General.gblnRestreindreSociete = True Then
            strRequete &= " AND DOMICILIATION_SOCIETE.DOS_CODE IN (" & General.gstrListeComptes & ") "
        End If

        strRequete &= "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp IsNot Nothing Then
            ' The "Toutes les sociétés" row (SOC_CODE "0") is appended after the sorted rows, so
            ' it is always last; the last-index tests in the selection handler and
            ' btnToutInitialiser_Click depend on that position.
            If General.gblnRestreindreSociete = False Then
                If objTableTemp.Rows.Count <> 0 Then
                    objRow = objTableTemp.NewRow
                    objRow("SOC_CODE") = "0"
                    objRow("SOC_NOM") = "Toutes les sociétés"
                    objTableTemp.Rows.Add(objRow)
                End If
            End If
            ' Clearing DataSource first forces the combo to rebind even when the same table object
            ' is assigned again.
            cboSociete.DataSource = Nothing
            cboSociete.DataSource = objTableTemp
            cboSociete.DisplayMember = "SOC_NOM"
            cboSociete.ValueMember = "SOC_CODE"
        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub RemplirComboCompte()

        blnActiverEventCboSelectChanged = False

        Dim strRequete As String

        ' Lists the selected company's accounts, one row per intitulé, with the company code taken
        ' from cboSociete.SelectedValue via TransformeCStr.
        strRequete = "SELECT FIRST(domiciliation_societe.DOS_INTITULE) AS DOS_INTITULE, FIRST(domiciliation_societe.DOS_CODE) AS DOS_CODE, " & _
        "FIRST(DOMICILIATION_SOCIETE.DOS_CB) AS DOS_CB, FIRST(DOMICILIATION_SOCIETE.DOS_CG) AS DOS_CG, FIRST(DOMICILIATION_SOCIETE.DOS_COMPTE) AS DOS_COMPTE, " & _
        "FIRST(DOMICILIATION_SOCIETE.DOS_CLERIB) AS DOS_CLERIB, FIRST(DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, FIRST(DOMICILIATION_SOCIETE.DOS_BANQUE) AS DOS_BANQUE, " & _
        "FIRST(DOMICILIATION_SOCIETE.DOS_DEVISE) AS DOS_DEVISE from DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE domiciliation_societe.SOC_CODE=" & TurboDLL.General.TransformeCStr(cboSociete.SelectedValue, False, True) & " " & _
        "AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' " & _
        "GROUP BY DOMICILIATION_societe.DOS_INTITULE ORDER BY DOMICILIATION_societe.DOS_INTITULE;"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp IsNot Nothing Then
            cboIntitule.DataSource = Nothing
            cboIntitule.DataSource = objTableTemp
            cboIntitule.DisplayMember = "DOS_INTITULE"
            cboIntitule.ValueMember = "DOS_CODE"
        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub RemplirChampsCompte()
        Dim objRow As DataRow
        Dim i As Integer = 0

        ' The row is fetched by position, which holds only while cboIntitule is bound to
        ' objTableTemp in its original row order.
        objRow = objTableTemp.Rows(cboIntitule.SelectedIndex)

        ' If DOS_CODE cannot be converted to Integer, message 8104 is shown and the fields keep
        ' their previous contents.
        Try
            intIdCompte = objRow("DOS_CODE")
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        ' Fields are cleared first, so a null column leaves its field blank.
        txtnumRib1.ResetText()
        txtnumRib2.ResetText()
        txtRib3.ResetText()
        txtnumRib4.ResetText()
        txtAgence.ResetText()
        txtBanque.ResetText()
        If objRow("DOS_CB") IsNot DBNull.Value Then
            txtnumRib1.Text = objRow("DOS_CB")
        End If

        If objRow("DOS_CG") IsNot DBNull.Value Then
            txtnumRib2.Text = objRow("DOS_CG")
        End If

        If objRow("DOS_COMPTE") IsNot DBNull.Value Then
            txtRib3.Text = objRow("DOS_COMPTE")
        End If

        If objRow("DOS_CLERIB") IsNot DBNull.Value Then
            txtnumRib4.Text = objRow("DOS_CLERIB")
        End If

        If objRow("DOS_AGENCE") IsNot DBNull.Value Then
            txtAgence.Text = objRow("DOS_AGENCE")
        End If

        If objRow("DOS_BANQUE") IsNot DBNull.Value Then
            txtBanque.Text = objRow("DOS_BANQUE")
        End If

        ' A null or empty DOS_DEVISE shows "RIB (EUR)"; a value such as "USD" gives "RIB (USD)",
        ' with "RIB" translated.
        If objRow("DOS_DEVISE") IsNot DBNull.Value Then
            If objRow("DOS_DEVISE").ToString = "" Then
                lblRib.Text = TurboDLL.General.Traduire("RIB") & " (EUR)"
            Else
                lblRib.Text = TurboDLL.General.Traduire("RIB") & " (" & objRow("DOS_DEVISE").ToString & ")"
            End If
        Else
            lblRib.Text = TurboDLL.General.Traduire("RIB") & " (EUR)"
        End If

        i = 1
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter is turned into Tab so that it moves focus to the next control.
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FormReleveInitCompte_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Sets the "#Initialisation" help topic for the statement module before passing the
        ' request to the main form.
        Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER, "#Initialisation", "")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormReleveInitCompte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnInitialiser.Enabled = False
        ' RemplirComboSociete ends with the flag True, so the reset to -1 runs the company
        ' handler, which disables the account combo and the "all accounts" button.
        RemplirComboSociete()
        cboSociete.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True

        If General.gblnRestreindreSociete = True Then
            btnToutInitialiser.Enabled = False
        End If

        General.GeneralAfficherForm(Me)
    End Sub

    Private Sub btnInitialiser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitialiser.Click
        Dim blnVerrouille As Boolean

        ' The selected company is requested for the current user; a False result shows message
        ' 8708 and skips the initialisation.
        blnVerrouille = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, cboSociete.SelectedValue, "1", 0, 0, -1)

        If blnVerrouille = False Then
            Alerte1.AlerteAfficherMessage(8708, "", "", "")
        Else
            If Alerte1.AlerteAfficherMessage(6910, cboIntitule.Text, "", "") = vbYes Then
                Releves.ReleveInitCompte(cboIntitule.SelectedValue, True)
                ' Resetting the company raises the selection handler, which clears the account
                ' fields and disables the buttons, so the next action needs a fresh selection.
                cboSociete.SelectedIndex = -1
                cboSociete.SelectedIndex = -1
            End If
        End If

        ' Called whether or not the request succeeded or the user confirmed.
        TurboDLL.BaseDeDonnees.ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
    End Sub

    Private Sub btnToutInitialiser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToutInitialiser.Click
        Dim blnVerrouille As Boolean

        'Si c'est la dernière ligne du filtre combo (toutes sociétés)
        If General.gblnRestreindreSociete = False AndAlso cboSociete.SelectedIndex = cboSociete.Items.Count - 1 Then
            If ConnexionReseau.ConnexionNBConnectes(False) <= 1 Then
                If Alerte1.AlerteAfficherMessage(6916, "", "", "") = vbYes Then
                    Releves.ReleveInitToutesSocietes()
                    Me.DialogResult = DialogResult.Cancel
                End If
            Else
                Alerte1.AlerteAfficherMessage(8723, "", "", "")
            End If
            Exit Sub
        End If

        blnVerrouille = TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, cboSociete.SelectedValue, "1", 0, 0, -1)

        If blnVerrouille = False Then
            Alerte1.AlerteAfficherMessage(8708, "", "", "")
        Else
            If Alerte1.AlerteAfficherMessage(6911, cboSociete.Text, "", "") = vbYes Then
                ' Passes the account table currently bound to cboIntitule, i.e. the accounts
                ' RemplirComboCompte loaded for the selected company.
                Dim Table As DataTable = CType(cboIntitule.DataSource, DataTable)
                Releves.ReleveInitTousComptes(Table)
                cboSociete.SelectedIndex = -1
                cboSociete.SelectedIndex = -1
            End If
        End If

        TurboDLL.BaseDeDonnees.ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
    End Sub

    Private Sub cboSociete_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSociete.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = False Then
            Exit Sub
        End If

        ViderChampsCompte()

        ' With no company, neither account selection nor the "all accounts" action is possible.
        If cboSociete.SelectedIndex = -1 Then
            btnToutInitialiser.Enabled = False
            cboIntitule.Enabled = False
            Exit Sub
        Else
            btnToutInitialiser.Enabled = True
        End If

        ' In unrestricted mode the last item is the "all companies" row, which has no accounts to
        ' load.
        If General.gblnRestreindreSociete = False AndAlso cboSociete.SelectedIndex = cboSociete.Items.Count - 1 Then
            cboIntitule.Enabled = False
            Exit Sub
        Else
            cboIntitule.Enabled = True
        End If

        blnActiverEventCboSelectChanged = False
        RemplirComboCompte()
        blnActiverEventCboSelectChanged = True
        ' Binding sets the index to 0 while the flag is False; this reset then fires with the flag
        ' True, and the account handler returns at its -1 check, leaving the fields empty.
        cboIntitule.SelectedIndex = -1
    End Sub

    Private Sub cboIntitule_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIntitule.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = False Then
            Exit Sub
        End If

        ' The single-account button is enabled only once an account has been chosen and its fields
        ' have been filled.
        If cboIntitule.SelectedIndex = -1 Then
            Exit Sub
        Else
            RemplirChampsCompte()
            btnInitialiser.Enabled = True
        End If
    End Sub
End Class
