Imports System.Data.SqlClient

Partial Public Module Releve

    ''' <summary>
    ''' Integrates one statement of a camt.053 file into the account intDosCode: a RELEVE row
    ''' (opening and closing dates and balances that the caller read from its balances, in
    ''' strDevise) and an ECRITURE row for each of its entries (debits negative, the operation
    ''' code from the bank transaction code, the label and reference of the entry). The account
    ''' takes it as its last statement, as its first when it had none (blnPremierReleveNull), gets
    ''' the application of the statements and is marked for its balances. On SQL Server the rows go
    ''' on cnxSql in trnSql; on Access in a transaction of the statement base, committed here when
    ''' everything is written and left to the caller to roll back otherwise. False when a row can't be written.
    ''' </summary>
    Public Function RelevesIntegrationDesSoldesEtMouvementsCamt053(ByVal acctStmt As camt_053_001_02.AccountStatement2, ByVal intDosCode As Integer, ByVal blnPremierReleveNull As Boolean, ByVal strNomFichier As String,
                                                                   ByVal dtDateSoldeInitial As Date, ByVal decSoldeInitial As Decimal, ByVal dtDateSoldeFinal As Date, ByVal decSoldeFinal As Decimal,
                                                                   ByVal strDevise As String, Optional ByVal intTypeReleve As Integer = 0,
                                                                   Optional ByVal cnxSql As SqlConnection = Nothing, Optional ByVal trnSql As SqlTransaction = Nothing) As Boolean
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleReleve.BDD
        Try
            If cnxSql Is Nothing AndAlso Not BaseDeDonnees.OuvrirTransaction(bdd) Then Return False
            If Executer("INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE, REL_CHECKSUM) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8)",
                        ParametresReleve(intDosCode, dtDateSoldeInitial, CDbl(decSoldeInitial), dtDateSoldeFinal, CDbl(decSoldeFinal), If(IsEmpty(strDevise), "EUR", strDevise), intTypeReleve, strNomFichier), cnxSql, trnSql) < 0 Then Return False
            Dim intRelNum As Integer = DernierId(cnxSql, trnSql)
            If acctStmt.NtryCollection IsNot Nothing Then
                For Each ntry As camt_053_001_02.ReportEntry2 In acctStmt.NtryCollection
                    Dim decMontant As Decimal = If(ntry.Amt Is Nothing, 0D, ntry.Amt.Value)
                    If ntry.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT Then decMontant = -decMontant
                    Dim dtOperation As Date = If(ntry.BookgDt Is Nothing, dtDateSoldeFinal, If(ntry.BookgDt.Dt <> Nothing, ntry.BookgDt.Dt, ntry.BookgDt.DtTm.Date))
                    Dim dtValeur As Date = If(ntry.ValDt Is Nothing, dtOperation, If(ntry.ValDt.Dt <> Nothing, ntry.ValDt.Dt, ntry.ValDt.DtTm.Date))
                    Dim strCode As String = CodeOperationEntree(ntry)
                    If Executer("INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_REF, ECR_NUMPIECE, ECR_CODEOPE, ECR_05, ECR_COMMENTAIRE) VALUES (@P1, @P2, @P3, @P4, False, @P5, @P6, @P7, @P8, @P9, False, False)",
                                ParametresReleve(intDosCode, intRelNum, dtOperation, dtValeur, CDbl(decMontant), CutString(TransformeCStr(ntry.AddtlNtryInf), 255), CutString(TransformeCStr(ntry.NtryRef), 16), CutString(TransformeCStr(ntry.AcctSvcrRef), 7), strCode), cnxSql, trnSql) < 0 Then Return False
                    ' The entry heads its group (ECR_NUM_04, its own number), as a CFONB 120 entry does.
                    Dim intEcrNum As Integer = DernierId(cnxSql, trnSql)
                    If Executer("UPDATE ECRITURE SET ECR_NUM_04 = @P1 WHERE ECR_NUM = @P2", ParametresReleve(intEcrNum, intEcrNum), cnxSql, trnSql) < 0 Then Return False
                    intNbEcrituresFaites += 1
                Next
            End If
            If cnxSql Is Nothing AndAlso Not BaseDeDonnees.CommitTransaction(bdd) Then Return False
            Dim bddSociete As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSociete.BDD
            If blnPremierReleveNull Then BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_PREM_RLV = @P1, DOS_SOLDE_INI = @P2 WHERE DOS_CODE = @P3", bddSociete, False, Nothing, True, -1, ParametresReleve(intRelNum, CDbl(decSoldeInitial), intDosCode))
            BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_DERN_RLV = @P1 WHERE DOS_CODE = @P2", bddSociete, False, Nothing, True, -1, ParametresReleve(intRelNum, intDosCode))
            ReleveAjouterApplication(intDosCode, intTypeReleve)
            ReleveActiverCalculSoldes(intDosCode)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("RelevesIntegrationDesSoldesEtMouvementsCamt053 > " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>The CFONB operation code of a camt.053 entry, by its bank transaction code.</summary>
    Private Function CodeOperationEntree(ByVal ntry As camt_053_001_02.ReportEntry2) As String
        If ntry.BkTxCd Is Nothing Then Return ""
        Dim strProprietaire As String = If(ntry.BkTxCd.Prtry Is Nothing, Nothing, ntry.BkTxCd.Prtry.Cd)
        Dim strDomaine As String = If(ntry.BkTxCd.Domn Is Nothing, Nothing, ntry.BkTxCd.Domn.Cd)
        Dim strFamille As String = If(ntry.BkTxCd.Domn Is Nothing OrElse ntry.BkTxCd.Domn.Fmly Is Nothing, Nothing, ntry.BkTxCd.Domn.Fmly.Cd)
        Dim strSousFamille As String = If(ntry.BkTxCd.Domn Is Nothing OrElse ntry.BkTxCd.Domn.Fmly Is Nothing, Nothing, ntry.BkTxCd.Domn.Fmly.SubFmlyCd)
        Return BankTransactionCodeToCodeCfonb(strProprietaire, strDomaine, strFamille, strSousFamille, False, False, False).Trim()
    End Function

    ''' <summary>Runs a request on the statement base, or on cnxSql in trnSql when given.</summary>
    Private Function Executer(ByVal strRequete As String, ByVal lstParametres As List(Of SqlParameter), ByVal cnxSql As SqlConnection, ByVal trnSql As SqlTransaction) As Integer
        If cnxSql Is Nothing Then Return BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, False, Nothing, True, -1, lstParametres)
        Using cmd As New SqlCommand(strRequete.Replace("False", "0"), cnxSql, trnSql)
            For Each p As SqlParameter In lstParametres
                cmd.Parameters.Add(New SqlParameter(p.ParameterName, p.Value))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function DernierId(ByVal cnxSql As SqlConnection, ByVal trnSql As SqlTransaction) As Integer
        If cnxSql Is Nothing Then Return BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleReleve.BDD)
        Using cmd As New SqlCommand("SELECT @@IDENTITY", cnxSql, trnSql)
            Return TransformeCInt(cmd.ExecuteScalar())
        End Using
    End Function

End Module
