' Serves the international transfer screens: it fills combos and lists from the database, deletes
' beneficiaries, accounts, banks, countries, groups, transfers and remises after usage checks and
' confirmations, checks transfers before a remise is created, and writes the fixed-width remise
' file. Most routines build an SQL string, run it through RecupererDonneesBase or ExecuterRequete,
' and then either bind the returned table or show a numbered alert. The deletions re-insert a
' placeholder row whenever a group loses its last entry. VirementsInternationauxGestionRemise
' chooses the file, then VirementsInternationauxCreerRemise writes the header, the details and the
' total in that order. Those writers share the module's record counter and running total, and they
' reopen the file by the global remise name.
Imports System.Windows.Forms
Imports System.Text
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionLogs
Imports TurboDLL.General
Imports SuiteEntreprise.DataGrid1
Imports System.Data
Imports SuiteEntreprise.Virements


''' <summary>
''' The module-level state below is used only by the remise writers. The other routines work from
''' global settings and from the tables they query on each call.
''' </summary>
Friend Module VirementsInternationaux
#Region "Membre de module"
    ''' <summary>
    ''' Holds the EU and EEA country-code rows that the header writer reads from CODE_PAYS (rows
    ''' where FOR_UE or FOR_EEE is true). Every header write replaces it.
    ''' </summary>
    Private DataTableCodePays As DataTable
    ''' <summary>
    ''' View over DataTableCodePays sorted on FOR_CODE. It is rebuilt with that table on each header
    ''' write, so codes can be looked up with Find.
    ''' </summary>
    Private DataViewCodePays As DataView
    ''' <summary>
    ''' Sequence number of the next record in the remise file. CreerRemise resets it to 1, and each
    ''' writer adds one after every line it builds, so numbering runs on across header, detail and
    ''' total records of one remise.
    ''' </summary>
    Private intNumEnregistrement As Integer = 1
    ''' <summary>
    ''' Running sum of the formatted amounts of the detail records written so far. CreerRemise
    ''' resets it to 0, the detail writer adds to it once per transfer, and the total writer writes
    ''' it into the closing record and then sets it back to 0.
    ''' </summary>
    Private dblTotalRemise As Double = 0
#End Region

#Region " ******* Alerte Echonce des Virements Internationaux ******* "
    ''' <summary>
    ''' Warns about transfers that are not yet in a remise (REV_NUM null) and whose execution date
    ''' falls within gintDelaiRappel days, then offers to print them. The count is narrowed by
    ''' company when gblnRestreindreSociete is set, and by module through VIR_MODULE. A failed or
    ''' empty query ends the routine without a message.
    ''' </summary>
    Public Sub VirementsInternationauxArriveExecution()
        Dim Table As DataTable
        Dim strRequete As String

        ' DateDiff('d', today, execution) is negative for past dates, so overdue transfers are
        ' counted as well. With gintDelaiRappel = 3, a transfer due two days ago gives -2 and one
        ' due in three days gives 3, and both are counted. One due in four days gives 4 and is
        ' left out.
        strRequete = " SELECT COUNT(Virement.VIR_NUM) AS NOMBRE" _
                   & " FROM Virement" _
                   & " WHERE REV_NUM IS NULL" _
                   & " AND DateDiff('d', Date(), Virement.VIR_EXECUTION) <= " & gintDelaiRappel
        If gblnRestreindreSociete Then
            ' gstrListeSocietes is pasted into the IN list as it stands, so it must already be a
            ' comma-separated list of company codes written as SQL values.
            strRequete = strRequete & " AND Virement.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        '//Ajout du module Virement ou Virint
        '//VIREUR-----------------------------------------------------------------------
        Dim blnRetour As MsgBoxResult
        ' Each module has its own VIR_MODULE value: 1 for VIREUR, 0 for VIRINT and 2 for MT101.
        ' For any other selected module no module clause is added, so the count covers every
        ' module's transfers.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                strRequete = strRequete & " AND VIR_MODULE = 1 ;"

                '//VIRINT-----------------------------------------------------------------------
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                strRequete = strRequete & " AND VIR_MODULE = 0 ;"

                '//MT101-----------------------------------------------------------------------
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                strRequete = strRequete & " AND VIR_MODULE = 2 ;"

        End Select
        Table = New DataTable()


        ' The query always runs against the VIRINT module's database, whatever module is selected.
        ' All three modules keep their transfers in the same Virement table, told apart by
        ' VIR_MODULE.
        Table = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If Table Is Nothing Then Exit Sub
        If Table.Rows.Count = 0 Then Exit Sub

        ' NOMBRE holds the single COUNT value, and only a positive count raises the alert. Each
        ' module has its own message number, and the reminder delay is passed to it as text.
        If DirectCast(Table.Rows(0).Item("NOMBRE"), Integer) > 0 Then
            Select Case gstrModuleSelectionne
                Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                    blnRetour = AlerteAfficherMessage(6103, gintDelaiRappel.ToString)
                Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                    blnRetour = AlerteAfficherMessage(6104, gintDelaiRappel.ToString)
                Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                    blnRetour = AlerteAfficherMessage(6107, gintDelaiRappel.ToString)
            End Select
            ' blnRetour keeps its default value when no module case matched above, so neither the
            ' refresh nor the printing runs in that case.
            If blnRetour = MsgBoxResult.Yes Then
                gfrmMainForm.Refresh()
                ' Printing needs a detected printer. Without one, message 8110 is shown instead of
                ' the 'VirAExecution' preview.
                If TesterPresenceImprimante() Then
                    ImpressionApercu(True, "VirAExecution")
                Else
                    AlerteAfficherMessage(8110)
                End If
            End If
        End If
    End Sub
#End Region
#Region "Fonctions: Passage des données a la Base"
    ''' <summary>
    ''' Tells whether saving an account may go ahead when its IBAN is a duplicate. The query looks
    ''' for the same IBAN on any other account; DOB_CODE must differ from intIdCompte, so the
    ''' account being edited never matches itself. When a match exists, message 6534 shows the first
    ''' matching beneficiary code in code order. Only a No answer blocks the save. A failed query
    ''' also returns False, and no duplicate returns True.
    ''' </summary>
    Public Function VirementsInternationauxEnregistrerSiDoublonIban(ByVal txtIban As String, ByVal intIdCompte As Integer) As Boolean
        Dim objTable As DataTable
        Dim strReqSql As String

        '//Test la présence de doublons sur IBAN possédant un autre ID_BENEF
        strReqSql = "SELECT [BENEFICIAIRE].[BENEF_CODE] " _
                  & " FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE " _
                  & " WHERE [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF] " _
                  & " AND [DOMICILIATION_BENEFICIAIRE].[DOB_IBAN] = '" & Replace(txtIban, "'", "''") & "'" _
                  & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE <> " & intIdCompte _
                  & " ORDER BY [BENEFICIAIRE].[BENEF_CODE];"

        objTable = New DataTable()
        objTable = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If objTable Is Nothing Then Return False
        '//Test si on a ou non plusieurs enregistrement 
        If objTable.Rows.Count <> 0 Then
            ' Any answer other than No, such as Yes or a cancel, falls through to True.
            Select Case AlerteAfficherMessage(6534, CStr(objTable.Rows(0).Item(0)))
                Case MsgBoxResult.No
                    Return False
            End Select
        End If
        Return True
    End Function
#End Region
#Region "Fonctions: Passage des données au DataTable"

    ''' <summary>
    ''' Loads one beneficiary's details into objTable, one row per account, ordered by agency. With
    ''' blnFiltre, only accounts registered in group strRepere are kept, and each row carries that
    ''' group's stored transfer values: reference, amount, currency, decimals, motifs, BDF country,
    ''' economic code, fees and payment mode. That form inner-joins every table, so a beneficiary
    ''' with no account in the group gives no row at all.
    ''' </summary>
    Public Function VirementsInternationauxRecupererDonneesBeneficiaire(ByVal intIdBeneficiaire As Integer, _
                                                                        ByRef objTable As DataTable, _
                                                                        Optional ByVal blnFiltre As Boolean = False, _
                                                                        Optional ByVal strRepere As String = "") As Boolean
        Dim strReqSql As String

        If blnFiltre Then
            strReqSql = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS , " _
                      & " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_CODEPAYS, " _
                      & " BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " _
                      & " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, " _
                      & " REPERE_BENEFICIAIRE.BENEF_REF_OPE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, REPERE_BENEFICIAIRE.BENEF_NBDECIMALE, " _
                      & " REPERE_BENEFICIAIRE.BENEF_MOTIF1, REPERE_BENEFICIAIRE.BENEF_MOTIF2, REPERE_BENEFICIAIRE.BENEF_MOTIF3, " _
                      & " REPERE_BENEFICIAIRE.BENEF_MOTIF4, REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, REPERE_BENEFICIAIRE.BENEF_ECO, REPERE_BENEFICIAIRE.BENEF_FRAIS, REPERE_BENEFICIAIRE.BENEF_MODE_REG " _
                      & " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE " _
                      & " WHERE BENEFICIAIRE.ID_BENEF= " & intIdBeneficiaire _
                      & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "' " _
                      & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                      & " AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE  " _
                      & " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                      & " GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS" _
                      & ", BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, " _
                      & " BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " _
                      & " DOMICILIATION_BENEFICIAIRE.ID_BANQUE, DOMICILIATION_BENEFICIAIRE.ID_BENEF, REPERE_BENEFICIAIRE.BENEF_REF_OPE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, REPERE_BENEFICIAIRE.BENEF_NBDECIMALE, " _
                      & " REPERE_BENEFICIAIRE.BENEF_MOTIF1, REPERE_BENEFICIAIRE.BENEF_MOTIF2, REPERE_BENEFICIAIRE.BENEF_MOTIF3, REPERE_BENEFICIAIRE.BENEF_MOTIF4, REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, " _
                      & " REPERE_BENEFICIAIRE.BENEF_ECO, REPERE_BENEFICIAIRE.BENEF_FRAIS, REPERE_BENEFICIAIRE.BENEF_MODE_REG " _
                      & " ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
        Else
            ' In the unfiltered form, the LEFT JOIN keeps a beneficiary that has no account and
            ' returns one row whose DOMICILIATION columns are null.
            ' VirementsInternationauxRemplirComboCompte relies on that row. The inner join with
            ' SOCIETE_BENEFICIAIRE drops a beneficiary linked to no company, and NB_SOCIETE counts
            ' the company links on each account row.
            strReqSql = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS , " _
                      & " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_CODEPAYS, " _
                      & " BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " _
                      & " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, " _
                      & " count(SOCIETE_BENEFICIAIRE.SOC_CODE) AS NB_SOCIETE " _
                      & " FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " _
                      & " INNER JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                      & " WHERE BENEFICIAIRE.ID_BENEF= " & intIdBeneficiaire _
                      & " GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " _
                      & " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " _
                      & " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                      & " ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
        End If

        objTable = Nothing
        ' The ByRef table is replaced by the query result. The returned Boolean only reports
        ' whether the query ran, so an unknown id still returns True with an empty table.
        objTable = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If objTable Is Nothing Then Return False
        Return True
    End Function

#End Region
#Region "Fonctions: Passage des données au Combo"

    ''' <summary>
    ''' Fills a ComboAlphaNum with the beneficiary codes of the selected company
    ''' (gintSocieteSelectionne). It shows BENEF_CODE and uses ID_BENEF as the value.
    ''' objTableCodesBenef receives the table that becomes the data source.
    ''' blnActiverEventCboSelectChanged stays False while the binding changes and is set to True at
    ''' the end, so the caller's selection handler can ignore the events that rebinding raises.
    ''' </summary>
    Public Sub VirementsInternationauxRemplirComboBenef(ByRef objTableCodesBenef As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, _
                                       Optional ByVal blnFiltre As Boolean = False, _
                                       Optional ByVal strRepere As String = "")
        '//Desactivation de l'éxniement combo
        blnActiverEventCboSelectChanged = False
        '//Recherche des bénéficiaires relatifs à la société en cours
        Dim strReqSql As String
        Dim NewRow As DataRow

        ' Filtered mode keeps only beneficiaries with at least one account in group strRepere.
        ' DISTINCT merges the rows that the account and group joins produce for one beneficiary.
        If blnFiltre = True Then
            strReqSql = "SELECT DISTINCT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE " _
                        & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " _
                          & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                        & " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                        & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "' " _
                        & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF  " _
                        & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE"
        Else
            ' Unfiltered mode lists every beneficiary linked to the current company, whether or
            ' not it has an account.
            strReqSql = "SELECT DISTINCTROW [BENEFICIAIRE].[ID_BENEF], [BENEFICIAIRE].[BENEF_CODE] " _
                    & " FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " _
                    & " INNER JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                      & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne
        End If

        ' Both forms sort by code. The 'Nouveau.....' row added below is appended to the end of
        ' the table, so it appears after the sorted codes.
        strReqSql = strReqSql & " ORDER BY BENEFICIAIRE.BENEF_CODE ;"

        objTableCodesBenef = Nothing
        objTableCodesBenef = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        If objTableCodesBenef IsNot Nothing Then
            ' The 'Nouveau.....' entry with value 0 is added only in unfiltered mode, and only
            ' when at least one beneficiary was found. An empty result is bound as an empty list.
            If blnFiltre = False AndAlso objTableCodesBenef.Rows.Count <> 0 Then
                'Ajout d'une Nouvelle Ligne pour le Nouveau Benef
                NewRow = objTableCodesBenef.NewRow
                ' The id is given as the string "0". The DataRow converts it to the column's type
                ' when the value is assigned.
                NewRow("ID_BENEF") = "0"
                NewRow("BENEF_CODE") = "Nouveau....."
                objTableCodesBenef.Rows.Add(NewRow)
            End If

            combo.DataSource = Nothing
            ' Choix des champs que l'on souhaite dans notre combo	
            combo.DisplayMember = "BENEF_CODE"
            combo.ValueMember = "ID_BENEF"
            ' définition de la source de données du combo
            combo.DataSource = objTableCodesBenef
        End If
        ' This line runs on every path, including a failed query that left the combo untouched.
        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Does the same filling as VirementsInternationauxRemplirComboBenef, but for a DevExpress
    ''' LookUpEdit and with a wider scope. Neither query filters on the selected company, and the
    ''' filtered query accepts any beneficiary that has an account in any group. Display and value
    ''' members are set on the editor's Properties before the data source is swapped.
    ''' </summary>
    Public Sub VirementsInternationauxRemplirComboBenef1(ByRef objTableCodesBenef As DataTable, ByRef combo As DevExpress.XtraEditors.LookUpEdit, ByRef blnActiverEventCboSelectChanged As Boolean, _
                                      Optional ByVal blnFiltre As Boolean = False, _
                                      Optional ByVal strRepere As String = "")
        '//Desactivation de l'éxniement combo
        blnActiverEventCboSelectChanged = False
        '//Recherche des bénéficiaires
        Dim strReqSql As String

        If blnFiltre = True Then
            strReqSql = "SELECT DISTINCT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE " _
                        & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " _
                          & " WHERE SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                          & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF  " _
                        & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE"
        Else
            strReqSql = "SELECT DISTINCTROW [BENEFICIAIRE].[ID_BENEF], [BENEFICIAIRE].[BENEF_CODE] " _
                    & " FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " _
                    & " INNER JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF "
        End If

        strReqSql = strReqSql & " ORDER BY BENEFICIAIRE.BENEF_CODE ;"

        objTableCodesBenef = Nothing
        objTableCodesBenef = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        If objTableCodesBenef IsNot Nothing Then
            ' As in the other beneficiary combo, the 'Nouveau.....' row with id 0 only appears in
            ' unfiltered mode when the result is not empty.
            If blnFiltre = False AndAlso objTableCodesBenef.Rows.Count <> 0 Then
                'Ajout d'une Nouvelle Ligne pour le Nouveau Benef
                Dim NewRow As DataRow = objTableCodesBenef.NewRow
                NewRow("ID_BENEF") = "0"
                NewRow("BENEF_CODE") = "Nouveau....."
                objTableCodesBenef.Rows.Add(NewRow)
            End If

            combo.Properties.DisplayMember = "BENEF_CODE"
            combo.Properties.ValueMember = "ID_BENEF"
            combo.Properties.DataSource = Nothing
            ' définition de la source de données du combo
            combo.Properties.DataSource = objTableCodesBenef
        End If
        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Binds one beneficiary's accounts to a combo, showing DOB_AGENCE with DOB_CODE as the value.
    ''' The accounts come from a table already loaded by
    ''' VirementsInternationauxRecupererDonneesBeneficiaire, and no query runs here. The
    ''' 'Nouveau.....' row is appended to the caller's own table, so every holder of that table sees
    ''' the extra row. When objTableBeneficiaire is Nothing, the combo is left as it was.
    ''' </summary>
    Public Sub VirementsInternationauxRemplirComboCompte(ByRef objTableBeneficiaire As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, _
                                       Optional ByVal blnFiltre As Boolean = False)
        '//Desactivation de l'éxniement combo
        blnActiverEventCboSelectChanged = False
        If objTableBeneficiaire IsNot Nothing Then
            Dim intAvecComptes As Integer
            ' intAvecComptes is 1 only in unfiltered mode with at least one row, so filtered mode
            ' never offers a new account.
            If blnFiltre = True OrElse objTableBeneficiaire.Rows.Count = 0 Then
                intAvecComptes = 0
            Else
                intAvecComptes = 1
            End If
            'Ajout d'une Nouvelle Ligne pour le Nouveau Compte
            If intAvecComptes = 1 AndAlso Not objTableBeneficiaire.Rows(0).Item("DOB_CODE") Is System.DBNull.Value Then
                Dim NewRow As DataRow = objTableBeneficiaire.NewRow
                NewRow("DOB_CODE") = "0"
                NewRow("DOB_AGENCE") = "Nouveau....."
                objTableBeneficiaire.Rows.Add(NewRow)
            End If
            combo.DataSource = Nothing
            ' Choix des champs que l'on souhaite dans notre combo	
            If objTableBeneficiaire.Rows.Count = 0 OrElse Not objTableBeneficiaire.Rows(0).Item("DOB_CODE") Is System.DBNull.Value Then
                combo.DisplayMember = "DOB_AGENCE"
                combo.ValueMember = "DOB_CODE"
                ' définition de la source de données du combo
                combo.DataSource = objTableBeneficiaire
            End If
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Loads all banks, ordered by name, into objTableCodesBanques and binds them to the combo,
    ''' showing BQE_NOM with ID_BANQUE as the value. blnItemNouveau controls whether a
    ''' 'Nouveau.....' entry with id 0 is appended. It is only appended when at least one bank was
    ''' found.
    ''' </summary>
    Public Sub VirementsInternationauxRemplirComboBanque(ByRef objTableCodesBanques As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnItemNouveau As Boolean = True)
        Dim strReqSql As String

        '//Desactivation de l'éxniement combo
        blnActiverEventCboSelectChanged = False

        ' Reads name, id and BIC of every bank from the VIRINT module's database.
        strReqSql = "SELECT BQE_NOM, ID_BANQUE, BQE_BIC FROM BANQUE"

        'issue 0001076: Select le code BIC pour la Banque 
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIREUR.ValeurModule _
        AndAlso gstrListePaysEuropeens.Length > 0 Then
            ' Under the VIREUR module, with a non-empty European country list, only banks that
            ' have a BIC and a country in that list are offered. gstrListePaysEuropeens is pasted
            ' into IN (...) as it stands, so it must already hold quoted, comma-separated codes.
            strReqSql = strReqSql & " WHERE BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                      & " AND BQE_CODEPAYS IN " _
                      & " (" & gstrListePaysEuropeens & ") "
        End If

        strReqSql = strReqSql & " ORDER BY BQE_NOM;"

        objTableCodesBanques = Nothing
        objTableCodesBanques = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        '    Remplissage du Combo Avec la liste des Banques Stockées dans la Société	

        If objTableCodesBanques IsNot Nothing Then
            'Ajout d'une Nouvelle Ligne pour la Nouvelle Banque
            If objTableCodesBanques.Rows.Count <> 0 Then
                ' With blnItemNouveau set to False, the list holds existing banks only.
                If blnItemNouveau Then
                    Dim NewRow As DataRow = objTableCodesBanques.NewRow
                    NewRow("ID_BANQUE") = "0"
                    NewRow("BQE_NOM") = "Nouveau....."
                    objTableCodesBanques.Rows.Add(NewRow)
                End If
            End If

            combo.DataSource = Nothing
            ' Choix des champs que l'on souhaite dans notre combo	
            combo.DisplayMember = "BQE_NOM"
            combo.ValueMember = "ID_BANQUE"
            ' définition de la source de données du combo
            combo.DataSource = objTableCodesBanques
        End If
        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Reads every country except the '**' entry, sorted by name, and binds the list to whichever
    ''' controls are passed: up to three combos, a list box and two DevExpress lookup editors.
    ''' Combos and list box show DEV_INTITULE_PAYS and return DEV_ISO_PAYS. objTableCodesPays
    ''' returns the table read, and the first combo and both lookup editors use that same table.
    ''' </summary>
    Public Sub VirementsInternationauxRemplirComboPays(ByRef objTableCodesPays As DataTable, _
                                                             ByRef cboCodePays1 As ControlUtil.ComboAlphaNum, _
                                                             Optional ByRef cboCodePays2 As ControlUtil.ComboAlphaNum = Nothing, _
                                                             Optional ByRef cboCodePays3 As ControlUtil.ComboAlphaNum = Nothing, _
                                                             Optional ByRef lstPays As DevExpress.XtraEditors.ListBoxControl = Nothing, _
                                                             Optional ByRef blnActiverEventCboSelectChanged As Boolean = False, _
                                                             Optional ByRef RepositoryItemLookUpEditCodePaysBDF As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing, _
                                                             Optional ByRef LookUpEditCodePaysBDF As DevExpress.XtraEditors.LookUpEdit = Nothing)
        ' Desactivation de l'événement combo
        blnActiverEventCboSelectChanged = False

        Dim Table As DataTable
        Dim strReqSql As String

        strReqSql = "SELECT PAYS.DEV_ISO_PAYS AS DEV_ISO_PAYS, " _
                  & " PAYS.DEV_INTITULE_PAYS AS DEV_INTITULE_PAYS " _
                  & " FROM PAYS" _
                  & " WHERE DEV_ISO_PAYS <> '**'" _
                  & " ORDER BY DEV_INTITULE_PAYS;"

        ' Countries come from the PAYSDEVISE database, not from the module's own database.
        objTableCodesPays = Nothing
        objTableCodesPays = RecupererDonneesBase(strReqSql, ListeBDD.PAYSDEVISE)

        ' The first combo is bound to the table itself. A failed query leaves that combo
        ' untouched.
        If objTableCodesPays IsNot Nothing AndAlso cboCodePays1 IsNot Nothing Then
            ' Remplissage du Combo1 Avec la liste des pays
            cboCodePays1.DataSource = Nothing
            ' Choix des champs que l'on souhaite dans notre combo	
            cboCodePays1.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            cboCodePays1.ValueMember = "DEV_ISO_PAYS".ToUpper
            ' définition de la source de données du combo1
            cboCodePays1.DataSource = objTableCodesPays
        End If

        Table = New DataTable()
        ' Combos 2 and 3 and the list box each get their own Copy of the table. Controls bound to
        ' one DataTable on the same form share one current position through the BindingContext.
        ' Without copies, picking a country in one combo would move the others too.
        If cboCodePays2 IsNot Nothing Then
            ' Remplissage du Combo2 Avec la liste des pays
            Table = Nothing
            Table = objTableCodesPays.Copy
            If Table IsNot Nothing Then
                cboCodePays2.DataSource = Nothing
                ' Choix des champs que l'on souhaite dans notre combo	
                cboCodePays2.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
                cboCodePays2.ValueMember = "DEV_ISO_PAYS".ToUpper
                ' définition de la source de données du combo2	
                cboCodePays2.DataSource = Table
            End If
        End If
        If cboCodePays3 IsNot Nothing Then
            ' Remplissage du Combo3 Avec la liste des pays
            Table = Nothing
            Table = objTableCodesPays.Copy
            If Table IsNot Nothing Then
                cboCodePays3.DataSource = Nothing
                ' Choix des champs que l'on souhaite dans notre combo	
                cboCodePays3.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
                cboCodePays3.ValueMember = "DEV_ISO_PAYS".ToUpper
                ' définition de la source de données du combo3	
                cboCodePays3.DataSource = Table
            End If
        End If
        If lstPays IsNot Nothing Then
            Table = Nothing
            Table = objTableCodesPays.Copy

            If Table IsNot Nothing Then
                lstPays.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
                lstPays.ValueMember = "DEV_ISO_PAYS".ToUpper
                lstPays.DataSource = Table
                ' The list box height is set to 52 each time it is filled.
                lstPays.Height = 52
            End If
        End If

        ' Each lookup editor is rebound inside BeginUpdate/EndUpdate, so it refreshes once. An
        ' empty country list leaves its DataSource at Nothing.
        If RepositoryItemLookUpEditCodePaysBDF IsNot Nothing Then
            RepositoryItemLookUpEditCodePaysBDF.BeginUpdate()
            RepositoryItemLookUpEditCodePaysBDF.DataSource = Nothing
            If objTableCodesPays.Rows.Count > 0 Then
                RepositoryItemLookUpEditCodePaysBDF.DataSource = objTableCodesPays
            End If
            RepositoryItemLookUpEditCodePaysBDF.EndUpdate()
        End If

        If LookUpEditCodePaysBDF IsNot Nothing Then
            LookUpEditCodePaysBDF.Properties.BeginUpdate()
            LookUpEditCodePaysBDF.Properties.DataSource = Nothing
            If objTableCodesPays.Rows.Count > 0 Then
                LookUpEditCodePaysBDF.Properties.DataSource = objTableCodesPays
            End If
            LookUpEditCodePaysBDF.Properties.EndUpdate()
        End If

        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Loads currencies (all except the '**' entry) from the PAYSDEVISE database for each control
    ''' passed, and returns a currency table. Each control gets its own query, and each query
    ''' replaces objTableDevises. The table returned is therefore the one for the last control
    ''' handled, in the order list box, combo, repository lookup, lookup editor. When no control is
    ''' passed, objTableDevises comes back unchanged.
    ''' </summary>
    Public Function VirementsInternationauxRemplirListeDevises(ByRef objTableDevises As DataTable, _
                                                                     Optional ByRef lstDevises As DevExpress.XtraEditors.ListBoxControl = Nothing, _
                                                                     Optional ByRef cboDevises As ControlUtil.ComboAlphaNum = Nothing, _
                                                                     Optional ByRef blnActiverEventCboSelectChanged As Boolean = False, _
                                                                     Optional ByRef RepositoryItemLookUpEditDevise As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing, _
                                                                     Optional ByRef LookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing) As DataTable
        Dim strReqSql As String

        If lstDevises IsNot Nothing Then
            ' The list box only needs the code, decimals and rate, and uses the ISO code both as
            ' the displayed text and as the value.
            strReqSql = "SELECT DISTINCT DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX " _
                      & " FROM DEVISE " _
                      & " WHERE DEV_ISO_DEVISE <> '**' " _
                      & " ORDER BY DEV_ISO_DEVISE;"

            objTableDevises = Nothing
            objTableDevises = RecupererDonneesBase(strReqSql, ListeBDD.PAYSDEVISE)
            lstDevises.DisplayMember = "DEV_ISO_DEVISE".ToUpper
            lstDevises.ValueMember = "DEV_ISO_DEVISE".ToUpper
            lstDevises.DataSource = objTableDevises
            lstDevises.Height = 52

        End If


        ' The combo shows 'ISO : label', built inside the query with the & operator. For example,
        ' a row with code EUR and label Euro displays 'EUR : Euro' and returns 'EUR'. The event
        ' flag is only switched off and on around this combo.
        If cboDevises IsNot Nothing Then
            blnActiverEventCboSelectChanged = False
            ' Recherche des devises 
            strReqSql = "SELECT DISTINCT DEV_DECIMALE, " _
                    & " DEV_ISO_DEVISE & ' : ' & DEV_INTITULE_DEVISE AS DEV_INTITULE_DEVISE2, " _
                    & " DEV_ISO_DEVISE, " _
                    & " DEV_TAUX " _
                    & " FROM DEVISE " _
                    & " WHERE DEV_ISO_DEVISE <> '**' " _
                    & " ORDER BY DEV_ISO_DEVISE;"

            objTableDevises = Nothing
            objTableDevises = RecupererDonneesBase(strReqSql, ListeBDD.PAYSDEVISE)

            ' Remplissage du Combo Avec la liste des devises
            cboDevises.DataSource = Nothing
            ' Choix des champs que l'on souhaite dans notre combo	
            cboDevises.DisplayMember = "DEV_INTITULE_DEVISE2".ToUpper
            cboDevises.ValueMember = "DEV_ISO_DEVISE".ToUpper
            ' définition de la source de données du combo	
            cboDevises.DataSource = objTableDevises
            blnActiverEventCboSelectChanged = True
        End If


        ' The two lookup editors use a query that also returns DEV_INTITULE_DEVISE on its own.
        ' They are filled inside BeginUpdate/EndUpdate and keep no DataSource when no currency is
        ' found.
        If RepositoryItemLookUpEditDevise IsNot Nothing Then

            RepositoryItemLookUpEditDevise.BeginUpdate()

            RepositoryItemLookUpEditDevise.DataSource = Nothing
            strReqSql = "SELECT DISTINCT DEV_DECIMALE, " _
                        & " DEV_INTITULE_DEVISE, " _
                        & " DEV_ISO_DEVISE & ' : ' & DEV_INTITULE_DEVISE AS DEV_INTITULE_DEVISE2, " _
                        & " DEV_ISO_DEVISE, " _
                        & " DEV_TAUX " _
                        & " FROM DEVISE " _
                        & " WHERE DEV_ISO_DEVISE <> '**' " _
                        & " ORDER BY DEV_ISO_DEVISE;"

            objTableDevises = Nothing
            objTableDevises = RecupererDonneesBase(strReqSql, ListeBDD.PAYSDEVISE)

            If objTableDevises.Rows.Count > 0 Then
                RepositoryItemLookUpEditDevise.DataSource = objTableDevises
            End If

            RepositoryItemLookUpEditDevise.EndUpdate()
        End If

        If LookUpEdit IsNot Nothing Then

            LookUpEdit.Properties.BeginUpdate()

            LookUpEdit.Properties.DataSource = Nothing
            strReqSql = "SELECT DISTINCT DEV_DECIMALE, " _
                        & " DEV_INTITULE_DEVISE, " _
                        & " DEV_ISO_DEVISE & ' : ' & DEV_INTITULE_DEVISE AS DEV_INTITULE_DEVISE2, " _
                        & " DEV_ISO_DEVISE, " _
                        & " DEV_TAUX " _
                        & " FROM DEVISE " _
                        & " WHERE DEV_ISO_DEVISE <> '**' " _
                        & " ORDER BY DEV_ISO_DEVISE;"

            objTableDevises = Nothing
            objTableDevises = RecupererDonneesBase(strReqSql, ListeBDD.PAYSDEVISE)

            If objTableDevises.Rows.Count > 0 Then
                LookUpEdit.Properties.DataSource = objTableDevises
            End If

            LookUpEdit.Properties.EndUpdate()
        End If

        Return objTableDevises
    End Function

    ''' <summary>
    ''' Looks a beneficiary up by code when IdBenef is left at -1, otherwise by id. It returns one
    ''' row per account and company link, with the account's agency. Both joins are LEFT JOINs, so a
    ''' beneficiary with no account or no company link still gives a row with nulls there. Grouping
    ''' by SOC_CODE makes NB_SOCIETE 1 on linked rows and 0 otherwise. True only means the query
    ''' ran, so callers must check Rows.Count.
    ''' </summary>
    Public Function VirementsInternationauxTestPresenceBaseBeneficiaire(ByRef objTable As DataTable, _
                                    Optional ByVal IdBenef As Integer = -1, _
                                    Optional ByVal strCodeBenef As String = Nothing) As Boolean

        Dim strReqSql As String

        strReqSql = "SELECT BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE " _
                  & ", SOCIETE_BENEFICIAIRE.SOC_CODE, count(SOCIETE_BENEFICIAIRE.SOC_CODE) AS NB_SOCIETE " _
                  & " FROM (BENEFICIAIRE LEFT JOIN DOMICILIATION_BENEFICIAIRE ON [BENEFICIAIRE].[ID_BENEF] = [DOMICILIATION_BENEFICIAIRE].[ID_BENEF]) " _
                  & " LEFT JOIN SOCIETE_BENEFICIAIRE on  SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF "

        ' -1 is the default meaning 'no id given', so any other id takes precedence over
        ' strCodeBenef.
        If IdBenef = -1 Then
            strReqSql = strReqSql & " WHERE BENEFICIAIRE.BENEF_CODE  = '" & Replace(strCodeBenef, "'", "''") & "' "
        Else
            strReqSql = strReqSql & " WHERE BENEFICIAIRE.ID_BENEF  = " & IdBenef & " "
        End If
        strReqSql = strReqSql & " GROUP BY BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE " _
                  & ", SOCIETE_BENEFICIAIRE.SOC_CODE;"

        objTable = Nothing
        objTable = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If objTable Is Nothing Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Works like the beneficiary lookup, but for banks: by exact name when idBanque is -1,
    ''' otherwise by id. True only means the query ran; whether the bank exists is read from the row
    ''' count of objTable.
    ''' </summary>
    Public Function VirementsInternationauxTestPresenceBaseBanque(ByRef objTable As DataTable, _
                                  Optional ByVal idBanque As Integer = -1, _
                                  Optional ByVal strBanque As String = Nothing) As Boolean

        Dim strReqSql As String

        If idBanque = -1 Then
            strReqSql = "SELECT BANQUE.ID_BANQUE FROM BANQUE WHERE BANQUE.BQE_NOM = '" & Replace(strBanque, "'", "''") & "'; "
        Else
            strReqSql = "SELECT BANQUE.ID_BANQUE FROM BANQUE WHERE BANQUE.ID_BANQUE = " & idBanque & "; "
        End If
        objTable = Nothing
        objTable = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If objTable Is Nothing Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Binds any query supplied by the caller, run against the BPEURO database. The query must
    ''' return columns named CODE (the value) and LIBELLE2 (the displayed text). A failed query
    ''' leaves the combo as it was.
    ''' </summary>
    Public Sub VirementsInternationauxRemplirComboInfosComp(ByVal strRequete As String, ByRef cbo As ControlUtil.ComboAlphaNum)
        Dim Table As New DataTable()
        Table = RecupererDonneesBase(strRequete, ListeBDD.BPEURO)
        If Table IsNot Nothing Then
            cbo.DataSource = Nothing
            cbo.DisplayMember = "LIBELLE2".ToUpper
            cbo.ValueMember = "CODE".ToUpper
            cbo.DataSource = Table
        End If
    End Sub

    ''' <summary>
    ''' Creates a group by inserting a placeholder REPERE_BENEFICIAIRE row whose ID_BENEF and
    ''' DOB_CODE are both -100, so the group name exists without a real beneficiary. The deletion
    ''' routines call it again when a group loses its last row, so the name is kept. A result of 0
    ''' from ExecuterRequete is treated as failure.
    ''' </summary>
    Public Function VirementsInternationauxAjouterGroupe(ByVal strNomGroupe As String) As Boolean
        Dim strReqSql As String

        strReqSql = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE" _
                    & ", BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_AUTO, BENEF_PERIODICITE" _
                    & ", BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE, BENEF_CODEPAYS_BDF )" _
                  & " VALUES ( " & -100 _
                  & ", " & -100 _
                  & ", '" & Replace(strNomGroupe, "'", "''") & "'" _
                  & ", '" & 0 & "', NULL, NULL, " & 0 _
                  & ", NULL, NULL, NULL, NULL, NULL, NULL, NULL );"

        If ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD()) = 0 Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Renames a group in two steps. The update of REPERE_BENEFICIAIRE must touch at least one row
    ''' (the placeholder is enough). The update of VIREMENT may return 0, so a group that no
    ''' transfer uses can still be renamed; only -1 fails there. If that second step fails, the
    ''' group table already carries the new name.
    ''' </summary>
    Public Function VirementsInternationauxModifierGroupe(ByVal strNouveauGroupe As String, ByVal strAncienGroupe As String) As Boolean
        Dim strReqSql As String

        strReqSql = "UPDATE REPERE_BENEFICIAIRE " _
                    & "SET BENEF_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' " _
                    & "WHERE BENEF_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"
        If ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD()) = 0 Then Return False

        strReqSql = "UPDATE VIREMENT " _
                    & "SET VIR_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' " _
                    & "WHERE VIR_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"
        If ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD()) = -1 Then Return False

        Return True
    End Function

