' Prepares a bank transfer remittance from the rows of DataGrid1's table and records it once the
' user confirms. On load, the rows are copied into objTableVir and then filtered: by company in
' automatic generation, otherwise by dropping zero-amount rows. The rows are totalled and the
' account and transfer-type combos are filled. When the form closes with OK, the fields are
' validated and VirementsGestionRemise is called, either once with a single date or once per
' distinct execution date. After each successful call, EnregistrerRemise inserts the remittance
' row and HistorierVir writes the VIREMENT rows; the stamped rows then go back to the caller
' through Me.Tag. objTableComptes is read by combo index in several methods, so its row order must
' match cboCompte's item order.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.TSS

Public Class FormPrepRemiseVirement

#Region "Déclaration des variables"

    Private intHauteurGbxReference As Integer = 320

    ''' <summary>
    ''' Account rows bound to cboCompte. RemplirChampsCompte, EnregistrerRemise and the closing
    ''' handler index it with cboCompte.SelectedIndex, which relies on the combo listing rows in
    ''' table order.
    ''' </summary>
    Private objTableComptes As New DataTable
    Private objTableTypesVir As New DataTable
    ''' <summary>
    ''' Transfers making up the remittance. They are built on load and receive the remittance
    ''' columns on closing; a copy of the table becomes Me.Tag.
    ''' </summary>
    Private objTableVir As New DataTable
    ''' <summary>
    ''' Holds the REV_NUM read back by EnregistrerRemise.
    ''' </summary>
    Private objTableTemp As New DataTable

    ''' <summary>
    ''' Kept False while a combo is rebound, so that cboCompte_SelectedIndexChanged ignores the
    ''' index changes raised by setting DataSource.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Starts True and is cleared on load when a date must be entered. radDate2_CheckedChanged
    ''' hides the date picker only while it is still True.
    ''' </summary>
    Private blnMasquerDate As Boolean = True
    ''' <summary>
    ''' DOS_CODE of the selected account, set by RemplirChampsCompte and passed to
    ''' VirementsGestionRemise.
    ''' </summary>
    Private intIdCompte As Integer = 0

    ''' <summary>
    ''' DOS_NOMFIC of the selected account, later used as strRFFic(0). A null column keeps the
    ''' previous value.
    ''' </summary>
    Private strNomFic As String = ""
    ''' <summary>
    ''' Company code used on load to keep only that company's rows in automatic generation; it stays
    ''' 0 when the constructor receives no code.
    ''' </summary>
    Private intCodeSociete As Integer = 0
    Private intHeightrigin As Integer = 411
#End Region

#Region "Initialisation du formulaire"

    Sub New(Optional ByVal intCodeSoc As Integer = Nothing)
        MyBase.New()

        'Cet appel est requis par le concepteur de formulaires.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        'Gestion de la société
        If intCodeSoc <> Nothing Then
            ' For an Integer, Nothing is 0, so the test above only skips a zero code, and the
            ' field would be 0 in that case anyway.
            intCodeSociete = intCodeSoc
        End If

        'Change l'icone par défaut pour la version de SuiteEntreprise courante
        Me.Icon = General.IconeSuiteEntreprise

        'Le texte est traduit selon la langue sélectionnée par l'utilisateur
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub


    ''' <summary>
    ''' Returns 0 when every check passes, otherwise the message code that the closing handler
    ''' shows, after focusing the control at fault. Checks run in order (account, date, RIB,
    ''' attachment) and stop at the first failure.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        Dim strControlRib As String
        Dim strRib As String

        'Contrôle des champs obligatoires

        strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        ' An empty combo text means no account is chosen.
        If cboCompte.Text = "" Then
            cboCompte.Focus()
            Return 5304
        End If

        ' contrôle que la date d'exécution est >= date du jour
        If dtpDateExecution.Visible Then
            ' A positive day difference means the execution date is before today. For example,
            ' yesterday gives 1 and is rejected, while today gives 0 and passes. The check is
            ' skipped while the picker is hidden, because each transfer then keeps its own date.
            If DateDiff(DateInterval.Day, dtpDateExecution.DateTime, Today) > 0 Then
                dtpDateExecution.Focus()
                Return 8101
            End If
        End If

        ' The four RIB boxes are joined and passed to GeneralControlerRib; any result other than
        ' "97" rejects the RIB and focuses its first part.
        strControlRib = TurboDLL.General.GeneralControlerRib(strRib)
        If strControlRib <> "97" Then
            txtnumRib1.Focus()
            Return 5601
        End If

        'Contrôle de la pièce jointe
        If CheckEditAddPieceJointe.Checked = True Then
            ' Only runs while the attachment box is ticked, and a blank path passes both tests. A
            ' path to a missing file is rejected first.
            If TextEditPathPieceJointe.Text.Trim.Length > 0 Then
                If Not System.IO.File.Exists(TextEditPathPieceJointe.Text) Then
                    TextEditPathPieceJointe.Focus()
                    Return 89693
                End If
            End If
            ' Reached only when the path is blank or names an existing file. FileInfo.Length is in
            ' bytes, so gintTailleMaxPieceJointe is compared as a byte count.
            If CheckEditAddPieceJointe.Checked = True Then
                If TextEditPathPieceJointe.Text.Trim.Length > 0 Then
                    If System.IO.File.Exists(TextEditPathPieceJointe.Text) Then
                        If New System.IO.FileInfo(TextEditPathPieceJointe.Text).Length > gintTailleMaxPieceJointe Then
                            TextEditPathPieceJointe.Focus()
                            Return 89692
                        End If
                    End If
                End If
            End If
        End If

        Return 0
    End Function


    ''' <summary>
    ''' Loads the accounts of gintSocieteSelectionne that have an emitter number for application
    ''' 'GTVW', ordered by agency and label. INTITULE joins them, for example agency "0123" and
    ''' label "Main" give "0123 - Main". With gblnRestreindreSociete set, DOS_CODE must also be in
    ''' gstrListeComptes.
    ''' </summary>
    Private Sub RemplirComboCompte()
        Dim strRequete As String
        Dim strRestriction As String = Nothing

        blnActiverEventCboSelectChanged = False

        If gblnRestreindreSociete Then
            strRestriction = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        'On récupère les comptes domiciliés en France uniquement.
        strRequete = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, " & _
            "DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_SIEGE, DOMICILIATION_SOCIETE.DOS_NOMFIC, NO_EMETTEUR.DOS_EMETTEUR from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne & strRestriction & " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
            " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE " & _
            " AND NO_EMETTEUR.APPL_CODE = 'GTVW' ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"
        ' If the query returns Nothing, the combo keeps its previous binding.
        objTableComptes = Nothing
        objTableComptes = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not (objTableComptes Is Nothing) Then
            cboCompte.DataSource = Nothing
            cboCompte.DataSource = objTableComptes
            cboCompte.DisplayMember = "INTITULE"
            cboCompte.ValueMember = "DOS_CODE"

            ' A single account is selected and its fields are filled directly, since the event
            ' handler is disabled here. With several accounts nothing is selected, and the load
            ' handler disables btnValider until the user picks one.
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
    ''' Binds the transfer types read from the BPEURO database and preselects the first one. A
    ''' Nothing result leaves the combo unchanged.
    ''' </summary>
    Private Sub RemplirComboTypeVir()
        Dim strRequete As String

        blnActiverEventCboSelectChanged = False
        strRequete = "SELECT TYV_CODE, TYV_LIBELLE FROM TYPE_VIREMENT ;"
        objTableTypesVir = Nothing
        objTableTypesVir = RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        If Not (objTableTypesVir Is Nothing) Then
            cboTypeVir.DataSource = Nothing
            cboTypeVir.DataSource = objTableTypesVir
            cboTypeVir.DisplayMember = "TYV_LIBELLE"
            cboTypeVir.ValueMember = "TYV_CODE"
            cboTypeVir.SelectedIndex = 0
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Copies the RIB parts, the emitter number and the file name of the account row at intIndex
    ''' into the form. A null column leaves the current text or value of that target unchanged.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        'Cette fonction initialise les champs contenant le RIB suite à la sélection d'un compte
        'dans la combo.

        Dim objRowCompte As DataRow = objTableComptes.Rows(intIndex)

        Try
            ' A DOS_CODE that cannot be converted shows message 8104 and fills nothing;
            ' intIdCompte keeps its earlier value.
            intIdCompte = CInt(objRowCompte.Item("DOS_CODE"))
        Catch e As Exception
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        If Not objRowCompte.Item("DOS_CB") Is System.DBNull.Value Then
            txtnumRib1.Text = objRowCompte.Item("DOS_CB").ToString
        End If
        If Not objRowCompte.Item("DOS_CG") Is System.DBNull.Value Then
            txtnumRib2.Text = objRowCompte.Item("DOS_CG").ToString
        End If
        If Not objRowCompte.Item("DOS_COMPTE") Is System.DBNull.Value Then
            txtRib3.Text = objRowCompte.Item("DOS_COMPTE").ToString
        End If
        If Not objRowCompte.Item("DOS_CLERIB") Is System.DBNull.Value Then
            txtnumRib4.Text = objRowCompte.Item("DOS_CLERIB").ToString
        End If
        If Not objRowCompte.Item("DOS_EMETTEUR") Is System.DBNull.Value Then
            txtEmetteur.Text = objRowCompte.Item("DOS_EMETTEUR").ToString
        End If
        If Not objRowCompte.Item("DOS_NOMFIC") Is System.DBNull.Value Then
            strNomFic = objRowCompte.Item("DOS_NOMFIC").ToString
        End If

    End Sub

    ''' <summary>
    ''' Inserts one REMISE_VIREMENT row and returns its REV_NUM. The row holds the type, the
    ''' account, Now as creation date, the execution date, the RIB boxes, the account's agency, bank
    ''' and head office, and the reference. It returns -1 when the insert changes no row and 0 when
    ''' the read-back finds nothing. Callers treat any value of 0 or less as failure.
    ''' </summary>
    Private Function EnregistrerRemise(ByVal DateExecution As Date) As Integer
        Dim strRequete As String
        Dim intNumRemise As Integer = -1
        Dim intNbLignes As Integer
        Dim strTypeVir As String

        strTypeVir = TurboDLL.General.TransformeCStr(cboTypeVir.SelectedValue, False, True)

        'Cette fonction enregistre les données de la remise
        If strTypeVir = "2" Then
            strTypeVir = "02"
        End If

        strRequete = "INSERT INTO REMISE_VIREMENT ( TYV_CODE, DOS_CODE, REV_CREATION," & _
        " REV_DATE, REV_CB, REV_CG, REV_COMPTE, REV_CLERIB, REV_AGENCE, REV_BANQUE, REV_SIEGE, REV_REFERENCE )" & _
        " VALUES ( '" & strTypeVir & "', '" & CInt(cboCompte.SelectedValue).ToString & "', " & FormaterDate(Now(), False).ToString & ", " & FormaterDate(DateExecution, False).ToString & ", " & _
        "'" & txtnumRib1.Text & "', '" & txtnumRib2.Text & "', '" & txtRib3.Text & _
        "', '" & txtnumRib4.Text & "', '" & ProtegerTexteSql(objTableComptes.Rows.Item(cboCompte.SelectedIndex).Item("DOS_AGENCE").ToString) & _
        "', '" & ProtegerTexteSql(objTableComptes.Rows.Item(cboCompte.SelectedIndex).Item("DOS_BANQUE").ToString) & "', '" & ProtegerTexteSql(objTableComptes.Rows.Item(cboCompte.SelectedIndex).Item("DOS_SIEGE").ToString) & "', '" & ProtegerTexteSql(txtRefRemise.Text) & "');"
        ' ExecuterRequete's result is used as the count of inserted rows.
        intNbLignes = ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleVirement.BDD(), True, Nothing, True, -1, Nothing)

        If intNbLignes > 0 Then ' 1 enr inséré
            ' récupération du numéro de la remise créée
            strRequete = "SELECT REV_NUM from REMISE_VIREMENT WHERE DOS_CODE = @DOS_CODE AND REV_REFERENCE = @REV_REFERENCE ORDER BY REV_NUM DESC;"
            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@DOS_CODE", CInt(cboCompte.SelectedValue)), New SqlClient.SqlParameter("@REV_REFERENCE", txtRefRemise.Text)})
            If objTableTemp Is Nothing Then
                Return 0
            Else
                If objTableTemp.Rows.Count = 0 Then
                    Return 0
                Else
                    intNumRemise = CInt(objTableTemp.Rows(0).Item("REV_NUM"))
                End If
            End If
        End If

        Return intNumRemise
    End Function


    ''' <summary>
    ''' Builds one statement per transfer row and runs them all through ExecuterTransaction. It
    ''' succeeds only when the count returned equals the number of rows.
    ''' </summary>
    Private Function HistorierVir(ByVal objTable As DataTable, ByVal DateExecution As Date, ByVal intNumRemise As Integer) As Boolean
        Dim i As Integer
        Dim strRequete(objTable.Rows.Count - 1) As String
        Dim intNbLignes(objTable.Rows.Count - 1) As String

        i = 0

        If gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE Then
            'Mise à jour 
            For i = 0 To objTable.Rows.Count - 1
                ' In the pending-transfers node the rows already exist, so the update keys on
                ' column 0 and attaches the remittance number and the execution date.
                strRequete(i) = "UPDATE VIREMENT SET REV_NUM='" & intNumRemise.ToString & "', VIR_EXECUTION = " & FormaterDate(DateExecution, False).ToString & " WHERE VIR_NUM = " & objTable.Rows.Item(i).Item(0).ToString & ";"
            Next
        Else
            'Insertion
            For i = 0 To objTable.Rows.Count - 1
                ' In other nodes the rows are inserted, reading columns by ordinal position, so
                ' the statement depends on the column order of DataGrid1's table. The currency is
                ' always "E". The amount is converted with the invariant culture so the decimal
                ' separator is a dot, for example 1234.5 rather than "1234,5" under French
                ' culture. VIR_EXECUTION comes from the row's column 6, not from DateExecution.
                strRequete(i) = "INSERT INTO VIREMENT ( SOC_CODE, REV_NUM, DOB_CODE, " & _
                "BENEF_CODE, ID_BENEF, VIR_MONTANT, VIR_MONNAIE, VIR_LIBELLE, " & _
                "VIR_REF, VIR_EXECUTION, VIR_RS, VIR_AD1, VIR_AD2, VIR_CP, VIR_VILLE, " & _
                "VIR_TEL, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_AGENCE, VIR_REPERE ) " & _
                "VALUES ( '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(21).ToString) & "', '" & intNumRemise.ToString & "', '" & _
                ProtegerTexteSql(objTable.Rows.Item(i).Item(22).ToString) & "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(3).ToString) & _
                "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(16).ToString) & "', '" & ProtegerTexteSql(Convert.ToString(objTable.Rows.Item(i).Item(5), Globalization.CultureInfo.InvariantCulture)) & "', '" & _
                "E" & "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(10).ToString) & "', '" & _
                ProtegerTexteSql(objTable.Rows.Item(i).Item(24).ToString) & "', " & FormaterDate(DirectCast(objTable.Rows.Item(i).Item(6), Date), False) & ", '" & _
                ProtegerTexteSql(objTable.Rows.Item(i).Item(4).ToString) & "', '" & _
                ProtegerTexteSql(objTable.Rows.Item(i).Item(17).ToString) & "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(18).ToString) & _
                "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(19).ToString) & "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(20).ToString) & _
                "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(15).ToString) & "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(11).ToString) & _
                "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(12).ToString) & "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(13).ToString) & _
                "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(14).ToString) & "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(8).ToString) & _
                "', '" & ProtegerTexteSql(objTable.Rows.Item(i).Item(7).ToString) & "' );"
            Next
        End If

        ' All statements go through one transaction call; a count mismatch reports failure to the
        ' caller.
        If ExecuterTransaction(strRequete, AccesModules.ListeModule.ModuleVirement.BDD()) <> objTable.Rows.Count Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; for example, rue
    ''' d'Alsace becomes rue d''Alsace. Nothing is returned unchanged.
    ''' </summary>
    Private Function ProtegerTexteSql(ByVal strValeur As String) As String
        'Double les apostrophes pour insérer la valeur dans une chaîne SQL
        If strValeur Is Nothing Then Return strValeur
        Return strValeur.Replace("'", "''")
    End Function

#End Region

#Region "Evènements"

    ''' <summary>
    ''' Turns Enter into Tab so that the user moves through the fields with the Enter key.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Permet de passer au champ suivant à l'aide de la touche Entrée

        If e.KeyCode = Keys.Enter OrElse CType(e.KeyCode, Keys) = Keys.Return Then
            ' Il est préférable d'utiliser SendKeys plutot que la fonction SelectNexControl (Focused.True)
            ' car dans ce cas, le comportement est bloquant avec un GotFocus sinon.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Sets the help parameters for the remittance topic, then hands the request to the main form's
    ''' help handler.
    ''' </summary>
    Private Sub FormPrepRemiseVir_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles Me.HelpRequested
        Aide.AideMajParametres(ModuleVirement.VIR_VIREMENT_EN_ATTENTE, "", "REMISE VIREMENTS")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Builds objTableVir for the current tree node and decides whether the date picker is shown.
    ''' It then totals the transfers and fills both combos.
    ''' </summary>
    Private Sub FormPrepRemiseVir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtTemp As DataTable
        Dim dv As DataView
        Dim dr() As DataRow
        Dim str As String
        Dim strTriColonne As String
        Dim drTemp As DataRow
        Dim i As Integer
        Dim ii As Integer
        Dim intNbVir As Integer = 0
        Dim dblMontantRemise As Double = 0
        Dim blnNonExecUent As Boolean

        ' Defaults: the execution date is today and the attachment labels are blank until a file
        ' is chosen.
        dtpDateExecution.DateTime = Today
        lblTaille_Value.Text = ""
        lblType_Value.Text = ""

        i = 0
        intNbVir = 0
        dblMontantRemise = 0
        txtSociete.Text = ""

        'Récupération des virements à traiter
        dtTemp = DataGrid1.DataGridRecupererTable()
        objTableVir = Nothing
        ' Works on a copy, so the filtering and deletions below leave the grid's own table
        ' untouched.
        objTableVir = dtTemp.Copy()

        'Gestion de la date d'exécution
        If gstrNoeudSelectionne = ModuleVirement.VIR_GENERATION_AUTOMATIQUE And gblnFaireGenerationAutoAuDemarrage = True Then

            'Récupération des noeuds nécessitant la saisie de seuls les compte domiciliataires
            'Filtrage des lignes par compte et en fonction de la société sélectionnée
            'Par défaut on n'affiche que les virements d'une société donnée
            'Si la variable "Tous les comptes" est sélectionnée : (gblnGenerationComptesUniques = True)
            'alors on prend tous les comptes. Dans tous ces cas là, on saisit la société affichée à l'écran

            dv = New DataView(dtTemp.Clone)

            ' For example, company 12 gives the filter "SOC_CODE = 12"; matching rows are copied
            ' by ItemArray into the schema-only clone.
            str = "SOC_CODE = " + intCodeSociete.ToString
            strTriColonne = "SOC_CODE"

            dr = dtTemp.Select(str, strTriColonne, DataViewRowState.CurrentRows)

            If dr.Length <> 0 Then
                For Each drTemp In dr
                    dv.Table.Rows.Add(drTemp.ItemArray)
                Next drTemp
            End If

            ' objTableVir now holds only that company's rows, in a table separate from the grid's.
            objTableVir = dv.Table
            ' En mode automatique, on propose une date d'échéance dans 1 mois
            dtpDateExecution.DateTime = Today.AddMonths(1)
            radDate1.Text = Traduire("Choix d'une nouvelle date d'exécution pour l'ensemble des virements automatiques")
            radDate2.Text = Traduire("Conserver les dates d'exécution de chaque virement automatique")
            ' Reads the first row, so at least one row must match the company. A blank name falls
            ' back to gstrSocieteSelectionne.
            txtSociete.Text = objTableVir.Rows.Item(0).Item("SOC_NOM").ToString
            If txtSociete.Text = "" Then
                txtSociete.Text = gstrSocieteSelectionne
            End If
        Else
            ' ce n'est pas le cas automatique
            ' La gestion de la date d'échéance est un peu plus complexe. On doit s'appuyer sur le cas des virements en attente / sur les
            ' autres cas et ce n'est pas fait automatiquement.
            ' On regarde si on a des dates d'exécution non renseignées
            ii = dtTemp.Rows.Count - 1
            ' The For bound is evaluated once, so the loop stops through the manual Exit For on
            ' the shrinking index ii. Delete followed by AcceptChanges removes a row for good, and
            ' i steps back to recheck the row that moves into its place. For example, amounts 10,
            ' 0, 5: row 1 is removed, i returns to 0 and ii to 1, the next pass checks 5, and two
            ' rows remain.
            For i = 0 To ii
                If CDbl(objTableVir.Rows.Item(i).Item("VIR_MONTANT")) = 0 Then
                    objTableVir.Rows.Item(i).Delete()
                    objTableVir.AcceptChanges()
                    i = i - 1
                    ii = ii - 1
                End If
                If ii = i Then Exit For
            Next
            Select Case gstrNoeudSelectionne

                ' If any pending transfer has no execution date, the picker must stay visible so
                ' the user can supply one; the closing handler then applies it to those rows.
                Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE '"VIREMENTS EN ATTENTE"
                    blnNonExecUent = True
                    For Each drTemp In objTableVir.Rows()
                        If (drTemp.Item("VIR_EXECUTION") Is System.DBNull.Value) Then
                            blnNonExecUent = False
                            Exit For
                        End If
                    Next

                    If Not blnNonExecUent Then
                        blnMasquerDate = False
                    End If

                    txtSociete.Text = gstrSocieteSelectionne
                ' In grouped transfers the date is always entered and the radio buttons are
                ' hidden. The picker is centred in its group box; for example, a 300×80 box and a
                ' 150×20 picker give location (75, 30).
                Case ModuleVirement.VIR_VIREMENTS_GROUPES
                    blnMasquerDate = False
                    radDate1.Visible = False
                    radDate2.Visible = False
                    dtpDateExecution.Location = New Point((gbxDateExec.Size.Width / 2) - (dtpDateExecution.Size.Width / 2), ((gbxDateExec.Size.Height / 2) - (dtpDateExecution.Size.Height / 2)))
                    txtSociete.Text = gstrSocieteSelectionne
                ' Other nodes keep blnMasquerDate True and leave the company name blank.
                Case Else
            End Select
        End If

        ' Count and total are taken after filtering, so they describe only the transfers kept.
        intNbVir = objTableVir.Rows.Count
        For i = 0 To objTableVir.Rows.Count - 1
            dblMontantRemise = dblMontantRemise + CDbl(objTableVir.Rows.Item(i).Item("VIR_MONTANT"))
        Next i

        ' Filled after the rows are ready. A single account is selected automatically; otherwise
        ' validation stays disabled until cboCompte_SelectedIndexChanged enables it.
        RemplirComboCompte()
        RemplirComboTypeVir()

        If cboCompte.SelectedIndex = -1 Then
            btnValider.Enabled = False
        End If

        ' Singular wording for one transfer. For example, amounts 100, 250.5 and 49.5 give 3
        ' transfers totalling 400, shown with two decimals.
        If intNbVir = 1 Then
            lblTotal.Text = "1 " & Traduire("virement pour un montant de") & " " & FormaterMontant(dblMontantRemise.ToString, 2) & " EUR"
        Else
            lblTotal.Text = intNbVir & " " & Traduire("virements pour un montant de") & " " & FormaterMontant(dblMontantRemise.ToString, 2) & " EUR"
        End If

        If gblnAfficherEquivalent Then
            ' The total is multiplied by ValeurEuro to show an FRF equivalent.
            lblTotal.Text = lblTotal.Text & vbCrLf & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblMontantRemise * ValeurEuro), 2) & " FRF"
        End If

        ' Checked after blnMasquerDate is settled, so that radDate2_CheckedChanged sets the
        ' picker's visibility from the final flag.
        radDate2.Checked = True
        GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' Acts only when the form is closed with OK or Cancel. On OK it validates, saves the
    ''' remittance or remittances, and puts the stamped rows in Me.Tag. On Cancel it clears Tag; any
    ''' other result leaves Tag as it was.
    ''' </summary>
    Private Sub FormPrepRemiseVir_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' on vérifie le RIB
        Dim i As Integer = 0
        Dim ii As Integer = 0
        Dim intNumRemise As Integer = -1
        Dim intErreur As Integer
        Dim blnEnregOK As Boolean
        Dim dv As DataView
        Dim drTemp As DataRow
        Dim strRFFic(5) As String
        Dim blnNonExecUent As Boolean
        Dim blnErreurIntervertion As Boolean
        Dim dblMontantRemise As Double
        Dim intNbVir As Integer
        Dim dtExecutions() As Date = Nothing
        Dim blnFoundInterv As Boolean
        Dim dvIntermediaire As DataView
        Dim dblMontantChunck As Double
        Dim drChunk() As DataRow
        Dim intNbVirChunck As Integer
        Dim strCritere As String
        Dim strID() As String

        If Me.DialogResult = DialogResult.OK Then

            ' A failed check cancels the closing, so the user can correct the field shown.
            intErreur = TestValidationChamps()
            If intErreur <> 0 Then
                AlerteAfficherMessage(intErreur, "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            'Contrôles OK, enregistrement
            strRFFic(0) = strNomFic
            ' strRFFic carries the file name, the company name, the account label and the first
            ' three RIB parts to VirementsGestionRemise.
            strRFFic(1) = objTableComptes.Rows.Item(cboCompte.SelectedIndex).Item("SOC_NOM").ToString
            strRFFic(2) = cboCompte.Text
            strRFFic(3) = txtnumRib1.Text
            strRFFic(4) = txtnumRib2.Text
            strRFFic(5) = txtRib3.Text

            ' Adds the remittance columns only when absent, so the rows can carry remittance data
            ' back to the caller. MONTANT_TOTAL is typed Double; the others use the default column
            ' type.
            With objTableVir ' il faut seulement rajouter les colonnes à vide
                .BeginInit()

                If Not .Columns.Contains("REV_NUM") Then
                    .Columns.Add(New DataColumn("REV_NUM"))
                End If
                If Not .Columns.Contains("TYPE_LIBELLE") Then
                    .Columns.Add(New DataColumn("TYPE_LIBELLE"))
                End If
                If Not .Columns.Contains("REV_REFERENCE") Then
                    .Columns.Add(New DataColumn("REV_REFERENCE"))
                End If
                If Not .Columns.Contains("MONTANT_TOTAL") Then
                    .Columns.Add(New DataColumn("MONTANT_TOTAL", Type.GetType("System.Double")))
                End If
                If Not .Columns.Contains("NOMBRE_TOTAL") Then
                    .Columns.Add(New DataColumn("NOMBRE_TOTAL"))
                End If

                .EndInit()
            End With

            'Initialisation du nom du fichier de remise.
            'Ceci a pour effet de charger la variable gstrListeFichiersDoublons avec la liste des
            'fichiers du même nom. Cette liste est systématiquement vidée au préalable.
            InitNomFichierRemiseVirement()

            ' dans tous les cas on met la même date d'exécution pour tout le monde
            ' on a remplacé radDate1.Checked par True comme ça pas à modifier dans les 2 CAS
            If radDate1.Checked Or gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENTS_GROUPES Then
                ' Single-remittance path: every row gets the picker's date and the whole table is
                ' sent in one call.
                For Each drTemp In objTableVir.Rows() ' en principe c'est le cas automatique ou c'est verrouillé
                    drTemp.Item("VIR_EXECUTION") = dtpDateExecution.DateTime
                Next drTemp

                ' Reset before the call and read afterwards; when it is set, the generic failure
                ' message is not shown.
                blnErreurIntervertion = False

                ' A copy is passed, so the callee works on its own table and not on objTableVir.
                blnEnregOK = VirementsGestionRemise(intIdCompte, objTableVir.Copy(), strRFFic, TurboDLL.General.TransformeCStr(cboTypeVir.SelectedValue, False, True), txtEmetteur.Text, _
                dtpDateExecution.DateTime, txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnErreurIntervertion)

                Me.Refresh()

                ' intervention / message d'erreur dans le cas ou il s'est mal passé
                If blnEnregOK Then
                    ' The remittance row is saved only after the file step has succeeded; the
                    ' transfers are then recorded under its number.
                    intNumRemise = EnregistrerRemise(dtpDateExecution.DateTime)

                    ' ajout des infos liées à la remise à l'obj Temp
                    intNbVir = objTableVir.Rows.Count
                    dblMontantRemise = 0
                    For Each drTemp In objTableVir.Rows()
                        dblMontantRemise = dblMontantRemise + CDbl(drTemp.Item("VIR_MONTANT"))
                    Next drTemp

                    If intNumRemise > 0 Then ' c'est bon le numéro de remise a été créé
                        If Not HistorierVir(objTableVir, dtpDateExecution.DateTime, intNumRemise) Then
                            ' Erreur dans l'exécution de STSP_APPEND
                            AlerteAfficherMessage(8802, "", "", "")
                            ' Leaving here does not cancel the closing, so the form closes without
                            ' assigning Tag.
                            Exit Sub
                        Else
                            ' Each row is stamped with the remittance number, reference, type
                            ' label and the overall totals.
                            objTableVir.BeginInit()
                            For Each drTemp In objTableVir.Rows()
                                drTemp.Item("REV_NUM") = intNumRemise
                                drTemp.Item("REV_REFERENCE") = txtRefRemise.Text
                                drTemp.Item("TYPE_LIBELLE") = cboTypeVir.Text
                                drTemp.Item("MONTANT_TOTAL") = dblMontantRemise
                                drTemp.Item("NOMBRE_TOTAL") = intNbVir
                            Next drTemp
                            objTableVir.EndInit()
                        End If
                    Else
                        AlerteAfficherMessage(8802, "", "", "")
                        Exit Sub
                    End If
                Else
                    ' A failed file step closes the form with Tag set to Nothing, so the caller
                    ' gets no result.
                    If Not blnErreurIntervertion Then AlerteAfficherMessage(88021, "", "", "")
                    Me.Tag = Nothing
                    e.Cancel = False
                    Exit Sub
                End If
            Else

                ' Only the pending-transfers node fills missing dates with the picker's date. The
                ' grouping below casts every VIR_EXECUTION to Date, so each row needs one.
                If gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE Then ' en principe c'est le cas virement en attente
                    For Each drTemp In objTableVir.Rows()
                        If drTemp.Item("VIR_EXECUTION") Is System.DBNull.Value Then
                            drTemp.Item("VIR_EXECUTION") = dtpDateExecution.DateTime
                        End If
                    Next drTemp
                End If

                ' Sorting by date lets the loop below collect the distinct dates in ascending
                ' order by comparing each with the last one kept; for example, dates 5, 5, 8, 12,
                ' 12 give [5, 8, 12].
                dv = New DataView(objTableVir)
                dv.Sort = "VIR_EXECUTION"

                For i = 0 To dv.Count - 1
                    If dtExecutions Is Nothing Then
                        ReDim Preserve dtExecutions(0)
                        dtExecutions(dtExecutions.Length - 1) = DirectCast(dv.Item(i).Item("VIR_EXECUTION"), Date)
                    Else
                        If DirectCast(dv.Item(i).Item("VIR_EXECUTION"), Date) <> dtExecutions(dtExecutions.Length - 1) Then
                            ReDim Preserve dtExecutions(dtExecutions.Length)
                            dtExecutions(dtExecutions.Length - 1) = DirectCast(dv.Item(i).Item("VIR_EXECUTION"), Date)
                        End If
                    End If
                Next

                ' The upper bound becomes -1 when no date was collected, so the loop is skipped.
                For i = 0 To If(dtExecutions Is Nothing, -1, dtExecutions.Length - 1)
                    ' Selects the rows of one date and copies them into a table of their own, with
                    ' their count and total, so that each date becomes a separate remittance.
                    strCritere = "VIR_EXECUTION = " & FormaterDate(dtExecutions(i), False)
                    drChunk = objTableVir.Select(strCritere, "VIR_EXECUTION")
                    dvIntermediaire = New DataView(dv.Table.Clone)
                    For ii = 0 To drChunk.Length - 1
                        dvIntermediaire.Table.Rows.Add(drChunk(ii).ItemArray)
                    Next
                    intNbVirChunck = drChunk.Length
                    dblMontantChunck = 0
                    For Each drTemp In drChunk
                        dblMontantChunck = dblMontantChunck + CDbl(drTemp.Item("VIR_MONTANT"))
                    Next
                    blnFoundInterv = False
                    ' Only the first call passes True as the eighth argument; each later call
                    ' passes False. blnFoundInterv is reset before every call.
                    If i = 0 Then
                        'Premier passage. Si il y a eu un check d'intervertion, le message ne doit pas s'afficher
                        blnEnregOK = VirementsGestionRemise(intIdCompte, dvIntermediaire.Table.Copy(), strRFFic, TurboDLL.General.TransformeCStr(cboTypeVir.SelectedValue, False, True), txtEmetteur.Text, _
                        dtExecutions(i), txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnFoundInterv)
                    Else
                        blnEnregOK = VirementsGestionRemise(intIdCompte, dvIntermediaire.Table.Copy(), strRFFic, TurboDLL.General.TransformeCStr(cboTypeVir.SelectedValue, False, True), txtEmetteur.Text, _
                        dtExecutions(i), txtRefRemise.Text, False, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnFoundInterv)
                    End If

                    Me.Refresh()

                    ' intervention / message d'erreur dans le cas ou il s'est mal passé
                    If blnEnregOK Then
                        ' Each date gets its own remittance row and number, saved with that date.
                        intNumRemise = EnregistrerRemise(dtExecutions(i))
                        If intNumRemise > 0 Then ' c'est bon le numéro de remise a été créé
                            If Not HistorierVir(dvIntermediaire.Table, dtExecutions(i), intNumRemise) Then
                                ' Erreur dans l'exécution de STSP_APPEND
                                AlerteAfficherMessage(8802, "", "", "")
                                Exit Sub
                            Else
                                objTableVir.BeginInit()
                                For Each drTemp In objTableVir.Rows()
                                    ' Only rows of the current date are stamped. For example, a
                                    ' chunk of 100 and 50 gets MONTANT_TOTAL 150 and NOMBRE_TOTAL
                                    ' 2.
                                    If DirectCast(drTemp.Item("VIR_EXECUTION"), Date) = dtExecutions(i) Then
                                        drTemp.Item("REV_NUM") = intNumRemise
                                        drTemp.Item("REV_REFERENCE") = txtRefRemise.Text
                                        drTemp.Item("TYPE_LIBELLE") = cboTypeVir.Text
                                        drTemp.Item("MONTANT_TOTAL") = dblMontantChunck
                                        drTemp.Item("NOMBRE_TOTAL") = intNbVirChunck
                                    End If
                                Next drTemp
                                objTableVir.EndInit()
                            End If
                        Else
                            AlerteAfficherMessage(8802, "", "", "")

                            ' Dates handled earlier in the loop have already been saved when this
                            ' exit is taken.
                            Exit Sub
                        End If
                    Else
                        If Not blnFoundInterv Then AlerteAfficherMessage(88021, "", "", "")
                        Me.Tag = Nothing
                        e.Cancel = False
                        ' Same closing path as the single-remittance failure: Tag is set to
                        ' Nothing and the closing is not cancelled.
                        Exit Sub
                    End If
                Next
            End If

            'Historiser l'enregistrement et la génération du fichier
            TurboDLL.GestionLogs.GestionLog.InsertLog(Traduire("Virement"), "1", "92", "92", _
                                                True, Nothing, True, Nothing, Nothing, _
                                                Traduire("Le fichier") & " """ & gstrCheminRemises & "\" & gstrNomFichierRemise & _
                                                """ " & Traduire("a été créé par") & " " & gstrNomUtilisateurProfilEnCours, True, _
                                                Nothing, Nothing)

            'enregistrement est passé, on envoie un tag au FormPrincial pour qu'il modif la gestion du DataGrid
            Me.Tag = objTableVir.Copy()

            ' on tag le Formulaire Principal pour le forcer à recharger les données si on est en attente
            If gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE Then
                ' In the pending node, the main form is reformatted so that it reloads its data.
                MiseEnFormeFormPrincipale(False, False)
            End If

            'Uniquement si on n'est pas en virement groupé
            If gstrNoeudSelectionne <> ModuleVirement.VIR_VIREMENTS_GROUPES Then
                ' The search panel is refreshed in every node except grouped transfers.
                RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If

        ElseIf Me.DialogResult = DialogResult.Cancel Then

            ' Cancel clears Tag so the caller sees no saved remittance.
            Me.Tag = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The attachment fields can only be edited while the box is ticked.
    ''' </summary>
    Private Sub CheckEditAddPieceJointe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditAddPieceJointe.CheckedChanged
        PanelControlPieceJointe.Enabled = CheckEditAddPieceJointe.Checked
    End Sub

    ''' <summary>
    ''' Shows the file browser and puts the chosen path in the box. When the file exists, it reads
    ''' the whole file to show its extension and size; a read failure shows message 89600 and clears
    ''' the path.
    ''' </summary>
    Private Sub SimpleButtonBrowsePieceJointe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonBrowsePieceJointe.Click
        ' Upper bound -1 declares an empty array.
        Dim bytFile(-1) As Byte

        Using fwSelect As New FormTurboBrowser(ListeModule.ModuleTSS.ValeurModule())
            fwSelect.ShowDialog()

            'Charge le fichier s'il a été choisi
            TextEditPathPieceJointe.Text = fwSelect.SelectedFile

            If System.IO.File.Exists(fwSelect.SelectedFile) Then

                'Charge le fichier en mémoire
                Try
                    Using fsRead As New System.IO.FileStream(fwSelect.SelectedFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        bytFile = ReadAllBytesFromStream2(fsRead)
                        fsRead.Close()
                    End Using
                Catch ex As Exception
                    AlerteAfficherMessage(89600, fwSelect.SelectedFile, "", "")
                    TextEditPathPieceJointe.Text = ""
                    Exit Sub
                End Try

                ' The extension without its dot, for example "report.pdf" gives "pdf".
                lblType_Value.Text = System.IO.Path.GetExtension(fwSelect.SelectedFile).Replace(".", "")

                ' Decimal thresholds: 2500 bytes shows "2.5 Ko" and 1500000 bytes shows "1.5 Mo".
                Select Case bytFile.Length
                    Case Is < 1000
                        lblTaille_Value.Text = CStr(bytFile.Length) & " bytes"
                    Case 1000 To 999999
                        lblTaille_Value.Text = CStr(Math.Round(bytFile.Length / 1000, 2)) & " Ko"
                    Case Else
                        lblTaille_Value.Text = CStr(Math.Round(bytFile.Length / 1000000, 2)) & " Mo"
                End Select

            End If
        End Using
    End Sub

    ''' <summary>
    ''' Opens the attachment with the program associated with its type; any failure shows message
    ''' 89693.
    ''' </summary>
    Private Sub SimpleButtonCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonCheck.Click
        Try
            Process.Start(TextEditPathPieceJointe.Text)
        Catch ex As Exception
            AlerteAfficherMessage(89693, "", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Ignores the index changes raised during rebinding and the cleared selection. A real choice
    ''' fills the RIB fields and enables validation.
    ''' </summary>
    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            If cboCompte.SelectedIndex <> -1 Then
                RemplirChampsCompte(cboCompte.SelectedIndex)
                btnValider.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The picker is hidden only while radDate2 is checked and blnMasquerDate is still True; in
    ''' every other case it is shown.
    ''' </summary>
    Private Sub radDate2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate2.CheckedChanged
        If radDate2.Checked = True And blnMasquerDate = True Then
            ' Avoir radDate2 de coché par défaut
            dtpDateExecution.Visible = False
        Else
            dtpDateExecution.Visible = True
        End If
    End Sub

#End Region

End Class
