' Builds three DevExpress reports for the international transfer module: the history of one
' transfer batch, the list of international banks, and the list of countries with their
' currencies. Each builder first tests strEtatSpecial. When it is Nothing, the builder gathers
' data and assigns a new report to the shared Rapport; when it is "VirAExecution", the work goes
' to CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION. The history builder enriches the batch's
' transfer rows, appends one total row per currency, then loads the issuing company and account
' and turns the four characters of General.gstrTriBordereaux into two sort keys. The two list
' builders call RecupererTriFrame2 before reading strChampTri and SensTriDevExpress to build a
' one-column sort.
Imports System.Data.SqlClient
Imports TurboDLL

Partial Module Impression


#Region "DECLARATION NOUVEAUX ETATS"
#End Region
#Region "DECLARATION ETATS INCORPORES MODULES"
#Region "VIRINT"
    ''' <summary>
    ''' Builds the history report for the batch whose REV_NUM is General.gintIdElementSelectionne.
    ''' If the transfers, payment modes, fees or company query come back missing or empty, it sets
    ''' Rapport to Nothing and returns early, so no partial report is ever built.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_HISTORIQUE()

        'Nom de la base affichée est différent de celui de la base physique
        Dim strNomBDD = "SE_VIRINTW.accdb"


        ' Default report; any special report name is handled by the Select at the end.
        If (strEtatSpecial Is Nothing) Then
            'CAS PAR DEFAUT
            'Récupération des données à afficher dans l'état
            Dim strSql As String
            ' Takes every transfer of the selected batch; the numeric id is concatenated straight
            ' into the SQL text.
            strSql = "SELECT VIREMENT.* FROM VIREMENT WHERE REV_NUM = " & General.gintIdElementSelectionne & ";"
            Dim Res As New DataTable
            Res = Nothing
            Res = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleVIRINT.BDD(), True)

            ' The check also guarantees that Res.Rows(0), read further down, exists.
            If (Res Is Nothing) OrElse ((Res IsNot Nothing) AndAlso (Res.Rows.Count = 0)) Then
                Rapport = Nothing
                Exit Sub
            End If

'--- CHERCHE LE MONTANT TOTAL DES VIREMENTS
            Dim i As Double = 0
            ' Adds up the batch total. Each amount first goes through FormaterMontantRemise with
            ' its own decimal count, and rows that lack either value are skipped. The result i is
            ' passed to the report after FormaterMontant(CStr(i), 0).
            For Each ligne As DataRow In Res.Rows
                If (ligne("VIR_MONTANT") IsNot DBNull.Value) AndAlso (ligne("VIR_NBDECIMALE") IsNot DBNull.Value) Then
                    i = i + General.FormaterMontantRemise(CDbl(ligne("VIR_MONTANT")), CInt(ligne("VIR_NBDECIMALE")))
                End If
            Next

'--- MODE REGLEMENT

            Dim strSql2 As String = "SELECT * FROM CODE_REGLEMENT;"
            ' Payment-mode labels come from the BPEURO base; an empty table aborts the report just
            ' as an empty batch does.
            Dim Base2 = BaseDeDonnees.RecupererDonneesBase(strSql2, BaseDeDonnees.ListeBDD.BPEURO, True)
            If (Base2 Is Nothing) OrElse ((Base2 IsNot Nothing) AndAlso (Base2.Rows.Count = 0)) Then
                Rapport = Nothing
                Exit Sub
            End If
            ' A DataView sorted on Code allows View2.Find to look up a label by code in the loop
            ' below; Find needs Sort to be set before it is called.
            Dim View2 As New DataView(Base2)
            View2.Sort = "Code"


'--- FRAIS
            Dim strsql3 As String = "SELECT * FROM CODE_FRAIS;"
            ' Fee labels use the same lookup pattern and the same abort rule as the payment modes.
            Dim Base3 = BaseDeDonnees.RecupererDonneesBase(strsql3, BaseDeDonnees.ListeBDD.BPEURO, True)
            If (Base3 Is Nothing) OrElse ((Base3 IsNot Nothing) AndAlso (Base3.Rows.Count = 0)) Then
                Rapport = Nothing
                Exit Sub
            End If

            ' Sorted on Code for the same reason as View2.
            Dim View3 As New DataView(Base3)
            View3.Sort = "Code"