#End Region
    'Supprimer Bénéficiaire
    Public Function VirementsInternationauxSupprimerBeneficiaire(Optional ByVal IdBenefASupprimer As Integer = -1) As Boolean
        '//Suppression des Bénéficiaire Sélectionnées
        Dim objTableBeneficiairesLieesAGroupe As DataTable
        ' Deletes the beneficiaries selected in the grid, or only IdBenefASupprimer when it is
        ' given. It works in two passes: the first checks every beneficiary and asks for
        ' confirmation, the second deletes, so nothing is removed unless every check passes. Row
        ' indexes come from the grid view's selected rows.
        Dim ListeElement As List(Of Integer) = New List(Of Integer)(DatagridRecupererView.GetSelectedRows())
        Dim strStockReqSql As String
        Dim objViewElementsBene As DevExpress.XtraGrid.Views.Grid.GridView = DatagridRecupererView()
        Dim objStockTableAgence As DataTable = New DataTable
        Dim ObjReponse As MsgBoxResult


        ' When an id is passed, the selection becomes the single index -1. Both loops treat -1 as
        ' 'keep intStockIDBenef' and do not read the id from a grid row.
        Dim intStockIDBenef As Integer = gintIdElementSelectionne
        If Not IdBenefASupprimer = -1 Then
            intStockIDBenef = IdBenefASupprimer
            Dim temp() As Integer = {-1}
            ListeElement = New List(Of Integer)(temp)
        End If
        ' Every selected beneficiary is checked for pending transfers; the confirmation is asked
        ' once, for the first one.
        Dim blnConfirme As Boolean = False
        For Each IntIdx As Integer In ListeElement

            Dim ObjELementGrid As DataRowView = objViewElementsBene.GetRow(IntIdx)
            If Not IntIdx = -1 Then
                intStockIDBenef = CInt(ObjELementGrid.Row("ID_BENEF"))
            End If

            'Vérifier si le bénéficiaire sélectionné n'est pas lié à un virement non remis
            strStockReqSql = "SELECT VIREMENT.VIR_NUM FROM VIREMENT WHERE VIREMENT.SOC_CODE = " & gintSocieteSelectionne _
                           & " And VIREMENT.ID_BENEF = " & intStockIDBenef _
                           & " And VIREMENT.REV_NUM IS NULL ;"

            ' A transfer of this beneficiary in the current company that is still waiting for a
            ' remise (REV_NUM null) stops the whole deletion with message 8913. Earlier
            ' beneficiaries that passed are not deleted either, since deletion only happens in the
            ' second pass.
            objStockTableAgence = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
            If objStockTableAgence Is Nothing Then Return False
            If objStockTableAgence.Rows.Count <> 0 Then
                AlerteAfficherMessage(8913)
                Return False
            End If
            If blnConfirme Then Continue For

            'Vérifier si le beneficiaire selectionné n'est pas lié au sein de Repère Beneficiare
            strStockReqSql = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE " _
                           & "FROM REPERE_BENEFICIAIRE " _
                           & "WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intStockIDBenef & ";"

            objTableBeneficiairesLieesAGroupe = New DataTable()
            objTableBeneficiairesLieesAGroupe = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

            If objTableBeneficiairesLieesAGroupe Is Nothing Then Return False
            ' A beneficiary that belongs to a group triggers the group warning: 64211 when several
            ' rows are selected, 6421 for one. Otherwise the plain deletion question is asked
            ' (64071 with the count, or 6407). Any answer other than Yes stops before anything is
            ' deleted.
            If objTableBeneficiairesLieesAGroupe.Rows.Count <> 0 Then
                If ListeElement.Count > 1 Then
                    ObjReponse = AlerteAfficherMessage(64211)
                Else
                    ObjReponse = AlerteAfficherMessage(6421)
                End If
                If ObjReponse <> MsgBoxResult.Yes Then Return False
                blnConfirme = True
                Continue For
            End If

            'Suppression du bénéficiare et de la société lié ou domiciliation en fonction des cas
            If ListeElement.Count > 1 Then
                ObjReponse = AlerteAfficherMessage(64071, CStr(ListeElement.Count))
            Else
                ObjReponse = AlerteAfficherMessage(6407)
            End If
            If ObjReponse <> MsgBoxResult.Yes Then Return False
            blnConfirme = True
        Next

        ' Second pass, the actual deletion. For each beneficiary it removes, in order: the
        ' accounts, a log entry, the beneficiary, the group entries, and finally the company link.
        For Each IntIdx As Integer In ListeElement
            'Récupération de l'Id et Rechercher si le beneficiaire existe déjà dans Repère Beneficiaire
            Dim objRowDataView As DataRowView = objViewElementsBene.GetRow(IntIdx)
            Dim blnCodeExitGroupeBenef As Boolean
            If Not IntIdx = -1 Then
                intStockIDBenef = CInt(objRowDataView.Row("ID_BENEF"))
            End If
            ' The groups are read before any row is deleted, so the loop further down still knows
            ' which groups to check for emptiness.
            strStockReqSql = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE " _
                               & "FROM REPERE_BENEFICIAIRE " _
                               & "WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intStockIDBenef & ";"

            objTableBeneficiairesLieesAGroupe = New DataTable()
            objTableBeneficiairesLieesAGroupe = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

            If objTableBeneficiairesLieesAGroupe Is Nothing Then Return False

            objStockTableAgence = Nothing
            strStockReqSql = "SELECT COUNT(SOC_CODE) as NOMBRE FROM SOCIETE_BENEFICIAIRE " _
                         & " WHERE SOCIETE_BENEFICIAIRE.ID_BENEF = " & intStockIDBenef & " ;"

            ' NOMBRE is the number of companies the beneficiary is linked to.
            objStockTableAgence = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD(), True)
            If objStockTableAgence Is Nothing Then Return False
            '//la supression reviendra a la suppression de la société de beneficiaire
            blnCodeExitGroupeBenef = DirectCast(objStockTableAgence.Rows(0).Item("NOMBRE"), Integer) > 1 _
                                     AndAlso ListeElement.Count = 1 _
                                     AndAlso AlerteAfficherMessage(69687) = MsgBoxResult.Yes

            ' The beneficiary itself is deleted when it belongs to at most one company, or when it
            ' is shared and the user agreed (message 69687) to remove it from all companies. That
            ' question is only asked for a single selection, since AndAlso stops at the first
            ' false condition. Example: a beneficiary linked to 3 companies, single selection,
            ' answer No: only the current company's link row is deleted below.
            If DirectCast(objStockTableAgence.Rows(0).Item("NOMBRE"), Integer) <= 1 OrElse blnCodeExitGroupeBenef = True Then

                'supprimer les domicilations de bénéficiaire correspondantes
                strStockReqSql = "DELETE * " _
                               & "FROM DOMICILIATION_BENEFICIAIRE " _
                               & "WHERE ID_BENEF = " & intStockIDBenef & ";"

                ' Accounts are deleted first. The log entry then reads BENEF_CODE from
                ' BENEFICIAIRE, which is still present because that row is deleted only after the
                ' log is written.
                ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

                GestionLog.InsertLog(Traduire("Virement international"), _
                          CodeActionLog.CodeLogSuppression, _
                          TypeElementLog.TypeVirternationalBeneficiaire, _
                          , _
                          , , _
                          , , _
                          , _
                          Traduire("Suppression du bénéficiaire") & " '" & _
                          TransformeCStr(RecupererDonneeChamp(AccesModules.ListeModule.ModuleVIRINT.BDD(), "BENEFICIAIRE", "BENEF_CODE", "ID_BENEF = " & intStockIDBenef)) & _
                          "'")
                '...les coordonnées du bénéficiaire
                strStockReqSql = "DELETE * " _
                                 & "FROM BENEFICIAIRE " _
                                 & "WHERE ID_BENEF = " & intStockIDBenef & ";"
                ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
                '...et enfin les repéres beneficiare
                strStockReqSql = "DELETE * " _
                                  & "FROM REPERE_BENEFICIAIRE " _
                                  & "WHERE ID_BENEF = " & intStockIDBenef & ";"
                ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

                'Mettre a jour le repére beneficiaire
                If objTableBeneficiairesLieesAGroupe.Rows.Count <> 0 Then
                    Dim IdxValeur As Integer

                    ' For each group the beneficiary was in, a remaining count of 0 means no row
                    ' with that name is left, so the placeholder is put back to keep the group. A
                    ' group that still has a placeholder or another member counts at least 1 and
                    ' is left alone, so placeholders are never doubled.
                    For IdxValeur = 0 To objTableBeneficiairesLieesAGroupe.Rows.Count - 1
                        strStockReqSql = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE WHERE BENEF_REPERE = '" & Replace(objTableBeneficiairesLieesAGroupe.Rows(IdxValeur).Item("BENEF_REPERE").ToString, "'", "''") & "';"

                        Dim objTableRechDataGroupeBenef As DataTable = Nothing

                        objTableRechDataGroupeBenef = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

                        If objTableRechDataGroupeBenef Is Nothing Then Return False
                        If objTableRechDataGroupeBenef.Rows.Count = 0 Then Return False

                        If DirectCast(objTableRechDataGroupeBenef.Rows(0).Item(0), Integer) = 0 Then 'S'il n'y a plus de bénéficiare dans le groupe Repére Beneficiaire
                            ' AjouterGroupe re-inserts the -100 placeholder under the name of the
                            ' group that became empty.
                            VirementsInternationauxAjouterGroupe(CStr(objTableBeneficiairesLieesAGroupe.Rows(IdxValeur).Item("BENEF_REPERE")))
                        End If
                    Next

                End If

            End If

            'Supprimer de la société courante
            strStockReqSql = "DELETE * " & _
                             "FROM SOCIETE_BENEFICIAIRE " & _
                             "WHERE ID_BENEF = " & intStockIDBenef.ToString & _
                             If(blnCodeExitGroupeBenef, "", " AND SOC_CODE = " & gintSocieteSelectionne.ToString & ";")

            ' If the user chose all companies, every link row of the beneficiary is deleted.
            ' Otherwise only the current company's link is deleted, and for a beneficiary shared
            ' with other companies that is the only change made.
            ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        Next
        '//Mise à jour du panel de la Recherche
        RechercheMAJPanelRecherche(False, , False, True)
        Return True
    End Function
    'Supprimer Bénéficiaire
    Public Function VirementsInternationauxSupprimerBeneficiaireDuGroupe(ByVal intIdBenef As Integer, _
                                                         ByVal intIdCompte As Integer, _
                                                         ByVal strRepere As String) As Boolean
        ' Removes beneficiary accounts from group strRepere and leaves the beneficiaries
        ' themselves in place. It deletes one REPERE_BENEFICIAIRE row per selected grid row,
        ' matched on beneficiary, account and group. The intIdBenef and intIdCompte arguments are
        ' only used for index -1; for real grid rows they are overwritten from ID_BENEF and
        ' DOB_CODE.
        Dim ObjResult As DialogResult
        Dim objTable As DataTable
        '//Suppression des bénéficiaires Sélectionnées
        Dim ListeElement As List(Of Integer) = New List(Of Integer)(DatagridRecupererView.GetSelectedRows())
        Dim strRequete As String
        Dim objViewElementsBene As DevExpress.XtraGrid.Views.Grid.GridView = DatagridRecupererView()
        ' The confirmation depends on how many rows are selected: 64131 with the count for several
        ' rows, 6413 for one.
        If ListeElement.Count > 1 Then
            ObjResult = AlerteAfficherMessage(64131, CStr(ListeElement.Count))
        Else
            ObjResult = AlerteAfficherMessage(6413)
        End If
        If ObjResult = DialogResult.Yes Then
            For Each IntIdx As Integer In ListeElement
                Dim objRowDataView As DataRowView = objViewElementsBene.GetRow(IntIdx)
                If Not IntIdx = -1 Then
                    intIdBenef = objRowDataView.Row.Item("ID_BENEF")
                    intIdCompte = objRowDataView.Row.Item("DOB_CODE")
                End If
                strRequete = "DELETE * " _
                            & "FROM REPERE_BENEFICIAIRE " _
                            & "WHERE ID_BENEF = " & intIdBenef.ToString _
                            & " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte.ToString _
                            & " AND BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "';"

                ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD())


                ' After each removal the group is counted again. The placeholder row counts too,
                ' so a placeholder is only added when nothing named strRepere is left. Example: a
                ' group with one member and no placeholder drops to 0 and gets a placeholder. A
                ' group with a placeholder and one member drops to 1 and is left as it is.
                strRequete = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE WHERE BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "';"
                objTable = New DataTable()
                objTable = RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD())

                If objTable Is Nothing Then Return False
                If objTable.Rows.Count = 0 Then Return False

                If DirectCast(objTable.Rows(0).Item(0), Integer) = 0 Then
                    VirementsInternationauxAjouterGroupe(strRepere)
                End If
            Next
            '//Mise à jour du panel de la Recherche
            RechercheMAJPanelRecherche(False, , False, True)
        Else
            Return False
        End If
        Return True
    End Function
    'Supprimer Compte
    Public Function VirementsInternationauxSupprimerCompte(ByVal intIdCompte As Integer) As Boolean
        ' Deletes one beneficiary account (DOB_CODE intIdCompte). It refuses with message 8953
        ' when a transfer of the current company still uses the account and is not yet in a
        ' remise. If the account belongs to groups, their names are listed in message 6423, and
        ' only Yes continues. It then removes the account row, writes a log entry, deletes its
        ' group entries, and handles each group that became empty.
        Dim objTable As DataTable
        Dim objTableBenefGroupe As DataTable
        Dim ObjRowCorrectionCompteBenChois As DataRow
        Dim objRowBenef As DataRow
        Dim strStockReqSql As String
        Dim intResult As Integer
        Dim intCpts As Integer
        Dim strListeGroupBenef As String

        strStockReqSql = "SELECT VIREMENT.VIR_NUM FROM VIREMENT WHERE VIREMENT.SOC_CODE = " & gintSocieteSelectionne & " " _
                       & "And VIREMENT.DOB_CODE = " & intIdCompte & " " _
                       & "And VIREMENT.REV_NUM IS NULL ;"

        objTable = New DataTable()
        objTable = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If objTable Is Nothing Then Return False
        '//Alerte Si le ou les comptes que l'utilisateur veut supprimer sont liés a un Virement Temporaire
        If objTable.Rows.Count <> 0 Then
            AlerteAfficherMessage(8953)
            Return False
        End If

        intResult = 0
        'Verification si le compte  est lié au sein de Repère Beneficiare
        strStockReqSql = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & ";"
        objTableBenefGroupe = New DataTable()
        objTableBenefGroupe = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        If objTableBenefGroupe Is Nothing Then Return False

        '//Alerte SI CE compte est lié a un groupe de bénéficaires
        If objTableBenefGroupe.Rows.Count <> 0 Then
            ' The group list takes the form ' - name - name - '. For example, groups A and B give
            ' ' - A - B - '.
            strListeGroupBenef = " - "
            For Each objRowBenef In objTableBenefGroupe.Rows
                strListeGroupBenef = strListeGroupBenef & objRowBenef.Item("BENEF_REPERE").ToString & " - "
            Next
            intResult = AlerteAfficherMessage(6423, strListeGroupBenef)

            If intResult <> MsgBoxResult.Yes Then Return False
        End If
        '//Suppression du compte (Domiciliation) 
        ObjRowCorrectionCompteBenChois = RecupererDonneesDataRow("SELECT DOB_IBAN, BENEF_CODE FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE " _
                                   & "WHERE DOB_CODE = " & intIdCompte & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF", AccesModules.ListeModule.ModuleVIRINT.BDD())
        ' The IBAN and beneficiary code must be read, as just above, before this delete, because
        ' the log written afterwards names them. When that read returned Nothing, no log entry is
        ' written.
        strStockReqSql = "DELETE * " _
                         & "FROM DOMICILIATION_BENEFICIAIRE " _
                         & "WHERE DOB_CODE = " & intIdCompte & ";"

        ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        If Not ObjRowCorrectionCompteBenChois Is Nothing Then
            GestionLog.InsertLog(Traduire("Virement International"), _
                                  CodeActionLog.CodeLogSuppression, _
                                  TypeElementLog.TypeVirternationalCompte, _
                                  , , , , , , _
                                  Traduire("Suppression du compte") & " '" & TransformeCStr(ObjRowCorrectionCompteBenChois(0)) & "' " & _
                                  Traduire("du bénéficiaire") & " '" & TransformeCStr(ObjRowCorrectionCompteBenChois(1)) & "'")
        End If

        'Suppression du compte de Repére Beneficiaire 
        strStockReqSql = "DELETE * " _
                         & "FROM REPERE_BENEFICIAIRE " _
                         & "WHERE DOB_CODE = " & intIdCompte & ";"

        ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        If objTableBenefGroupe.Rows.Count <> 0 Then

            ' Each group is checked again after the deletion. A count of 0 means the name is gone,
            ' and VirementsAjouterGroupe is called with that name.
            For intCpts = 0 To objTableBenefGroupe.Rows.Count - 1
                strStockReqSql = "SELECT COUNT(ID_BENEF) FROM REPERE_BENEFICIAIRE WHERE BENEF_REPERE = '" & Replace(objTableBenefGroupe.Rows(intCpts).Item("BENEF_REPERE").ToString, "'", "''") & "';"
                Dim objTableRechDataGroupeBenef As DataTable = Nothing
                objTableRechDataGroupeBenef = RecupererDonneesBase(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

                If objTableRechDataGroupeBenef Is Nothing Then Return False
                If objTableRechDataGroupeBenef.Rows.Count = 0 Then Return False

                If DirectCast(objTableRechDataGroupeBenef.Rows(0).Item(0), Integer) = 0 Then
                    VirementsAjouterGroupe(CStr(objTableBenefGroupe.Rows(intCpts).Item("BENEF_REPERE")))
                End If
            Next
        End If

        '//Mise à jour du panel de la Recherche
        RechercheMAJPanelRecherche(False, , False, True)
        Return True
    End Function
    'Supprimer Virement
    Public Function VirementsInternationauxSupprimerVirement() As Boolean
        '//Suppression des Virements Sélectionnées
        Dim ListeElement As List(Of Integer) = New List(Of Integer)(DatagridRecupererView.GetSelectedRows())
        ' Deletes each transfer selected in the grid, by VIR_NUM, after one confirmation (64021
        ' with the count for several rows, 6402 for one). Any answer other than Yes returns False
        ' before anything is deleted. The search panel is refreshed afterwards.
        Dim intStockIDVir As Integer
        Dim strStockReqSql As String
        Dim objViewElementsBene As DevExpress.XtraGrid.Views.Grid.GridView = DatagridRecupererView()

        If ListeElement.Count > 1 Then
            Select Case AlerteAfficherMessage(64021, CStr(ListeElement.Count))
                Case MsgBoxResult.Yes
                Case Else
                    Return False
            End Select
        Else
            Select Case AlerteAfficherMessage(6402)
                Case MsgBoxResult.Yes
                Case Else
                    Return False
            End Select
        End If

        For Each IntIdx As Integer In ListeElement
            Dim ObjRow As DataRowView = CType(objViewElementsBene.GetRow(IntIdx), DataRowView)
            If Not IntIdx = -1 Then
                intStockIDVir = CInt(ObjRow.Row.Item("VIR_NUM"))
            End If

            strStockReqSql = "DELETE * " _
                           & "FROM VIREMENT " _
                           & "WHERE VIR_NUM = " & intStockIDVir.ToString & ";"

            ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        Next
        '//Mise à jour du panel de la Recherche
        RechercheMAJPanelRecherche(False, , False, True)
        Return True
    End Function


    'Supprimer Groupé
    Public Function VirementsInternationauxSupprimerGroupe() As Boolean
        '//Suppression du Groupe
        Dim ObjResult As MsgBoxResult
        ' Deletes every REPERE_BENEFICIAIRE row of the group named by the first element of the
        ' current search selection, placeholder included, after confirmation 6425. Transfers keep
        ' their VIR_REPERE value; only the group table changes.
        ObjResult = AlerteAfficherMessage(6425)

        If ObjResult = MsgBoxResult.Yes Then

            Dim strStockReqSql As String
            strStockReqSql = "DELETE * " _
                            & "FROM REPERE_BENEFICIAIRE " _
                            & "WHERE BENEF_REPERE = " & "'" & Replace(RechercheRecupererElementRecherche()(0).ToString, "'", "''") & "';"

            ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

            '//Mise à jour du panel de la Recherche
            RechercheMAJPanelRecherche(False, , False, True)
        Else
            Return False
        End If
        Return True
    End Function
    'Supprimer Remise
    Public Function VirementsInternationauxSupprimerRemise() As Boolean
        '//Suppression des Remises sélectionnées
        Dim ListeElement As List(Of Integer) = New List(Of Integer)(DatagridRecupererView.GetSelectedRows())
        ' Deletes the selected remises after one confirmation (64401 with the count, or 6440). For
        ' each remise, the transfers carrying its REV_NUM are deleted before the REMISE_VIREMENT
        ' row, so no transfer is left pointing at a remise that no longer exists.
        Dim ObjResult As MsgBoxResult
        Dim IdRem As Integer
        Dim strStockReqSql As String
        Dim objViewElementsBene As DevExpress.XtraGrid.Views.Grid.GridView = DatagridRecupererView()

        If ListeElement.Count > 1 Then
            ObjResult = AlerteAfficherMessage(64401, CStr(ListeElement.Count))
        Else
            ObjResult = AlerteAfficherMessage(6440)
        End If

        If ObjResult = MsgBoxResult.Yes Then
            For Each IntIdx As Integer In ListeElement
                Dim ObjRow As DataRowView = CType(objViewElementsBene.GetRow(IntIdx), DataRowView)
                If Not IntIdx = -1 Then
                    IdRem = CInt(ObjRow.Row.Item("REV_NUM"))
                End If
                ' Suppression 
                strStockReqSql = "DELETE * " _
                               & "FROM VIREMENT " _
                               & "WHERE REV_NUM = " & IdRem.ToString & ";"

                ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

                ' Suppression 
                strStockReqSql = "DELETE * " _
                                 & "FROM REMISE_VIREMENT " _
                                 & "WHERE REV_NUM = " & IdRem.ToString & ";"

                ExecuterRequete(strStockReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

            Next
            '//Mise à jour du panel de la Recherche
            RechercheMAJPanelRecherche(False, , False, True)
        Else
            Return False
        End If
        Return True

    End Function
    'Supprimer Banque
    Public Function VirementsInternationauxExistBenefLiesALaBanque(ByVal IdBanque As Integer) As Boolean
        ' Tells whether any beneficiary account uses bank IdBanque. A failed query returns True,
        ' so VirementsInternationauxSupprimerBanque treats the bank as in use and does not delete
        ' it.
        Dim strReqSqlBanque As String
        Dim Table As New DataTable()

        strReqSqlBanque = "SELECT BENEFICIAIRE.ID_BENEF FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " _
                        & " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                        & " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE = " & IdBanque.ToString & ";"

        Table = RecupererDonneesBase(strReqSqlBanque, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If Table Is Nothing Then Return True
        If Table.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes the bank given by IdBanqueASupprimer, or the grid's selected element when the
    ''' argument is -1. A bank still used by an account is refused with message 8914 before any
    ''' question is asked. Otherwise message 6416 must be answered Yes.
    ''' </summary>
    Public Function VirementsInternationauxSupprimerBanque(Optional ByVal IdBanqueASupprimer As Integer = -1) As Boolean
        Dim ObjResult As MsgBoxResult
        Dim strReqSql As String
        Dim intBanqueASupprimer As Integer

        intBanqueASupprimer = gintIdElementSelectionne

        If Not IdBanqueASupprimer = -1 Then
            intBanqueASupprimer = IdBanqueASupprimer
        End If

        If VirementsInternationauxExistBenefLiesALaBanque(intBanqueASupprimer) Then
            AlerteAfficherMessage(8914)
            Return False
        End If

        ObjResult = AlerteAfficherMessage(6416)
        If ObjResult = MsgBoxResult.Yes Then

            strReqSql = "DELETE * " _
                           & "FROM BANQUE " _
                           & "WHERE ID_BANQUE = " & intBanqueASupprimer.ToString & ";"
            ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

            '//Mise à jour du panel de la Recherche
            RechercheMAJPanelRecherche(False, , False, True)
        Else
            Return (False)
        End If

        Return True
    End Function
    'Supprimer Pays
    Public Function VirementsInternationauxSupprimerPays(Optional ByVal IdPaysASupprimer As Integer = -1) As Boolean
        ' Deletes a country from the PAYSDEVISE database, but only when its ISO code is not used
        ' in the module's data. The country is the given id, or the selected element when the
        ' argument is -1. Four counts are checked in turn: banks, beneficiaries, transfers and
        ' group entries. The first non-zero count stops with message 8917, and a failed count
        ' returns False. An id with no country row returns True.
        Dim intIdPays As Integer
        Dim strReqSql As String
        Dim Table As DataTable
        Dim ObjResult As MsgBoxResult
        Dim CodeIsoPays As String

        intIdPays = gintIdElementSelectionne
        If Not IdPaysASupprimer = -1 Then
            intIdPays = IdPaysASupprimer
        End If
        Table = New DataTable()
        '
        'récupération du code iso_devise du pays à supprimer 
        '
        strReqSql = "SELECT PAYS.DEV_ISO_PAYS" & _
                    " FROM PAYS" & _
                    " WHERE PAYS.ID_PAYS = " & intIdPays.ToString & ";"

        Table = RecupererDonneesBase(strReqSql, ListeBDD.PAYSDEVISE)
        If Table Is Nothing Then Return False
        If Table.Rows.Count = 0 Then Return True

        ' The ISO code has its quotes doubled once here and is reused in every query that follows.
        CodeIsoPays = Replace(CStr(Table.Rows(0).Item("DEV_ISO_PAYS")), "'", "''")
        Table = Nothing

        '
        'Contrôles dans la base VIREMENT_INTERNATIONNAL
        '
        strReqSql = "SELECT COUNT(BANQUE.ID_BANQUE) AS NB_ELEMENT " & _
                    "FROM BANQUE " & _
                    "WHERE BANQUE.BQE_CODEPAYS = '" & CodeIsoPays & "';"

        ' Counts banks located in the country.
        Table = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If Table Is Nothing OrElse Table.Rows.Count = 0 Then Return False
        If DirectCast(Table.Rows(0).Item("NB_ELEMENT"), Integer) <> 0 Then
            AlerteAfficherMessage(8917)
            Return False
        End If

        Table = Nothing
        strReqSql = "SELECT COUNT(BENEFICIAIRE.ID_BENEF) AS NB_ELEMENT " & _
                    "FROM BENEFICIAIRE " & _
                    "WHERE BENEFICIAIRE.BENEF_CODEPAYS = '" & CodeIsoPays & "';"

        Table = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If Table Is Nothing OrElse Table.Rows.Count = 0 Then Return False
        If DirectCast(Table.Rows(0).Item("NB_ELEMENT"), Integer) <> 0 Then
            AlerteAfficherMessage(8917)
            Return False
        End If

        Table = Nothing
        ' A transfer counts when the code appears in any of its five country columns: BDF,
        ' beneficiary, bank, intermediary bank or fees country.
        strReqSql = "SELECT COUNT(VIREMENT.VIR_NUM) AS NB_ELEMENT " & _
                    "FROM VIREMENT " & _
                    "WHERE VIREMENT.VIR_CODEPAYS_BDF = '" & CodeIsoPays & "' " & _
                    "OR VIREMENT.VIR_BENEF_CODEPAYS = '" & CodeIsoPays & "' " & _
                    "OR VIREMENT.VIR_BQE_CODEPAYS = '" & CodeIsoPays & "' " & _
                    "OR VIREMENT.VIR_BQEINTERMEDIAIRE_PAYS = '" & CodeIsoPays & "' " & _
                    "OR VIREMENT.VIR_FRAIS_CODE_PAYS= '" & CodeIsoPays & "';"

        Table = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If Table Is Nothing OrElse Table.Rows.Count = 0 Then Return False
        If DirectCast(Table.Rows(0).Item("NB_ELEMENT"), Integer) <> 0 Then
            AlerteAfficherMessage(8917)
            Return False
        End If
        Table = Nothing

        ' Group entries are checked on three country columns: BDF, intermediary bank and fees
        ' country.
        strReqSql = "SELECT COUNT(REPERE_BENEFICIAIRE.ID_BENEF) AS NB_ELEMENT " & _
                   "FROM REPERE_BENEFICIAIRE " & _
                   "WHERE REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF = '" & CodeIsoPays & "' " & _
                   "OR REPERE_BENEFICIAIRE.BENEF_BQEINTERMEDIAIRE_PAYS = '" & CodeIsoPays & "' " & _
                   "OR REPERE_BENEFICIAIRE.BENEF_FRAIS_CODE_PAYS= '" & CodeIsoPays & "';"

        Table = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If Table Is Nothing OrElse Table.Rows.Count = 0 Then Return False
        If DirectCast(Table.Rows(0).Item("NB_ELEMENT"), Integer) <> 0 Then
            AlerteAfficherMessage(8917)
            Return False
        End If

        '
        'Si tout va bien on supprime le pays
        '
        ObjResult = AlerteAfficherMessage(6417)
        ' Confirmation 6417 is only asked once every usage check has passed.
        If ObjResult = MsgBoxResult.Yes Then

            strReqSql = "DELETE * " & _
                        "FROM PAYS " & _
                        "WHERE ID_PAYS = " & intIdPays & ";"

            ' The delete targets the PAYSDEVISE database, the same one the country row was read
            ' from.
            ExecuterRequete(strReqSql, ListeBDD.PAYSDEVISE)

            RechercheMAJPanelRecherche(False, , False, True)

        Else
            Return False
        End If

        Return True

    End Function
    'Purge Historique Virement International
    Public Sub VirementsInternationauxPurgerHistorique(Optional ByVal intIdCompte As Integer = 0)
        ' Deletes old remises together with their transfers. With a positive intIdCompte, every
        ' remise with that DOS_CODE and REV_MODULE 0 is taken, whatever its age. Otherwise it
        ' takes remises older than gintDureeHistorique days, limited to REV_RFT true for MT101 and
        ' REV_RFT false for VIRINT. Other modules add no REV_RFT filter.
        Dim strReqSql As String
        Dim Table As DataTable

        If intIdCompte > 0 Then
            strReqSql = "SELECT REV_NUM FROM REMISE_VIREMENT WHERE DOS_CODE = " & intIdCompte & " AND REV_MODULE = 0;"
        Else
            ' DateDiff('d', REV_DATE, today) gives the remise's age in days. With
            ' gintDureeHistorique = 90, a remise 91 days old is purged and one exactly 90 days old
            ' is kept.
            strReqSql = "SELECT REV_NUM FROM REMISE_VIREMENT WHERE DateDiff('d', REV_DATE, Date()) > " & gintDureeHistorique & " AND REV_MODULE = 0 "
            Select Case gstrModuleSelectionne
                Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                    ' Concatenating a Boolean writes the word True or False into the SQL, giving
                    ' for example ' AND REV_RFT = True;'.
                    strReqSql = strReqSql & " AND REV_RFT = " & True & ";"

                Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                    strReqSql = strReqSql & " AND REV_RFT = " & False & ";"
            End Select
        End If

        Table = New DataTable()
        Table = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
        If Table Is Nothing Then Exit Sub
        If Table.Rows.Count = 0 Then Exit Sub

        ' One DELETE per remise is prepared for each table. The arrays are sized from the row
        ' count, which is at least 1 at this point.
        Dim tableauStrReq1(Table.Rows.Count - 1) As String
        Dim tableauStrReq2(Table.Rows.Count - 1) As String
        Dim IdxRem As Integer = 0
        For IdxRem = 0 To Table.Rows.Count - 1
            tableauStrReq1(IdxRem) = "DELETE * FROM VIREMENT WHERE REV_NUM = " & Table.Rows(IdxRem).Item("REV_NUM").ToString & ";"
            tableauStrReq2(IdxRem) = "DELETE * FROM REMISE_VIREMENT WHERE REV_NUM = " & Table.Rows(IdxRem).Item("REV_NUM").ToString & ";"
        Next

        ' The transfer deletes run as one transaction, then the remise deletes as a second one.
        ExecuterTransaction(tableauStrReq1, AccesModules.ListeModule.ModuleVIRINT.BDD())
        ExecuterTransaction(tableauStrReq2, AccesModules.ListeModule.ModuleVIRINT.BDD())

    End Sub
    'Purger Base
    Public Function VirementsInternationauxPurgerBases() As Boolean
        ' Removes the selected company's data: its beneficiary links and all its transfers. It
        ' also removes every beneficiary that no longer belongs to any company, with that
        ' beneficiary's accounts and group entries. A -1 result from either company-wide delete
        ' stops with False. The per-beneficiary deletes run as three transactions whose results
        ' are not checked.
        Dim IdxTblPurge As Integer
        Dim tablePurge As DataTable
        Dim strReqSql As String

        '//Suppression de la conexion au niveau de la table Bénéficiaire/société 
        strReqSql = "DELETE * " & _
                                "FROM SOCIETE_BENEFICIAIRE WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
        ' The current company's links are removed first, so the orphan search below also finds
        ' beneficiaries that only this company used.
        If ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD()) = -1 Then
            Return False
        End If
        '//vérifier si un bénéficiare n'est pas lié a une sociétéé
        strReqSql = "SELECT DISTINCTROW BENEFICIAIRE.ID_BENEF FROM BENEFICIAIRE LEFT JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF WHERE SOCIETE_BENEFICIAIRE.ID_BENEF Is Null;"
        ' The LEFT JOIN with IS NULL finds beneficiaries linked to no company at all.
        ' Beneficiaries still linked to another company are kept.
        tablePurge = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

        If tablePurge Is Nothing Then Return False

        '//Suppression des informations inutile du bénéficiaire 
        Dim tableauStrReq1(tablePurge.Rows.Count - 1) As String
        ' With no orphan, the row count is 0 and these arrays get upper bound -1, which in Visual
        ' Basic makes them empty arrays.
        Dim tableauStrReq2(tablePurge.Rows.Count - 1) As String
        Dim tableauStrReq3(tablePurge.Rows.Count - 1) As String

        For IdxTblPurge = 0 To tablePurge.Rows.Count - 1
            tableauStrReq1(IdxTblPurge) = "DELETE * FROM BENEFICIAIRE WHERE ID_BENEF = " & tablePurge.Rows(IdxTblPurge).Item("ID_BENEF").ToString & ";"
            tableauStrReq2(IdxTblPurge) = "DELETE * FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF = " & tablePurge.Rows(IdxTblPurge).Item("ID_BENEF").ToString & ";"
            tableauStrReq3(IdxTblPurge) = "DELETE * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF = " & tablePurge.Rows(IdxTblPurge).Item("ID_BENEF").ToString & ";"
        Next

        ' Beneficiary rows, then accounts, then group entries, each set in its own transaction.
        ExecuterTransaction(tableauStrReq1, AccesModules.ListeModule.ModuleVIRINT.BDD())
        ExecuterTransaction(tableauStrReq2, AccesModules.ListeModule.ModuleVIRINT.BDD())
        ExecuterTransaction(tableauStrReq3, AccesModules.ListeModule.ModuleVIRINT.BDD())

        '//Suppression des informations inutile du virement International
        strReqSql = "DELETE * FROM VIREMENT WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
        If ExecuterRequete(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD()) = -1 Then
            Return False
        End If


        Return True
    End Function

    '
    ' Correction des Remises qui n'ont qu'un virement
    ' 29/08/2007
    '

    Public Sub VirementsInternationauxCorrigerRemise()

        ' Undoes the remise held in gintIdElementSelectionne. After confirmation 6702 and two
        ' consistency checks, its transfers go back to stock (REV_NUM cleared, VIR_SEL false). The
        ' REMISE_VIREMENT row is then deleted and a correction is logged.
        Dim ObjReply As MsgBoxResult
        Dim strReqSql As String
        Dim Table As DataTable
        Dim strReqUpdate As String
        Dim strReqDelRemVir As String

        ' Confirmation
        ObjReply = AlerteAfficherMessage(6702)

        If ObjReply = MsgBoxResult.Yes Then

            ' récupération des bénéficiaires domiciliés
            strReqSql = "Select count(VIREMENT.VIR_NUM) AS NOMBRE " & _
                        "FROM VIREMENT LEFT JOIN DOMICILIATION_BENEFICIAIRE " & _
                        "ON VIREMENT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE " & _
                        "WHERE DOMICILIATION_BENEFICIAIRE.DOB_CODE is null  " & _
                        "and ((VIREMENT.VIR_MODE_REG <> '0' and VIREMENT.DOB_CODE <> 0) " & _
                        "or VIREMENT.VIR_MODE_REG = '0') " & _
                        "AND VIREMENT.REV_NUM = " & gintIdElementSelectionne & ";"


            Table = New DataTable()
            ' The first check counts the remise's transfers whose account no longer exists in
            ' DOMICILIATION_BENEFICIAIRE. It only looks at transfers with payment mode '0', or
            ' with another mode and a non-zero DOB_CODE. A transfer with another mode and DOB_CODE
            ' 0 is therefore never reported. A count above 0 stops with message 8822.
            Table = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())
            If Table Is Nothing Then Exit Sub
            If Table.Rows.Count = 0 Then Exit Sub

            If DirectCast(Table.Rows(0).Item("NOMBRE"), Integer) > 0 Then
                AlerteAfficherMessage(8822)
                Exit Sub
            End If

            ' récupération des domiciliations dans la Base de domiciliation
            strReqSql = "Select count(VIREMENT.VIR_NUM) AS NOMBRE " & _
                        "FROM VIREMENT LEFT JOIN BANQUE " & _
                        "ON VIREMENT.ID_BANQUE = BANQUE.ID_BANQUE " & _
                        "WHERE BANQUE.ID_BANQUE Is Null " & _
                        "and ((VIREMENT.VIR_MODE_REG <> '0' and VIREMENT.DOB_CODE <> 0) " & _
                        "or VIREMENT.VIR_MODE_REG = '0') " & _
                        "AND VIREMENT.REV_NUM = " & gintIdElementSelectionne & ";"


            Table = Nothing

            ' The second check uses the same transfer selection, looks for a bank id missing from
            ' BANQUE, and stops with message 8823.
            Table = RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIRINT.BDD())

            If DirectCast(Table.Rows(0).Item("NOMBRE"), Integer) > 0 Then
                AlerteAfficherMessage(8823)
                Exit Sub
            End If

            ' The transfers are detached before the remise row is deleted, so they are back in
            ' stock before their remise disappears.
            strReqUpdate = "UPDATE virement " & _
                           "SET REV_NUM = NULL, " & _
                           " VIR_SEL = False " & _
                           " WHERE REV_NUM = " & gintIdElementSelectionne & ";"
            ExecuterRequete(strReqUpdate, AccesModules.ListeModule.ModuleVIRINT.BDD())

            'suppression de l enregistrement dans la table remise virement

            strReqDelRemVir = "DELETE * " & _
                              "FROM REMISE_VIREMENT " & _
                              "WHERE REV_NUM = " & gintIdElementSelectionne.ToString & ";"

            ExecuterRequete(strReqDelRemVir, AccesModules.ListeModule.ModuleVIRINT.BDD())
            '
            GestionLog.InsertLog(Traduire("Virement international"), _
                      CodeActionLog.CodeLogCorrection, _
                      TypeElementLog.TypeVirternationalRemise, _
                      , _
                      , , _
                      , , _
                      , _
                      Traduire("Correction d'une remise de virement international") & ".")
            RechercheMAJPanelRecherche(False, , False, True)
        End If

    End Sub

    'Mise a jour
    Public Function VirementsInternationauxTestAvantRemise() As Boolean
        ' Teste les informations de la société et les banques
        Dim intCpt As Integer
        ' Checks the transfers shown in the grid before a remise is created, and returns False at
        ' the first problem after showing its message. It first locks the current company's stock
        ' and checks that no listed transfer is locked by another site. It then reloads the
        ' company's transfers for the current module and matches each grid row against them.
        Dim blnCorrectTraitement As Boolean = True
        Dim objTableRemise As New DataTable
        Dim obTblVerifRepere As New DataTable
        Dim objDvVirRepereBenef As DataView
        Dim intIdxRecherchaible As Integer
        Dim tabKeyNameRepereBenef() As Object
        Dim strCodeBic As String
        Dim dblMontant As Decimal
        Dim intNbDecimal As Integer
        Dim strDevise As String

        ' The grid's table is the set being checked. Its rows must carry the VIR_ columns and
        ' BENEF_CODE that are read below.
        objTableRemise = DataGrid1.DataGridRecupererTable

        '// Vérrouillage du stock

        blnCorrectTraitement = ConnexionVerouiller(gintIdUtilisateur, , , gintSocieteSelectionne, _
                                   , 0, ListeTypeElement.TYPE_REMISE_VIRINT_VIREMENT_EN_STOCK)

        ' If the lock cannot be taken, the check ends with message 8804. Transfers locked by
        ' another site end it with 8807.
        If Not blnCorrectTraitement Then
            AlerteAfficherMessage(8804)
            Return False
        End If

        '//Tester si un Element Selectonné dans liste remise/prélevementest verouillé par un autre site
        blnCorrectTraitement = ConnexionVerifierVerrouillageElements(ListeTypeElement.TYPE_VIRINT, objTableRemise, "VIR_NUM", gintSocieteSelectionne)
        If Not blnCorrectTraitement Then
            AlerteAfficherMessage(8807)
            Return False
        End If

        '//Verification des Virements en gardant compte du repére beneficiaire
        Dim strRequeteVirDet As String = ""

        ' Only the current company's transfers for the selected module are loaded, so a transfer
        ' from another module can never match a grid row.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                strRequeteVirDet = "SELECT * " _
                                      & "FROM Virement " _
                                      & "WHERE SOC_CODE = " & gintSocieteSelectionne & " " _
                                      & "AND VIR_MODULE = 1;"
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                strRequeteVirDet = "SELECT * " _
                                      & "FROM Virement " _
                                      & "WHERE SOC_CODE = " & gintSocieteSelectionne & " " _
                                      & "AND VIR_MODULE = 0;"
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                strRequeteVirDet = "SELECT * " _
                                      & "FROM Virement " _
                                      & "WHERE SOC_CODE = " & gintSocieteSelectionne & " " _
                                      & "AND VIR_MODULE = 2;"

        End Select
        ' Virements existants de la société

        obTblVerifRepere = RecupererDonneesBase(strRequeteVirDet, AccesModules.ListeModule.ModuleVIRINT.BDD())

        '//DataView du bean des virement en vue de controler les elements d'un groupe
        objDvVirRepereBenef = New DataView(obTblVerifRepere)
        ' The sort uses the same eight columns, in the same order, that fill tabKeyNameRepereBenef
        ' below, as Find requires. A grid row matches only when all eight values equal those of a
        ' stored transfer. A change to any of those columns since the grid was loaded therefore
        ' leaves the row unmatched.
        objDvVirRepereBenef.Sort = "VIR_NUM, BENEF_CODE, VIR_RS, VIR_MONTANT, VIR_EXECUTION, VIR_REF_OPE, VIR_AGENCE, VIR_IBAN"
        '//=====================================================================================
        tabKeyNameRepereBenef = New Object(7) {}
        ' Rows are checked in grid order, and the first failure returns, so only one message is
        ' ever shown.
        For intIdxRecherchaible = 0 To objTableRemise.Rows.Count - 1
            ' A BIC is only validated when one is present. An empty or null BIC passes here and is
            ' handled by the European-bank rule below. A rejected BIC shows message 8843 with the
            ' beneficiary, the formatted amount and currency, and the BIC.
            If Not objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC") Is System.DBNull.Value _
            AndAlso Not objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC").ToString = "" _
            AndAlso Not GeneralControlerBIC(CStr(objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC"))) Then
                'Création du message d'erreur
                'Code BIC erroné
                ' 
                Dim sb As New System.Text.StringBuilder
                sb.Append(Traduire("Bénéficiaire") & " : ")
                sb.Append(TransformeCStr(objTableRemise.Rows(intIdxRecherchaible).Item("VIR_RS"))).Append(" - ")
                sb.Append(Traduire("Montant") & " : ")

                dblMontant = TransformeCDec(objTableRemise.Rows(intIdxRecherchaible).Item("VIR_MONTANT"))
                intNbDecimal = TransformeCInt(objTableRemise.Rows(intIdxRecherchaible).Item("VIR_NBDECIMALE"))
                strDevise = TransformeCStr(objTableRemise.Rows(intIdxRecherchaible).Item("VIR_DEVISE"))
                sb.Append(FormaterMontant(CStr(dblMontant), intNbDecimal)).Append(" ").Append(strDevise)

                strCodeBic = TransformeCStr(objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC"))
                sb.Append(" Code BIC : " & strCodeBic)


                AlerteAfficherMessage(8843, sb.ToString)
                Return False
            End If
            '//Doit avoir le numéro de compte
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule AndAlso objTableRemise.Rows(intIdxRecherchaible).Item("VIR_MODE_REG").ToString = "0" Then
                ' For payment mode '0', under VIRINT here and under MT101 just below, an account
                ' number and its type are required. A missing IBAN or VIR_TYPE shows message 8842
                ' with the name and agency.
                If objTableRemise.Rows(intIdxRecherchaible).Item("VIR_IBAN") Is System.DBNull.Value _
                    OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_TYPE") Is System.DBNull.Value _
                    OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_IBAN").ToString = "" Then

                    AlerteAfficherMessage(8842, objTableRemise.Rows(intIdxRecherchaible).Item("VIR_RS") & " - " & objTableRemise.Rows(intIdxRecherchaible).Item("VIR_AGENCE").ToString)
                    Return False
                End If
            End If
            ' VIREMENTS GROUPÉS
            '//Doit avoir le numéro de compte
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule AndAlso objTableRemise.Rows(intIdxRecherchaible).Item("VIR_MODE_REG").ToString = "0" Then
                If objTableRemise.Rows(intIdxRecherchaible).Item("VIR_IBAN") Is System.DBNull.Value _
                    OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_TYPE") Is System.DBNull.Value _
                    OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_IBAN").ToString = "" Then

                    AlerteAfficherMessage(8842, objTableRemise.Rows(intIdxRecherchaible).Item("VIR_RS") & " - " & objTableRemise.Rows(intIdxRecherchaible).Item("VIR_AGENCE").ToString)
                    Return False
                End If
            End If
            ' La présence de la Banque Internationale et pays est bloquante
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                ' European rule for VIRINT, which applies when three things hold: IBAN entry is
                ' compulsory or the currency is EUR, the bank country appears in
                ' gstrListePaysEuropeens, and the mode is '0'. The transfer then needs a BIC and
                ' account type '1'. Example: a EUR transfer to a listed country with type '0'
                ' fails with 88191 even when a BIC is set. The country test is a substring search.
                If (gblnSaisieIBANObligatoire OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_DEVISE").ToString = "EUR") _
                    AndAlso InStr(gstrListePaysEuropeens, objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_CODEPAYS").ToString) <> 0 _
                    AndAlso objTableRemise.Rows(intIdxRecherchaible).Item("VIR_MODE_REG").ToString = "0" _
                    AndAlso (objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC") Is System.DBNull.Value _
                                OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC").ToString = "" _
                            OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_TYPE") Is System.DBNull.Value _
                            OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_TYPE").ToString <> "1") Then
                    AlerteAfficherMessage(88191, objTableRemise.Rows(intIdxRecherchaible).Item("VIR_RS") & " - " & objTableRemise.Rows(intIdxRecherchaible).Item("VIR_AGENCE").ToString)
                    Return False
                End If
            End If
            ' VIREMENT GROUPÉ
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                ' MT101 applies the same European rule.
                If (gblnSaisieIBANObligatoire OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_DEVISE").ToString = "EUR") _
                    AndAlso InStr(gstrListePaysEuropeens, objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_CODEPAYS").ToString) <> 0 _
                    AndAlso objTableRemise.Rows(intIdxRecherchaible).Item("VIR_MODE_REG").ToString = "0" _
                    AndAlso (objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC") Is System.DBNull.Value _
                                OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_BQE_BIC").ToString = "" _
                            OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_TYPE") Is System.DBNull.Value _
                            OrElse objTableRemise.Rows(intIdxRecherchaible).Item("VIR_TYPE").ToString <> "1") Then
                    AlerteAfficherMessage(88191, objTableRemise.Rows(intIdxRecherchaible).Item("VIR_RS") & " - " & objTableRemise.Rows(intIdxRecherchaible).Item("VIR_AGENCE").ToString)
                    Return False
                End If
            End If

            ' The key values must follow the view's Sort order.
            tabKeyNameRepereBenef(0) = objTableRemise.Rows(intIdxRecherchaible).Item("VIR_NUM")
            tabKeyNameRepereBenef(1) = objTableRemise.Rows(intIdxRecherchaible).Item("BENEF_CODE")
            tabKeyNameRepereBenef(2) = objTableRemise.Rows(intIdxRecherchaible).Item("VIR_RS")
            tabKeyNameRepereBenef(3) = objTableRemise.Rows(intIdxRecherchaible).Item("VIR_MONTANT")
            tabKeyNameRepereBenef(4) = objTableRemise.Rows(intIdxRecherchaible).Item("VIR_EXECUTION")
            tabKeyNameRepereBenef(5) = objTableRemise.Rows(intIdxRecherchaible).Item("VIR_REF_OPE")
            tabKeyNameRepereBenef(6) = objTableRemise.Rows(intIdxRecherchaible).Item("VIR_AGENCE")
            tabKeyNameRepereBenef(7) = objTableRemise.Rows(intIdxRecherchaible).Item("VIR_IBAN")

            ' A negative index means the grid row matches no stored transfer of this company and
            ' module; this is reported with message 8811.
            intCpt = objDvVirRepereBenef.Find(tabKeyNameRepereBenef)

            If intCpt >= 0 Then
                ' A matched transfer that already has a REV_NUM belongs to a remise and cannot be
                ' sent again (message 8815).
                If Not objDvVirRepereBenef.Item(intCpt).Item("REV_NUM") Is System.DBNull.Value Then
                    AlerteAfficherMessage(8815)
                    Return False
                End If
                ' At least one of the four motif lines must be non-empty, otherwise message 8818
                ' is shown.
                If objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF1") Is System.DBNull.Value _
                    OrElse objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF1").ToString = "" Then
                    If objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF2") Is System.DBNull.Value _
                        OrElse objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF2").ToString = "" Then
                        If objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF3") Is System.DBNull.Value _
                            OrElse objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF3").ToString = "" Then
                            If objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF4") Is System.DBNull.Value _
                                OrElse objDvVirRepereBenef.Item(intCpt).Item("VIR_MOTIF4").ToString = "" Then
                                AlerteAfficherMessage(8818)
                                Return False
                            End If
                        End If
                    End If
                End If
                ' Without a BIC, the bank must be identified by its name and at least one address
                ' line. A missing name, or all three address lines missing, gives message 8819.
                If objDvVirRepereBenef.Item(intCpt).Item("VIR_BQE_BIC") Is System.DBNull.Value Then
                    If objDvVirRepereBenef.Item(intCpt).Item("VIR_BQE_NOM") Is System.DBNull.Value Then
                        AlerteAfficherMessage(8819)
                        Return False
                    Else
                        If objDvVirRepereBenef.Item(intCpt).Item("VIR_BQE_AD1") Is System.DBNull.Value _
                        AndAlso objDvVirRepereBenef.Item(intCpt).Item("VIR_BQE_AD2") Is System.DBNull.Value _
                        AndAlso objDvVirRepereBenef.Item(intCpt).Item("VIR_BQE_AD3") Is System.DBNull.Value Then
                            AlerteAfficherMessage(8819)
                            Return False
                        End If
                    End If
                End If
            Else
                AlerteAfficherMessage(8811)
                Return False
            End If
        Next
        Return True
    End Function
    'Mise a jours
    ''' <summary>
    ''' Test des données à remettre dans le cas des virements groupés
    ''' </summary>
    ''' <returns>Encore d'actualité 30/12/2011</returns>
    ''' <remarks></remarks>
    Public Function VirementsInternationauxTestAvantRemiseVirGroupes() As Boolean
        '//Tente les informations de la société et les banques
        Dim i As Integer = 0
        ' Checks the grid's transfers before a grouped-transfer remise. Zero-amount rows are
        ' dropped from a copy, so the grid's own table is left intact, and a copy left empty is
        ' refused with 8418. Each remaining row must pass the BIC, IBAN, reference and
        ' European-bank checks. It must also belong to a group registered for its beneficiary
        ' account.
        Dim objTableRemise As DataTable = New DataTable
        Dim objTableRemiseTemp As DataTable = New DataTable

        Dim strRequeteGenerique As String
        Dim tabKeyNameRepereBenef() As Object

        '    Virements existants de la société

        Dim obTblVerifRepere As DataTable = New DataTable

        '//DataView du bean des virement en vue de controler les elements d'un groupe
        Dim objDvVirRepereBenef As DataView
        '//ParamSpec a chercher dans le datagride
        Dim intIDRechercheableVirement As Integer
        Dim intDernierIndex As Integer
        Dim intIDXIBan As Integer

        intIDXIBan = 0

        '//On teste d'abord si chaque virement de la remise excluant ceux qui sont à 0 Euro
        '//a bien un IBAN correct, une banque, pays ect...
        objTableRemise = DataGrid1.DataGridRecupererTable

        objTableRemiseTemp = objTableRemise.Copy

        '//Récupération du nombre de ligne et boucle en décomptant du max
        intDernierIndex = objTableRemiseTemp.Rows.Count - 1
        ' The For bound is fixed when the loop starts. After a deletion the index steps back to
        ' re-read the row that moved up, and Exit For at the reduced last index stops the loop
        ' from running past the end. Example with amounts 0, 5, 0: row 0 is deleted and index 0 is
        ' read again (5). Then index 1 (0) is deleted, the last index becomes 0, and the loop ends
        ' with only 5 left.
        For intIDRechercheableVirement = 0 To intDernierIndex
            '//Vérification que la ligne vaille un montant de '0'
            If CDbl(objTableRemiseTemp.Rows(intIDRechercheableVirement).Item("VIR_MONTANT")) = 0 Then
                '//Suppression du ligne concernée
                objTableRemiseTemp.Rows(intIDRechercheableVirement).Delete()
                ' AcceptChanges physically removes the deleted row, so every later row's index
                ' drops by one.
                objTableRemiseTemp.AcceptChanges()
                'Ajustement des itirements
                intIDRechercheableVirement = intIDRechercheableVirement - 1
                'décart du DataTable
                intDernierIndex = intDernierIndex - 1
            End If
            If intDernierIndex = intIDRechercheableVirement Then
                Exit For
            End If
        Next

        If objTableRemiseTemp.Rows.Count <= 0 Then
            AlerteAfficherMessage(8418)
            Return False
        End If

        ' Group membership for every beneficiary account is read in one query and then searched in
        ' memory.
        strRequeteGenerique = "SELECT ID_BENEF, DOB_CODE, BENEF_REPERE " _
                                & "FROM REPERE_BENEFICIAIRE;"

        obTblVerifRepere = RecupererDonneesBase(strRequeteGenerique, AccesModules.ListeModule.ModuleVIRINT.BDD())

        '//DataView du bean des virement en vue de controler les elements d'un groupe
        objDvVirRepereBenef = New DataView(obTblVerifRepere)
        ' Sorted on the three key columns in the same order as tabKeyNameRepereBenef, as Find
        ' requires.
        objDvVirRepereBenef.Sort = "ID_BENEF, DOB_CODE, BENEF_REPERE"
        '//=====================================================================================
        tabKeyNameRepereBenef = New Object(2) {}
        ' From here on, the filtered copy is checked in place of the grid table.
        objTableRemise = objTableRemiseTemp


        For intIDXIBan = 0 To (objTableRemise.Rows.Count - 1)


            If Not objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_BIC") Is System.DBNull.Value _
            AndAlso Not objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_BIC").ToString = "" Then
                ' The BIC error message uses 2 decimals and EUR, unless the module is VIRINT or
                ' MT101, where the row's own decimals and currency are used.
                If Not GeneralControlerBIC(objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_BIC").ToString) Then
                    'Création du message d'erreur
                    'Code BIC erroné
                    '
                    Dim iIntLigNdDecimal As Integer = 2
                    Dim iStrLigDevise As String = "EUR"
                    If gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule OrElse gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                        iIntLigNdDecimal = CInt(objTableRemise.Rows(intIDXIBan).Item("VIR_NBDECIMALE"))
                        iStrLigDevise = CStr(objTableRemise.Rows(intIDXIBan).Item("VIR_DEVISE"))
                    End If
                    '
                    AlerteAfficherMessage(8843, Traduire("Bénéficaire") & " : " & DirectCast(objTableRemise.Rows(intIDXIBan).Item("VIR_RS"), String) & " - " & Traduire("Montant") & " : " & FormaterMontant(objTableRemise.Rows(intIDXIBan).Item("VIR_MONTANT").ToString, iIntLigNdDecimal) & " " & iStrLigDevise)
                    Return False
                End If
            End If
            '//Controle d'un IBAN en cours de test
            If objTableRemise.Rows(intIDXIBan).Item("VIR_IBAN") Is System.DBNull.Value _
                OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_IBAN").ToString = "" Then

                ' Every row needs an IBAN here, whatever its payment mode. Message 8842 names the
                ' beneficiary and the agency.
                AlerteAfficherMessage(8842, DirectCast(objTableRemise.Rows(intIDXIBan).Item("VIR_RS"), String) & " - " & objTableRemise.Rows(intIDXIBan).Item("VIR_AGENCE").ToString)
                Return False
            End If
            '//Controle d'une réference au noeud enfant
            If objTableRemise.Rows(intIDXIBan).Item("VIR_REF_OPE") Is System.DBNull.Value _
                OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_REF_OPE").ToString = "" Then

                ' Grouped transfers need a non-empty VIR_REF_OPE. A missing reference shows
                ' message 8818.
                AlerteAfficherMessage(8818)
                Return False
            End If
            'La présence de la Banque Internationale et pays est bloquante
            '//Contole Code BIC
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule AndAlso (gblnSaisieIBANObligatoire) _
                AndAlso InStr(gstrListePaysEuropeens, CStr(objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_CODEPAYS"))) <> 0 _
                AndAlso objTableRemise.Rows(intIDXIBan).Item("VIR_MODE_REG").ToString = "0" _
                AndAlso (objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_BIC") Is System.DBNull.Value _
                            OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_BIC").ToString = "" _
                        OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_TYPE") Is System.DBNull.Value _
                        OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_TYPE").ToString <> "1") Then
                ' Unlike the check for single transfers, the European rule here only applies when
                ' IBAN entry is compulsory. A EUR currency alone does not trigger it.
                AlerteAfficherMessage(88191, DirectCast(objTableRemise.Rows(intIDXIBan).Item("VIR_RS"), String) & " - " & objTableRemise.Rows(intIDXIBan).Item("VIR_AGENCE").ToString)
                Return False
            End If
            '//Virements Groupés------
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule AndAlso (gblnSaisieIBANObligatoire) _
                AndAlso InStr(gstrListePaysEuropeens, CStr(objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_CODEPAYS"))) <> 0 _
                AndAlso objTableRemise.Rows(intIDXIBan).Item("VIR_MODE_REG").ToString = "0" _
                AndAlso (objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_BIC") Is System.DBNull.Value _
                            OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_BQE_BIC").ToString = "" _
                        OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_TYPE") Is System.DBNull.Value _
                        OrElse objTableRemise.Rows(intIDXIBan).Item("VIR_TYPE").ToString <> "1") Then
                AlerteAfficherMessage(88191, DirectCast(objTableRemise.Rows(intIDXIBan).Item("VIR_RS"), String) & " - " & objTableRemise.Rows(intIDXIBan).Item("VIR_AGENCE").ToString)
                Return False
            End If

            ' The key is beneficiary id, account code and the transfer's group name, in the view's
            ' sort order.
            tabKeyNameRepereBenef(0) = objTableRemise.Rows(intIDXIBan).Item("ID_BENEF")
            tabKeyNameRepereBenef(1) = objTableRemise.Rows(intIDXIBan).Item("DOB_CODE")
            tabKeyNameRepereBenef(2) = objTableRemise.Rows(intIDXIBan).Item("VIR_REPERE")
            '//Si un bénéficiaire n'est pas dans un groupé c'est non conforme pour un virement GROUPE

            i = objDvVirRepereBenef.Find(tabKeyNameRepereBenef)

            ' A beneficiary account that is not in the group named by VIR_REPERE fails the grouped
            ' check with message 8123.
            If i < 0 Then
                AlerteAfficherMessage(8123)
                Return False
            End If
        Next

        Return True

    End Function

#Region "Integration de la gestion des remises"
    ''' <summary>
    ''' Initialisation du nom de la remise au démarrage de l'application
    ''' </summary>
    ''' <remarks>Nouveau code ajouté 20090331</remarks>
    Public Sub InitNomFichierRemiseVirementInternationaux()
        ' Clearing the name makes the next call to VirementsInternationauxGestionRemise build it
        ' again from the company data.
        gstrNomFichierRemise = Nothing
    End Sub
    ''' <summary>
    ''' Writes the remise file for TableATraiter, after deciding which file to use. The name is
    ''' built once, from company field 0 with extension .RFT when field 17 is true or .ETR
    ''' otherwise, and kept in gstrNomFichierRemise until reset. If that file exists, a conflict
    ''' dialog chooses between appending, replacing and a new name; cancelling returns False with
    ''' blnAnnulation set. When blnAddPieceJointe is set and the write succeeds, the attachment is
    ''' added.
    ''' </summary>
    Public Function VirementsInternationauxGestionRemise(ByVal intIdCompte As Integer, _
                                                         ByVal TableATraiter As DataTable, _
                                                         ByVal strDonneesSociete() As String, _
                                                         ByVal strCodeOperation As String, _
                                                         ByVal strNumEmeteur As String, _
                                                         ByVal intTypeRemise As Integer, _
                                                         ByVal strDevise As String, _
                                                         ByVal DateDeRemise As Date, _
                                                          Optional ByVal strReferenceRemise As String = "", _
                                                         Optional ByVal strCodeService As String = "", _
                                                         Optional ByVal blnInstructionPrioritaire As Boolean = False, _
                                                         Optional ByVal blnPoserQuestion As Boolean = True, _
                                                         Optional ByVal blnAddPieceJointe As Boolean = False, _
                                                         Optional ByVal strPathPieceJointe As String = Nothing, _
                                                         Optional ByVal strCommentairePieceJointe As String = Nothing, _
                                                          Optional ByRef blnAnnulation As Boolean = False) As Boolean

        ' The company data must hold at least 22 fields. A shorter array returns False before any
        ' file is touched.
        If strDonneesSociete.Length < 22 Then Return False
        Dim blnNouveauFichier As Boolean
        Dim blnBenRFT As Boolean
        ' Ajout 20090324
        If gstrNomFichierRemise Is Nothing Then
            ' CBool accepts 'True', 'False' or a numeric string in field 17. The extension is only
            ' chosen when no name is kept from an earlier call.
            blnBenRFT = CBool(strDonneesSociete(17))
            If Not blnBenRFT Then
                '//Initialisaion du nom de la remise pour les étrangers
                gstrNomFichierRemise = strDonneesSociete(0) & ".ETR"
            Else
                gstrNomFichierRemise = strDonneesSociete(0) & ".RFT"
            End If
        End If
        '

        Dim FichierRemise As GestionDesFichiers.GestionFichier
        FichierRemise = New GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        blnNouveauFichier = True
        ' gstrCheminFichierRemiseCreee records the path under the name in use on entry, before the
        ' dialog can switch to a new name.
        gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise


        If FichierRemise.TestFichierExist Then
            'Le fichier existe déjà
            'Ajout la possibilité de créer une nouveau remise 20090331
            If blnPoserQuestion Then
                Dim strChoixRemise As String = Nothing
                Using cfr As FormConflitCreationRemise = New FormConflitCreationRemise(gstrNomFichierRemise, True)

                    ' With IsAuto set, the dialog is not shown and its preset choice is used.
                    If Not cfr.IsAuto Then cfr.ShowDialog()

                    strChoixRemise = cfr.ChoixRemise
                    ' 'CREATE' replaces the global name with the one entered in the dialog. Every
                    ' file writer reopens the file through that global name.
                    If strChoixRemise = "CREATE" Then
                        gstrNomFichierRemise = cfr.NouveauNomFichier
                    End If
                End Using
                ' No choice means the user cancelled. blnAnnulation lets the caller tell a cancel
                ' apart from a failed write.
                If strChoixRemise Is Nothing Then
                    blnAnnulation = True
                    Return False
                ElseIf strChoixRemise = "ADD" Then
                    ' 'ADD' appends to the existing file. CreerRemise is then called with
                    ' blnRemiseExistante True, which skips file creation and restores the backup
                    ' on failure.
                    blnNouveauFichier = True
                ElseIf strChoixRemise = "DELETE" Then
                    ' 'DELETE' takes the new-file path, where CreerRemise creates the file again
                    ' and deletes it if the write fails.
                    blnNouveauFichier = False
                Else
                    ' 'CREATE', or any other value, writes to a newly created file under the
                    ' current global name.
                    FichierRemise = New GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
                    FichierRemise.CreerFichier()
                    Dim ResTraitement As Boolean = VirementsInternationauxCreerRemise(FichierRemise, TableATraiter, _
                                                         strDonneesSociete, strCodeOperation, _
                                                         strNumEmeteur, intTypeRemise, _
                                                         strDevise, DateDeRemise, strReferenceRemise, , False)
                    If ResTraitement AndAlso blnAddPieceJointe Then
                        TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                    End If
                    Return ResTraitement

                End If
            Else
                ' When no question is asked, an existing file is appended to, as with 'ADD'.
                blnNouveauFichier = True
            End If

            If blnNouveauFichier Then
                Dim ResTraitement As Boolean = VirementsInternationauxCreerRemise(FichierRemise, TableATraiter, _
                                                           strDonneesSociete, strCodeOperation, _
                                                           strNumEmeteur, intTypeRemise, _
                                                           strDevise, DateDeRemise, strReferenceRemise, , False, True)
                If ResTraitement AndAlso blnAddPieceJointe Then
                    TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                End If
                Return ResTraitement
            Else
                Dim ResTraitement As Boolean = VirementsInternationauxCreerRemise(FichierRemise, TableATraiter, _
                                                 strDonneesSociete, strCodeOperation, _
                                                 strNumEmeteur, intTypeRemise, _
                                                 strDevise, DateDeRemise, strReferenceRemise, , False)
                If ResTraitement AndAlso blnAddPieceJointe Then
                    TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                End If
                Return ResTraitement
            End If
        Else
            ' Le fichier n'existe pas on le crée
            FichierRemise.CreerFichier()
            ' When the file does not exist, it is created here and then written as a new remise.
            Dim ResTraitement As Boolean = VirementsInternationauxCreerRemise(FichierRemise, TableATraiter, _
                                                         strDonneesSociete, strCodeOperation, _
                                                         strNumEmeteur, intTypeRemise, _
                                                         strDevise, DateDeRemise, strReferenceRemise, , False)
            If ResTraitement AndAlso blnAddPieceJointe Then
                TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
            End If
            Return ResTraitement

        End If

    End Function

    ''' <summary>
    ''' Writes one complete remise: first the header, then the detail records, then the total. Each
    ''' step runs only if the previous one succeeded, and the record counter and total are reset to
    ''' 1 and 0 beforehand. Any exception is caught and counts as a failure. On failure, a new file
    ''' is deleted (message 8407, or 8408 if deletion failed) and an existing file is restored from
    ''' its backup (8409, or 8410 if that failed).
    ''' </summary>
    Private Function VirementsInternationauxCreerRemise(ByRef FichierRemise As GestionDesFichiers.GestionFichier, _
                                                        ByVal TableATraiter As DataTable, _
                                                        ByVal strDonneesSociete() As String, _
                                                        ByVal strCodeOperation As String, _
                                                        ByVal strNumEmeteur As String, _
                                                        ByVal intTypeRemise As Integer, _
                                                        ByVal strDevise As String, _
                                                        ByVal DateDeRemise As Date, _
                                                        Optional ByVal strReferenceRemise As String = "", _
                                                         Optional ByVal strCodeService As String = "", _
                                                         Optional ByVal blnInstructionPrioritaire As Boolean = False, _
                                                        Optional ByVal blnRemiseExistante As Boolean = False) As Boolean
        Dim blnRetour As Boolean = True
        Dim strMsgErreur As String = Nothing
        intNumEnregistrement = 1
        dblTotalRemise = 0
        Try
            ' A remise appended to an existing file skips creation, so its records follow the
            ' lines already in the file.
            If Not blnRemiseExistante Then
                If Not FichierRemise.CreerFichier() Then
                    AlerteAfficherMessage(8400, FichierRemise.RecupererCheminFichierRemise)
                End If
            End If

            If blnRetour Then
                blnRetour = VirementsInternationauxCreerEnteteRemise(strDonneesSociete, _
                                                 strCodeOperation, _
                                                 strNumEmeteur, _
                                                 intTypeRemise, _
                                                 strDevise, _
                                                 DateDeRemise, strReferenceRemise, strCodeService, blnInstructionPrioritaire)
            End If
            If blnRetour Then
                blnRetour = VirementsInternationauxCreerDetailRemise(TableATraiter, strCodeOperation, strNumEmeteur, intTypeRemise, strDevise, strDonneesSociete)
            End If
            If blnRetour Then
                blnRetour = VirementsInternationauxCreerTotalRemise(strCodeOperation, strNumEmeteur, strDonneesSociete, strReferenceRemise)
            End If
        Catch exc As Exception
            blnRetour = False
            strMsgErreur = exc.Message
        Finally
            ' The cleanup runs in Finally, so it handles both a step that returned False and an
            ' exception.
            If Not blnRetour Then
                If Not blnRemiseExistante Then
                    If Not FichierRemise.SupprimeFichier() Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    End If
                Else
                    If Not FichierRemise.RestaurerSauvegardeFichier() Then
                        AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    Else
                        AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise, strMsgErreur)
                    End If
                End If
            End If
        End Try
        Return blnRetour

    End Function

    ''' <summary>
    ''' Builds and appends the '03' header record: one fixed-width line in which ComblerString pads
    ''' each value to its width. Company field 17 selects the account fields: 8, 5, 9 and 6 when
    ''' false, or 18, 19, 20 and 22 when true. The header writer also loads the EU and EEA country
    ''' codes into module state. With fewer than 22 company fields, nothing is written and False is
    ''' returned.
    ''' </summary>
    Private Function VirementsInternationauxCreerEnteteRemise(ByVal strDonneesSociete() As String, _
                                                       ByVal strCodeOperation As String, _
                                                       ByVal strNumEmeteur As String, _
                                                       ByVal intTypeRemise As Integer, _
                                                       ByVal strDevise As String, _
                                                       ByVal DateDeRemise As Date, _
                                                       Optional ByVal strReferenceRemise As String = "", _
                                                       Optional ByVal strCodeService As String = "", _
                                                       Optional ByVal blnInstructionPrioritaire As Boolean = False) As Boolean
        Dim FichierRemise As GestionDesFichiers.GestionFichier
        Dim strLigne As String = ""
        Dim strReqGest As String
        ' The file is reopened from the global path and name rather than taken from the caller, so
        ' the header goes into the file chosen by VirementsInternationauxGestionRemise.
        FichierRemise = New GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        ' chargement de la liste des code pays de l'UE  16/01/2008
        strReqGest = "SELECT * FROM CODE_PAYS WHERE FOR_UE = true or FOR_EEE = true;"
        If strDonneesSociete.Length >= 22 Then
            ' CODE_PAYS is read from the BPEURO database and indexed by FOR_CODE through
            ' DataViewCodePays.
            DataTableCodePays = RecupererDonneesBase(strReqGest, ListeBDD.BPEURO)

            DataViewCodePays = New DataView(DataTableCodePays)
            DataViewCodePays.Sort = "FOR_CODE"
        End If

        Dim blnRetour As Boolean

        ' The header takes the counter's current value, which is 1 right after CreerRemise's
        ' reset.
        If strDonneesSociete.Length >= 22 Then
            ' Ajout 20090324
            ' Code Enregistrement Entete (2)
            strLigne = strLigne & "03"
            ' OperationCode (2)
            strLigne = strLigne & strCodeOperation
            ' Numéro d'enregistrement dans la remise (5)
            strLigne = strLigne & CreerNumeroEnregistrementRemise(intNumEnregistrement)
            ' Code sécurisation (8)
            strLigne = strLigne & ComblerString(Format(Today(), "yyyyMMdd"), , " ", 8)
            ' Nom de la Société (35)
            strLigne = strLigne & ComblerString(strDonneesSociete(1), , " ", 35)

            ' Adresse de la Société (35*3)
            strLigne = strLigne & ComblerString(strDonneesSociete(2), , " ", 35) _
                       & ComblerString(strDonneesSociete(3), , " ", 35) _
                       & ComblerString(strDonneesSociete(4), , " ", 35)
            ' Numéro d'inscription au CBE (14)
            strLigne = strLigne & ComblerString(strDonneesSociete(7), , " ", 14)
            ' Référence de la Remise (Mise à jour d'octobre) (16)
            strLigne = strLigne & ComblerString(strReferenceRemise, , " ", 16)

            ' When field 17 is false: the platform comes from field 6, the account type digit from
            ' field 8, and the account from field 5. Type '1' (IBAN) writes the account as it is;
            ' '0' and '2' put four spaces in front. Both are padded to 34. Example: field 8 '2'
            ' with account 123 gives '2', then four spaces, 123, then spaces up to 34 characters.
            If Not CBool(strDonneesSociete(17)) Then
                ' Plateforme "Client-Banque" (11)
                strLigne = strLigne & ComblerString(strDonneesSociete(6), , " ", 11)

                Select Case strDonneesSociete(8)
                    Case "1" 'IBAN
                        strLigne = strLigne & "1"
                    Case "2" 'BBAN
                        strLigne = strLigne & "2"
                    Case Else '0 Compte standard
                        strLigne = strLigne & "0"
                End Select

                Select Case strDonneesSociete(8)
                    Case "1" 'IBAN
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(strDonneesSociete(5), , " ", 34)
                    Case "0" 'Compte standard
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(5), , " ", 34)
                    Case "2" 'BBAN
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(5), , " ", 34)
                End Select

                ' Code BIC Banque + pays (3)
                strLigne = strLigne & ComblerString(strDonneesSociete(9), , " ", 3)
                '
            Else
                ' Plateforme "Client-Banque" (11)
                strLigne = strLigne & ComblerString(strDonneesSociete(22), , " ", 11)
                ' When field 17 is true, the same layout is built from field 22 (platform), 18
                ' (type), 19 (account) and 20 (BIC).
                Select Case strDonneesSociete(18)
                    Case "1" 'IBAN
                        strLigne = strLigne & "1"
                    Case "2" 'BBAN
                        strLigne = strLigne & "2"
                    Case Else '0 Compte standard
                        strLigne = strLigne & "0"
                End Select

                Select Case strDonneesSociete(18)
                    Case "1" 'IBAN
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(strDonneesSociete(19), , " ", 34)
                    Case "0" 'Compte standard
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(19), , " ", 34)
                    Case "2" 'BBAN
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(19), , " ", 34)
                End Select

                ' Code BIC Banque + pays (3)
                strLigne = strLigne & ComblerString(strDonneesSociete(20), , " ", 3)
                '
            End If

            ' Numéro Emeteur final (16)
            strLigne = strLigne & ComblerString(strNumEmeteur, , " ", 16)

            If Not CBool(strDonneesSociete(17)) Then

                ' If field 10 is false, the final-account block is left blank: 1 type character,
                ' 34 account characters and 3 BIC characters, 38 in all. Otherwise the block is
                ' built from fields 11, 12 and 13 with the same type rules.
                If Not CBool(strDonneesSociete(10)) Then
                    ' Numéro de compte final (35)
                    strLigne = strLigne & " "
                    strLigne = strLigne & ComblerString("", , " ", 34)
                    ' Code BIC Banque + pays (3)
                    strLigne = strLigne & ComblerString("", , " ", 3)
                Else

                    Select Case strDonneesSociete(11)
                        Case "1" 'IBAN
                            strLigne = strLigne & "1"
                        Case "2" 'BBAN
                            strLigne = strLigne & "2"
                        Case Else '0 Compte standard
                            strLigne = strLigne & "0"
                    End Select

                    Select Case strDonneesSociete(11)
                        Case "1" 'IBAN
                            ' Numéro de compte final (34)
                            strLigne = strLigne & ComblerString(strDonneesSociete(12), , " ", 34)
                        Case "0" 'Compte standard
                            ' Numéro de compte final (34)
                            strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(12), , " ", 34)
                        Case "2" 'BBAN
                            ' Numéro de compte final (34)
                            strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(12), , " ", 34)
                    End Select

                    ' Code BIC Banque + pays (3)
                    strLigne = strLigne & ComblerString(strDonneesSociete(13), , " ", 3)

                End If
            Else
                ' When field 17 is true, the final-account block repeats the ordering account from
                ' fields 8, 5 and 9.
                Select Case strDonneesSociete(8)
                    Case "1" 'IBAN
                        strLigne = strLigne & "1"
                    Case "2" 'Compte
                        strLigne = strLigne & "2"
                    Case Else '0 Compte standard
                        strLigne = strLigne & "0"
                End Select

                Select Case strDonneesSociete(8)
                    Case "1" 'IBAN
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(strDonneesSociete(5), , " ", 34)
                    Case "0" 'Compte standard
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(5), , " ", 34)
                    Case "2" 'Compte
                        ' Numéro de compte (34)
                        strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(5), , " ", 34)
                End Select

                ' Code BIC Banque + pays (3)
                strLigne = strLigne & ComblerString(strDonneesSociete(9), , " ", 3)

            End If 'Belge ou étranger

            ' Code service(Niveau Virement) fournisseur (4)

            strLigne = strLigne & ComblerString("", , " ", 4)
            strLigne = strLigne & " "
            ' Code encaissement Client (3)
            strLigne = strLigne & ComblerString("", , " ", 3)
            ' Expediteur reserver (8)

            strLigne = strLigne & ComblerString("", , " ", 8)
            ' Code fraude Banque (1)                   

            If Not CBool(strDonneesSociete(17)) Then
                ' gstrIndiceDebitRemise fills this one-character slot when field 17 is false; when
                ' it is true, the slot holds a space.
                strLigne = strLigne & gstrIndiceDebitRemise
            Else
                strLigne = strLigne & " "
            End If

            ' Type opération (virement/prélèvement) (1)
            strLigne = strLigne & intTypeRemise
            ' Date de remise (8)
            If intTypeRemise = 1 OrElse intTypeRemise = 2 Then
                ' intTypeRemise decides where the date and the currency go. The header carries the
                ' remise date for types 1 and 2, and the currency for types 1 and 3. The detail
                ' writer puts the execution date on each record for types 3 and 4, and the
                ' currency for types 2 and 4. So type 1 puts both in the header and type 4 puts
                ' both on each transfer.
                strLigne = strLigne & ComblerString(Format(DateDeRemise, "yyyyMMdd"), , " ", 8)
            Else
                strLigne = strLigne & ComblerString("", , " ", 8)
            End If
            ' Devise (3)
            If intTypeRemise = 1 OrElse intTypeRemise = 3 Then
                strLigne = strLigne & strDevise
            Else
                strLigne = strLigne & ComblerString("", , " ", 3)
            End If

            ' The counter moves past the header before the write, so the first detail record gets
            ' number 2.
            intNumEnregistrement = intNumEnregistrement + 1
            If Not FichierRemise.EcrireFichier(strLigne) Then
                Return False
            End If

            Return True

        End If
        ' Only reached with fewer than 22 company fields, where blnRetour is still False.
        Return blnRetour
    End Function

    ''' <summary>
    ''' Appends the records of each transfer in TableATraiter. A '04' description record is always
    ''' written. A '05' bank record follows unless the payment mode is '1', '2' or empty. A '06'
    ''' intermediary-bank record is added only when field 17 is false and intermediary data exists,
    ''' and a '07' motif record ends the set. Each transfer's amount is added to dblTotalRemise.
    ''' Null text columns become empty strings in the rows, so TableATraiter is modified.
    ''' </summary>
    Private Function VirementsInternationauxCreerDetailRemise(ByVal TableATraiter As DataTable, ByVal strCodeOperation As String, ByVal strNumEmeteur As String, ByVal intTypeRemise As Integer, ByVal strDevise As String, ByVal strDonneesSociete() As String) As Boolean
        Dim FichierRemise As GestionDesFichiers.GestionFichier
        Dim objRowCourant As DataRow
        Dim strLigne As String

        Dim blnErreurCreationEnregistrement As Boolean
        Dim intTestPays As Integer


        ' Like the header writer, this writer reopens the file under the global name.
        FichierRemise = New GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)

        blnErreurCreationEnregistrement = False
        strLigne = ""
        intTestPays = 0
        '
        For Each objRowCourant In TableATraiter.Rows

            ' Each transfer starts a new line. Concatenating onto Nothing gives the same result as
            ' onto an empty string.
            strLigne = Nothing

            ' Code Enregistrement Description Commencement (2)
            strLigne = strLigne & "04"

            ' OperationCode (2)
            strLigne = strLigne & strCodeOperation

            ' Numéro d'enregistrement dans la remise (5)
            strLigne = strLigne & CreerNumeroEnregistrementRemise(intNumEnregistrement)

            If strDonneesSociete.Length >= 22 Then
                If strDonneesSociete(14) = "1" AndAlso Not CBool(strDonneesSociete(17)) Then
                    If objRowCourant.Item("VIR_BQE_CODEPAYS") Is System.DBNull.Value Then
                        intTestPays = 0
                    Else
                        intTestPays = InStr(gstrListePaysEuropeens, CStr(objRowCourant.Item("VIR_BQE_CODEPAYS")))
                    End If
                End If
            End If

            ' Payment modes '1' and '2' carry no beneficiary account: one blank type character
            ' plus 34 blanks. Any other mode writes the type digit and VIR_IBAN, with the same
            ' IBAN/four-space rule as the header.
            If DirectCast(objRowCourant.Item("VIR_MODE_REG"), String) = "1" _
            OrElse objRowCourant.Item("VIR_MODE_REG").ToString = "2" Then
                strLigne = strLigne & " "
                strLigne = strLigne & ComblerString("", , " ", 34)
            Else
                Select Case objRowCourant.Item("VIR_TYPE").ToString
                    Case "1" 'IBAN
                        strLigne = strLigne & "1"
                    Case "2" 'Compte
                        strLigne = strLigne & "2"
                    Case Else '0 compte standard
                        strLigne = strLigne & "0"
                End Select

                Select Case objRowCourant.Item("VIR_TYPE").ToString
                    Case "1" 'IBAN
                        ' Numéro de compte bénéficiaire (34)
                        strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_IBAN").ToString, , " ", 34)
                    Case "0" 'Compte Standard
                        ' Numéro de compte bénéficiaire (34)
                        strLigne = strLigne & ComblerString(Space(4) & objRowCourant.Item("VIR_IBAN").ToString, , " ", 34)
                    Case "2"
                        ' Numéro de compte bénéficiaire (34)
                        strLigne = strLigne & ComblerString(Space(4) & objRowCourant.Item("VIR_IBAN").ToString, , " ", 34)
                End Select
            End If

            ' Adresse du bénéficiaire
            ' Nom Bénéficiaire (35)
            strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_RS"), , " ", 35)

            ' Null address lines become empty strings in the row before being padded to 35.
            If objRowCourant.Item("VIR_AD1") Is System.DBNull.Value Then _
                objRowCourant.Item("VIR_AD1") = ""
            If objRowCourant.Item("VIR_AD2") Is System.DBNull.Value Then _
                objRowCourant.Item("VIR_AD2") = ""
            If objRowCourant.Item("VIR_AD3") Is System.DBNull.Value Then _
                objRowCourant.Item("VIR_AD3") = ""

            ' Adresse Bénéficiaire (35*3)
            strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_AD1"), , " ", 35) _
              & ComblerString(objRowCourant.Item("VIR_AD2"), , " ", 35) _
              & ComblerString(objRowCourant.Item("VIR_AD3"), , " ", 35)

            ' The beneficiary's registration number (9 characters) is only written when field 17
            ' is false; otherwise the field is blank.
            If Not CBool(strDonneesSociete(17)) Then

                If objRowCourant.Item("VIR_IDNAT") Is System.DBNull.Value Then _
                        objRowCourant.Item("VIR_IDNAT") = ""
                ' Numéro d'inscription au CBE bénéficiaire (9)
                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_IDNAT"), , " ", 9)
            Else
                strLigne = strLigne & ComblerString("", , " ", 9)
            End If
            ' Code méthode annonce virement (8)
            strLigne = strLigne & ComblerString("", , " ", 8)
            ' Code Pays Bénéficiaire (2)
            strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BENEF_CODEPAYS"), , " ", 2)
            ' RefOperation (16)
            strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_REF_OPE"), , " ", 16)

            'virement simple pas de virunit

            If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES Then
                ' Grouped-transfer nodes always write qualifier 'T'. Elsewhere, 'D' is written
                ' only when gintQualifiantMontantOrdre is 1 and the row's
                ' VIR_QUALIFIANT_MONTANT_ORDRE is exactly 'D'. A null or any other value gives
                ' 'T'.
                strLigne = strLigne & "T"
            Else
                If gintQualifiantMontantOrdre = 1 Then
                    If objRowCourant.Item("VIR_QUALIFIANT_MONTANT_ORDRE") Is System.DBNull.Value Then
                        strLigne = strLigne & "T"
                    Else
                        If objRowCourant.Item("VIR_QUALIFIANT_MONTANT_ORDRE").ToString = "D" Then
                            strLigne = strLigne & "D"
                        Else
                            strLigne = strLigne & "T"
                        End If
                    End If
                Else
                    strLigne = strLigne & "T"
                End If
            End If

            ' The amount that follows is formatted by FormaterMontantRemise from the value and its
            ' decimal count, then zero-filled to 14. The decimal count is written next as a single
            ' character, and DirectCast requires VIR_NBDECIMALE to hold an Integer.
            strLigne = strLigne & ComblerString("", , " ", 4)


            ' Montant (14)
            strLigne = strLigne & ComblerString(FormaterMontantRemise(objRowCourant.Item("VIR_MONTANT"), objRowCourant.Item("VIR_NBDECIMALE")), True, "0", 14)
            ' Nombre de Décimales (1)
            strLigne = strLigne & CStr(DirectCast(objRowCourant.Item("VIR_NBDECIMALE"), Integer))
            ' Filler (1)
            strLigne = strLigne & " "
            ' Eco bénéficiare (3)
            strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_ECO"), , " ", 3)
            ' Pays Bce (2)

            If Not CBool(strDonneesSociete(17)) Then

                ' The BDF country is written only when field 17 is false; otherwise it is 2
                ' blanks.
                If objRowCourant.Item("VIR_CODEPAYS_BDF") Is System.DBNull.Value Then _
                        objRowCourant.Item("VIR_CODEPAYS_BDF") = ""

                ' Code pays (2)
                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_CODEPAYS_BDF"), , " ", 2)
            Else
                strLigne = strLigne & ComblerString("", , " ", 2)
            End If

            ' Mode Réglement (1)
            strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_MODE_REG"), , " ", 1)
            ' Code Frais (2)
            strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_FRAIS"), , " ", 2)

            ' Both branches add 57 characters: 1 + 34 + 3 + 19 in the first, 57 blanks in the
            ' second. The record length therefore does not depend on field 17.
            If Not CBool(strDonneesSociete(17)) Then

                ' Code valeur (3)
                strLigne = strLigne & " "
                strLigne = strLigne & ComblerString("", , " ", 34)
                strLigne = strLigne & ComblerString("", , " ", 3)

                strLigne = strLigne & ComblerString("", , " ", 19)
            Else
                strLigne = strLigne & ComblerString("", , " ", 57)
            End If

            strLigne = strLigne & ComblerString("", , " ", 3)
            ' Date exécution (8)
            If intTypeRemise = 3 OrElse intTypeRemise = 4 Then
                strLigne = strLigne & ComblerString(Format(objRowCourant.Item("VIR_EXECUTION"), "yyyyMMdd"), , " ", 8)
            Else
                strLigne = strLigne & ComblerString("", , " ", 8)
            End If

            ' Devise (3)
            If intTypeRemise = 2 OrElse intTypeRemise = 4 Then
                strLigne = strLigne & objRowCourant.Item("VIR_DEVISE").ToString
            Else
                strLigne = strLigne & ComblerString("", , " ", 3)
            End If

            ' The counter moves on even when the write below fails.
            intNumEnregistrement = intNumEnregistrement + 1

            ' The amount is added in the same formatted form that is written, so the total record
            ' agrees with the detail records.
            dblTotalRemise = dblTotalRemise + FormaterMontantRemise(objRowCourant.Item("VIR_MONTANT"), objRowCourant.Item("VIR_NBDECIMALE"))

            If Not FichierRemise.EcrireFichier(strLigne) Then blnErreurCreationEnregistrement = True

            ' The bank record is skipped after a failed write, and for payment modes '1', '2' or
            ' empty. For other modes it describes the beneficiary's bank: name, three address
            ' lines, BIC (11), country (2) and 157 blanks.
            If Not blnErreurCreationEnregistrement AndAlso _
                objRowCourant.Item("VIR_MODE_REG").ToString <> "1" AndAlso _
                objRowCourant.Item("VIR_MODE_REG").ToString <> "2" AndAlso _
                objRowCourant.Item("VIR_MODE_REG").ToString <> "" Then
                strLigne = ""

                strLigne = strLigne & "05"
                ' OperationCode (2)
                strLigne = strLigne & strCodeOperation
                ' Numéro d'enregistrement dans la remise (5)
                strLigne = strLigne & CreerNumeroEnregistrementRemise(intNumEnregistrement)

                If objRowCourant.Item("VIR_BQE_NOM") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_BQE_NOM") = ""

                ' Nom de la banque (35)
                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQE_NOM"), , " ", 35)

                If objRowCourant.Item("VIR_BQE_AD1") Is System.DBNull.Value Then _
                        objRowCourant.Item("VIR_BQE_AD1") = ""
                If objRowCourant.Item("VIR_BQE_AD2") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_BQE_AD2") = ""
                If objRowCourant.Item("VIR_BQE_AD3") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_BQE_AD3") = ""

                ' Adresse Banque (35*3)
                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQE_AD1"), , " ", 35) _
                   & ComblerString(objRowCourant.Item("VIR_BQE_AD2"), , " ", 35) _
                   & ComblerString(objRowCourant.Item("VIR_BQE_AD3"), , " ", 35)
                If objRowCourant.Item("VIR_BQE_BIC") Is System.DBNull.Value Then _
                            objRowCourant.Item("VIR_BQE_BIC") = ""
                ' Code BIC Banque (11)
                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQE_BIC"), , " ", 11)
                ' Pays de la banque (2)
                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQE_CODEPAYS"), , " ", 2)
                'Debloquage suite a erreur remise de virement le 29/08/2007

                strLigne = strLigne & ComblerString("", , " ", 157)

                ' The counter moves on for the bank record, so the next record of this transfer
                ' gets the following number.
                intNumEnregistrement = intNumEnregistrement + 1
                If Not FichierRemise.EcrireFichier(strLigne) Then blnErreurCreationEnregistrement = True

            End If

            If Not blnErreurCreationEnregistrement Then
                ' The intermediary-bank record needs field 17 to be false, and either a BIC or
                ' both a name and a country. Example: a name with no BIC and an empty country
                ' writes no '06' record.
                If Not CBool(strDonneesSociete(17)) Then
                    ' insertion banque intermediaire
                    If (Not objRowCourant.Item("VIR_BQEINTERMEDIAIRE_BIC") Is System.DBNull.Value _
                           AndAlso objRowCourant.Item("VIR_BQEINTERMEDIAIRE_BIC").ToString <> "") _
                        OrElse Not (objRowCourant.Item("VIR_BQEINTERMEDIAIRE_NOM") Is System.DBNull.Value _
                            OrElse objRowCourant.Item("VIR_BQEINTERMEDIAIRE_NOM").ToString = "" _
                            OrElse objRowCourant.Item("VIR_BQEINTERMEDIAIRE_PAYS") Is System.DBNull.Value _
                            OrElse objRowCourant.Item("VIR_BQEINTERMEDIAIRE_PAYS").ToString = "") Then

                        strLigne = ""

                        strLigne = strLigne & "06"
                        ' OperationCode (2)
                        strLigne = strLigne & strCodeOperation
                        ' Numéro d'enregistrement dans la remise (5)
                        strLigne = strLigne & CreerNumeroEnregistrementRemise(intNumEnregistrement)

                        ' OTO 0.B.71
                        If objRowCourant.Item("VIR_BQEINTERMEDIAIRE_NOM") Is System.DBNull.Value Then _
                            objRowCourant.Item("VIR_BQEINTERMEDIAIRE_NOM") = ""

                        strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQEINTERMEDIAIRE_NOM"), , " ", 35)

                        If objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD1") Is System.DBNull.Value Then _
                            objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD1") = ""
                        If objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD2") Is System.DBNull.Value Then _
                            objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD2") = ""
                        If objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD3") Is System.DBNull.Value Then _
                            objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD3") = ""

                        strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD1"), , " ", 35) _
                           & ComblerString(objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD2"), , " ", 35) _
                           & ComblerString(objRowCourant.Item("VIR_BQEINTERMEDIAIRE_AD3"), , " ", 35)

                        If objRowCourant.Item("VIR_BQEINTERMEDIAIRE_BIC") Is System.DBNull.Value Then _
                                objRowCourant.Item("VIR_BQEINTERMEDIAIRE_BIC") = ""

                        strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQEINTERMEDIAIRE_BIC"), , " ", 11)

                        If objRowCourant.Item("VIR_BQEINTERMEDIAIRE_PAYS") Is System.DBNull.Value Then _
                                objRowCourant.Item("VIR_BQEINTERMEDIAIRE_PAYS") = ""

                        strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_BQEINTERMEDIAIRE_PAYS"), , " ", 2)

                        'Debloquage ligne suite a erreur remise de virement le 29/08/2007
                        strLigne = strLigne & ComblerString("", , " ", 157)

                        intNumEnregistrement = intNumEnregistrement + 1
                        If Not FichierRemise.EcrireFichier(strLigne) Then blnErreurCreationEnregistrement = True

                    End If
                End If
            End If

            If Not blnErreurCreationEnregistrement Then
                strLigne = ""

                ' Motif record: four motif lines of 35 characters, then 37 characters of exchange
                ' data, three RC lines of 35 characters and 28 blanks.
                strLigne = strLigne & "07"
                ' OperationCode (2)
                strLigne = strLigne & strCodeOperation
                ' Numéro d'enregistrement dans la remise (5)
                strLigne = strLigne & CreerNumeroEnregistrementRemise(intNumEnregistrement)

                If objRowCourant.Item("VIR_MOTIF1") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_MOTIF1") = ""

                If objRowCourant.Item("VIR_MOTIF2") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_MOTIF2") = ""

                If objRowCourant.Item("VIR_MOTIF3") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_MOTIF3") = ""

                If objRowCourant.Item("VIR_MOTIF4") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_MOTIF4") = ""

                ' 4 lignes supplémentaires pour le motif de paiement (35*4)
                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_MOTIF1"), , " ", 35) & _
                                               ComblerString(objRowCourant.Item("VIR_MOTIF2"), , " ", 35) & _
                                               ComblerString(objRowCourant.Item("VIR_MOTIF3"), , " ", 35) _
                                               & ComblerString(objRowCourant.Item("VIR_MOTIF4"), , " ", 35)

                If Not CBool(strDonneesSociete(17)) Then

                    ' The exchange data is 'O' followed by contract reference, purchase date and
                    ' rate, but only when the reference is non-empty and a purchase date exists.
                    ' Otherwise it is 'N' with blanks and 12 zeros. Both forms take 37 characters,
                    ' as do the 37 blanks used when field 17 is true.
                    If Not objRowCourant.Item("VIR_REF_CONTRAT") Is System.DBNull.Value _
                            AndAlso objRowCourant.Item("VIR_REF_CONTRAT").ToString <> "" _
                            AndAlso Not objRowCourant.Item("VIR_DATE_ACHAT") Is System.DBNull.Value Then

                        ' Informations de Change Remplies
                        strLigne = strLigne & "O"
                        ' Référence unique de contrat (16)
                        strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_REF_CONTRAT"), , " ", 16)
                        ' Date Achat (8)
                        strLigne = strLigne & ComblerString(Format(objRowCourant.Item("VIR_DATE_ACHAT"), "yyyyMMdd"), , " ", 8)
                        ' Taux de change (12)
                        If Fix(CDbl(objRowCourant.Item("VIR_TAUX"))) < 10000 Then
                            ' The rate is written with eight implied decimals: 1.5 becomes
                            ' 150000000, zero-filled to 000150000000. Its integer part must stay
                            ' below 10000 for the result to fit in 12 digits. A larger rate shows
                            ' message 5908 and marks the build as failed.
                            strLigne = strLigne & ComblerString(CDbl(objRowCourant.Item("VIR_TAUX")) * (100000000), True, "0", 12)
                        Else
                            AlerteAfficherMessage(5908)
                            ' The error flag stays set for the rest of the loop. The False result
                            ' makes VirementsInternationauxCreerRemise delete or restore the file.
                            blnErreurCreationEnregistrement = True
                        End If
                    Else
                        ' Informations de Change Non Remplies
                        strLigne = strLigne & "N"
                        ' Référence unique de contrat (16)
                        strLigne = strLigne & ComblerString("", , " ", 16)
                        ' Date Achat (8)
                        strLigne = strLigne & ComblerString("", , " ", 8)
                        ' Taux de change (12)
                        strLigne = strLigne & ComblerString("", , "0", 12)
                    End If
                Else
                    strLigne = strLigne & ComblerString("", , " ", 37)
                End If


                '
                If objRowCourant.Item("VIR_RC1") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_RC1") = ""
                If objRowCourant.Item("VIR_RC2") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_RC2") = ""
                If objRowCourant.Item("VIR_RC3") Is System.DBNull.Value Then _
                    objRowCourant.Item("VIR_RC3") = ""

                strLigne = strLigne & ComblerString(objRowCourant.Item("VIR_RC1"), , " ", 35) _
                    & ComblerString(objRowCourant.Item("VIR_RC2"), , " ", 35) _
                    & ComblerString(objRowCourant.Item("VIR_RC3"), , " ", 35)

                strLigne = strLigne & ComblerString("", , " ", 28)

                intNumEnregistrement = intNumEnregistrement + 1

                If Not FichierRemise.EcrireFichier(strLigne) Then blnErreurCreationEnregistrement = True
            End If
        Next
        '
        If blnErreurCreationEnregistrement Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Appends the closing '08' record. It holds the current record number, today's date, the
    ''' company's registration number (field 7) and the remise reference. Then come the ordering
    ''' account and BIC, chosen by field 17 as in the header, the emitter number, and dblTotalRemise
    ''' zero-filled to 18 characters. The total is then reset to 0.
    ''' </summary>
    Private Function VirementsInternationauxCreerTotalRemise(ByVal strCodeOperation As String, ByVal strNumEmeteur As String, ByVal strDonneesSociete() As String, Optional ByVal strReferenceRemise As String = "") As Boolean
        Dim FichierRemise As GestionDesFichiers.GestionFichier
        Dim strLigne As String


        ' Like the other writers, this one reopens the file under the global name.
        FichierRemise = New GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)

        strLigne = ""


        strLigne = strLigne & "08"
        ' OperationCode (2)
        strLigne = strLigne & strCodeOperation

        ' Numéro d'enregistrement dans la remise (5)
        strLigne = strLigne & CreerNumeroEnregistrementRemise(intNumEnregistrement)

        ' Code sécurisation (8)
        strLigne = strLigne & ComblerString(Format(Today(), "yyyyMMdd"), , " ", 8)

        ' Filler (140)
        strLigne = strLigne & ComblerString("", , " ", 140)

        ' Numéro CBE de la société (14)
        strLigne = strLigne & ComblerString(strDonneesSociete(7), , " ", 14)

        ' Référence de la Remise (16)
        strLigne = strLigne & ComblerString(strReferenceRemise, , " ", 16)

        ' Filler (11)
        strLigne = strLigne & ComblerString("", , " ", 11)

        ' When field 17 is false, the type comes from field 8 and the account from field 5; when
        ' true, from fields 18 and 19. The header's IBAN/four-space rule applies in both cases.
        If Not CBool(strDonneesSociete(17)) Then

            Select Case strDonneesSociete(8)
                Case "1" 'IBAN
                    strLigne = strLigne & "1"
                Case "2" 'Compte
                    strLigne = strLigne & "2"
                Case Else '0 compte standard
                    strLigne = strLigne & "0"
            End Select


            Select Case strDonneesSociete(8)
                Case "1" 'IBAN
                    ' Numéro de compte (34)
                    strLigne = strLigne & ComblerString(strDonneesSociete(5), , " ", 34)
                Case "0" 'Compte standard
                    ' Numéro de compte (34)
                    strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(5), , " ", 34)
                Case "2" 'Compte
                    ' Numéro de compte (34)
                    strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(5), , " ", 34)
            End Select

        Else

            Select Case strDonneesSociete(18)
                Case "1" 'IBAN
                    strLigne = strLigne & "1"
                Case "2" 'Compte
                    strLigne = strLigne & "2"
                Case Else '0 compte standard
                    strLigne = strLigne & "0"
            End Select


            Select Case strDonneesSociete(18)
                Case "1" 'IBAN
                    ' Numéro de compte (34)
                    strLigne = strLigne & ComblerString(strDonneesSociete(19), , " ", 34)
                Case "0" 'Compte standard
                    ' Numéro de compte (34)
                    strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(19), , " ", 34)
                Case "2" 'Compte
                    ' Numéro de compte (34)
                    strLigne = strLigne & ComblerString(Space(4) & strDonneesSociete(19), , " ", 34)
            End Select

        End If


        If Not CBool(strDonneesSociete(17)) Then

            ' Code BIC Banque + pays (3)
            strLigne = strLigne & ComblerString(strDonneesSociete(9), , " ", 3)
        Else
            ' Code BIC Banque + pays (3)
            strLigne = strLigne & ComblerString(strDonneesSociete(20), , " ", 3)
        End If
        '
        ' Numéro Emeteur final (16)
        strLigne = strLigne & ComblerString(strNumEmeteur, , " ", 16)

        ' dblTotalRemise holds the sum of the detail amounts, in the form produced by
        ' FormaterMontantRemise.
        strLigne = strLigne & ComblerString(dblTotalRemise.ToString, True, "0", 18)
        '
        strLigne = strLigne & ComblerString("", , " ", 49)
        '
        intNumEnregistrement = intNumEnregistrement + 1
        dblTotalRemise = 0
        '
        If Not FichierRemise.EcrireFichier(strLigne) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Pads the record number on the left with zeros. The loop adds 6 minus the number of digits as
    ''' zeros, so 1 gives '000001' and 42 gives '000042'. A number of six or more digits is returned
    ''' unchanged.
    ''' </summary>
    Private Function CreerNumeroEnregistrementRemise(ByVal intNumEnregistrement As Integer) As String
        Dim i As Integer = 0
        Dim strNumEnregistrement As String = ""
        For i = 0 To 5 - Len(intNumEnregistrement.ToString)
            strNumEnregistrement = strNumEnregistrement & "0"
        Next
        strNumEnregistrement = strNumEnregistrement & intNumEnregistrement

        Return strNumEnregistrement
    End Function
#End Region

#Region "Maintenance automatique des bases"
#Region "MT_VirementsInternationaux"
    ''' <summary>
    ''' Repairs the group table and appends a report to lstRapport. Group entries whose account no
    ''' longer exists are deleted; this also removes the placeholders, whose DOB_CODE -100 matches
    ''' no account. The group names read before that delete are then compared with the names left
    ''' afterwards. Every name that disappeared gets its placeholder back in one transaction.
    ''' </summary>
    Public Sub MaintenanceVirementInternationaux(ByVal lstRapport As System.Text.StringBuilder)
        Dim tblRepere As DataTable
        Dim tblViewRepere As DataView
        Dim nbSuppr As Integer
        Dim listeRepAAjouter As List(Of String)

        With lstRapport
            .AppendLine(Now.ToString & " - " & _
                        "Maintenance des bases du Module de Virement International")

            'Récupération des repères bénéficiaires dans la table REPERE_BENEFICIAIRE
            'et des repères bénéficaires dans la vue 
            tblRepere = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT BENEF_REPERE FROM REPERE_BENEFICIAIRE", AccesModules.ListeModule.ModuleVIRINT.BDD)
            ' nbSuppr is the value ExecuterRequete returns for the DELETE, and it is reported
            ' below as the number of rows removed.
            nbSuppr = BaseDeDonnees.ExecuterRequete("DELETE FROM REPERE_BENEFICIAIRE WHERE DOB_CODE NOT IN (SELECT DOB_CODE FROM DOMICILIATION_BENEFICIAIRE)", _
                                                    AccesModules.ListeModule.ModuleVIRINT.BDD)

            ' The view is sorted on BENEF_REPERE so each earlier name can be looked up with Find;
            ' -1 means the name no longer exists.
            tblViewRepere = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT BENEF_REPERE FROM REPERE_BENEFICIAIRE", _
                                                                            AccesModules.ListeModule.ModuleVIRINT.BDD), _
                                         "", "BENEF_REPERE", _
                                         DataViewRowState.CurrentRows)

            If nbSuppr > 0 Then
                .AppendLine(Now.ToString & " - " & _
                            "Suppression de " & nbSuppr & _
                            " donnée" & Pluriel(nbSuppr) & " périmée" & _
                            Pluriel(nbSuppr))
            Else
                .AppendLine(Now.ToString & " - Aucune suppression de données")
            End If

            listeRepAAjouter = New List(Of String)
            ' Each name present before the delete is looked up among the names left after it.
            For Each rowRepere As DataRow In tblRepere.Rows
                If tblViewRepere.Find(rowRepere.Item("BENEF_REPERE")) = -1 Then
                    'Cela signifie que l'enregistrement n'est pas prèsent dans REPERE_BENEFICIAIRE 
                    listeRepAAjouter.Add("INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE" & _
                                            ", BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_AUTO, BENEF_PERIODICITE" & _
                                            ", BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE, BENEF_CODEPAYS_BDF )" & _
                                          " VALUES ( " & -100 & _
                                          ", " & -100 & _
                                          ", '" & Replace(TransformeCStr(rowRepere.Item("BENEF_REPERE")), "'", "''") & "'" & _
                                          ", '" & 0 & "', NULL, NULL, " & 0 & _
                                          ", NULL, NULL, NULL, NULL, NULL, NULL, NULL );")
                End If
            Next

            ' The INSERT statements match the one in VirementsInternationauxAjouterGroupe. An
            ' empty list is passed when no group disappeared.
            BaseDeDonnees.ExecuterTransaction(listeRepAAjouter, AccesModules.ListeModule.ModuleVIRINT.BDD)
        End With
    End Sub
#End Region
#End Region
End Module
