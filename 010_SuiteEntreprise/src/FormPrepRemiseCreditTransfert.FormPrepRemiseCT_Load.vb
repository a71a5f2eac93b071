' Prepares the SEPA credit transfer batch form when it loads. It copies the selected transfers
' from the grid into objTableVir, drops the rows whose amount is zero, and sums the rest into a
' count-and-total label. The tree node that is selected (pending or grouped transfers) decides how
' the execution-date controls and the Ultimate button are set up. The accounting mode starts from
' the saved preference and can then be overridden by bpeuro.ini. When the licence allows instant
' transfers, every row's BIC and amount are checked to enable or disable the instant option.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration de variables"


#End Region

    ''' <summary>
    ''' Turns Enter into a Tab keystroke so that pressing Enter moves focus to the next control.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub FormPrepRemiseCT_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        ' Opens help on the pending credit-transfer node, under the transfer batch topic.
        Call Aide.AideMajParametres(ModuleSEPACreditTransfert.SCT_EN_ATTENTE, "", "REMISE EUROVIREMENTS")
    End Sub

    Private Sub FormPrepRemiseCT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim cin As GestionDesFichiersIni.GestionFichierIni
        Dim strNom As String
        Dim i As Integer
        Dim a As String
        Dim MontantTotal As Double
        Dim nbCT As Integer
        Dim lign As Integer
        Dim strCheminApp As String
        Dim tbl As DataTable
        Dim datRow As DataRow

        ' The operation type combo is locked whenever the licence carries the Virement flag.
        cbeTypeOpe.Enabled = Not AccesModules.AccesModule.NumeroSerie.Virement

        'Regarde si la preference de comptabilisation globale est activée par défaut
        cbeChoixCptGlobale.SelectedIndex = My.Settings.Preference.ComptabilisationGlobaleVirementSCT

        ' The category purpose lookup is bound before anything else runs, so it is ready when the
        ' form shows.
        remplirLueCategoryPurpose()

        ' Today is the default execution date; radDate2 is checked further down.
        dtpDateExecution.DateTime = Today()

        lblTaille_Value.Text = ""
        lblType_Value.Text = ""
        nbCT = 0
        i = 0
        MontantTotal = 0.0
        txtSociete.Text = ""

        ' The load works on a copy, so deleting zero-amount rows leaves the grid's own table
        ' untouched.
        tbl = DataGrid1.DataGridRecupererTable
        objTableVir = Nothing
        objTableVir = tbl.Copy

        'suppression du virement de montant 0
        lign = tbl.Rows.Count() - 1
        ' AcceptChanges removes a deleted row at once, which shifts later rows down one index. i
        ' is stepped back so the row that moved into the freed slot is checked too, and lign
        ' follows the new last index. Example with amounts 0, 0, 5: row 0 is deleted twice (i back
        ' to -1 each time, lign 1 then 0), then the 5 at index 0 is kept and the loop ends.
        For i = 0 To lign
            If CDbl(objTableVir.Rows(i).Item("CT_MONTANT")) = 0 Then
                objTableVir.Rows(i).Delete()
                objTableVir.AcceptChanges()
                'refaire le for car le row.Count vient de descendre de 1
                i = i - 1
                lign = lign - 1
            End If
            ' The For bound was fixed when the loop started, so this explicit exit stops the loop
            ' before it indexes past the shrunken table.
            If lign = i Then Exit For
        Next

        'Affichage du Ultimate
        Call Afficher(MASQUER_ULTIMATE)

        ' Nodes other than these two leave the date and Ultimate settings as they were.
        Select Case General.gstrNoeudSelectionne
            Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                'Recheche s'il y a déjà des dates de traitement
                'si oui , les dates de prélèvement seront masquées
                'si non , elles seront affichées
                'si tout les auters virements ont une date de traitement , on les cache aussi
                Dim blnInsertOK As Boolean

                ' The flag stays True only if every remaining row already has a CT_EXECUTION
                ' value.
                blnInsertOK = True
                For Each datRow In objTableVir.Rows()
                    If datRow.Item("CT_EXECUTION") Is DBNull.Value Then
                        blnInsertOK = False
                        Exit For
                    End If
                Next

                ' A row without an execution date, or an empty table, clears blnMasquerDate;
                ' otherwise its current value is kept.
                If Not blnInsertOK OrElse objTableVir.Rows.Count = 0 Then
                    blnMasquerDate = False
                End If

                txtSociete.Text = TurboDLL.General.gstrSocieteSelectionne

                'S'il y a la version Ultimate, on affiche le bouton Montrer Ultimate
                If gintUltimate = 1 Then
                    btnMontrerUltimate.Visible = True
                Else
                    btnMontrerUltimate.Visible = False
                End If
            Case ModuleSEPACreditTransfert.SCT_GROUPES
                'On ne peut pas faire de date sur différents nom de donneurd'ordre (afin de respecter le SEPA)
                blnMasquerDate = False
                radDate1.Visible = False
                radDate2.Visible = False
                ' With the radio buttons hidden, the date picker is centred in its group box. For
                ' example, a box 200 wide and a picker 120 wide give x = 200/2 − 120/2 = 40.
                dtpDateExecution.Location = New Point(gbxDateExec.Size.Width / 2 - dtpDateExecution.Size.Width / 2, gbxDateExec.Size.Height / 2 - dtpDateExecution.Size.Height / 2)
                txtSociete.Text = TurboDLL.General.gstrSocieteSelectionne
                btnMontrerUltimate.Visible = False
        End Select

        ' The count and the total are taken after the zero-amount rows are removed. For example,
        ' rows of 10.5, 20 and 0 give 2 transfers for 30.50.
        nbCT = objTableVir.Rows.Count
        For i = 0 To objTableVir.Rows.Count - 1
            MontantTotal = MontantTotal + CDbl(objTableVir.Rows(i).Item("CT_MONTANT"))
        Next

        Call RemplirComboCompte()
        ' Validation stays blocked when RemplirComboCompte left no account selected.
        If cboCompte.SelectedIndex = -1 Then btnValider.Enabled = False

        ' A single transfer gets the singular wording; any other count, zero included, gets the
        ' plural.
        If nbCT = 1 Then
            lblTotal.Text = "1 " & TurboDLL.General.Traduire("virement SEPA pour un montant de") & " " & TurboDLL.General.FormaterMontant(MontantTotal, 2) & " " & "EUR"
        Else
            lblTotal.Text = nbCT & " " & TurboDLL.General.Traduire("Virements SEPA pour un montant de") & " " & TurboDLL.General.FormaterMontant(MontantTotal, 2) & " " & "EUR"
        End If

        ' When enabled, a second line shows the total converted with ValeurEuro into francs.
        If gblnAfficherEquivalent Then
            lblTotal.Text = lblTotal.Text & vbNewLine & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(MontantTotal * ValeurEuro, 2) & " " & "FRF"
        End If

        'Selctionne la date de traitement des CT par defaut
        radDate2.Checked = True

        'affichage du formulaire
        GeneralAfficherForm(Me)

        txtRefRemise.AutoriserCaractNonAlphaNum = False
        txtRefRemise.AutoriserCaractNonAlphaNumSEPA = True

        ' The ini file is read from the application's own directory.
        strNom = My.Application.Info.DirectoryPath & "\bpeuro.ini"
        cin = New GestionDesFichiersIni.GestionFichierIni(strNom)

        ' A value found here overrides the preference applied at load. "Unitaire" gives 2, "Globale"
        ' gives 1, and any other value gives 0; a missing key or "NonSpecifiee" keeps the preference.
        a = cin.LireINI("SCT", "Comptabilisation", "NonSpecifiee")

        Select Case a
            Case "Unitaire"
                cbeChoixCptGlobale.SelectedIndex = 2
            Case "Globale"
                cbeChoixCptGlobale.SelectedIndex = 1
            Case Is <> "NonSpecifiee"
                cbeChoixCptGlobale.SelectedIndex = 0
        End Select

        ' The split-into-files option is hidden for a single transfer or for 100 or more.
        ' Otherwise its text states how many files will be created, one per transfer.
        If nbCT = 1 Or nbCT >= 100 Then
            chkDecouperSEPA.Visible = False
        Else
            chkDecouperSEPA.Text = TurboDLL.General.Traduire("Générer un fichier par opération de virement (") & nbCT & TurboDLL.General.Traduire(" fichiers seront créés)")
        End If

        If nbCT = 1 Then
            ' For a single transfer, the batch reference is prefilled from column index 3 of that
            ' row and cut to 35 characters.
            txtRefRemise.Text = TurboDLL.General.CutString(objTableVir.Rows(0).Item(3).ToString(), 35)
        End If

        'Regarde si on autorise le SEPA Instantané via la Clé
        If AccesModules.AccesModule.NumeroSerie.VirementInstantane = True Then
            ' Each row must have a BIC of 8 or 11 characters that is found in the REFBIP in-memory
            ' base. The first row that fails stops the loop with ok False.
            Dim strBIC As String = Nothing
            Dim ok As Boolean = True
            Dim okMontant As Boolean = True

            Dim tblBIP As DataRowView() = Nothing

            For Each datRow In objTableVir.Rows()
                If Not datRow.Item("CT_BQE_BIC") Is DBNull.Value Then
                    If datRow.Item("CT_BQE_BIC").ToString.Length = 8 OrElse datRow.Item("CT_BQE_BIC").ToString.Length = 11 Then
                        strBIC = datRow.Item("CT_BQE_BIC").ToString
                        tblBIP = BaseDeDonnees.RecupererDonneesBaseMemoire(New String() {strBIC}, New String() {"BIC"}, BaseDeDonnees.ListeBDDMemoire.REFBIP, True, Nothing)

                        'On verifie que la BIC est eligible au SCT Instant
                        If Not tblBIP Is Nothing AndAlso tblBIP.Length <> 0 Then
                        Else
                            ok = False
                            Exit For
                        End If
                    Else
                        ok = False
                        Exit For
                    End If
                Else
                    ok = False
                    Exit For
                End If

                'On regarde si le montant ne dépasse pas la limite
                If Not datRow.Item("CT_MONTANT") Is DBNull.Value Then
                    ' The amount is checked after that row's BIC has passed. A row over
                    ' LIMITE_MONTANT_IP stops the loop with okMontant False, so the BICs of later
                    ' rows are never checked.
                    If CDbl(datRow.Item("CT_MONTANT")) > TurboDLL.General.LIMITE_MONTANT_IP Then
                        okMontant = False
                        Exit For
                    End If
                End If
            Next

            'Si 
            '   - les montants sont bons 
            '   - Le instant est autorise via la clé
            'Alors on permet le SCT Instant
            If okMontant = True Then
                ' An amount failure takes precedence over a BIC failure, and each failure sets its
                ' own tooltip. Only when both checks pass is the option enabled.
                If ok <> False Then
                    chkVirInstantane.Enabled = True
                Else
                    chkVirInstantane.Enabled = False
                    chkVirInstantane.ToolTip = TurboDLL.General.Traduire("Au moins une banque d'un virement dans la remise n'est pas éligible au virement instantané.")
                End If
            Else
                chkVirInstantane.Enabled = False
                chkVirInstantane.ToolTip = TurboDLL.General.Traduire("Au moins un virement n'est pas éligible au virement instantané car son montant est trop élevé (") & TurboDLL.General.FormaterMontant(TurboDLL.General.LIMITE_MONTANT_IP, 2) & ")."
            End If
        Else
            ' Without the instant-transfer licence flag, the instant checkbox is hidden
            ' altogether.
            If AccesModules.AccesModule.NumeroSerie.VirementInstantane = False Then
                chkVirInstantane.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the category purpose lookup from three parallel arrays of 18 entries each. The code,
    ''' label and comment at the same index describe the same purpose, so the arrays must stay in
    ''' the same order and keep the same length.
    ''' </summary>
    Private Sub remplirLueCategoryPurpose()
        Dim dt As New DataTable
        dt.Columns.Add("Code")
        dt.Columns.Add("Libelle")
        dt.Columns.Add("Commentaire")

        Try
            Dim Codes() As String = New String() {"CASH", "CORT", "DIVI", "GOVT", "HEDG", "INTC", "INTE", "LOAN", "PENS", "SALA", _
                                                  "SECU", "SSBE", "SUPP", "TAXS", "TRAD", "TREA", "VATX", "WHLD"}
            Dim Libelles() As String = New String() {"Cash management transfer", "TradeSettlementPayment", "Dividend", "Government payment", "Hedging", "IntraCompanyPayment", _
                                                   "Interest", "Loan", "PensionPayment", "SalaryPayment", "Securities", "Social security benefit", _
                                                   "SupplierPayment", "TaxPayment", "Trad", "Treasury payment", "Value added Tax payment", "WithHolding"}
            Dim Commentaires() As String = New String() {"Virement de nivellement", _
                                                         "Virement de règlement d'une opération de marché (op. de change,…)", _
                                                         "Paiement d'un dividende", _
                                                         "Paiement pour l'administration (hors paiement des taxes, sécurité sociale,…) ou de l'administration", _
                                                         "Paiement de dérivés, 'futures' swaps de taux", _
                                                        "Paiement intracompagnie hors trésorerie. Ils concernent en particulier les règlements commerciaux nets entre sociétés d'un même groupe", _
                                                        "Paiement d'intérêts", _
                                                        "Virement de prêt ou emprunt", _
                                                        "Paiement de pension", _
                                                        "Paiement de salaire", _
                                                        "Paiement de titres", _
                                                        "Paiement des aides sociales (RMI,…)", _
                                                        "Paiement fournisseur", _
                                                        "Paiement de taxes (autres que TVA)", _
                                                        "Paiement commercial", _
                                                        "Virement de trésorerie", _
                                                        "Paiement de TVA", _
                                                        "Paiement de retenues à la source"}
            Dim rw As DataRow
            ' Codes.Length drives the loop, so the Libelles and Commentaires arrays must have at
            ' least as many entries.
            For i As Integer = 0 To Codes.Length - 1
                rw = dt.NewRow
                rw("Code") = Codes(i)
                rw("Libelle") = Libelles(i)
                rw("Commentaire") = Commentaires(i)
                dt.Rows.Add(rw)
            Next i
            ' The lookup both displays and returns the four-letter code; Libelle and Commentaire
            ' are available as extra columns.
            lueCategoryPurpose.Properties.DataSource = dt
            lueCategoryPurpose.Properties.DisplayMember = "Code"
            lueCategoryPurpose.Properties.ValueMember = "Code"


        Catch ex As Exception

        End Try

    End Sub

End Class