'--- AJOUTE DES COLONNES
            If (Not Res.Columns.Contains("VIR_MODE_REG_TEXT")) Then
                ' Each column is added only when missing, so a table that already holds it does
                ' not trigger a duplicate-column error. Columns created without a type are String
                ' by default.
                Res.Columns.Add(New DataColumn("VIR_MODE_REG_TEXT"))
            End If

            If (Not Res.Columns.Contains("VIR_FRAIS_TEXT")) Then
                Res.Columns.Add(New DataColumn("VIR_FRAIS_TEXT"))
            End If

            If (Not Res.Columns.Contains("VIR_MONTANT2")) Then
                ' Typed as Double, unlike the text columns, so the report receives numbers.
                Res.Columns.Add(New DataColumn("VIR_MONTANT2", Type.GetType("System.Double")))
            End If

            If (Not Res.Columns.Contains("VIR_IBAN2")) Then
                Res.Columns.Add(New DataColumn("VIR_IBAN2"))
            End If

            If (Not Res.Columns.Contains("VIR_DEVISE_ENTETE")) Then
                Res.Columns.Add(New DataColumn("VIR_DEVISE_ENTETE"))
            End If

            If (Not Res.Columns.Contains("VIR_MONTANT_ENTETE")) Then
                Res.Columns.Add(New DataColumn("VIR_MONTANT_ENTETE", Type.GetType("System.Double")))
            End If

'--- REMPLI LES COLONNES

            'Je récupère la devise des viremements
            Dim strSql3b As String = "SELECT DISTINCTROW [VIREMENT].[REV_NUM], [VIREMENT].[VIR_DEVISE], [VIREMENT].[VIR_NBDECIMALE], Sum([VIREMENT].[VIR_MONTANT]) AS VIR_MONTANT_TOTAL FROM(VIREMENT) WHERE REV_NUM = " & General.gintIdElementSelectionne & " GROUP BY [VIREMENT].[REV_NUM],[VIREMENT].[VIR_DEVISE], [VIREMENT].[VIR_NBDECIMALE] ;"
            ' Groups the batch by currency and decimal count, giving one total for each pair. For
            ' example, EUR transfers of 100 and 50 with 2 decimals plus one USD transfer of 30
            ' give two rows: EUR 150 and USD 30.
            Dim Base3bis = BaseDeDonnees.RecupererDonneesBase(strSql3b, AccesModules.ListeModule.ModuleVIRINT.BDD(), True)
            Dim strDeviseVir As String = Res.Rows(0).Item("VIR_DEVISE").ToString


            ' This loop runs over the transfer rows only, because the currency rows are appended
            ' after it.
            For Each row As DataRow In Res.Rows

                'J'initialise les devises
                row("VIR_DEVISE_ENTETE") = ""
                ' Detail rows keep an empty currency header and a zero header amount, which sets
                ' them apart from the currency total rows added below.
                row("VIR_MONTANT_ENTETE") = 0

                ' Find returns -1 when no code matches, and the label column then stays DBNull.
                Dim indexf As Integer = View2.Find(row.Item("VIR_MODE_REG"))
                If (indexf <> -1) Then
                    row("VIR_MODE_REG_TEXT") = View2.Item(indexf).Item("LIBELLE")
                End If

                Dim indexr As Integer = View3.Find(row.Item("VIR_FRAIS"))
                If (indexr <> -1) Then
                    row("VIR_FRAIS_TEXT") = View3.Item(indexr).Item("LIBELLE")
                End If

                ' The IBAN is formatted only when IBAN, type and country are all present and IBAN
                ' and type are non-empty. The country may still be an empty string, and VIR_TYPE
                ' must convert to Integer.
                If (row.Item("VIR_IBAN") IsNot DBNull.Value) AndAlso (row.Item("VIR_TYPE") IsNot DBNull.Value) AndAlso (row.Item("VIR_BQE_CODEPAYS") IsNot DBNull.Value) AndAlso (row.Item("VIR_IBAN").ToString <> "") AndAlso (row.Item("VIR_TYPE").ToString <> "") Then
                    row("VIR_IBAN2") = GeneralFormaterIbanBban(CStr(row.Item("VIR_IBAN")), CInt(row.Item("VIR_TYPE")), CStr(row.Item("VIR_BQE_CODEPAYS")))
                End If

                If (row.Item("VIR_MONTANT") IsNot DBNull.Value) AndAlso (row.Item("VIR_NBDECIMALE") IsNot DBNull.Value) Then
                    ' Rows missing the amount or the decimal count keep VIR_MONTANT2 as DBNull.
                    row("VIR_MONTANT2") = CDbl(General.TransformerMontant(CStr(row.Item("VIR_MONTANT")), CBool(row.Item("VIR_NBDECIMALE")), 2))
                End If
            Next

            'Remplir une ligne avec l'info devise
            Dim i2 As Integer = 0
            ' Appends one row per currency group to Res itself. The row carries REV_NUM, the
            ' header currency, the decimal count and the total formatted with that count; an empty
            ' currency is shown as EUR. These rows get no labels, IBAN or VIR_MONTANT2.
            For Each RowR As DataRow In Base3bis.Rows
                Dim Ro = Res.NewRow()
                Ro.Item("REV_NUM") = RowR.Item("REV_NUM")
                If (RowR.Item("VIR_DEVISE").ToString <> "") Then
                    Ro.Item("VIR_DEVISE_ENTETE") = RowR.Item("VIR_DEVISE")
                Else
                    Ro.Item("VIR_DEVISE_ENTETE") = "EUR"
                End If
                Ro.Item("VIR_NBDECIMALE") = RowR.Item("VIR_NBDECIMALE")
                ' Integer.Parse throws if a group's decimal count is empty or not numeric.
                Ro.Item("VIR_MONTANT_ENTETE") = TurboDLL.General.FormaterMontant(RowR.Item("VIR_MONTANT_TOTAL"), Integer.Parse(RowR.Item("VIR_NBDECIMALE").ToString))

                Res.Rows.Add(Ro)
            Next

