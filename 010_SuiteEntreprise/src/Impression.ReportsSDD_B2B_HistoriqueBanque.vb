' Builds DevExpress reports for SEPA B2B direct debits and stores each one in the shared Rapport
' variable: a history report for one selected remittance, and a list of banks with their country
' names. Each method first checks strEtatSpecial. When it is set, the method hands off to the
' matching special-state builder instead of building its own report. The history report reads
' detail lines, ultimate creditor and issuer company data through BaseDeDonnees, takes its sort
' keys from gstrTriBordereaux, and takes the amount, count and date from the grid's selected row.
' The bank list takes the grid's table, adds country names to it, and applies the last sort saved
' by RecupererTriFrame2.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.Charts.Printing
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports TurboDLL


Partial Module Impression
#Region "Déclaration des variables"

#End Region

#Region "Sous-program"

    ''' <summary>
    ''' Builds an XR_SDD_Historique for the remittance whose REDD_NUM is gintIdElementSelectionne.
    ''' gstrTriBordereaux must hold at least four characters, because positions 0 to 3 are read. The
    ''' remittance query must return a row, because its first row is read without a check.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_B2B_HISTORIQUE()
#Region "Déclaration des variables"
        Dim strConnectionString As String = "SE_SEPA_DD.accdb"
        Dim drPrevisionSelectionnee As DataRow 'Ligne selectionnée
        Dim dtDetailLigneDD As DataTable
        Dim dtUltimateCreditor As DataTable
        Dim dtEntreprise As DataTable 'Informations emetteur
        'Nom des champs triés
        Dim strChampsTri1 As String
        Dim strChampsTri2 As String
        Dim strToto As String()
        Dim strDescrTri As String()
        Dim ColSensTri As DevExpress.XtraReports.UI.XRColumnSortOrder()
        Dim intIdEmetteur As Integer
        Dim strDateTraitement As String
        Dim GridView As GridView
        Dim strSql As String
