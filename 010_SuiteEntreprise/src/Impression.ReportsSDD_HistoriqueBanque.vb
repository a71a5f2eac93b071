' Builds two DevExpress reports for the SEPA direct debit module: the history of one selected
' remittance and the list of international banks with their country names. Both methods test the
' module-level strEtatSpecial. When it is Nothing, they build Rapport themselves; otherwise they
' hand over to the "arriving at execution" report builders. The history path chains three queries
' (the remittance's debits, its DOS_CODE, then the matching company domiciliation) and combines
' them with the grid's selected row and the four-character sort code in General.gstrTriBordereaux.
' When the history method's debit or company query returns no rows, it leaves Rapport as Nothing,
' so callers must handle a missing report.
Imports System.Data.SqlClient
Imports TurboDLL
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid


Partial Module Impression
#Region "Déclaration de variables"

#End Region

#Region "1. Module SEPA DD"

#Region "1.8 Historique des dd "


    Private Sub CreerReportDocumentSDD_HISTORIQUE()
        'en entrée
        Dim strBase As String
        strBase = "SE_SEPA_DD.accdb"


        'Impression normale
        If strEtatSpecial Is Nothing Then
            'récupération des débits directs de la remise
            Dim dtDebitDirect As DataTable
            ' The LEFT JOIN keeps debits that have no ultimate debtor. The join needs both the
            ' destination id and the name to match. Ultimate-debtor columns are re-exposed under
            ' *_OPERANT_BIS aliases so they do not collide with the debit's own ULTDBT_RS and
            ' ID_DEST.
            Dim strSQL As String = " SELECT debit_direct.*,  ULTIMATE_DEBTOR.*,  debit_direct.ID_DEST AS ID_DEST,  ULTIMATE_DEBTOR.ULTDBT_RS AS NOM_OPERANT_BIS,  debit_direct.ULTDBT_RS AS ULTDBT_RS,  ULTIMATE_DEBTOR.ULTDBT_AD1 AS ADRESSE1_OPERANT_BIS,  ULTIMATE_DEBTOR.ULTDBT_AD2 AS ADRESSE2_OPERANT_BIS,  ULTIMATE_DEBTOR.ULTDBT_IDENT AS IDENTIFIANT_OPERANT_BIS  FROM debit_direct LEFT JOIN ULTIMATE_DEBTOR ON  (ULTIMATE_DEBTOR.ID_DEST = debit_direct.ID_DEST AND debit_direct.ULTDBT_RS = ULTIMATE_DEBTOR.ULTDBT_RS)  WHERE REDD_NUM = " & General.gintIdElementSelectionne & ";"

            dtDebitDirect = New DataTable
            dtDebitDirect = Nothing
            dtDebitDirect = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)

            ' With no debits for the remittance, no report is produced and the caller gets Rapport
            ' = Nothing.
            If (dtDebitDirect Is Nothing) OrElse ((Not dtDebitDirect Is Nothing) AndAlso (dtDebitDirect.Rows.Count = 0)) Then
                Rapport = Nothing
                Return
            End If

            '-- récupération de la sélection dans le grid
            Dim gridviewEnCours As GridView = DataGrid1.DatagridRecupererView()
            Dim ligneEnCours As DataRow
            ligneEnCours = DataGrid1.DataGridRecupererLigneSelectionnee(gridviewEnCours)

            'recup code user emetteur
            Dim strSQLCodeEmetteur As String
            Dim dtCodeEmetteur As DataTable
            Dim intEtab As Integer

            strSQLCodeEmetteur = "SELECT REMISE_DD.DOS_CODE, ULTCDT_RS, ULTCDT_AD1, ULTCDT_AD2 FROM REMISE_DD " & _
              " WHERE REMISE_DD.REDD_NUM = " & General.gintIdElementSelectionne & ";" 'C'est un code utilisé seulement pour créditeurs qui sont les débiteurs

            dtCodeEmetteur = New DataTable
            dtCodeEmetteur = BaseDeDonnees.RecupererDonneesBase(strSQLCodeEmetteur, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)

            ' The remittance's DOS_CODE chooses which company domiciliation and emitter number
            ' appear on the report.
            intEtab = dtCodeEmetteur.Rows(0).Item("DOS_CODE")

            Dim strSQLSociete As String
            Dim dtSociete As DataTable


            ' Null DOS_TYPE defaults to '1' for IBAN formatting, and an empty or null agency falls
            ' back to the account title. Quotes in the company name are doubled so the literal
            ' stays valid, and only the emitter number registered for the SDD application is
            ' joined.
            strSQLSociete = "SELECT DISTINCTROW SOCIETE.SOC_NOM, " & _
            " SOCIETE.SOC_SIRET, " & _
            " DOMICILIATION_SOCIETE.DOS_IBAN, " & _
            " DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
            " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '1', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, " & _
            " DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
            " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, " & _
            " DOMICILIATION_SOCIETE.DOS_DEVISE, " & _
            " DOMICILIATION_SOCIETE.DOS_NUMFAX, " & _
            " NO_EMETTEUR.DOS_EMETTEUR,  CONTACT.CTC_NOM AS CONTACT,  CONTACT.CTC_TEL,  CONTACT.CTC_FAX " & _
            " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT)" & _
            " INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
            " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intEtab & " AND SOCIETE.SOC_NOM =  '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AND NO_EMETTEUR.APPL_CODE = 'SDD' ;"

            dtSociete = New DataTable
            dtSociete = BaseDeDonnees.RecupererDonneesBase(strSQLSociete, AccesModules.ListeModule.ModuleSociete.BDD)

            'On affiche que s'il y a des coordonnées de société qui corresondent au code emetteur
            If (dtSociete Is Nothing) OrElse ((Not dtSociete Is Nothing) AndAlso (dtSociete.Rows.Count = 0)) Then
                ' The report is produced only when company details exist for this DOS_CODE and
                ' company name.
                Rapport = Nothing
                Return
            End If

            ' Tri
            Dim strChampTri1 As String
            strChampTri1 = "DD_MONTANT"
            ' gstrTriBordereaux must hold at least four characters: position 0 is the first sort
            ' field, 1 its direction, 2 the second field and 3 its direction. A field code of "1"
            ' gives DD_RS, "2" gives DD_EXECUTION and anything else DD_MONTANT.
            If General.gstrTriBordereaux.Substring(0, 1) = "1" Then
                strChampTri1 = "DD_RS"
            ElseIf General.gstrTriBordereaux.Substring(0, 1) = "2" Then
                strChampTri1 = "DD_EXECUTION"
            End If
            Dim strChampTri2 As String
            strChampTri2 = "DD_MONTANT"
            If General.gstrTriBordereaux.Substring(2, 1) = "1" Then
                strChampTri2 = "DD_RS"
            ElseIf General.gstrTriBordereaux.Substring(2, 1) = "2" Then
                strChampTri2 = "DD_EXECUTION"
            End If

            Dim strChampTri() As String = {strChampTri1, strChampTri2}

            Dim strChampTriDE(0 To 1) As String
            Dim SensTriDevExpress(0 To 1) As DevExpress.XtraReports.UI.XRColumnSortOrder
            strChampTriDE(0) = strChampTri1
            strChampTriDE(1) = strChampTri2

            ' Direction "0" is ascending and any other character descending. For example, "1020"
            ' sorts by DD_RS ascending, then DD_EXECUTION ascending.
            SensTriDevExpress(0) = IIf(General.gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
            SensTriDevExpress(1) = IIf(General.gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)


            '-- récupération de la sélection dans le grid
            ligneEnCours = Nothing
            ' The grid's current selection is read again just before its fields are used; it
            ' supplies the remittance date, total, debit count and reference.
            gridviewEnCours = DataGrid1.DatagridRecupererView()
            ligneEnCours = DataGrid1.DataGridRecupererLigneSelectionnee(gridviewEnCours)

            'on récupère la date en cours
            Dim CurrentDate As String = ""
            If ligneEnCours("REDD_DATE") IsNot DBNull.Value Then
                ' A null remittance date leaves an empty string rather than failing in CDate.
                CurrentDate = CDate(ligneEnCours("REDD_DATE")).ToShortDateString
            End If

            ' Every nullable column is turned into an empty string before reaching the report. The
            ' IBAN is formatted with its type and country code. The total comes from the selected
            ' grid row, formatted to two decimals, and a null total prints as 0.
            Rapport = New XR_SDD_Historique(dtDebitDirect, _
            IIf(dtCodeEmetteur.Rows(0).Item("ULTCDT_RS") Is DBNull.Value, "", dtCodeEmetteur.Rows(0).Item("ULTCDT_RS")), _
            IIf(dtCodeEmetteur.Rows(0).Item("ULTCDT_AD1") Is DBNull.Value, "", dtCodeEmetteur.Rows(0).Item("ULTCDT_AD1")), _
            IIf(dtCodeEmetteur.Rows(0).Item("ULTCDT_AD2") Is DBNull.Value, "", dtCodeEmetteur.Rows(0).Item("ULTCDT_AD2")), _
            IIf(dtSociete.Rows(0).Item("SOC_NOM") Is DBNull.Value, "", dtSociete.Rows(0).Item("SOC_NOM")), _
            IIf(dtSociete.Rows(0).Item("SOC_SIRET") Is DBNull.Value, "", dtSociete.Rows(0).Item("SOC_SIRET")), _
            IIf(dtSociete.Rows(0).Item("DOS_AGENCE") Is DBNull.Value, "", dtSociete.Rows(0).Item("DOS_AGENCE")), _
            IIf(dtSociete.Rows(0).Item("DOS_IBAN") Is DBNull.Value, "", General.GeneralFormaterIbanBban(dtSociete.Rows(0).Item("DOS_IBAN"), dtSociete.Rows(0).Item("DOS_TYPE2"), dtSociete.Rows(0).Item("DOS_CODEPAYS"))), _
            IIf(dtSociete.Rows(0).Item("DOS_NUMFAX") Is DBNull.Value, "", dtSociete.Rows(0).Item("DOS_NUMFAX")), _
            IIf(dtSociete.Rows(0).Item("DOS_EMETTEUR") Is DBNull.Value, "", dtSociete.Rows(0).Item("DOS_EMETTEUR")), _
            IIf(dtSociete.Rows(0).Item("CONTACT") Is DBNull.Value, "", dtSociete.Rows(0).Item("CONTACT")), _
            IIf(dtSociete.Rows(0).Item("CTC_TEL") Is DBNull.Value, "", dtSociete.Rows(0).Item("CTC_TEL")), _
            IIf(dtSociete.Rows(0).Item("CTC_FAX") Is DBNull.Value, "", dtSociete.Rows(0).Item("CTC_FAX")), _
            IIf(dtSociete.Rows(0).Item("DOS_BANQUE") Is DBNull.Value, "", dtSociete.Rows(0).Item("DOS_BANQUE")), _
            IIf(dtSociete.Rows(0).Item("DOS_DEVISE") Is DBNull.Value, "", dtSociete.Rows(0).Item("DOS_DEVISE")), _
            IIf(ligneEnCours.Item("DD_MONTANT") Is DBNull.Value, TurboDLL.General.FormaterMontant(0, 2), TurboDLL.General.FormaterMontant(ligneEnCours.Item("DD_MONTANT"), 2)), _
            General.gintMediaUtilise, _
            IIf(ligneEnCours.Item("NB_SDD") Is DBNull.Value, "", ligneEnCours.Item("NB_SDD")), _
            IIf(ligneEnCours.Item("REDD_REF_ID") Is DBNull.Value, "", ligneEnCours.Item("REDD_REF_ID")), _
            CurrentDate, _
             strChampTriDE, _
            SensTriDevExpress)

            ' Export goes straight to a save-file dialog without first showing the export options.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Else
            ' Special states print an execution-due report instead; an unrecognised value builds
            ' nothing here.
            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
            End Select

        End If
    End Sub
#End Region

#Region "1.9 Banques SDD"
    Private Sub CreerReportDocumentSDD_BANQUE()
        'en entrée
        Dim strBase As String
        strBase = "SE_SEPA_DD.accdb"

        'Impression normale
        If strEtatSpecial Is Nothing Then
            'Ticket 72 : R7- Création du pays, de la devise par défaut et ajouter le libellé du pays => 2) Ajouter une correspondance entre le code pays et le libellé du pays pour la liste des banques SDD (pour l'international)
            Dim dtSource As New DataTable
            ' The report is built from the grid's current table. The country label column is added
            ' only when absent, so printing the same table again does not try to add it twice.
            dtSource = DataGrid1.DataGridRecupererTable
            If Not dtSource.Columns.Contains("PAYS_BANQUE") Then
                dtSource.Columns.Add(New DataColumn("PAYS_BANQUE"))
            End If

            'A partir de la table PAYS de la base SE_PAYS_DEVISE, on récupère le libellé du pays 
            Dim dtpaysdevise As New DataTable
            Dim strsql As String = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS" & " ORDER BY DEV_ISO_PAYS;"
            ' Country codes and labels come from the PAYS table of the country/currency database.
            dtpaysdevise = BaseDeDonnees.RecupererDonneesBase(strsql, BaseDeDonnees.ListeBDD.PAYSDEVISE)

            'ensuite pour ajouter le libellé du pays : Boucle sur les enregistrements du tableau source et recherche du libellé pays 
            'à partir de la table PAYS de la base SE_PAYS_DEVISE 
            Dim dvPays As New DataView(dtpaysdevise)
            dvPays.Sort = "DEV_ISO_PAYS"
            Dim row As DataRow

            ' Each bank's BQE_CODEPAYS is looked up in PAYS and the first match supplies
            ' PAYS_BANQUE. A bank whose code has no match keeps whatever that column already held.
            ' When PAYS is empty, no lookup is done.
            For Each row In dtSource.Rows
                If dvPays.Table.Rows.Count > 0 Then
                    Dim rowsLIBPAYS() As DataRow = Nothing
                    rowsLIBPAYS = dtpaysdevise.Select("DEV_ISO_PAYS = '" & row("BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                    If rowsLIBPAYS.Length <> 0 Then
                        row("PAYS_BANQUE") = rowsLIBPAYS(0)("DEV_INTITULE_PAYS")
                    End If
                End If
            Next

            'on récupère le sens et le champ de tri
            RecupererTriFrame2()
            Dim strChampTriDE(0) As String
            Dim SensTriDE(0) As DevExpress.XtraReports.UI.XRColumnSortOrder
            ' The field and direction come from module-level strChampTri and SensTriDevExpress,
            ' which the comment above ties to RecupererTriFrame2. Only BQE_NOM and BQE_PAYS are
            ' kept as sort fields.
            Select Case strChampTri
                Case "BQE_NOM", "BQE_PAYS"
                    Dim strChampTriListe() As String = {strChampTri}
                    strChampTriDE(0) = strChampTri
                    SensTriDE(0) = SensTriDevExpress
                Case Else
                    'si le tri est différent, on trie par défaut sur le nom
                    strChampTri = "BQE_NOM"
                    Dim strChampTriDefaut() As String = {strChampTri}
                    strChampTriDE(0) = strChampTri
                    SensTriDE(0) = SensTriDevExpress
            End Select

            ' The report gets the enriched table, the strTri value, a translated title and the
            ' one-entry sort arrays.
            Rapport = New XR_SDD_BanquesListe(dtSource, strTri, _
               TurboDLL.General.Traduire("Liste des banques internationales"), strChampTriDE, SensTriDE)


            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Else
            ' As in the history report, a special state is handed to the execution-due builders
            ' instead of building the bank list.
            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
            End Select

        End If
    End Sub
#End Region

#End Region

End Module
