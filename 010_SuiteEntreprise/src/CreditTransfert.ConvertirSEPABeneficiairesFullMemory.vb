' Copies beneficiaries, their company links, bank accounts and repères from a source transfer
' database into the SEPA credit transfer database, in one of two modes chosen by the string
' argument. In modes other than "Europeen" it then turns old transfers and their batches into
' REMISE_CT and CREDIT_TRANSFERT rows. Each source beneficiary is normalised, inserted and linked
' to its companies. Each of its accounts is then checked, converted with its bank and repères, and
' reported as one line appended to log\RapportFormate.txt. Counters, lstMessages, strDomiciliation
' and strBeneficiaire are module-level state shared with the rest of CreditTransfert.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General

Partial Module CreditTransfert

    ''' <summary>
    ''' Returns False at the first failed query, insert or conversion, without undoing what was
    ''' already written. It returns True once the beneficiary pass ends in "Europeen" mode, or once
    ''' batches are queued in other modes. FormAttenteConversion only receives progress reports and
    ''' is handed to SEPARecupererBIC.
    ''' </summary>
    Public Function ConvertirSEPABeneficiairesFullMemory(ByVal FormAttenteConversion As FormAttenteUtilisateur, ByVal strBeneficiaireAConvertirEnEurovirement As String) As Boolean

        Try
            ' A failure to archive the previous report is ignored so the conversion still runs;
            ' the report lines below are appended to RapportFormate.txt.
            archiverRapport()
        Catch
        End Try

        ' The module-level counters are reset so the totals reflect only this run; within this
        ' method only intBeneficiairesErrone and intComptesErrone are increased.
        intBeneficiairesOK = 0
        intBeneficiairesErrone = 0
        intBeneficiairesDejaPresent = 0
        intComptesOK = 0
        intComptesErrone = 0
        intComptesDejaPresent = 0
        intBanquesOK = 0
        intBanquesErrone = 0
        intBanquesDejaPresent = 0
        intReperesOK = 0
        intReperesErrone = 0
        intReperesDejaPresent = 0

        Dim DtInfoBDDExterne As DataTable
        Dim strComposition As String
        ' intIdBenef holds the destination beneficiary id returned by SEPAConvBeneficiaire.
        ' intIdDomiciliation holds the source DOB_CODE of the current account. intIdRepere holds
        ' the value from SEPAConvDomiciliation, where -1 marks an account not converted.
        ' intNumEnregSource holds the source ID_BENEF.
        Dim intIdBenef As Integer, intIdDomiciliation As Integer, intIdRepere As Integer, intNumEnregSource As Integer
        Dim sourceColumn1 As New DataColumn()
        Dim sourceColumn2 As New DataColumn()
        Dim SourcePrimaryKey(1) As DataColumn
        Dim lstRemises As List(Of CLSRemiseCT)

        ' TRAVAIL SUR LA SOC_CODE
        Dim dtSOC_Code As DataTable = Nothing

        ' Builds a copy of SOCIETE whose primary key is SOC_CODE, filled row by row from the query
        ' result; a duplicate SOC_CODE in the result would make Rows.Add throw a
        ' ConstraintException, which nothing here catches.
        sourceColumn1.ColumnName = "SOC_CODE"
        sourceColumn2.ColumnName = "SOC_NOM"

        Dim strReq As String = " SELECT SOC_CODE, SOC_NOM " & _
                               " FROM SOCIETE ; "
        dtSOC_Code = RecupererDonneesBase(strReq, AccesModules.ListeModule.ModuleSociete.BDD())

        ' On fait une copie de cette dataTable. En effet l'instruction SELECT X FROM Y CONFIG_SQL ne te renvoie pas une dataTable avec une primaryKey,
        ' alors qu'une dataTable retournée par une BDD Access est en général dotée d'une primarykey. comme pour la table SOCIETE.
        Dim dtSOC_CodeBasedAccess As New DataTable()
        Dim ColOfColumnsDtSOCCodeBasedAccess As DataColumnCollection = dtSOC_CodeBasedAccess.Columns
        ColOfColumnsDtSOCCodeBasedAccess.AddRange(New DataColumn() {sourceColumn1, sourceColumn2})

        SourcePrimaryKey(0) = sourceColumn1
        dtSOC_CodeBasedAccess.PrimaryKey = SourcePrimaryKey

        For Each drSOC_CodeBasedAccess As DataRow In dtSOC_Code.Rows
            Dim RowsOfDtSOCCodeBasedAccess As DataRowCollection = dtSOC_CodeBasedAccess.Rows
            RowsOfDtSOCCodeBasedAccess.Add(drSOC_CodeBasedAccess("SOC_CODE"), drSOC_CodeBasedAccess("SOC_NOM"))
        Next

        ' TRAVAIL SUR BENEFICIAIRE, BANQUE ET REPERE
        Dim strSelect_MDB As String = ""
        Dim strSelect_BDD As String = ""


        ' Processes pending window messages before the slow loading steps that follow.
        Application.DoEvents()
        ' On récupère la liste des bénéfs avec tous leurs comptes
        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
            ' **************************  SELECTION POUR SCT DOMESTIQUE ****************************
            strSelect_MDB = " SELECT DISTINCT Count(BANQUE.InstitutionName) AS CompteDeInstitutionName, " & _
                            " BANQUE.IbanCountryCode, " & _
                            " LEFT(InstitutionName, 210) AS InstitutionName_70 " & _
                            " FROM BANQUE " & _
                            " WHERE BANQUE.UniqueBicCode LIKE '____________045061%' " & _
                            " GROUP BY BANQUE.IbanCountryCode, LEFT(InstitutionName, 210) ; "
            ' ************************************************************************************
        End If

        ' Reloads, with boolForcer set, the in-memory BANQUE table restricted to the listed
        ' country codes; the stored IbanCountryCode values are compared in their encrypted form,
        ' which is why each literal passes through Crypter.
        InitialisationBase(ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque, strSQLMemoire:="SELECT * FROM BANQUE WHERE IbanCountryCode IN ( '" & Crypter("FR") & "','" & Crypter("GP") & "','" & Crypter("MC") & "','" & Crypter("MQ") & "','" & Crypter("RE") & "','" & Crypter("GF") & "','" & Crypter("YT") & "','" & Crypter("BL") & "','" & Crypter("MF") & "','" & Crypter("PM") & "')", boolForcer:=True)
        '************************************************************************************
        DtInfoBDDExterne = New DataTable()
        ' Loop index used only by the country list built in the Europeen branch.
        Dim lngRowsCount As Integer = 0
        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
            ' **************************  SELECTION POUR SCT DOMESTIQUE ****************************
            strSelect_MDB = " SELECT FIRST( BENEFICIAIRE.ID_BENEF) as ID_BENEF, " & _
                            " FIRST(BENEFICIAIRE.BENEF_CODE) as BENEF_CODE, " & _
                            " FIRST(BENEFICIAIRE.BENEF_RS) as BENEF_RS, " & _
                            " FIRST(BENEFICIAIRE.BENEF_AD1) as BENEF_AD1, " & _
                            " FIRST(BENEFICIAIRE.BENEF_AD2) as BENEF_AD2, " & _
                            " FIRST(BENEFICIAIRE.BENEF_CP) as BENEF_AD3, " & _
                            " FIRST(BENEFICIAIRE.BENEF_VILLE) as BENEF_AD4, " & _
                            " FIRST(BENEFICIAIRE.BENEF_MAIL) as BENEF_MAIL, " & _
                            " 'FR' as BENEF_CODEPAYS, " & _
                            " '' as BENEF_REF, " & _
                            " FIRST(SOCIETE_BENEFICIAIRE.SOC_CODE) AS SOC_CODE " & _
                            " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE " & _
                            " WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) " & _
                            " AND (SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF)) " & _
                            " AND Not SOCIETE_BENEFICIAIRE.SOC_CODE IS NULL " & _
                            " GROUP BY BENEFICIAIRE.ID_BENEF ORDER BY BENEFICIAIRE.ID_BENEF;"
            ' Domestique source query: one row per source beneficiary having at least one
            ' domiciliation and one non-null company, with FIRST picking values within the group.
            ' BENEF_CP and BENEF_VILLE land in BENEF_AD3 and BENEF_AD4, the country is fixed to
            ' 'FR' and BENEF_REF is empty, so the row has every column normalised in the loop
            ' below.
            DtInfoBDDExterne = RecupererDonneesBase(strSelect_MDB, AccesModules.ListeModule.ModuleVirement.BDD())
            ' ************************************************************************************
        ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
            ' **************************  SELECTION POUR VIREMENTS EUROVIREMENTS ************************
            strSelect_BDD = "SELECT * FROM CODE_PAYS;"
            strComposition = ""
            ' Reads the allowed country codes from CODE_PAYS in the BPEURO base to build the IN
            ' list used twice in the query below.
            Dim DtPaysCEE As DataTable = RecupererDonneesBase(strSelect_BDD, ListeBDD.BPEURO)
            If Not DtPaysCEE Is Nothing AndAlso DtPaysCEE.Rows.Count <> 0 Then
                ' Builds a comma-separated quoted list with embedded quotes doubled: FOR_CODE
                ' values FR, DE and O'X give 'FR', 'DE', 'O''X'. If CODE_PAYS is missing or empty
                ' the list stays empty and is inserted as is.
                strComposition = "'" & Replace(DtPaysCEE.Rows(0)("FOR_CODE").ToString, "'", "''") & "'"
                If DtPaysCEE.Rows.Count > 1 Then
                    For lngRowsCount = 1 To DtPaysCEE.Rows.Count - 1
                        strComposition = strComposition & ", '" & Replace(DtPaysCEE.Rows(lngRowsCount)("FOR_CODE").ToString, "'", "''") & "'"
                    Next
                End If
            End If

            ' Europeen source query: beneficiaries whose own country and bank country are both in
            ' the list, keeping only DOB_TYPE '1' domiciliations with a non-null IBAN, a non-null,
            ' non-empty BIC and a company. BENEF_AD2 is forced empty and source AD2/AD3 shift to
            ' AD3/AD4, giving the same address columns as the Domestique query; no SOC_CODE column
            ' is selected here.
            strSelect_BDD = "SELECT FIRST( BENEFICIAIRE.ID_BENEF) as ID_BENEF, " & _
                                " FIRST(BENEFICIAIRE.BENEF_CODE) as BENEF_CODE, " & _
                                " FIRST(BENEFICIAIRE.BENEF_RS) as BENEF_RS, " & _
                                " FIRST(BENEFICIAIRE.BENEF_AD1) as BENEF_AD1, " & _
                                " '' AS BENEF_AD2," & _
                                " FIRST(BENEFICIAIRE.BENEF_AD2) as BENEF_AD3, " & _
                                " FIRST(BENEFICIAIRE.BENEF_AD3) as BENEF_AD4, " & _
                                " FIRST(BENEFICIAIRE.BENEF_CODEPAYS) as BENEF_CODEPAYS, " & _
                                " FIRST(BENEFICIAIRE.BENEF_IDNAT) as BENEF_REF, " & _
                                " FIRST(BENEFICIAIRE.BENEF_MAIL) as BENEF_MAIL " & _
                                " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, " & _
                                " SOCIETE_BENEFICIAIRE, " & _
                                " BANQUE " & _
                                " WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) " & _
                                " AND (SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) " & _
                                " AND (DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE)) " & _
                                " AND BENEF_CODEPAYS IN (" & strComposition & ") " & _
                                " AND DOB_TYPE='1' " & _
                                " AND BQE_CODEPAYS IN (" & strComposition & ") " & _
                                " AND BANQUE.BQE_BIC<> """" " & _
                                " AND Not DOMICILIATION_BENEFICIAIRE.DOB_IBAN IS NULL " & _
                                " AND Not BANQUE.BQE_BIC IS NULL " & _
                                " AND Not SOCIETE_BENEFICIAIRE.SOC_CODE IS NULL " & _
                                " GROUP BY BENEFICIAIRE.ID_BENEF " & _
                                " ORDER BY BENEFICIAIRE.ID_BENEF;"
            ' Copied so that the error message on failure shows the query actually run in either
            ' mode.
            strSelect_MDB = strSelect_BDD

            DtInfoBDDExterne = Nothing
            DtInfoBDDExterne = RecupererDonneesBase(strSelect_MDB, AccesModules.ListeModule.ModuleVIREUR.BDD())
            ' ************************************************************************************
        End If

        ' Nothing means the source query failed. A mode string other than the two known ones
        ' leaves the empty table created above, so no beneficiary is processed and execution
        ' continues to the transfer conversion.
        If DtInfoBDDExterne Is Nothing Then

            AlerteAfficherMessage(8108, strSelect_MDB)

            Return False

        End If

        ' The progress bar covers indexes 0 to Count-1 with step 1, and one ReportProgress(1) is
        ' sent per beneficiary; with no rows the maximum becomes -1.
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = DtInfoBDDExterne.Rows.Count - 1
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
        FormAttenteConversion.bgwAttenteUtilisateur.ReportProgress(2)

        ' Running number written on each report line, increased once per account.
        Dim intNumEnregDest As Integer = 0

        ' Each source row is modified in place, so the normalised BENEF_CODE is the value that
        ' appears in every report line of that beneficiary.
        For Each DtBenef As DataRow In DtInfoBDDExterne.Rows

            FormAttenteConversion.bgwAttenteUtilisateur.ReportProgress(1)

            ' Kept apart from intIdBenef because the in-memory company and domiciliation tables
            ' are searched by this source id.
            intNumEnregSource = DtBenef("ID_BENEF")

            ' Every text field goes through TransformeCStr, and all but BENEF_CODEPAYS and
            ' BENEF_MAIL also through ReplaceAccent, before the row is handed to
            ' SEPAConvBeneficiaire.
            DtBenef("BENEF_CODE") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(DtBenef("BENEF_CODE"), False, True))
            DtBenef("BENEF_RS") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(DtBenef("BENEF_RS"), False, True))
            DtBenef("BENEF_AD1") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(DtBenef("BENEF_AD1"), False, True))
            DtBenef("BENEF_AD2") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(DtBenef("BENEF_AD2"), False, True))
            DtBenef("BENEF_AD3") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(DtBenef("BENEF_AD3"), False, True))
            DtBenef("BENEF_AD4") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(DtBenef("BENEF_AD4"), False, True))
            DtBenef("BENEF_CODEPAYS") = TurboDLL.General.TransformeCStr(DtBenef("BENEF_CODEPAYS"), False, True)
            DtBenef("BENEF_REF") = IntegrationEcrituresComptables.ReplaceAccent(TurboDLL.General.TransformeCStr(DtBenef("BENEF_REF"), False, True))
            DtBenef("BENEF_MAIL") = TurboDLL.General.TransformeCStr(DtBenef("BENEF_MAIL"), False, True)
            Application.DoEvents()

            ' On insère le bénéf dans la BDD VIREMENTS
            intIdBenef = SEPAConvBeneficiaire(DtBenef)
            ' A result of -1 or 0 counts as a failed insert: the error is shown with that value
            ' and the whole conversion stops, leaving the beneficiaries already converted in
            ' place.
            If intIdBenef = -1 OrElse intIdBenef = 0 Then
                AlerteAfficherMessage(51161, intIdBenef.ToString())
                intBeneficiairesErrone += 1
                Return False
            End If

            ' Domiciliations du bénéficiaire
            Dim DtDomiciliationsMDB As DataTable = Nothing
            ' Company links of the source beneficiary come from the in-memory SOCIETE_BENEFICIAIRE
            ' table of the mode; ImportRow keeps only the SOC_CODE and ID_BENEF columns declared
            ' on this table.
            If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                ' **************************  SELECTION POUR SCT DOMESTIQUE ****************************
                DtDomiciliationsMDB = New DataTable
                DtDomiciliationsMDB.Columns.Add(New DataColumn("SOC_CODE"))
                DtDomiciliationsMDB.Columns.Add(New DataColumn("ID_BENEF"))
                Dim objConjValeurs() As Object = {intNumEnregSource}
                Dim strConjChamps() As String = {"ID_BENEF"}
                Dim dtrResult As DataRowView() = RecupererDonneesBaseMemoire(objConjValeurs, strConjChamps, ListeBDDMemoire.SE_VIR_SOCIETE_BENEFICIAIRE)
                If Not dtrResult Is Nothing Then
                    For Each dtrRecupBeneficiairesSC As DataRowView In dtrResult
                        DtDomiciliationsMDB.ImportRow(dtrRecupBeneficiairesSC.Row)
                    Next
                End If

            ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                DtDomiciliationsMDB = New DataTable
                DtDomiciliationsMDB.Columns.Add(New DataColumn("SOC_CODE"))
                DtDomiciliationsMDB.Columns.Add(New DataColumn("ID_BENEF"))
                Dim objConjValeurs() As Object = {intNumEnregSource}
                Dim strConjChamps() As String = {"ID_BENEF"}
                Dim dtrResult As DataRowView() = RecupererDonneesBaseMemoire(objConjValeurs, strConjChamps, ListeBDDMemoire.SE_VIREUR_SOCIETE_BENEFICIAIRE)
                If Not dtrResult Is Nothing Then
                    For Each dtrRecupBeneficiairesSC As DataRowView In dtrResult
                        DtDomiciliationsMDB.ImportRow(dtrRecupBeneficiairesSC.Row)
                    Next
                End If
            End If
            ' A beneficiary with no company link stops the whole conversion rather than being
            ' skipped.
            If DtDomiciliationsMDB Is Nothing OrElse DtDomiciliationsMDB.Rows.Count <= 0 Then
                AlerteAfficherMessage(8108, strSelect_BDD)
                Return False
            End If


            Dim lstSocCodes As New List(Of String)

            ' Exceptions thrown while handling this beneficiary are caught at the end of the loop
            ' body, reported, and the loop moves to the next beneficiary; the explicit Return
            ' False statements inside still end the whole conversion.
            Try
                Dim lngPosRowDomiciliation As Integer = 0
                strSelect_BDD = ""
                Dim aStrBanque() As String = {}
                Dim boolJointureBanqueCreee As Boolean = False
                Dim dtVerifSocieteBenef As DataTable
                For Each RowDomiciliationMDB As DataRow In DtDomiciliationsMDB.Rows

                    RowDomiciliationMDB("SOC_CODE") = TurboDLL.General.TransformeCStr(RowDomiciliationMDB("SOC_CODE"), False, True)
                    RowDomiciliationMDB("ID_BENEF") = TurboDLL.General.TransformeCStr(RowDomiciliationMDB("ID_BENEF"), False, True)

                    Dim intSocCode As Integer
                    ' SOC_CODE must parse as an Integer because the parsed value is concatenated
                    ' unquoted into the SQL below; a non-numeric code stops the conversion.
                    If Not Integer.TryParse(RowDomiciliationMDB("SOC_CODE").ToString(), intSocCode) Then
                        AlerteAfficherMessage(8108, RowDomiciliationMDB("SOC_CODE").ToString())
                        Return False
                    End If

                    strSelect_BDD = " SELECT * FROM SOCIETE_BENEFICIAIRE " & _
                                    " WHERE SOC_CODE = " & intSocCode.ToString() & _
                                    " AND ID_BENEF = " & intIdBenef & ";"
                    dtVerifSocieteBenef = RecupererDonneesBase(strSelect_BDD, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                    If dtVerifSocieteBenef Is Nothing Then
                        AlerteAfficherMessage(8108, strSelect_BDD)
                        Return False
                    End If

                    ' The flag ends True when the destination already holds this company link or
                    ' when the INSERT reports at least one affected row; otherwise the conversion
                    ' stops further down.
                    boolJointureBanqueCreee = dtVerifSocieteBenef.Rows.Count > 0

                    If Not boolJointureBanqueCreee Then
                        strSelect_BDD = " INSERT INTO SOCIETE_BENEFICIAIRE (  SOC_CODE,  ID_BENEF  ) VALUES ( " & intSocCode.ToString() & ", " & intIdBenef & "  ) ; "
                        If ExecuterRequete(strSelect_BDD, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD()) >= 1 Then
                            boolJointureBanqueCreee = True
                        End If
                    End If
                    If boolJointureBanqueCreee Then

                        Dim dtDestination_BDD As New DataTable
                        ' LES Domiciliations
                        dtDestination_BDD = Nothing
                        Dim dtrDomiciliationsMDBResult As DataRowView() = Nothing
                        ' Domiciliations are read from memory by source beneficiary id only, so
                        ' every company link of the beneficiary fetches the same rows; Europeen
                        ' mode also requires DOB_TYPE 1, matching the source query filter.
                        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                            Dim objConjValeurs() As Object = {intNumEnregSource}
                            Dim strConjChamps() As String = {"ID_BENEF"}
                            dtrDomiciliationsMDBResult = RecupererDonneesBaseMemoire(objConjValeurs, strConjChamps, ListeBDDMemoire.SE_VIR_DOMICILIATION_BENEFICIAIRE)
                        ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                            Dim objConjValeurs() As Object = {intNumEnregSource, 1}
                            Dim strConjChamps() As String = {"ID_BENEF", "DOB_TYPE"}
                            dtrDomiciliationsMDBResult = RecupererDonneesBaseMemoire(objConjValeurs, strConjChamps, ListeBDDMemoire.SE_VIREUR_DOMICILIATION_BENEFICIAIRE)
                        End If

                        ' Nothing from the memory lookup stops the conversion; an empty array
                        ' instead yields an empty table and no account is processed.
                        If dtrDomiciliationsMDBResult Is Nothing Then
                            AlerteAfficherMessage(8108, strSelect_BDD)
                            Return False
                        End If

                        ' The table takes its schema from the first returned view's table, so
                        ' columns exist only when at least one row was found; each row is then
                        ' copied with ImportRow.
                        dtDestination_BDD = New DataTable
                        Dim isFirstRowDomi As Boolean = True
                        For Each dtrespoMDB As DataRowView In dtrDomiciliationsMDBResult
                            If isFirstRowDomi Then
                                For Each drColumn As DataColumn In dtrespoMDB.DataView.Table.Columns
                                    dtDestination_BDD.Columns.Add(New DataColumn(drColumn.ColumnName, drColumn.DataType))
                                Next
                                isFirstRowDomi = False
                            End If
                            dtDestination_BDD.ImportRow(dtrespoMDB.Row)
                        Next
                        Dim strTypeIBAN As String = ""
                        Dim intNumEnregRIB As Integer = 0

                        Dim objObjetBICTrouve As Object


                        ' The normalised columns differ by mode: only Domestique rows carry the
                        ' bank, branch, account and key parts later used to rebuild the IBAN.
                        For Each dtrespo As DataRow In dtDestination_BDD.Rows
                            If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                                dtrespo("DOB_CODE") = TurboDLL.General.TransformeCStr(dtrespo("DOB_CODE"), False, True)
                                dtrespo("ID_BENEF") = TurboDLL.General.TransformeCStr(dtrespo("ID_BENEF"), False, True)
                                dtrespo("DOB_CB") = TurboDLL.General.TransformeCStr(dtrespo("DOB_CB"), False, True)
                                dtrespo("DOB_CG") = TurboDLL.General.TransformeCStr(dtrespo("DOB_CG"), False, True)
                                dtrespo("DOB_COMPTE") = TurboDLL.General.TransformeCStr(dtrespo("DOB_COMPTE"), False, True)
                                dtrespo("DOB_CLERIB") = TurboDLL.General.TransformeCStr(dtrespo("DOB_CLERIB"), False, True)
                                dtrespo("DOB_AGENCE") = TurboDLL.General.TransformeCStr(dtrespo("DOB_AGENCE"), False, True)
                                dtrespo("DOB_IBAN") = TurboDLL.General.TransformeCStr(dtrespo("DOB_IBAN"), False, True)
                            ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                                dtrespo("DOB_CODE") = TurboDLL.General.TransformeCStr(dtrespo("DOB_CODE"), False, True)
                                dtrespo("ID_BENEF") = TurboDLL.General.TransformeCStr(dtrespo("ID_BENEF"), False, True)
                                dtrespo("DOB_AGENCE") = TurboDLL.General.TransformeCStr(dtrespo("DOB_AGENCE"), False, True)
                                dtrespo("DOB_IBAN") = TurboDLL.General.TransformeCStr(dtrespo("DOB_IBAN"), False, True)
                            End If

                            ' Vérifier s'il IBAN de la Domicil SEPA existe déjà dans BENEF_COMPTE
                            Dim adtDomili_REM_BDD As New DataTable
                            If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                                ' In Domestique mode the IBAN is rebuilt from the RIB parts with
                                ' country FR, replacing any stored value; the Domestique case
                                ' below may rebuild it again with the bank's own country.
                                dtrespo("DOB_IBAN") = SEPAConvertirRIB(dtrespo("DOB_CB").ToString() & dtrespo("DOB_CG").ToString() & dtrespo("DOB_COMPTE").ToString() & dtrespo("DOB_CLERIB").ToString, "FR")

                                ' Counts destination accounts of this beneficiary whose IBAN
                                ' contains the same RIB after four characters: the four
                                ' underscores skip the country code and check digits. For parts
                                ' 12345, 67890, 00000000001 and 23 the pattern is
                                ' '____12345678900000000000123%'.
                                strSelect_BDD = " SELECT COUNT(*) AS nbComptes " & _
                                                " FROM DOMICILIATION_BENEFICIAIRE INNER JOIN " & _
                                                " BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                                                " WHERE ID_BENEF = " & intIdBenef & _
                                                " AND DOB_IBAN LIKE '____" & Replace(dtrespo("DOB_CB").ToString() & dtrespo("DOB_CG").ToString() & dtrespo("DOB_COMPTE").ToString() & dtrespo("DOB_CLERIB").ToString, "'", "''") & "%'"
                                adtDomili_REM_BDD = RecupererDonneesBase(strSelect_BDD, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                            ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                                ' Europeen mode compares the stored IBAN exactly, with quotes
                                ' doubled.
                                strSelect_BDD = " SELECT COUNT(*) AS nbComptes " & _
                                                " FROM DOMICILIATION_BENEFICIAIRE INNER JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                                                " WHERE ID_BENEF = " & intIdBenef & _
                                                " AND DOB_IBAN  = '" & Replace(dtrespo("DOB_IBAN").ToString(), "'", "''") & "' "
                                adtDomili_REM_BDD = RecupererDonneesBase(strSelect_BDD, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                            End If

                            ' The account is converted only when no matching destination
                            ' account exists yet for this beneficiary. Otherwise the report
                            ' records it as already present.
                            If CInt(adtDomili_REM_BDD.Rows(0)("nbComptes")) = 0 Then
                                ' Vérifier IBAN : Domiciliation BIC (existe ou pas ?)
                                objObjetBICTrouve = Nothing

                                strTypeIBAN = ""
                                If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then

                                    ' SEPARecupererBIC returns either a String, used directly as
                                    ' the case to apply, or a DataRow, which selects the
                                    ' Domestique case; a Nothing result would fail at GetType and
                                    ' end in the beneficiary's catch block.
                                    objObjetBICTrouve = SEPARecupererBIC(dtrespo("DOB_CB"), dtrespo("DOB_CG"), FormAttenteConversion)
                                    If objObjetBICTrouve.GetType().FullName = "System.String" Then
                                        strTypeIBAN = objObjetBICTrouve
                                    ElseIf objObjetBICTrouve.GetType().FullName = "System.Data.DataRow" Then
                                        strTypeIBAN = "Domestique"
                                    End If
                                ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                                    ' Reads the source bank row of this domiciliation into
                                    ' dtDestination_BDD; reassigning that variable does not
                                    ' disturb the enclosing For Each, whose enumerator came from
                                    ' the earlier table. The case is Europeen even when no bank
                                    ' row is found, and Rows(0) below then throws into the
                                    ' beneficiary's catch.
                                    strSelect_BDD = "SELECT BANQUE.* FROM BANQUE,DOMICILIATION_BENEFICIAIRE " & _
                                                    "WHERE BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " & _
                                                    "AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = " & CInt(dtrespo("DOB_CODE")).ToString()
                                    dtDestination_BDD = RecupererDonneesBase(strSelect_BDD, AccesModules.ListeModule.ModuleVIREUR.BDD())
                                    strTypeIBAN = "Europeen"
                                End If

                                ' Each case sets intIdDomiciliation and intIdRepere, where -1
                                ' skips the repères and writes 0 in the report's flag column; a
                                ' string matching none of the cases leaves both variables
                                ' unchanged.
                                Select Case strTypeIBAN

                                    Case "MonacoDomTom" ' Cas Monaco et DOM/TOM
                                        ' Accounts in this case and the next are counted as
                                        ' erroneous, and their reason is queued both in
                                        ' lstMessages for the report line and in strDomiciliation.
                                        intComptesErrone += 1
                                        lstMessages.Add("Compte non converti car domicilié à Monaco ou dans les DOM/TOM (code banque " & dtrespo("DOB_CB").ToString() & " - code guichet " & dtrespo("DOB_CG").ToString() & ")")
                                        strDomiciliation = strDomiciliation & vbLf & "   - Compte non converti car domicilié à Monaco ou dans les DOM/TOM (code banque " & dtrespo("DOB_CB").ToString() & " - code guichet " & dtrespo("DOB_CG").ToString() & ")"
                                        intIdDomiciliation = dtrespo("DOB_CODE") ' On stocke le code domiciliation pour l'excel.
                                        intIdRepere = -1

                                    Case "" ' Cas on n'a ni trouvé la ligne BANQUE, ni une BANQUE EUROPEENNE

                                        intComptesErrone += 1
                                        lstMessages.Add("Compte non converti car le code banque " & dtrespo("DOB_CB").ToString() & " et le code guichet " & dtrespo("DOB_CG").ToString() & " sont inconnus")
                                        strDomiciliation = strDomiciliation & vbLf & "   - Compte non converti car le code banque " & dtrespo("DOB_CB").ToString() & " et le code guichet " & dtrespo("DOB_CG").ToString() & " sont inconnus"
                                        intIdDomiciliation = dtrespo("DOB_CODE") ' On stocke le code domiciliation pour l'excel.
                                        intIdRepere = -1

                                    Case "Domestique" ' Cas BIC existe dans la BIC_plus_IBAN
                                        Dim idrSourceBic As DataRow = objObjetBICTrouve
                                        ' Makes the two BIC columns agree: when only UniqueBicCode
                                        ' is filled it is copied to IbanBicCode, otherwise a
                                        ' filled IbanBicCode overwrites UniqueBicCode. The row is
                                        ' changed in place before its country, name and BIC are
                                        ' decrypted.
                                        If Not TurboDLL.General.IsEmpty(idrSourceBic("UniqueBicCode"), True) AndAlso TurboDLL.General.IsEmpty(idrSourceBic("IbanBicCode"), True) Then
                                            idrSourceBic("IbanBicCode") = idrSourceBic("UniqueBicCode")
                                        Else
                                            If Not TurboDLL.General.IsEmpty(idrSourceBic("IbanBicCode"), True) Then idrSourceBic("UniqueBicCode") = idrSourceBic("IbanBicCode")
                                        End If
                                        idrSourceBic("IbanCountryCode") = TurboDLL.General.DeCrypter(idrSourceBic("IbanCountryCode"))
                                        idrSourceBic("InstitutionName") = TurboDLL.General.DeCrypter(idrSourceBic("InstitutionName"))
                                        idrSourceBic("IbanBicCode") = TurboDLL.General.DeCrypter(idrSourceBic("IbanBicCode"))

                                        ' UniqueIbanNationalId is set to the bank code followed by
                                        ' the branch code of this account before the row goes to
                                        ' SEPAConvDomiciliation.
                                        idrSourceBic("UniqueIbanNationalId") = dtrespo("DOB_CB").ToString() & dtrespo("DOB_CG").ToString()

                                        intIdDomiciliation = dtrespo("DOB_CODE")
                                        ' Rebuilds the IBAN with the decrypted bank country, so
                                        ' this step must follow the DeCrypter calls above.
                                        dtrespo("DOB_IBAN") = SEPAConvertirRIB(dtrespo("DOB_CB").ToString() & dtrespo("DOB_CG").ToString() & dtrespo("DOB_COMPTE").ToString() & dtrespo("DOB_CLERIB").ToString, idrSourceBic("IbanCountryCode"))

                                        ' The returned value becomes intIdRepere for the repères
                                        ' conversion; -1 stops the whole conversion.
                                        intIdRepere = SEPAConvDomiciliation(dtrespo, idrSourceBic, intIdBenef, strBeneficiaireAConvertirEnEurovirement)
                                        If intIdRepere = -1 Then Return False

                                    Case "Europeen" ' Cas BIC Européen
                                        ' Wraps the source bank's country, BIC and name in a
                                        ' one-row table whose column names match the Domestique
                                        ' row, so SEPAConvDomiciliation receives the same column
                                        ' names from both modes.
                                        Dim idrSourceBic As New DataTable
                                        idrSourceBic.Columns.Add("IbanCountryCode", GetType(String))
                                        idrSourceBic.Columns.Add("IbanBicCode", GetType(String))
                                        idrSourceBic.Columns.Add("InstitutionName", GetType(String))
                                        idrSourceBic.Rows.Add(dtDestination_BDD.Rows(0)("BQE_CODEPAYS"), dtDestination_BDD.Rows(0)("BQE_BIC"), dtDestination_BDD.Rows(0)("BQE_NOM"))
                                        intIdDomiciliation = dtrespo("DOB_CODE")
                                        intIdRepere = SEPAConvDomiciliation(dtrespo, idrSourceBic.Rows(0), intIdBenef, strBeneficiaireAConvertirEnEurovirement)
                                        If intIdRepere = -1 Then Return False
                                End Select

                                ' Only converted accounts get repères: they are read from the
                                ' mode's source base by the source DOB_CODE and passed with the
                                ' destination beneficiary and intIdRepere to SEPAConvReperes. A
                                ' failed read or a -1 result stops the conversion; no rows means
                                ' nothing to copy.
                                If intIdRepere >= 0 Then
                                    intNumEnregRIB += 1

                                    ' Convertion repères
                                    strSelect_BDD = "SELECT *  FROM REPERE_BENEFICIAIRE " & _
                                                    " WHERE DOB_CODE = " & CStr(intIdDomiciliation) & ";"
                                    Dim dtReperes As New DataTable
                                    If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                                        dtReperes = RecupererDonneesBase(strSelect_BDD, AccesModules.ListeModule.ModuleVirement.BDD())
                                    ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                                        dtReperes = RecupererDonneesBase(strSelect_BDD, AccesModules.ListeModule.ModuleVIREUR.BDD())
                                    End If

                                    If dtReperes Is Nothing Then
                                        Return False
                                    ElseIf dtReperes.Rows.Count <> 0 Then
                                        If SEPAConvReperes(dtReperes, intIdBenef, intIdRepere, strBeneficiaireAConvertirEnEurovirement) = -1 Then Return False
                                    End If
                                End If

                                ' Écriture de l'excel
                                intNumEnregDest += 1


                                ' Appends one line per account: four empty fields, the running
                                ' number, BENEF_CODE, the IBAN (or the raw RIB parts when no
                                ' DOB_IBAN column exists), 1 if converted or 0 if not, two empty
                                ' fields, then the messages. The first message follows the final
                                ' semicolon directly and later ones are joined by '|', so messages
                                ' A and B give '...;1;;A|B'.
                                Using excel As New StreamWriter(My.Application.Info.DirectoryPath & "\log\RapportFormate.txt", True)

                                    Dim strLigne As String = ";;;;" & intNumEnregDest & ";" & DtBenef("BENEF_CODE").ToString & _
                                        ";" & If(dtrespo.Table.Columns.IndexOf("DOB_IBAN") = -1, TurboDLL.General.TransformeCStr(dtrespo("DOB_CB").ToString & dtrespo("DOB_CG").ToString & dtrespo("DOB_COMPTE").ToString & dtrespo("DOB_CLERIB").ToString, False, True), TurboDLL.General.TransformeCStr(dtrespo("DOB_IBAN"), False, True)) & ";" & _
                                        CStr(If(intIdRepere < 0, 0, 1)) & ";;"

                                    Dim strMsgLigne As String
                                    For Each strMsgLigne In lstMessages
                                        If Not strLigne.EndsWith(";") Then strLigne = strLigne & "|"
                                        strLigne = strLigne & strMsgLigne
                                    Next

                                    excel.WriteLine(strLigne)
                                End Using

                                ' Cleared after each line so messages are not repeated on the next
                                ' account's line.
                                lstMessages.Clear()

                                ' Reset so the next account's flag and repère handling start from
                                ' 0 rather than from this account's value.
                                intIdRepere = 0
                            Else
                                ' An account already present is not converted again; its line
                                ' carries the fixed message, and its flag column follows
                                ' intIdRepere, which each completed account resets to 0.
                                intNumEnregDest += 1
                                lstMessages.Add("Le compte existe déjà pour ce bénéficiaire.")
                                Using excel As New StreamWriter(My.Application.Info.DirectoryPath & "\log\RapportFormate.txt", True)

                                    Dim strLigne As String = ";;;;" & intNumEnregDest & ";" & DtBenef("BENEF_CODE").ToString & _
                                        ";" & If(dtrespo.Table.Columns.IndexOf("DOB_IBAN") = -1, TurboDLL.General.TransformeCStr(dtrespo("DOB_CB").ToString & dtrespo("DOB_CG").ToString & dtrespo("DOB_COMPTE").ToString & dtrespo("DOB_CLERIB").ToString, False, True), TurboDLL.General.TransformeCStr(dtrespo("DOB_IBAN"), False, True)) & ";" & _
                                        CStr(If(intIdRepere < 0, 0, 1)) & ";;"

                                    Dim strMsgLigne As String
                                    For Each strMsgLigne In lstMessages
                                        If Not strLigne.EndsWith(";") Then strLigne = strLigne & "|"
                                        strLigne = strLigne & strMsgLigne
                                    Next

                                    excel.WriteLine(strLigne)
                                End Using

                                lstMessages.Clear()

                                intIdRepere = 0
                            End If
                        Next
                    Else
                        ' The company link could neither be found nor inserted, so the conversion
                        ' stops.
                        AlerteAfficherMessage(8108, strSelect_BDD)
                        Return False
                    End If ' Fin If domicil pour benef existe
                Next

            Catch ex As Exception
                ' Any exception for this beneficiary is recorded in lstMessages and
                ' strBeneficiaire and written as a 'non convertit' line with flag 0; here
                ' intNumEnregDest is increased only after the line is written.
                lstMessages.Add("ERREUR lors de l'ajout du bénéf. " & DtBenef("BENEF_CODE").ToString & " à la société : " & ex.Message)
                strBeneficiaire = strBeneficiaire & vbLf & "Le bénéf. n'a pas été converti" & DtBenef("BENEF_CODE").ToString
                Using excel As New StreamWriter(My.Application.Info.DirectoryPath & "\log\RapportFormate.txt", True)
                    Dim strLigne As String = ";;;;" & intNumEnregDest & ";" & DtBenef("BENEF_CODE").ToString & _
                        ";non convertit;0;;"

                    Dim strMsgLigne As String
                    For Each strMsgLigne In lstMessages
                        If Not strLigne.EndsWith(";") Then strLigne = strLigne & "|"
                        strLigne = strLigne & strMsgLigne
                    Next
                    excel.WriteLine(strLigne)
                End Using
                lstMessages.Clear()
                intNumEnregDest += 1
            End Try
        Next ' Fin: Boucle lecture Beneficiaires

        ' On sort de la conversion si on a spécifié à la conversion : "Eurovirement".
        If strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
            ' Europeen mode ends here; transfers and batches are converted only in the other
            ' modes.
            Return True
        End If

        ' Pour le SEPA _ aide à la mise a jour des enregistrements de REMISE_CT
        Dim dtDejaSaisieREMISE_CT As DataTable

        strSelect_MDB = "SELECT * FROM REMISE_CT"

        ' Batches already in the destination REMISE_CT, searched below so that a source batch
        ' converted earlier is not inserted again.
        dtDejaSaisieREMISE_CT = RecupererDonneesBase(strSelect_MDB, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), False)

        ' On charge les VIREMENT et les REMISE_VIREMENT, afin de convertir un maximum de données depuis le Modula Virement
        ' Dans la BDD Excellence : Les VIREMENTS ont leurs informations de REMISE_VIREMENT dans la même table (VIREMENT)
        strSelect_MDB = "SELECT * FROM VIREMENT LEFT JOIN REMISE_VIREMENT ON VIREMENT.REV_NUM = REMISE_VIREMENT.REV_NUM "

        ' The join brings each transfer's batch fields into the same row; REV_NUM exists in both
        ' tables, which is why the batch number is read below under the qualified key
        ' REMISE_VIREMENT.REV_NUM, and a transfer without a parseable batch number is skipped.
        Dim dtListeVirements As DataTable = RecupererDonneesBase(strSelect_MDB, AccesModules.ListeModule.ModuleVirement.BDD(), False)

        ' On va regarder chaque ligne de la table CRED_TRANSFERT et ajouter les infos de la REMISE découverte
        lstRemises = New List(Of CLSRemiseCT)()

        ' With no transfers or a failed read, lstRemises stays empty and nothing is inserted
        ' below.
        If Not IsNothing(dtListeVirements) AndAlso dtListeVirements.Rows.Count > 0 Then


            For Each drVirement As DataRow In dtListeVirements.Rows

                Dim crt As New TurboDLL.ModuleBDD.CreditTransfert
                ' The row becomes a Hashtable keyed by column name, read for both the batch fields
                ' and the transfer fields.
                Dim htVir As Hashtable = TurboDLL.General.toHashTable(drVirement, False)

                Dim objRemise As New CLSRemiseCT
                Dim idRemise As Integer = -1

                ' Si le num de REMISE_VIREMENT (originel) n'est pas renseigné, on ne fait rien
                If Not Integer.TryParse(htVir("REMISE_VIREMENT.REV_NUM"), idRemise) Then Continue For

                ' on récupère le num de Remise
                objRemise.ID_REMISE = idRemise
                ' Only ID_REMISE is set at this point, so finding a batch already collected relies
                ' on CLSRemiseCT's equality; a new batch is built here, a known one is reused
                ' further down so transfers accumulate on it.
                If Not lstRemises.Contains(objRemise) Then

                    Try
                        ' The batch account's IBAN is built from the four REV_ parts with country
                        ' FR, then GetBankFromIban fills the BIC, bank name and branch variables;
                        ' the bank name becomes RECT_BANQUE.
                        Dim strRIBRem As String = SEPAConvertirRIB(String.Concat(htVir("REV_CB"), htVir("REV_CG"), htVir("REV_COMPTE"), htVir("REV_CLERIB")), "FR")

                        Dim strNom As String = String.Empty
                        Dim strBIC As String = String.Empty
                        Dim strAgence As String = String.Empty
                        GetBankFromIban(strRIBRem, strBIC, strNom, _
                                                strAgence)


                        Dim remiseVir As New TurboDLL.ModuleBDD.RemiseCT()
                        remiseVir.DOS_CODE = GetDosCodeFromRibIban(strRIBRem)
                        remiseVir.RECT_CREATION = htVir("REV_CREATION")
                        remiseVir.RECT_DATE = htVir("REV_DATE")
                        remiseVir.RECT_AGENCE = htVir("REV_AGENCE")
                        remiseVir.RECT_BANQUE = strNom
                        remiseVir.RECT_IBAN = strRIBRem
                        remiseVir.RECT_REF_ID = htVir("REV_REFERENCE")
                        remiseVir.SOC_CODE = htVir("SOC_CODE")

                        objRemise.remiseVirement = remiseVir


                        ' DataTable.Select filter matching all seven batch fields, with dates
                        ' formatted by FormaterDate and text quotes doubled. A match means the
                        ' batch was converted before: it is not added to the list, so this
                        ' transfer and every later transfer of that batch repeat the check and are
                        ' skipped.
                        Dim strReqCheckRemise As String = "DOS_CODE = " & remiseVir.DOS_CODE _
                                                        & " AND RECT_CREATION = " & TurboDLL.General.FormaterDate(CDate(remiseVir.RECT_CREATION), False) _
                                                        & " AND RECT_DATE = " & TurboDLL.General.FormaterDate(CDate(remiseVir.RECT_DATE), False) _
                                                        & " AND RECT_AGENCE = '" & Replace(remiseVir.RECT_AGENCE, "'", "''") _
                                                        & "' AND RECT_IBAN = '" & Replace(remiseVir.RECT_IBAN, "'", "''") _
                                                        & "' AND RECT_REF_ID = '" & Replace(remiseVir.RECT_REF_ID, "'", "''") _
                                                        & "' AND SOC_CODE = " & remiseVir.SOC_CODE

                        Dim foundRows As DataRow() = dtDejaSaisieREMISE_CT.Select(strReqCheckRemise)
                        If IsNothing(foundRows) OrElse foundRows.Length = 0 Then
                            lstRemises.Add(objRemise)
                        Else
                            Continue For
                        End If

                    Catch ex As Exception
                        ' Pour les remises provenant du MDB Virement
                        Dim strREM_BanqueDescription As String = ""
                        ' Any error while building a new batch stops the method; since inserts
                        ' happen only after the loop, no REMISE_CT or CREDIT_TRANSFERT row is
                        ' queued, while the converted beneficiaries remain.
                        Return False

                    End Try

                Else
                    ' Reuses the instance already in the list so this transfer is added to the
                    ' same batch object.
                    objRemise = lstRemises(lstRemises.IndexOf(objRemise))
                End If

                Try
                    ' The beneficiary IBAN is built from the four VIR_ parts with country FR and
                    ' gives the bank BIC, name and branch copied into the transfer.
                    Dim strRIBVir As String = SEPAConvertirRIB(String.Concat(htVir("VIR_CB"), htVir("VIR_CG"), htVir("VIR_COMPTE"), htVir("VIR_CLERIB")), "FR")

                    Dim strNom As String = String.Empty
                    Dim strBIC As String = String.Empty
                    Dim strAgence As String = String.Empty
                    GetBankFromIban(strRIBVir, strBIC, strNom, _
                                         strAgence)

                    Try
                        crt.SOC_CODE = htVir("SOC_CODE")
                        ' The destination domiciliation is looked up from the IBAN; when none is
                        ' found the result is Nothing and the transfer is skipped.
                        crt.DOB_CODE = GetDobCodeFromIBAN(strRIBVir)

                        If IsNothing(crt.DOB_CODE) Then Continue For

                        crt.BENEF_CODE = htVir("BENEF_CODE")
                        crt.CT_AD1 = htVir("VIR_AD1")
                        crt.CT_AD2 = htVir("VIR_AD2")
                        crt.CT_AGENCE = strAgence ' A Savoir !!
                        crt.CT_BENEF_CODEPAYS = "FR"
                        crt.CT_BENEF_MAIL = htVir("VIR_MAIL")
                        crt.CT_BENEF_REF = htVir("VIR_REF")
                        crt.CT_BQE_BIC = strBIC
                        crt.CT_BQE_CODEPAYS = "FR" ' A Savoir !!
                        crt.CT_BQE_NOM = strNom
                        crt.CT_DEVISE = "EUR" 'A Savoir !!
                        crt.CT_EXECUTION = htVir("VIR_EXECUTION")
                        crt.CT_IBAN = strRIBVir
                        crt.CT_MONTANT = htVir("VIR_MONTANT")
                        crt.CT_REF_ID = htVir("VIR_REF")
                        crt.CT_REPERE = htVir("VIR_REPERE")
                        crt.CT_RI = htVir("VIR_REF")
                        crt.CT_RS = htVir("VIR_RS")

                        ' on récupère aussi les ID_BENEF et ID_BANQUE
                        crt.ID_BANQUE = GetIdBanqueFromDobCode(crt.DOB_CODE)
                        ' Bank and beneficiary ids are derived from DOB_CODE and BENEF_CODE and
                        ' written later to ID_BANQUE and ID_BENEF of CREDIT_TRANSFERT.
                        crt.ID_BENEF = GetIdBenefFromBenefCodeSCT(crt.BENEF_CODE)

                        ' A transfer is added only after every assignment succeeded; an exception
                        ' in any of them drops just that transfer through the catch below, with no
                        ' message.
                        objRemise.listeVirements.Add(crt)
                    Catch ex As Exception
                        Dim strErreur As String = ""
                    End Try

                Catch ex As Exception
                    ' Errors while building the IBAN or reading the bank likewise drop only the
                    ' current transfer.
                    Dim strErreur As String = ""
                End Try
            Next


        End If

        ' Liste des societes des beneficiaires convertis
        Dim lstSociete As New List(Of String)

        ' Batches that collected no transfer are not written.
        For Each objRemise As CLSRemiseCT In lstRemises
            If IsNothing(objRemise.listeVirements) OrElse objRemise.listeVirements.Count = 0 Then Continue For

            ' Queues the REMISE_CT insert with the collected batch fields through
            ' AddRequeteTransaction on the destination base.
            Dim reqInsertRemise As New TurboDLL.CLSRequeteInsert("REMISE_CT")
            With reqInsertRemise
                .addInteger("DOS_CODE", objRemise.remiseVirement.DOS_CODE)
                .addDate("RECT_CREATION", objRemise.remiseVirement.RECT_CREATION)
                .addDate("RECT_DATE", objRemise.remiseVirement.RECT_DATE)
                .add("RECT_AGENCE", objRemise.remiseVirement.RECT_AGENCE)
                .add("RECT_BANQUE", objRemise.remiseVirement.RECT_BANQUE)
                .add("RECT_IBAN", objRemise.remiseVirement.RECT_IBAN)
                .add("RECT_REF_ID", objRemise.remiseVirement.RECT_REF_ID)
                .add("SOC_CODE", objRemise.remiseVirement.SOC_CODE)
            End With

            AddRequeteTransaction(reqInsertRemise.ToRequeteString(), AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())


            ' The id read as last inserted becomes RECT_NUM of every transfer in this batch, so
            ' the batch insert must be queued before this read and the transfer inserts after it.
            Dim idTough As Integer = RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())

            For Each crt As TurboDLL.ModuleBDD.CreditTransfert In objRemise.listeVirements
                ' One CREDIT_TRANSFERT insert per transfer, linked to its batch by RECT_NUM and
                ' carrying the ids found above; amounts and dates go through addMontant and
                ' addDate.
                reqInsertRemise = New TurboDLL.CLSRequeteInsert("CREDIT_TRANSFERT")
                With reqInsertRemise
                    .addInteger("SOC_CODE", crt.SOC_CODE)
                    .addInteger("RECT_NUM", idTough)
                    .addInteger("DOB_CODE", crt.DOB_CODE)
                    .add("BENEF_CODE", crt.BENEF_CODE)
                    .addInteger("ID_BENEF", crt.ID_BENEF)
                    .add("CT_RS", crt.CT_RS)
                    .add("CT_AD1", crt.CT_AD1)
                    .add("CT_AD2", crt.CT_AD2)
                    .add("CT_IBAN", crt.CT_IBAN)
                    .add("CT_AGENCE", crt.CT_AGENCE)
                    .addInteger("ID_BANQUE", crt.ID_BANQUE)
                    .add("CT_BQE_NOM", crt.CT_BQE_NOM)
                    .add("CT_BQE_BIC", crt.CT_BQE_BIC)
                    .add("CT_BQE_CODEPAYS", crt.CT_BQE_CODEPAYS)
                    .add("CT_BENEF_MAIL", crt.CT_BENEF_MAIL)
                    .add("CT_BENEF_REF", crt.CT_BENEF_REF)
                    .addMontant("CT_MONTANT", crt.CT_MONTANT)
                    .add("CT_DEVISE", crt.CT_DEVISE)
                    .addDate("CT_EXECUTION", crt.CT_EXECUTION)
                    .add("CT_REPERE", crt.CT_REPERE)
                    .add("CT_RI", crt.CT_RI)
                    .add("CT_REF_ID", crt.CT_REF_ID)
                End With

                AddRequeteTransaction(reqInsertRemise.ToRequeteString(), AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
            Next
        Next

        ' True is returned even when some transfers, or batches already converted, were skipped.
        Return True

    End Function

End Module