#End Region

        ' A Nothing state means the normal report. A state matching neither case builds nothing
        ' and leaves Rapport as it was.
        If strEtatSpecial Is Nothing Then

            ' The LEFT JOIN keeps every debit line of the remittance, even when no ultimate debtor
            ' matches on both ID_DEST and ULTDBT_RS. ID_DEST and ULTDBT_RS are aliased back from
            ' debit_direct so the debit line's own values are kept when no debtor matches, and the
            ' debtor's fields get *_OPERANT_BIS names.
            strSql = " SELECT debit_direct.*,  ULTIMATE_DEBTOR.*,  debit_direct.ID_DEST AS ID_DEST, " & _
                     " ULTIMATE_DEBTOR.ULTDBT_RS AS NOM_OPERANT_BIS,  debit_direct.ULTDBT_RS AS ULTDBT_RS, " & _
                     " ULTIMATE_DEBTOR.ULTDBT_AD1 AS ADRESSE1_OPERANT_BIS,  ULTIMATE_DEBTOR.ULTDBT_AD2 AS ADRESSE2_OPERANT_BIS, " & _
                     " ULTIMATE_DEBTOR.ULTDBT_IDENT AS IDENTIFIANT_OPERANT_BIS  FROM debit_direct LEFT JOIN ULTIMATE_DEBTOR ON " & _
                     " (ULTIMATE_DEBTOR.ID_DEST = debit_direct.ID_DEST AND debit_direct.ULTDBT_RS = ULTIMATE_DEBTOR.ULTDBT_RS) " & _
                     " WHERE REDD_NUM = " & gintIdElementSelectionne & ";"
            dtDetailLigneDD = New DataTable
            dtDetailLigneDD = Nothing
            dtDetailLigneDD = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)

            ' With no detail lines, Rapport is cleared so the caller gets no report rather than an
            ' empty one.
            If dtDetailLigneDD Is Nothing OrElse dtDetailLigneDD.Rows.Count = 0 Then
                Rapport = Nothing
                Exit Sub
            End If

            'Récupération de la ligne sélectionnée
            GridView = DataGrid1.DatagridRecupererView()
            drPrevisionSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(GridView)

            ' The remittance header supplies the issuer's domiciliation code (DOS_CODE) and the
            ' ultimate creditor's name and two address lines.
            strSql = "SELECT REMISE_DD.DOS_CODE, ULTCDT_RS, ULTCDT_AD1, ULTCDT_AD2 " & _
                     "FROM REMISE_DD " & _
                     " WHERE REMISE_DD.REDD_NUM = " & gintIdElementSelectionne & ";"
            dtUltimateCreditor = New DataTable
            dtUltimateCreditor = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)
            intIdEmetteur = dtUltimateCreditor.Rows(0).Item("DOS_CODE")

            ' A null DOS_TYPE defaults to '1', and an empty or null DOS_AGENCE falls back to
            ' DOS_INTITULE. Quotes in the company name are doubled for the SQL literal. The inner
            ' joins return no row when the domiciliation or the B2B issuer number is missing.
            strSql = "SELECT DISTINCTROW SOCIETE.SOC_NOM,  SOCIETE.SOC_SIRET,  DOMICILIATION_SOCIETE.DOS_IBAN," & _
            "  DOMICILIATION_SOCIETE.DOS_BANQUE,  IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '1', " & _
            "DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2,  DOMICILIATION_SOCIETE.DOS_CODEPAYS,  " & _
            "IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' ," & _
            " DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS " & _
            "DOS_AGENCE,  DOMICILIATION_SOCIETE.DOS_DEVISE,  DOMICILIATION_SOCIETE.DOS_NUMFAX,  " & _
            "NO_EMETTEUR.DOS_EMETTEUR,  CONTACT.CTC_NOM AS CONTACT,  CONTACT.CTC_TEL,  CONTACT.CTC_FAX  FROM" & _
            " ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN" & _
            " DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER " & _
            "JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE  " & _
            "WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intIdEmetteur & " AND SOCIETE.SOC_NOM " & _
            "=  '" & Replace(gstrSocieteSelectionne, "'", "''") & "' AND NO_EMETTEUR.APPL_CODE = 'B2B' ;"
            dtEntreprise = New DataTable
            dtEntreprise = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD, True)

            ' With no issuer data the report cannot show the sender block, so Rapport is cleared.
            If dtEntreprise Is Nothing OrElse dtEntreprise.Rows.Count = 0 Then
                Rapport = Nothing
                Exit Sub
            End If

            ' gstrTriBordereaux packs two sort keys. Characters 0 and 2 choose the field: "1"
            ' gives DD_RS, "2" gives DD_EXECUTION, and anything else gives DD_MONTANT. Characters
            ' 1 and 3 give the direction, with "0" meaning ascending. For example, "1020" sorts by
            ' DD_RS ascending, then by DD_EXECUTION ascending.
            strChampsTri1 = "DD_MONTANT"

            If gstrTriBordereaux.Substring(0, 1) = "1" Then
                strChampsTri1 = "DD_RS"
            Else
                If gstrTriBordereaux.Substring(0, 1) = "2" Then
                    strChampsTri1 = "DD_EXECUTION"
                End If
            End If

            ' Secondary key, read from character 2, using the same mapping as the primary key.
            strChampsTri2 = "DD_MONTANT"

            If gstrTriBordereaux.Substring(2, 1) = "1" Then
                strChampsTri2 = "DD_RS"
            Else
                If gstrTriBordereaux.Substring(2, 1) = "2" Then
                    strChampsTri2 = "DD_EXECUTION"
                End If
            End If

            strToto = {strChampsTri1, strChampsTri2}

            ' strDescrTri and ColSensTri are parallel arrays: the direction at index i applies to
            ' the field at index i.
            strDescrTri = {strChampsTri1, strChampsTri2}
            ' IIf returns Object, so each chosen value is cast back to XRColumnSortOrder.
            ColSensTri = {CType(IIf(gstrTriBordereaux.Substring(1, 1) = "0", _
                                XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending),  _
                                XRColumnSortOrder),  _
                                CType(IIf(gstrTriBordereaux.Substring(3, 1) = "0", _
                                 XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending),  _
                                 XRColumnSortOrder)}

            ' The selected row is read again just before its amount, count, reference and date are
            ' used.
            drPrevisionSelectionnee = Nothing
            GridView = DataGrid1.DatagridRecupererView()
            drPrevisionSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(GridView)

            ' The date stays an empty string when REDD_DATE is null; otherwise it is formatted as
            ' a short date in the current culture.
            strDateTraitement = ""
            If drPrevisionSelectionnee("REDD_DATE") IsNot DBNull.Value Then
                strDateTraitement = CType(drPrevisionSelectionnee("REDD_DATE"), DateTime).ToShortDateString()
            End If

            ' Each text argument becomes "" when its column is DBNull. The IBAN uses the
            ' short-circuit If, so GeneralFormaterIbanBban only runs on a non-null IBAN, formatted
            ' according to DOS_TYPE2 and DOS_CODEPAYS. A null DD_MONTANT is printed as
            ' FormaterMontant(0, 2).
            Rapport = New XR_SDD_Historique(dtDetailLigneDD, _
                                                IIf(dtUltimateCreditor.Rows(0).Item("ULTCDT_RS") Is DBNull.Value, "", dtUltimateCreditor.Rows(0).Item("ULTCDT_RS")), _
                                                IIf(dtUltimateCreditor.Rows(0).Item("ULTCDT_AD1") Is DBNull.Value, "", dtUltimateCreditor.Rows(0).Item("ULTCDT_AD1")), _
                                                IIf(dtUltimateCreditor.Rows(0).Item("ULTCDT_AD2") Is DBNull.Value, "", dtUltimateCreditor.Rows(0).Item("ULTCDT_AD2")), _
                                                IIf(dtEntreprise.Rows(0).Item("SOC_NOM") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("SOC_NOM")), _
                                                IIf(dtEntreprise.Rows(0).Item("SOC_SIRET") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("SOC_SIRET")), _
                                                IIf(dtEntreprise.Rows(0).Item("DOS_AGENCE") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("DOS_AGENCE")), _
                                                If(dtEntreprise.Rows(0).Item("DOS_IBAN") Is DBNull.Value, "", General.GeneralFormaterIbanBban(CStr(dtEntreprise.Rows(0).Item("DOS_IBAN")), dtEntreprise.Rows(0).Item("DOS_TYPE2"), dtEntreprise.Rows(0).Item("DOS_CODEPAYS"))) _
                                                , _
                                                IIf(dtEntreprise.Rows(0).Item("DOS_NUMFAX") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("DOS_NUMFAX")), _
                                                IIf(dtEntreprise.Rows(0).Item("DOS_EMETTEUR") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("DOS_EMETTEUR")), _
                                                IIf(dtEntreprise.Rows(0).Item("CONTACT") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("CONTACT")), _
                                                IIf(dtEntreprise.Rows(0).Item("CTC_TEL") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("CTC_TEL")), _
                                                IIf(dtEntreprise.Rows(0).Item("CTC_FAX") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("CTC_FAX")), _
                                                IIf(dtEntreprise.Rows(0).Item("DOS_BANQUE") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("DOS_BANQUE")), _
                                                IIf(dtEntreprise.Rows(0).Item("DOS_DEVISE") Is DBNull.Value, "", dtEntreprise.Rows(0).Item("DOS_DEVISE")), _
                                                          If(drPrevisionSelectionnee("DD_MONTANT") Is DBNull.Value, FormaterMontant(0, 2), _
                                                  FormaterMontant(drPrevisionSelectionnee("DD_MONTANT"), 2)), gintMediaUtilise, _
                                                IIf(drPrevisionSelectionnee("NB_SDD_B2B") Is DBNull.Value, "", drPrevisionSelectionnee("NB_SDD_B2B")), _
                                                        IIf(drPrevisionSelectionnee("REDD_REF_ID") Is DBNull.Value, "", drPrevisionSelectionnee("REDD_REF_ID")), _
                                                strDateTraitement, _
                                                strDescrTri, ColSensTri)
            ' Export skips the options dialog and asks for the target file through a save dialog.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

        Else
            ' The special states are delegated here in the same way as in the bank list method.
            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Builds an XR_SDD_BanquesListe from the grid's current table, with each bank's country name
    ''' added, sorted by the last sort the user chose.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_B2B_BANQUE()
#Region "Déclaration des variables"
        Dim strConnectionString As String = "SE_SEPA_DD.accdb"

        Dim dtRs As Data.DataTable

#End Region

        If strEtatSpecial Is Nothing Then

            Dim strDescSortTab As String()
            Dim strOrderSort As String()
            Dim sortDir As XRColumnSortOrder()
            Dim rowx As DataRow
            Dim strSql As String
            Dim dv As DataView


            dtRs = New DataTable
            dtRs = DataGrid1.DataGridRecupererTable()

            'ajouter la colonne PAYS_BANQUE
            If Not dtRs.Columns.Contains("PAYS_BANQUE") Then
                dtRs.Columns.Add(New DataColumn("PAYS_BANQUE"))
            End If

            'Récupérer la description du pays de l'adresse de la banque
            Dim dtPays As New System.Data.DataTable
            Dim rows() As System.Data.DataRow


            strSql = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"

            dtPays = BaseDeDonnees.RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.PAYSDEVISE, True)


            ' The view is only used for the row count below: when the country table is empty,
            ' PAYS_BANQUE is left empty for every bank.
            dv = New DataView(dtPays)
            dv.Sort = "DEV_ISO_PAYS"


            For Each rowx In dtRs.Rows

                If dv.Table.Rows.Count > 0 Then
                    rows = Nothing

                    ' The lookup matches the bank's BQE_CODEPAYS against DEV_ISO_PAYS. When
                    ' nothing matches, PAYS_BANQUE stays null for that row.
                    rows = dtPays.Select("DEV_ISO_PAYS = '" & rowx("BQE_CODEPAYS").ToString() & "'", "DEV_ISO_PAYS")

                    If Not rows.Length = 0 Then
                        rowx("PAYS_BANQUE") = rows(0).Item("DEV_INTITULE_PAYS")
                    End If
                End If
            Next

            'récupérer les informations du dernier tri
            RecupererTriFrame2()

            'ajouter le dernier tri aux champs de tri 
            ReDim strDescSortTab(0)

            ' Single-element arrays, so the bank list is sorted on one key only.
            ReDim sortDir(0)

            ' Only BQE_NOM and BQE_PAYS are accepted as sort fields. Any other saved field is
            ' replaced by BQE_NOM, and strChampTri itself is overwritten. The direction comes from
            ' SensTriDevExpress in both cases.
            Select Case strChampTri
                Case "BQE_NOM", "BQE_PAYS"
                    strOrderSort = {strChampTri}
                    strDescSortTab(0) = strChampTri
                    sortDir(0) = SensTriDevExpress
                Case Else
                    strChampTri = "BQE_NOM" 'Défaut : trier par nom de banque
                    strOrderSort = {strChampTri}
                    strDescSortTab(0) = strChampTri
                    sortDir(0) = SensTriDevExpress
            End Select

            ' The report title goes through Traduire so it follows the interface language, and the
            ' same export settings as the history report are applied.
            Rapport = New XR_SDD_BanquesListe(dtRs, strTri, Traduire("Liste des banques internationales"), strDescSortTab, sortDir)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else
            ' When strEtatSpecial is set, the bank list is skipped and the matching special-state
            ' report is built instead.
            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()

            End Select
        End If

    End Sub
#End Region

End Module