'--- INFORMATIONS DE RFT
            'Récupération des données
            Dim strSql4 As String = "SELECT REMISE_VIREMENT.DOS_CODE, REMISE_VIREMENT.REV_RFT " & _
                                    " FROM REMISE_VIREMENT " & _
                                    " WHERE REMISE_VIREMENT.REV_NUM = " & General.gintIdElementSelectionne.ToString & ";"
            'J'exécute la requete
            Dim Base4 As New DataTable
            ' Reads the batch header. Its DOS_CODE selects the issuing account in the company
            ' query below, and the first row is read without a count check.
            Base4 = BaseDeDonnees.RecupererDonneesBase(strSql4, AccesModules.ListeModule.ModuleVIRINT.BDD(), True)

            Dim iDOS_CODE As Integer = CInt(Base4.Rows(0).Item("DOS_CODE"))
            Dim bREV_TYPE As Boolean = CBool(Base4.Rows(0).Item("REV_RFT"))


            ' Defaults are remittance type 2 and application VIRINT, and the VIREUR module
            ' switches them to 1 and VIREUR. The type stands in for a null DOS_TYPE in DOS_TYPE2,
            ' and the application filters NO_EMETTEUR.APPL_CODE.
            Dim typeDeRemise As Integer = 2
            Dim nomAPPLI As String = "VIRINT"
            If (TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIREUR.ValeurModule()) Then
                typeDeRemise = 1
                nomAPPLI = "VIREUR"
            End If

            'Récupération des données
            Dim strSql2a As String

            ' Outside MT101, the issuer number is read under nomAPPLI. Both queries left-join
            ' CONTACT, so a company without a contact still returns a row, while the inner joins
            ' drop it when the account or issuer number is missing. DOS_AGENCE falls back to
            ' DOS_INTITULE when the agency is null or empty.
            If (TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleMT101.ValeurModule()) Then
                strSql2a = "SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
                                   " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & typeDeRemise & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2," & _
                                   " DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
                                   " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX," & _
                                   " NO_EMETTEUR.DOS_EMETTEUR, " & _
                                   " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " & _
                                   " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) " & _
                                   "INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " & _
                                   "INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                   " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & iDOS_CODE & _
                                   " AND NO_EMETTEUR.APPL_CODE = '" & nomAPPLI & "' ;"
            Else
                ' MT101 also left-joins COMPTE_RFT for the RFT account fields and reads the issuer
                ' number registered under 'RFT'.
                strSql2a = "SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
                  " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & typeDeRemise & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2," & _
                  " DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
                  " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX," & _
                  " NO_EMETTEUR.DOS_EMETTEUR, " & _
                  " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX, " & _
                  " COMPTE_RFT.DOS_BANQUE_RFT, COMPTE_RFT.DOS_BIC_RFT, COMPTE_RFT.DOS_CODEPAYS_RFT, COMPTE_RFT.DOS_DEVISE_RFT, COMPTE_RFT.DOS_NBDECIMALE_RFT, COMPTE_RFT.DOS_IBAN_RFT, COMPTE_RFT.DOS_TYPE_RFT " & _
                  " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) " & _
                  "INNER JOIN (DOMICILIATION_SOCIETE LEFT JOIN COMPTE_RFT ON DOMICILIATION_SOCIETE.DOS_CODE = COMPTE_RFT.DOS_CODE) ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " & _
                  "INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                  " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & iDOS_CODE & _
                  " AND NO_EMETTEUR.APPL_CODE = 'RFT' ;"
            End If

            'J'exécute la requete
            Base4 = Nothing
            ' Base4 is reused, so from here on its columns are those of the company query.
            Base4 = BaseDeDonnees.RecupererDonneesBase(strSql2a, AccesModules.ListeModule.ModuleSociete.BDD(), True)

            If (Base4 Is Nothing) OrElse ((Base4 IsNot Nothing) AndAlso (Base4.Rows.Count = 0)) Then
                Rapport = Nothing
                Exit Sub
            End If

            '--- TRI DE LA LISTE DES VIREMENTS

            Dim strChampTriTempo1 As String = "VIR_MONTANT"
            ' gstrTriBordereaux is read by position: 0 is the first field, 1 its direction, 2 the
            ' second field, 3 its direction. A field code of "1" means VIR_RS, "2" means
            ' VIR_EXECUTION and anything else means VIR_MONTANT. Example: "1020" sorts by VIR_RS
            ' ascending, then by VIR_EXECUTION ascending. A string shorter than four characters
            ' makes Substring throw.
            If (General.gstrTriBordereaux.Substring(0, 1) = "1") Then
                strChampTriTempo1 = "VIR_RS"
            ElseIf (General.gstrTriBordereaux.Substring(0, 1) = "2") Then
                strChampTriTempo1 = "VIR_EXECUTION"
            End If

            Dim strChampTriTempo2 As String = "VIR_MONTANT"
            If (General.gstrTriBordereaux.Substring(2, 1) = "1") Then
                strChampTriTempo2 = "VIR_RS"
            ElseIf (General.gstrTriBordereaux.Substring(2, 1) = "2") Then
                strChampTriTempo2 = "VIR_EXECUTION"
            End If

            Dim strArTriTempo() As String = New String() {strChampTriTempo1, strChampTriTempo2}

            ' Two-element arrays (upper bound 1) hold the two sort levels handed to the report.
            Dim strChampTriTempo() As String = New String(1) {}
            Dim SensDeTriDevExpressTempo() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(1) {}
            strChampTriTempo(0) = strChampTriTempo1
            strChampTriTempo(1) = strChampTriTempo2
            ' A direction character of "0" means ascending; any other character means descending.
            SensDeTriDevExpressTempo(0) = IIf(General.gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
            SensDeTriDevExpressTempo(1) = IIf(General.gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)

'--- RECUPERE LES INFOS DES BANQUES DONNEUR ET DE RECEPTION

            ' ROW
            Dim Row1 As DataRow = Nothing
            ' The batch row selected in DataGrid1 supplies the execution date, the number of
            ' transfers and the reference shown on the report.
            Row1 = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())

            'Date d'exécution
            Dim ladate2 As String = ""
            If Row1("REV_DATE") IsNot DBNull.Value Then
                ' Uses the current culture's short date format; a null date leaves the string
                ' empty.
                ladate2 = CType(Row1.Item("REV_DATE"), Date).ToShortDateString
            End If

            ' DONNEUR D'ORDRE
            Dim strNomBanqueDonneuse As String = ""
            Dim strIbanbanqueDonneuse As String = ""
            Dim strDevisebanqueDonneuse As String = ""


            'DESTINATAIRE
            If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule() Then
                ' Only the MT101 query returns the COMPTE_RFT columns, so these values are read
                ' only in that module and stay empty in all others.
                strNomBanqueDonneuse = If(Base4.Rows(0).Item("DOS_BANQUE_RFT") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_BANQUE_RFT"))
                strIbanbanqueDonneuse = If(Base4.Rows(0).Item("DOS_IBAN_RFT") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_IBAN_RFT"))
                strDevisebanqueDonneuse = If(Base4.Rows(0).Item("DOS_DEVISE_RFT") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_DEVISE_RFT"))
            End If

            ' Every company field becomes "" when it is DBNull. The issuer IBAN is formatted with
            ' DOS_TYPE2 and DOS_CODEPAYS, and the batch total i is formatted with zero decimals.
            Rapport = New XR_VIRINT_Historique(Res, If(Base4.Rows(0).Item("SOC_NOM") Is DBNull.Value, "", Base4.Rows(0).Item("SOC_NOM")), If(Base4.Rows(0).Item("SOC_SIRET") Is DBNull.Value, "", Base4.Rows(0).Item("SOC_SIRET")), If(Base4.Rows(0).Item("DOS_AGENCE") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_AGENCE")), If(Base4.Rows(0).Item("DOS_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(Base4.Rows(0).Item("DOS_IBAN"), Base4.Rows(0).Item("DOS_TYPE2"), Base4.Rows(0).Item("DOS_CODEPAYS"))), If(Base4.Rows(0).Item("DOS_NUMFAX") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_NUMFAX")), If(Base4.Rows(0).Item("DOS_EMETTEUR") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_EMETTEUR")), If(Base4.Rows(0).Item("CONTACT") Is DBNull.Value, "", Base4.Rows(0).Item("CONTACT")), If(Base4.Rows(0).Item("CTC_TEL") Is DBNull.Value, "", Base4.Rows(0).Item("CTC_TEL")), If(Base4.Rows(0).Item("CTC_FAX") Is DBNull.Value, "", Base4.Rows(0).Item("CTC_FAX")), If(Base4.Rows(0).Item("DOS_BANQUE") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_BANQUE")), If(Base4.Rows(0).Item("DOS_DEVISE") Is DBNull.Value, "", Base4.Rows(0).Item("DOS_DEVISE")), TurboDLL.General.FormaterMontant(CStr(i), 0), If(Row1("NB_VIREMENTS") Is DBNull.Value, "", Row1("NB_VIREMENTS")), If(Row1("REV_REFERENCE") Is DBNull.Value, "", Row1("REV_REFERENCE")), strNomBanqueDonneuse, strIbanbanqueDonneuse, strDevisebanqueDonneuse, ladate2, strChampTriTempo, SensDeTriDevExpressTempo)
            ' The export shows no options dialog first and saves through a file dialog.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog


        Else

            ' Only "VirAExecution" is handled; any other special name leaves Rapport as it was.
            Select Case strEtatSpecial

                Case "VirAExecution"
                    CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()
                Case Else

            End Select

        End If

    End Sub
    ''' <summary>
    ''' Builds the bank list from the table currently bound to DataGrid1, so the report shows the
    ''' grid's rows as they are.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_BANQUE()

        'Nom de la base affichée est différent de celui de la base physique
        Dim strNomBDD = "SE_VIRINTW.accdb"

        If (strEtatSpecial Is Nothing) Then
            'CAS PAR DEFAUT
            'Récupération des données à afficher dans l'état
            Dim DTS3 As New DataTable
            DTS3 = DataGrid1.DataGridRecupererTable


            ' Called before strChampTri and SensTriDevExpress are read below.
            RecupererTriFrame2()

            Dim tempoTriArray() As String = New String(0) {}
            Dim TempoSensDeTriDevExpress() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(0) {}

            ' Only BQE_NOM and BQE_PAYS are accepted as the sort field.
            Select Case strChampTri

                Case "BQE_NOM", "BQE_PAYS"

                    Dim ArraystrColonneATrier() As String = New String() {strChampTri}
                    tempoTriArray(0) = strChampTri
                    TempoSensDeTriDevExpress(0) = SensTriDevExpress

                Case Else

                    ' Any other field, Nothing included, is replaced by BQE_NOM in the shared
                    ' strChampTri, and the current direction is kept.
                    strChampTri = "BQE_NOM"
                    Dim ArraystrColonneATrier() As String = New String() {strChampTri}
                    tempoTriArray(0) = strChampTri
                    TempoSensDeTriDevExpress(0) = SensTriDevExpress

            End Select

            ' The title goes through Traduire before it reaches the report.
            Rapport = New XR_VIRINT_BanquesListe(DTS3, TurboDLL.General.Traduire("Liste des banques internationales"), strTri, tempoTriArray, TempoSensDeTriDevExpress)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

        Else

            Select Case strEtatSpecial

                Case "VirAExecution"
                    CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()
                Case Else

            End Select

        End If
    End Sub
    ''' <summary>
    ''' Builds the country list, with each country joined to its currency.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_PAYS_DEVISES()

        'Nom de la base affichée est différent de celui de la base physique
        Dim strNomBDD = "SE_PaysDevise.accdb"


        If (strEtatSpecial Is Nothing) Then
            'CAS PAR DEFAUT
            'Récupération des données à afficher dans l'état
            Dim strSql23 As String

            ' The comma join with its WHERE clause leaves out any country whose ID_DEVISE matches
            ' no DEVISE row.
            strSql23 = "SELECT * FROM PAYS, DEVISE WHERE PAYS.ID_DEVISE = DEVISE.ID_DEVISE;"
            Dim DTS23 As New DataTable
            DTS23 = Nothing
            DTS23 = BaseDeDonnees.RecupererDonneesBase(strSql23, BaseDeDonnees.ListeBDD.PAYSDEVISE, True)

            ' Called before strChampTri and SensTriDevExpress are read below.
            RecupererTriFrame2()


            Dim tempoTriArray() As String = New String(0) {}
            Dim TempoSensDeTriDevExpress() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(0) {}

            Select Case strChampTri

                ' Visual Basic string comparison treats Nothing and "" as equal, so an empty field
                ' also lands here. The default is DEV_INTITULE_PAYS ascending, whatever
                ' SensTriDevExpress holds.
                Case Nothing

                    strChampTri = "DEV_INTITULE_PAYS"
                    Dim ArraystrColonneATrier() As String = New String() {"DEV_INTITULE_PAYS"}
                    tempoTriArray(0) = "DEV_INTITULE_PAYS"
                    TempoSensDeTriDevExpress(0) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                Case Else

                    ' Unlike the bank list, any field name is accepted here as it stands, together
                    ' with the current direction.
                    Dim ArraystrColonneATrier() As String = New String() {strChampTri}
                    tempoTriArray(0) = strChampTri
                    TempoSensDeTriDevExpress(0) = SensTriDevExpress

            End Select

            Rapport = New XR_VIRINT_PaysDevisesListe(DTS23, strTri, tempoTriArray, TempoSensDeTriDevExpress)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

        Else

            ' As in the other builders, only "VirAExecution" leads to another report.
            Select Case strEtatSpecial

                Case "VirAExecution"
                    CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()
                Case Else

            End Select

        End If
    End Sub


#End Region
#End Region

End Module
