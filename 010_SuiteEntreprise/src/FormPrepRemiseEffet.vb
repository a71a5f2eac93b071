' Prepares a remittance of the bills selected in the grid. On load it copies the grid's table,
' totals the amounts and fills the account, remittance type and cession type lists from the
' databases; the user then picks an account, dates, a reference and an optional attachment. All
' the real work runs when the form closes with OK: fields are validated, an optional risk
' comparison asks for confirmation, then Portefeuille.PortefeuilleGestionRemise is called once for
' all bills or once per due date. Each successful call is followed by EnregistrerRemise, which
' inserts a REMISE_EFFET row and reads its number back, and by HistorierEffets, which stamps that
' number on the EFFET rows. The stamped bill table is handed back to the caller through Tag.
Imports TurboDLL.GestionLogs
Public Class FormPrepRemiseEffet
    Private objTableComptes As DataTable 'Table contenant la liste des comptes de la société sélectionnée
    Private objTableTypesRemises As DataTable 'Table contenant la liste des types de remise disponibles
    Private objTableTypesCessions As DataTable 'Table contenant les types de cession
    Private objTableEffets As DataTable 'Table contenant la liste des effets à remettre
    Private objTableTemp As DataTable 'Table servant d'accueil aux requêtes temporaires
    Private objTableRating As DataTable 'Table avec les ratings Coface
    ''' <summary>
    ''' Set to False while a combo is being rebound, so the SelectedIndexChanged handlers that check
    ''' it ignore the events raised by DataSource and SelectedIndex changes; it is set back to True
    ''' afterward.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean
    ''' <summary>
    ''' DOS_CODE of the chosen account, copied by RemplirChampsCompte and passed to
    ''' PortefeuilleGestionRemise on close.
    ''' </summary>
    Private intIdcompte As Integer
    ''' <summary>
    ''' TYR_CODE of the chosen remittance type, set by the cboTypeRemise handler.
    ''' </summary>
    Private intTypeRemise As Integer
    ''' <summary>
    ''' Position of the selected cession type, not its code; it is updated on every index change of
    ''' cboTypeCession.
    ''' </summary>
    Private intTypeCession As Integer
    ''' <summary>
    ''' DOS_NOMFIC of the chosen account; it becomes the first item of the account info array passed
    ''' on close and keeps its previous value when the column is null.
    ''' </summary>
    Private strNomFic As String
    Private sizeOrigin As Size
    Private intHauteurGbxReference As Integer

    ''' <summary>
    ''' Checks the inputs in a fixed order and returns the message code of the first failure,
    ''' focusing the offending control, or 0 when all pass. The Closing handler shows that code and
    ''' cancels the close. The attachment file must exist only when the option is ticked and the
    ''' path is not blank, so a blank path passes.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        Dim dteDateRemise As Date
        Dim strResultatRib As String
        Dim strRib As String = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        If cboCompte.Text = "" Then
            cboCompte.Focus()
            Return 5304
        End If
        ' Rebuilds the date from its year, month and day to drop any time part before comparing
        ' whole days. Example: a remise date of yesterday gives DateDiff = 1 > 0 and returns 8101;
        ' today gives 0 and passes.
        dteDateRemise = DateSerial(dtpDateRemise.DateTime.Year, dtpDateRemise.DateTime.Month, dtpDateRemise.DateTime.Day)
        If DateDiff(DateInterval.Day, dteDateRemise, Today) > 0 Then
            dtpDateRemise.Focus()
            Return 8101
        End If
        If cboTypeRemise.Text = "" Then
            cboTypeRemise.Focus()
            Return 5312
        End If
        ' The four bank-detail boxes are joined into one string for GeneralControlerRib, and any
        ' result other than "97" is rejected.
        strResultatRib = TurboDLL.General.GeneralControlerRib(strRib)
        If strResultatRib <> "97" Then
            txtnumRib1.Focus()
            Return 5601
        End If
        If CheckEditAddPieceJointe.Checked AndAlso TextEditPathPieceJointe.Text.Trim().Length > 0 AndAlso Not System.IO.File.Exists(TextEditPathPieceJointe.Text) Then
            TextEditPathPieceJointe.Focus()
            Return 89693
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Loads the whole RATING table (SIREN and rating) into objTableRating, which HistorierEffets
    ''' searches for each bill. It is called on close only when the rating switch in General is 1.
    ''' If the call returns Nothing, HistorierEffets adds no ratings.
    ''' </summary>
    Private Sub RecupererRatingClients()
        Dim strSql As String = "SELECT CLI_RATING, CLI_SIREN FROM RATING ORDER BY CLI_SIREN;"
        objTableRating = Nothing
        objTableRating = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Loads the selected company's accounts, joined with their issuer number for APPL_CODE 'TPFW',
    ''' into objTableComptes and binds cboCompte to it. When General.gblnRestreindreSociete is set,
    ''' the DOS_CODE list in General.gstrListeComptes is spliced in as an IN clause. A single
    ''' account is selected and its fields filled at once; otherwise nothing is selected. The event
    ''' flag stays False throughout, so binding does not run cboCompte_SelectedIndexChanged.
    ''' </summary>
    Private Sub RemplirComboCompte()
        Dim strSql As String
        Dim strRestriction As String = Nothing
        blnActiverEventCboSelectChanged = False
        If General.gblnRestreindreSociete Then
            strRestriction = " AND domiciliation_societe.DOS_CODE IN (" & General.gstrListeComptes & ") "
        End If
        ' INTITULE is DOS_AGENCE and DOS_INTITULE joined by ' - '. The Closing handler later cuts
        ' the agency back out of this text at that separator.
        strSql = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_SIEGE, DOMICILIATION_SOCIETE.DOS_NOMFIC, NO_EMETTEUR.DOS_EMETTEUR from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE SOCIETE.SOC_CODE = " & CStr(General.gintSocieteSelectionne) & strRestriction & " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE  AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE  AND NO_EMETTEUR.APPL_CODE = 'TPFW' ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"
        objTableComptes = Nothing
        objTableComptes = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableComptes IsNot Nothing Then
            cboCompte.DataSource = Nothing
            cboCompte.DataSource = objTableComptes
            cboCompte.DisplayMember = "INTITULE"
            cboCompte.ValueMember = "DOS_CODE"
            ' RemplirChampsCompte is called directly here, while the flag is False, so this path
            ' does not enable Valider; that happens once a remittance type is picked.
            If objTableComptes.Rows.Count = 1 Then
                cboCompte.SelectedIndex = 0
                RemplirChampsCompte(cboCompte.SelectedIndex)
            Else
                cboCompte.SelectedIndex = -1
            End If
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Binds cboTypeRemise to TYPE_REMISE with nothing selected, so the user must pick a type
    ''' before Valider can be enabled.
    ''' </summary>
    Private Sub RemplirComboTypeRemise()
        blnActiverEventCboSelectChanged = False
        Dim strSql As String = "SELECT TYR_CODE, TYR_LIBELLE FROM TYPE_REMISE ;"
        objTableTypesRemises = Nothing
        objTableTypesRemises = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        If objTableTypesRemises IsNot Nothing Then
            cboTypeRemise.DataSource = Nothing
            cboTypeRemise.DataSource = objTableTypesRemises
            cboTypeRemise.DisplayMember = "TYR_LIBELLE"
            cboTypeRemise.ValueMember = "TYR_CODE"
            cboTypeRemise.SelectedIndex = -1
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Binds cboTypeCession to TYPE_CESSION and selects the first entry. Its handler does not check
    ''' the event flag, so intTypeCession follows the index even during binding.
    ''' </summary>
    Private Sub RemplirComboTypeCession()
        blnActiverEventCboSelectChanged = False
        Dim strSql As String = "SELECT TYC_CODE, TYC_LIBELLE FROM TYPE_CESSION ;"
        objTableTypesCessions = Nothing
        objTableTypesCessions = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        If objTableTypesCessions IsNot Nothing Then
            cboTypeCession.DataSource = Nothing
            cboTypeCession.DataSource = objTableTypesCessions
            cboTypeCession.DisplayMember = "TYC_LIBELLE"
            cboTypeCession.ValueMember = "TYC_CODE"
            cboTypeCession.SelectedIndex = 0
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Copies one account row of objTableComptes into the bank-detail and issuer boxes and into
    ''' intIdcompte and strNomFic. intIndex is the combo position, which matches the row position
    ''' because the combo is bound to that same table. If DOS_CODE cannot be converted, message 8104
    ''' is shown and no field changes. A null column leaves the box's existing text in place.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        Dim objRow As DataRow = objTableComptes.Rows(intIndex)
        Try
            intIdcompte = CInt(objRow("DOS_CODE"))
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try
        If objRow("DOS_CB") IsNot DBNull.Value Then
            txtnumRib1.Text = CStr(objRow("DOS_CB"))
        End If
        If objRow("DOS_CG") IsNot DBNull.Value Then
            txtnumRib2.Text = CStr(objRow("DOS_CG"))
        End If
        If objRow("DOS_COMPTE") IsNot DBNull.Value Then
            txtRib3.Text = CStr(objRow("DOS_COMPTE"))
        End If
        If objRow("DOS_CLERIB") IsNot DBNull.Value Then
            txtnumRib4.Text = CStr(objRow("DOS_CLERIB"))
        End If
        If objRow("DOS_EMETTEUR") IsNot DBNull.Value Then
            txtEmetteur.Text = CStr(objRow("DOS_EMETTEUR"))
        End If
        If objRow("DOS_NOMFIC") IsNot DBNull.Value Then
            strNomFic = CStr(objRow("DOS_NOMFIC"))
        End If
    End Sub

    ''' <summary>
    ''' Inserts one REMISE_EFFET row from the form's values and returns its REE_NUM, found by
    ''' reading back rows with the same DOS_CODE and reference. Returns -1 when the insert reports
    ''' no affected rows and 0 when the read-back returns nothing; callers treat only positive
    ''' values as success. Text values have their single quotes doubled because they are
    ''' concatenated into the SQL.
    ''' </summary>
    Private Function EnregistrerRemise() As Integer
        Dim intNumRemise As Integer = -1
        Dim strSql, strSqlNumero As String
        strSql = "INSERT INTO REMISE_EFFET ( TYR_CODE, TYC_CODE, DOS_CODE, REE_CREATION, REE_DATE, REE_DATEVAL, REE_CB, REE_CG, REE_COMPTE, REE_CLERIB, REE_AGENCE, REE_BANQUE, REE_SIEGE, REE_REFERENCE ) VALUES ( '" & CStr(CInt(cboTypeRemise.SelectedValue)) & "', '" & CStr(cboTypeCession.SelectedIndex) & "', '" & CStr(CInt(cboCompte.SelectedValue)) & "', " & TurboDLL.General.FormaterDate(Now, False) & ", "
        strSql = strSql & TurboDLL.General.FormaterDate(dtpDateRemise.DateTime, False) & ", "
        ' REE_DATEVAL is written as NULL unless the value-date box is ticked.
        If chkDateValeur.Checked Then
            strSql = strSql & TurboDLL.General.FormaterDate(dtpDateValeur.DateTime, False) & ", "
        Else
            strSql &= "NULL, "
        End If
        ' The account's agency, bank and head-office columns come from objTableComptes at the
        ' combo's selected index.
        strSql = strSql & "'" & txtnumRib1.Text.Replace("'", "''") & "', '" & txtnumRib2.Text.Replace("'", "''") & "', '" & txtRib3.Text.Replace("'", "''") & "', '" & txtnumRib4.Text.Replace("'", "''") & "', '" & objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_AGENCE").ToString().Replace("'", "''") & "', '" & objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_BANQUE").ToString().Replace("'", "''") & "', '" & objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_SIEGE").ToString().Replace("'", "''") & "', '" & txtRefRemise.Text.Replace("'", "''") & "');"
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strSql, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, True, -1, Nothing) > 0 Then
            ' Several remittances can share an account and reference, as in the per-due-date loop
            ' where each pass inserts a row with the same reference, so the DESC order makes the
            ' first row the highest REE_NUM.
            strSqlNumero = "SELECT REE_NUM from REMISE_EFFET WHERE DOS_CODE = @P1 AND REE_REFERENCE = @P2 ORDER BY REE_NUM DESC;"
            objTableTemp = Nothing
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSqlNumero, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, New List(Of System.Data.SqlClient.SqlParameter) From {New System.Data.SqlClient.SqlParameter("@P1", CInt(cboCompte.SelectedValue)), New System.Data.SqlClient.SqlParameter("@P2", txtRefRemise.Text)})
            If objTableTemp Is Nothing Then
                Return 0
            End If
            If objTableTemp.Rows.Count = 0 Then
                Return 0
            End If
            intNumRemise = CInt(objTableTemp.Rows(0)("REE_NUM"))
        End If
        Return intNumRemise
    End Function

    ''' <summary>
    ''' Builds one UPDATE per row of objTable that sets REE_NUM to intNumRemise, matching EFF_NUM to
    ''' the row's first column, and runs them all in one transaction. It returns True only when the
    ''' executed count equals the row count. An empty table gives an empty batch, which is compared
    ''' with 0.
    ''' </summary>
    Private Function HistorierEffets(ByVal objTable As DataTable, ByVal intNumRemise As Integer) As Boolean
        Dim objRowsRating() As DataRow
        Dim i As Integer
        Dim strFiltre As String
        Dim strRequetes(objTable.Rows.Count - 1) As String
        i = 0
        Dim strTri As String
        For i = 0 To objTable.Rows.Count - 1
            strRequetes(i) = "UPDATE EFFET SET REE_NUM='" & CStr(intNumRemise) & "' "
            ' A rating is added only when the rating switch is 1, the rating table was loaded and
            ' the bill has a non-empty SIREN.
            If General.gintActiverCofaceRating = 1 AndAlso objTableRating IsNot Nothing AndAlso objTable.Rows(i)("EFF_SIREN") IsNot DBNull.Value AndAlso objTable.Rows(i)("EFF_SIREN").ToString() <> "" Then
                strFiltre = "CLI_SIREN = '" & objTable.Rows(i)("EFF_SIREN").ToString().Replace("'", "''") & "'"
                strTri = "CLI_SIREN ASC"
                objRowsRating = Nothing
                ' Filters the in-memory rating table, with the SIREN quote-escaped to fit inside
                ' the filter literal. Example: SIREN 123456789 gives CLI_SIREN = '123456789', and
                ' the first matching row with a non-empty rating adds a CLI_RATING assignment.
                objRowsRating = objTableRating.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                If objRowsRating IsNot Nothing AndAlso objRowsRating.Length <> 0 AndAlso objRowsRating(0)("CLI_RATING") IsNot DBNull.Value AndAlso objRowsRating(0)("CLI_RATING").ToString() <> "" Then
                    strRequetes(i) = strRequetes(i) & ", CLI_RATING = '" & objRowsRating(0)("CLI_RATING").ToString().Replace("'", "''") & "'"
                End If
            End If
            strRequetes(i) = strRequetes(i) & " WHERE EFF_NUM = " & objTable.Rows(i)(0).ToString() & ";"
        Next
        If TurboDLL.BaseDeDonnees.ExecuterTransaction(strRequetes, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD()) <> objTable.Rows.Count Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Turns Enter into Tab, so Enter moves focus to the next control.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Sets the help context for this screen, then hands the request to the main form's help
    ''' handler.
    ''' </summary>
    Private Sub FormPrepRemiseEffet_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE, "", "REMISE EFFETS")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Copies the grid's table, so the columns and REE values added on close land on the copy. It
    ''' counts and sums the bills for the summary label, fills the three combos, and shows the form
    ''' through General.GeneralAfficherForm. Valider starts disabled and the value-date picker
    ''' starts hidden.
    ''' </summary>
    Private Sub FormPrepRemiseEffet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTaille_Value.Text = ""
        lblType_Value.Text = ""
        dtpDateRemise.DateTime = Today
        Dim dblMontant As Double
        Dim i As Integer
        Dim intNbEffets As Integer = 0
        i = 0
        dblMontant = 0
        dtpDateValeur.Visible = False
        btnValider.Enabled = False
        objTableEffets = Nothing
        Dim objTableGrille As DataTable = DataGrid1.DataGridRecupererTable()
        objTableEffets = objTableGrille.Copy()
        For i = 0 To objTableEffets.Rows.Count - 1
            ' DirectCast requires EFF_MONTANT to hold a boxed Double; any other type throws.
            ' Example: bills of 100, 250.5 and 49.5 give dblMontant 400 and intNbEffets 3, so the
            ' plural label is used.
            dblMontant += DirectCast(objTableEffets.Rows(i)("EFF_MONTANT"), Double)
            intNbEffets += 1
        Next
        txtSociete.Text = TurboDLL.General.gstrSocieteSelectionne
        RemplirComboCompte()
        RemplirComboTypeRemise()
        RemplirComboTypeCession()
        ' One bill takes the singular label text; zero or several bills take the plural one.
        If intNbEffets = 1 Then
            lblTotal.Text = "1 " & TurboDLL.General.Traduire("effet pour un montant de") & " " & TurboDLL.General.FormaterMontant(CStr(dblMontant), 2) & " EUR"
        Else
            lblTotal.Text = CStr(intNbEffets) & " " & TurboDLL.General.Traduire("effets pour un montant de") & " " & TurboDLL.General.FormaterMontant(CStr(dblMontant), 2) & " EUR"
        End If
        ' When the equivalent display is on, the total is also shown multiplied by
        ' General.ValeurEuro and labelled FRF.
        If General.gblnAfficherEquivalent Then
            lblTotal.Text = lblTotal.Text & vbCrLf & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(dblMontant * General.ValeurEuro), 2) & " FRF"
        End If
        General.GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' Does all the remittance work when the form closes with OK; a Cancel close only clears Tag.
    ''' Setting e.Cancel keeps the form open, so the user can correct a field or back out of the
    ''' risk prompt.
    ''' </summary>
    Private Sub FormPrepRemiseEffet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim dteDateValeur As Date
        Dim i As Integer = 0
        dteDateValeur = Nothing
        Dim j As Integer = 0
        Dim intNumRemise As Integer = -1
        Dim intCodeErreur As Integer
        Dim blnResultat As Boolean
        Dim objVueEcheances As DataView
        Dim objRow As DataRow
        Dim strInfosCompte() As String
        Dim strAgence As String
        Dim objTableAutresEffets, objTableRisque As DataTable
        Dim strSql As String
        Dim k As Integer
        Dim dblRisqueApres(), dblRisqueActuel() As Double
        Dim objReponse As DialogResult
        Dim objTableTousEffets As DataTable
        Dim blnMessageAffiche As Boolean
        Dim dblMontantTotal As Double
        Dim intNombreTotal As Integer
        Dim dteEcheances() As Date
        Dim blnMessageEcheance As Boolean
        Dim objVueRemise As DataView
        Dim dblMontantEcheance As Double
        Dim objRowsEcheance() As DataRow
        Dim intNombreEcheance As Integer
        Dim strFiltre As String

        If Me.DialogResult = DialogResult.OK Then
            intCodeErreur = TestValidationChamps()
            If intCodeErreur <> 0 Then
                Alerte1.AlerteAfficherMessage(intCodeErreur, "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            ' When the weighted-risk switch is 1, risk is computed twice from the company's RISQUE
            ' rows. The first run covers all the company's unremitted bills grouped by client; the
            ' second covers those bills minus the ones in this remittance. Message 6927 shows, for
            ' each result array, element 4 divided by element 3, and answering No keeps the form
            ' open. The prompt appears only when unremitted bills remain outside this remittance.
            If General.gintIndicePondereCoface = 1 Then
                strSql = "SELECT * FROM RISQUE WHERE SOC_CODE = " & CStr(General.gintSocieteSelectionne) & ";"
                objTableRisque = New DataTable
                objTableRisque = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                ' The EFF_NUM values of the bills being remitted are joined with commas into the
                ' NOT IN list. Example: bills 12, 15 and 20 give NOT IN(12, 15, 20).
                strSql = "SELECT EFFET.ID_CLIENT, Sum(EFFET.EFF_MONTANT) AS MONTANT_TOTAL, FIRST(EFFET.EFF_SIREN) As EFF_SIREN, '' as CLI_RATING FROM EFFET WHERE (REE_NUM is Null or REE_NUM = 0) AND SOC_CODE=" & CStr(General.gintSocieteSelectionne) & " AND EFF_NUM NOT IN("
                For k = 0 To objTableEffets.Rows.Count - 1
                    strSql &= objTableEffets.Rows(k)("EFF_NUM").ToString()
                    If k <> objTableEffets.Rows.Count - 1 Then
                        strSql &= ", "
                    End If
                Next
                strSql &= ") GROUP BY EFFET.ID_CLIENT ORDER BY Sum(EFFET.EFF_MONTANT) DESC;"
                objTableAutresEffets = New DataTable
                objTableAutresEffets = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
                If objTableAutresEffets.Rows.Count <> 0 Then
                    strSql = "SELECT EFFET.ID_CLIENT, Sum(EFFET.EFF_MONTANT) AS MONTANT_TOTAL, FIRST(EFFET.EFF_SIREN) As EFF_SIREN, '' as CLI_RATING FROM EFFET WHERE (REE_NUM is Null or REE_NUM = 0) AND SOC_CODE=" & General.gintSocieteSelectionne.ToString() & "  GROUP BY EFFET.ID_CLIENT ORDER BY Sum(EFFET.EFF_MONTANT) DESC;"
                    objTableTousEffets = New DataTable
                    objTableTousEffets = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
                    dblRisqueActuel = Portefeuille.PortefeuilleCalculerRisque(objTableRisque, objTableTousEffets, 0, "")
                    dblRisqueApres = Portefeuille.PortefeuilleCalculerRisque(objTableRisque, objTableAutresEffets, 0, "")
                    objReponse = CType(Alerte1.AlerteAfficherMessage(6927, TurboDLL.General.FormaterMontant(CStr(dblRisqueActuel(4) / dblRisqueActuel(3)), 2), TurboDLL.General.FormaterMontant(CStr(dblRisqueApres(4) / dblRisqueApres(3)), 2), ""), DialogResult)
                    If objReponse = DialogResult.No Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If

            ' Ratings are reloaded on each OK close, so HistorierEffets works from the rating
            ' table as it stands at that moment.
            If General.gintActiverCofaceRating = 1 Then
                RecupererRatingClients()
            End If

            ' The agency is cut from the combo text up to the ' - ' separator. Example: '0123 -
            ' Main' gives InStr = 5, and Mid returns '0123 ' with a trailing space. Text without
            ' the separator gives InStr = 0 and an empty string.
            strAgence = Mid(cboCompte.Text, 1, InStr(cboCompte.Text, " - "))
            ' Account info for PortefeuilleGestionRemise, in this order: file name, company name,
            ' agency, the first three bank-detail boxes, SIRET and issuer number.
            strInfosCompte = New String() {strNomFic, CStr(objTableComptes.Rows(cboCompte.SelectedIndex)("SOC_NOM")), strAgence, txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, CStr(objTableComptes.Rows(cboCompte.SelectedIndex)("SOC_SIRET")), TurboDLL.General.TransformeCStr(objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_EMETTEUR"), False, True)}

            ' Each REE_* column, TYPE_LIBELLE and the two totals are added only when the table
            ' lacks them, so the table returned through Tag carries them all. MONTANT_TOTAL is
            ' typed Double; the others get the default String type.
            objTableEffets.BeginInit()
            If Not objTableEffets.Columns.Contains("REE_NUM") Then
                objTableEffets.Columns.Add(New DataColumn("REE_NUM"))
            End If
            If Not objTableEffets.Columns.Contains("REE_DATE") Then
                objTableEffets.Columns.Add(New DataColumn("REE_DATE"))
            End If
            If Not objTableEffets.Columns.Contains("REE_DATEVAL") Then
                objTableEffets.Columns.Add(New DataColumn("REE_DATEVAL"))
            End If
            If Not objTableEffets.Columns.Contains("TYPE_LIBELLE") Then
                objTableEffets.Columns.Add(New DataColumn("TYPE_LIBELLE"))
            End If
            If Not objTableEffets.Columns.Contains("REE_REFERENCE") Then
                objTableEffets.Columns.Add(New DataColumn("REE_REFERENCE"))
            End If
            If Not objTableEffets.Columns.Contains("MONTANT_TOTAL") Then
                objTableEffets.Columns.Add(New DataColumn("MONTANT_TOTAL", System.Type.GetType("System.Double")))
            End If
            If Not objTableEffets.Columns.Contains("NOMBRE_TOTAL") Then
                objTableEffets.Columns.Add(New DataColumn("NOMBRE_TOTAL"))
            End If
            objTableEffets.EndInit()

            ' dteDateValeur stays Nothing, that is Date.MinValue, unless a value date is ticked.
            ' The stamping loops below test for MinValue to write DBNull into REE_DATEVAL.
            If chkDateValeur.Checked Then
                dteDateValeur = dtpDateValeur.DateTime
            End If

            Portefeuille.InitNomFichierRemisePortefeuille()

            ' Single mode: every bill goes into one remittance dated with the remise date,
            ' followed by one REMISE_EFFET row and one history batch. blnMessageAffiche is read
            ' after the call to decide whether 88021 still needs showing.
            If Not chkRemiseEcheance.Checked Then
                blnMessageAffiche = False
                blnResultat = Portefeuille.PortefeuilleGestionRemise(intIdcompte, objTableEffets.Copy(), strInfosCompte, CStr(intTypeRemise), CStr(intTypeCession), dtpDateRemise.DateTime, dteDateValeur, dtpDateRemise.DateTime, txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnMessageAffiche)
                If blnResultat Then
                    ' The count and amount are taken over the whole table and written into every
                    ' row, so each returned row carries the remittance totals.
                    intNumRemise = EnregistrerRemise()
                    intNombreTotal = objTableEffets.Rows.Count
                    dblMontantTotal = 0
                    For Each objRow In objTableEffets.Rows
                        dblMontantTotal += CDbl(objRow("EFF_MONTANT"))
                    Next
                    ' A non-positive number from EnregistrerRemise, or a failed history update,
                    ' shows 8800 and leaves without setting e.Cancel, so the close goes ahead with
                    ' Tag as it was.
                    If intNumRemise > 0 Then
                        If Not HistorierEffets(objTableEffets, intNumRemise) Then
                            Alerte1.AlerteAfficherMessage(8800, "", "", "")
                            Exit Sub
                        End If
                        objTableEffets.BeginInit()
                        For Each objRow In objTableEffets.Rows
                            objRow("REE_NUM") = intNumRemise
                            objRow("REE_DATE") = dtpDateRemise.DateTime
                            If dteDateValeur = Date.MinValue Then
                                objRow("REE_DATEVAL") = DBNull.Value
                            Else
                                objRow("REE_DATEVAL") = dteDateValeur
                            End If
                            objRow("REE_REFERENCE") = txtRefRemise.Text
                            objRow("TYPE_LIBELLE") = cboTypeRemise.Text
                            objRow("MONTANT_TOTAL") = dblMontantTotal
                            objRow("NOMBRE_TOTAL") = intNombreTotal
                        Next
                        objTableEffets.EndInit()
                    Else
                        Alerte1.AlerteAfficherMessage(8800, "", "", "")
                        Exit Sub
                    End If
                Else
                    ' After a failed remittance the form still closes, with Tag cleared so the
                    ' caller gets no table. Message 88021 is shown only when the call did not
                    ' report its own message.
                    If Not blnMessageAffiche Then
                        Alerte1.AlerteAfficherMessage(88021, "", "", "")
                    End If
                    Me.Tag = Nothing
                    e.Cancel = False
                    Exit Sub
                End If
            Else
                ' Due-date mode: the bills are split into one remittance per distinct
                ' EFF_ECHEANCE. Sorting puts equal dates side by side, so comparing each date with
                ' the last one kept builds a list of distinct dates. A null due date is stored as
                ' Nothing (Date.MinValue) and added once. Example: due dates 10/03, null, 15/03,
                ' 10/03 give three entries: the null one, 10/03 and 15/03.
                objVueEcheances = New DataView(objTableEffets)
                objVueEcheances.Sort = "EFF_ECHEANCE"
                dteEcheances = Nothing
                For i = 0 To objVueEcheances.Count - 1
                    If dteEcheances Is Nothing Then
                        ReDim Preserve dteEcheances(0)
                        If objVueEcheances(i)("EFF_ECHEANCE") Is DBNull.Value Then
                            dteEcheances(dteEcheances.Length - 1) = Nothing
                        Else
                            dteEcheances(dteEcheances.Length - 1) = CDate(objVueEcheances(i)("EFF_ECHEANCE"))
                        End If
                    ElseIf objVueEcheances(i)("EFF_ECHEANCE") Is DBNull.Value Then
                        If dteEcheances(dteEcheances.Length - 1) <> Date.MinValue Then
                            ReDim Preserve dteEcheances(dteEcheances.Length)
                            dteEcheances(dteEcheances.Length - 1) = Nothing
                        End If
                    ElseIf DirectCast(objVueEcheances(i)("EFF_ECHEANCE"), Date) <> dteEcheances(dteEcheances.Length - 1) Then
                        ReDim Preserve dteEcheances(dteEcheances.Length)
                        dteEcheances(dteEcheances.Length - 1) = CDate(objVueEcheances(i)("EFF_ECHEANCE"))
                    End If
                Next

                ' Each distinct due date gets its own pass. The matching rows are copied into a
                ' clone of the table's schema, then counted and summed. They are remitted with the
                ' due date in the argument where single mode passes the remise date.
                For i = 0 To dteEcheances.Length - 1
                    If dteEcheances(i) = Date.MinValue Then
                        strFiltre = "EFF_ECHEANCE IS NULL"
                    Else
                        ' The null entry is matched with IS NULL; other dates are formatted by
                        ' FormaterDate into a DataTable filter.
                        strFiltre = "EFF_ECHEANCE = " & TurboDLL.General.FormaterDate(dteEcheances(i), False)
                    End If
                    objRowsEcheance = objTableEffets.Select(strFiltre, "EFF_ECHEANCE")
                    objVueRemise = New DataView(objVueEcheances.Table.Clone())
                    For j = 0 To objRowsEcheance.Length - 1
                        objVueRemise.Table.Rows.Add(objRowsEcheance(j).ItemArray)
                    Next
                    intNombreEcheance = objRowsEcheance.Length
                    dblMontantEcheance = 0
                    For Each objRow In objRowsEcheance
                        dblMontantEcheance += CDbl(objRow("EFF_MONTANT"))
                    Next
                    blnMessageEcheance = False
                    ' Only the first pass passes True as the tenth argument; every later pass
                    ' passes False.
                    If i = 0 Then
                        blnResultat = Portefeuille.PortefeuilleGestionRemise(intIdcompte, objVueRemise.Table.Copy(), strInfosCompte, CStr(intTypeRemise), CStr(intTypeCession), dteEcheances(i), dteDateValeur, dtpDateRemise.DateTime, txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnMessageEcheance)
                    Else
                        blnResultat = Portefeuille.PortefeuilleGestionRemise(intIdcompte, objVueRemise.Table.Copy(), strInfosCompte, CStr(intTypeRemise), CStr(intTypeCession), dteEcheances(i), dteDateValeur, dtpDateRemise.DateTime, txtRefRemise.Text, False, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnMessageEcheance)
                    End If
                    ' Repaints the form between passes.
                    Me.Refresh()
                    ' A failure in any pass stops the loop and closes the form with Tag cleared.
                    ' Remittances recorded in earlier passes stay in the database.
                    If blnResultat Then
                        intNumRemise = EnregistrerRemise()
                        If intNumRemise > 0 Then
                            If Not HistorierEffets(objVueRemise.Table, intNumRemise) Then
                                Alerte1.AlerteAfficherMessage(8800, "", "", "")
                                Exit Sub
                            End If
                            ' Only rows whose due date matches this pass, with nulls matched to
                            ' the MinValue entry, receive this remittance's number, dates,
                            ' reference, type label and the per-date count and amount.
                            objTableEffets.BeginInit()
                            For Each objRow In objTableEffets.Rows
                                If objRow("EFF_ECHEANCE") Is DBNull.Value Then
                                    If dteEcheances(i) = Date.MinValue Then
                                        objRow("REE_NUM") = intNumRemise
                                        objRow("REE_DATE") = dtpDateRemise.DateTime
                                        If dteDateValeur = Date.MinValue Then
                                            objRow("REE_DATEVAL") = DBNull.Value
                                        Else
                                            objRow("REE_DATEVAL") = dteDateValeur
                                        End If
                                        objRow("REE_REFERENCE") = txtRefRemise.Text
                                        objRow("TYPE_LIBELLE") = cboTypeRemise.Text
                                        objRow("MONTANT_TOTAL") = dblMontantEcheance
                                        objRow("NOMBRE_TOTAL") = intNombreEcheance
                                    End If
                                ElseIf DirectCast(objRow("EFF_ECHEANCE"), Date) = dteEcheances(i) Then
                                    objRow("REE_NUM") = intNumRemise
                                    objRow("REE_DATE") = dtpDateRemise.DateTime
                                    If dteDateValeur = Date.MinValue Then
                                        objRow("REE_DATEVAL") = DBNull.Value
                                    Else
                                        objRow("REE_DATEVAL") = dteDateValeur
                                    End If
                                    objRow("REE_REFERENCE") = txtRefRemise.Text
                                    objRow("TYPE_LIBELLE") = cboTypeRemise.Text
                                    objRow("MONTANT_TOTAL") = dblMontantEcheance
                                    objRow("NOMBRE_TOTAL") = intNombreEcheance
                                End If
                            Next
                            objTableEffets.EndInit()
                        Else
                            Alerte1.AlerteAfficherMessage(8800, "", "", "")
                            Exit Sub
                        End If
                    Else
                        If Not blnMessageEcheance Then
                            Alerte1.AlerteAfficherMessage(88021, "", "", "")
                        End If
                        Me.Tag = Nothing
                        e.Cancel = False
                        Exit Sub
                    End If
                Next
            End If

            ' Logs that the remittance file under gstrCheminRemises was created by the current
            ' user. It then returns a copy of the stamped table through Tag and refreshes the main
            ' form and the search panel.
            GestionLog.InsertLog(TurboDLL.General.Traduire("Portefeuille"), CType(CInt("1"), CodeActionLog), CType(CInt("91"), TypeElementLog), "91", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Le fichier") & " """ & TurboDLL.General.gstrCheminRemises & "\" & General.gstrNomFichierRemise & """ " & TurboDLL.General.Traduire("a été créé par") & " " & TurboDLL.General.gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)
            Me.Tag = objTableEffets.Copy()
            General.MiseEnFormeFormPrincipale(False, False)
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        ElseIf Me.DialogResult = DialogResult.Cancel Then
            ' A Cancel close clears Tag, so the caller receives no table.
            Me.Tag = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the attachment path with the program associated with it. Any exception, including one
    ''' for a blank path, shows message 89693.
    ''' </summary>
    Private Sub SimpleButtonCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonCheck.Click
        Try
            Process.Start(TextEditPathPieceJointe.Text)
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(89693, "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Ignored during binding and when nothing is selected. Otherwise it fills the account fields
    ''' and enables Valider once a remittance type is also chosen.
    ''' </summary>
    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged And Not (cboCompte.SelectedIndex = -1) Then
            RemplirChampsCompte(cboCompte.SelectedIndex)
            If cboTypeRemise.Text <> "" Then
                btnValider.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the type code. Code 3 disables the value-date box; only its Enabled state changes.
    ''' Valider is enabled once an account is also chosen.
    ''' </summary>
    Private Sub cboTypeRemise_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypeRemise.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            intTypeRemise = CInt(cboTypeRemise.SelectedValue)
            If CInt(cboTypeRemise.SelectedValue) = 3 Then
                chkDateValeur.Enabled = False
            Else
                chkDateValeur.Enabled = True
            End If
            If cboCompte.Text <> "" Then
                btnValider.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the index, not TYC_CODE, and that index is what PortefeuilleGestionRemise and
    ''' EnregistrerRemise receive.
    ''' </summary>
    Private Sub cboTypeCession_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypeCession.SelectedIndexChanged
        intTypeCession = cboTypeCession.SelectedIndex
    End Sub

    ''' <summary>
    ''' The value-date picker is visible only while the box is ticked, and the date is read on close
    ''' only in that case.
    ''' </summary>
    Private Sub chkDateValeur_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDateValeur.CheckedChanged
        If chkDateValeur.Checked Then
            dtpDateValeur.Visible = True
        Else
            dtpDateValeur.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The attachment panel is usable only while the option is ticked, the same condition under
    ''' which validation checks the path.
    ''' </summary>
    Private Sub CheckEditAddPieceJointe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditAddPieceJointe.CheckedChanged
        PanelControlPieceJointe.Enabled = CheckEditAddPieceJointe.Checked
    End Sub

    ''' <summary>
    ''' Lets the user pick a file through FormTurboBrowser and copies the chosen path into the box
    ''' before checking that it exists. An existing file is read in full to show its extension and
    ''' size; a read error shows 89600 with the path and clears the box. A missing file leaves the
    ''' type and size labels unchanged.
    ''' </summary>
    Private Sub SimpleButtonBrowsePieceJointe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonBrowsePieceJointe.Click
        Using frmBrowser As New FormTurboBrowser(TurboDLL.AccesModules.ListeModule.ModuleTSS.ValeurModule())
            frmBrowser.ShowDialog()
            TextEditPathPieceJointe.Text = frmBrowser.SelectedFile
            If System.IO.File.Exists(frmBrowser.SelectedFile) Then
                Dim bytFichier() As Byte = New Byte() {}
                Try
                    Using objFlux As New System.IO.FileStream(frmBrowser.SelectedFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
                        bytFichier = TurboDLL.General.ReadAllBytesFromStream2(objFlux)
                        objFlux.Close()
                    End Using
                Catch ex As Exception
                    Alerte1.AlerteAfficherMessage(89600, frmBrowser.SelectedFile, "", "")
                    TextEditPathPieceJointe.Text = ""
                    Exit Sub
                End Try
                lblType_Value.Text = System.IO.Path.GetExtension(frmBrowser.SelectedFile).Replace(".", "")
                ' Sizes step by 1000, with the current culture's decimal separator: 850 bytes
                ' shows '850 bytes', 2500 shows '2.5 Ko' and 3400000 shows '3.4 Mo'.
                If bytFichier.Length < 1000 Then
                    lblTaille_Value.Text = CStr(bytFichier.Length) & " bytes"
                ElseIf bytFichier.Length >= 1000 AndAlso bytFichier.Length < 1000000 Then
                    lblTaille_Value.Text = CStr(Math.Round(bytFichier.Length / 1000, 2)) & " Ko"
                Else
                    lblTaille_Value.Text = CStr(Math.Round(bytFichier.Length / 1000000.0, 2)) & " Mo"
                End If
            End If
        End Using
    End Sub
End Class
