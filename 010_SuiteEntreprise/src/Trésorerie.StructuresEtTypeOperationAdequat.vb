' Defines the treasury structures and routines that keep the VIR_EQUI table in the relevé database
' aligned with euro bank domiciliations from the société database, pick the transfer type used for
' balancing, and compute a balance floor per domiciliation.
' CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI reads both tables, matches rows in memory by
' DOS_CODE, builds UPDATE, INSERT and DELETE statements, and hands the whole batch to
' BaseDeDonnees.ExecuterTransaction in a single call. TypeOperationAdequat reads PARAM_DIVERS
' settings, chooses a type from the current time, then narrows it by the operations authorized for
' the domiciliation and by its BIC. It records warnings in a list the caller owns. The routines
' share no module state.
Imports TurboDLL

Partial Module Trésorerie
    Public Structure GroupeOperation
        Public strLibelleGroupe As String
        Public strCodeOperations As String
    End Structure
    Public Enum FenetreRapprochement As Integer
        EcritureRecue = 0
        EcriturePrevisionelle = 1
    End Enum


    ''' <summary>
    ''' Both list fields are Nothing in a freshly created Rapprochement, so callers must assign a
    ''' new list before adding to either one.
    ''' </summary>
    Public Structure Rapprochement
        Public strNumeroEcritureRecue As String
        Public strNumeroEcriturePrev As String
        Public listStrNumeroEcriturePrev As List(Of String)
        Public listStrNumeroEcritureRel As List(Of String)
        Public strLettrage As String
    End Structure
    ''' <summary>
    ''' ToString returns only the file name, so wherever the value is shown as text the name appears
    ''' while strID travels with it.
    ''' </summary>
    Private Structure IdFile
        Public strID As String
        Public strNomFichier As String

        Public Sub New(ByVal strIdPP As String, ByVal strNomFichierPP As String)
            Me.strID = strIdPP
            Me.strNomFichier = strNomFichierPP
        End Sub

        Public Overrides Function ToString() As String
            Return Me.strNomFichier
        End Function
    End Structure

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, for example
    ''' L'Est becomes L''Est. Nothing is returned as it is.
    ''' </summary>
    Private Function EchapperSql(ByVal strValeur As String) As String
        If strValeur Is Nothing Then
            Return strValeur
        End If
        Return strValeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns False when there is no euro domiciliation, when VIR_EQUI cannot be read, or when any
    ''' exception occurs. Returns True once the batch has been executed.
    ''' </summary>
    Public Function CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI() As Boolean
        Dim dataTableDOMICILIATION_SOCIETE As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE, SOCIETE WHERE DOMICILIATION_SOCIETE.DOS_DEVISE = 'EUR' AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE", AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dataTableDOMICILIATION_SOCIETE Is Nothing OrElse dataTableDOMICILIATION_SOCIETE.Rows.Count = 0 Then
            Return False
        End If
        Dim dataTableVIR_EQUI As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dataTableVIR_EQUI Is Nothing Then
            Return False
        End If

        ' Starts empty and grows by one slot with ReDim Preserve for each statement, so already
        ' aligned tables give an empty batch.
        Dim listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer As String() = New String() {}

        Try
            For Each dataRowDOMICILIATION_SOCIETE As DataRow In dataTableDOMICILIATION_SOCIETE.Rows
                Dim blnFoundCodeVIR_EQUI As Boolean = False
                ' Despite its name, this holds the company's SOC_NOM text, which is what VIR_EQUI
                ' stores and compares in DOS_SOCIETE.
                Dim intCode_soc_tech As String = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD(), "SOCIETE", "SOC_NOM", "SOC_CODE = " + dataRowDOMICILIATION_SOCIETE.Item("DOMICILIATION_SOCIETE.SOC_CODE").ToString(), "", Nothing))

                For Each dataRowVIR_EQUI As DataRow In dataTableVIR_EQUI.Rows
                    ' Codes are compared as text. The first VIR_EQUI row with the same DOS_CODE is
                    ' the only one examined.
                    If dataRowDOMICILIATION_SOCIETE.Item("DOS_CODE").ToString() = dataRowVIR_EQUI.Item("DOS_CODE").ToString() Then
                        blnFoundCodeVIR_EQUI = True

                        ' The RIB is compared as the plain concatenation of DOS_CB, DOS_CG,
                        ' DOS_COMPTE and DOS_CLERIB. Only the joined string matters, so parts
                        ' 12+345 and 123+45 count as equal.
                        If dataRowDOMICILIATION_SOCIETE.Item("DOS_INTITULE").ToString() <> dataRowVIR_EQUI.Item("DOS_INTITULE").ToString() OrElse dataRowDOMICILIATION_SOCIETE.Item("DOS_BANQUE").ToString() <> dataRowVIR_EQUI.Item("DOS_BANQUE").ToString() OrElse intCode_soc_tech <> dataRowVIR_EQUI.Item("DOS_SOCIETE").ToString() OrElse dataRowDOMICILIATION_SOCIETE.Item("DOS_CODEPAYS").ToString <> dataRowVIR_EQUI.Item("DOS_CODEPAYS").ToString OrElse dataRowDOMICILIATION_SOCIETE.Item("DOS_IBAN").ToString <> dataRowVIR_EQUI.Item("DOS_IBAN").ToString OrElse dataRowDOMICILIATION_SOCIETE.Item("DOS_CB").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CG").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_COMPTE").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CLERIB").ToString() <> dataRowVIR_EQUI.Item("DOS_RIB").ToString Then

                            ' Overwrites the six mirrored columns from the domiciliation and
                            ' leaves DOS_PIVOT_ESCLAVE, DOS_PIED_COMPTE and DOS_A_EQUILIBRER as
                            ' they are.
                            Dim strUPDATE As String = String.Format("UPDATE VIR_EQUI SET DOS_INTITULE = '{0}', DOS_BANQUE = '{1}', DOS_SOCIETE = '{2}', DOS_RIB = '{3}',DOS_IBAN = '{4}', DOS_CODEPAYS = '{5}' WHERE DOS_CODE = {6}", EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_INTITULE").ToString()), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_BANQUE").ToString()), EchapperSql(intCode_soc_tech), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_CB").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CG").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_COMPTE").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CLERIB").ToString()), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_IBAN").ToString()), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_CODEPAYS").ToString()), dataRowDOMICILIATION_SOCIETE.Item("DOS_CODE").ToString())
                            ReDim Preserve listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer(listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer.Length)
                            listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer(listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer.Length - 1) = strUPDATE
                        End If

                        Exit For
                    End If
                Next

                ' A domiciliation with no VIR_EQUI row is inserted with the defaults E, a
                ' DOS_PIED_COMPTE of 0, and balancing enabled.
                If Not blnFoundCodeVIR_EQUI Then
                    ' String.Format renders the Boolean True as the text True. The branch below
                    ' replaces it with 1 on SQL bases.
                    Dim strINSERT As String = String.Format("INSERT INTO VIR_EQUI (DOS_CODE, DOS_INTITULE, DOS_PIVOT_ESCLAVE, DOS_PIED_COMPTE, DOS_A_EQUILIBRER, DOS_BANQUE, DOS_SOCIETE, DOS_RIB, DOS_IBAN, DOS_CODEPAYS) VALUES ({0},'{1}','{2}',{3},{4},'{5}','{6}','{7}','{8}','{9}')", dataRowDOMICILIATION_SOCIETE.Item("DOS_CODE").ToString(), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_INTITULE").ToString()), "E", 0, True, EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_BANQUE").ToString()), EchapperSql(intCode_soc_tech), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_CB").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CG").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_COMPTE").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CLERIB").ToString()), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_IBAN").ToString()), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_CODEPAYS").ToString()))

                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
                        strINSERT = String.Format("INSERT INTO VIR_EQUI (DOS_CODE, DOS_INTITULE, DOS_PIVOT_ESCLAVE, DOS_PIED_COMPTE, DOS_A_EQUILIBRER, DOS_BANQUE, DOS_SOCIETE, DOS_RIB, DOS_IBAN, DOS_CODEPAYS) VALUES ({0},'{1}','{2}',{3},{4},'{5}','{6}','{7}','{8}','{9}')", dataRowDOMICILIATION_SOCIETE.Item("DOS_CODE").ToString(), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_INTITULE").ToString()), "E", 0, "1", EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_BANQUE").ToString()), EchapperSql(intCode_soc_tech), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_CB").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CG").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_COMPTE").ToString + dataRowDOMICILIATION_SOCIETE.Item("DOS_CLERIB").ToString()), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_IBAN").ToString()), EchapperSql(dataRowDOMICILIATION_SOCIETE.Item("DOS_CODEPAYS").ToString()))
                    End If

                    ReDim Preserve listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer(listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer.Length)
                    listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer(listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer.Length - 1) = strINSERT
                End If
            Next

            ' A second pass deletes VIR_EQUI rows whose DOS_CODE is no longer among the euro
            ' domiciliations. Because of the EUR filter, this also covers a domiciliation that has
            ' switched to another currency.
            For Each dataRowVIR_EQUI As DataRow In dataTableVIR_EQUI.Rows
                Dim blnFoundCodeDOMICILIATION_SOCIETE As Boolean = False

                For Each dataRowDOMICILIATION_SOCIETE As DataRow In dataTableDOMICILIATION_SOCIETE.Rows
                    If dataRowDOMICILIATION_SOCIETE.Item("DOS_CODE").ToString() = dataRowVIR_EQUI.Item("DOS_CODE").ToString() Then
                        blnFoundCodeDOMICILIATION_SOCIETE = True
                        Exit For
                    End If
                Next

                If Not blnFoundCodeDOMICILIATION_SOCIETE Then
                    Dim strDELETE As String = String.Format("DELETE FROM VIR_EQUI WHERE DOS_CODE = {0}", dataRowVIR_EQUI.Item("DOS_CODE").ToString())
                    ReDim Preserve listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer(listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer.Length)
                    listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer(listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer.Length - 1) = strDELETE
                End If
            Next

            ' Statements run in the order collected: updates and inserts interleaved per
            ' domiciliation, followed by all deletes.
            BaseDeDonnees.ExecuterTransaction(listString_StrINSERTs_UPDATEs_and_DELETEs_a_effectuer, AccesModules.ListeModule.ModuleReleve.BDD())

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns Virement SEPA, V.S.O.T. (Vir. Trésorerie), Virement normal or Aucune opération. The
    ''' domiciliation label is added at most once to lstAvertissement when a missing BIC matters for
    ''' the outcome.
    ''' </summary>
    Public Function TypeOperationAdequat(ByVal strDOS_CODE As String, ByVal strDOS_BIC As String, ByVal strDosIntitule As String, ByRef lstAvertissement As List(Of String)) As String
        Dim objChaine As New TurboDLL.General.Chaine(AccesModules.ListeModule.ModuleReleve.BDD(), "PARAM_DIVERS", "PARAM_DIVERS", True)
        Dim dtHeureLimiteVirEqui As DateTime
        Dim strResultat As String = ""
        ' The cutoff comes from EQUI_HEURE_CHGT and defaults to 11:00. Only its hour and minute
        ' are used, and a value that cannot be parsed as a time makes DateTime.Parse throw.
        If objChaine.IsClePresente("EQUI_HEURE_CHGT") Then
            dtHeureLimiteVirEqui = DateTime.Parse(objChaine.GetValeur("EQUI_HEURE_CHGT"))
        Else
            dtHeureLimiteVirEqui = DateTime.Parse("11:00")
        End If
        ' The test is strictly before the cutoff. With 11:00, the time 10:59 selects
        ' EQUI_TYPE_AVANT, while 11:00 itself selects EQUI_TYPE_APRES.
        If Now.Hour < dtHeureLimiteVirEqui.Hour OrElse (Now.Hour = dtHeureLimiteVirEqui.Hour AndAlso Now.Minute < dtHeureLimiteVirEqui.Minute) Then
            If objChaine.IsClePresente("EQUI_TYPE_AVANT") Then
                strResultat = objChaine.GetValeur("EQUI_TYPE_AVANT")
            Else
                strResultat = "Virement SEPA"
            End If
        Else
            If objChaine.IsClePresente("EQUI_TYPE_APRES") Then
                strResultat = objChaine.GetValeur("EQUI_TYPE_APRES")
            Else
                strResultat = "V.S.O.T. (Vir. Trésorerie)"
            End If
        End If
        ' Any configured value outside the three recognised types falls back to V.S.O.T.
        If strResultat <> "V.S.O.T. (Vir. Trésorerie)" AndAlso strResultat <> "Virement SEPA" AndAlso strResultat <> "Virement normal" Then
            strResultat = "V.S.O.T. (Vir. Trésorerie)"
        End If

        Dim strOperationAutorisee As String = General.RecupererOperationAutoriseeFormatee(strDOS_CODE)
        If strResultat = "Virement SEPA" Then
            ' SEPA is kept only when SCT is authorized and the BIC is not blank. Otherwise the
            ' result falls back to V.S.O.T. if GTVW is authorized, or to Aucune opération.
            If Not strOperationAutorisee.Contains("SCT") OrElse TurboDLL.General.TransformeCStr(strDOS_BIC, False, True) = "" Then
                If strOperationAutorisee.Contains("GTVW") Then
                    strResultat = "V.S.O.T. (Vir. Trésorerie)"
                Else
                    strResultat = "Aucune opération"
                End If
                ' A warning is raised only when SCT is allowed but the BIC is missing, because
                ' that is what blocked SEPA.
                If strOperationAutorisee.Contains("SCT") AndAlso TurboDLL.General.TransformeCStr(strDOS_BIC, False, True) = "" AndAlso Not lstAvertissement.Contains(strDosIntitule) Then
                    lstAvertissement.Add(strDosIntitule)
                End If
            Else
                If TurboDLL.General.TransformeCStr(strDOS_BIC, False, True) = "" AndAlso Not lstAvertissement.Contains(strDosIntitule) Then
                    lstAvertissement.Add(strDosIntitule)
                End If
            End If
        ElseIf Not strOperationAutorisee.Contains("GTVW") Then
            If strOperationAutorisee.Contains("SCT") AndAlso TurboDLL.General.TransformeCStr(strDOS_BIC, False, True) <> "" Then
                strResultat = "Virement SEPA"
            Else
                ' In this case a blank BIC is flagged whether or not SCT is authorized.
                If TurboDLL.General.TransformeCStr(strDOS_BIC, False, True) = "" AndAlso Not lstAvertissement.Contains(strDosIntitule) Then
                    lstAvertissement.Add(strDosIntitule)
                End If
                strResultat = "Aucune opération"
            End If
        End If
        Return strResultat
    End Function

    ''' <summary>
    ''' The result is the higher of the negated authorized overdraft and DOS_PIED_COMPTE. For
    ''' example, an overdraft of 5000 with a floor of 0 gives 0, and with a floor of -10000 it gives
    ''' -5000.
    ''' </summary>
    Public Function LimiteSoldeDosCode(ByVal intDosCode As Decimal) As Decimal
        Dim intLimiteDécouvertAutorise As Decimal = -TurboDLL.General.TransformeCDec(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "DOS_MONTANT_DECOUVERT", "DOS_CODE = " & intDosCode, "", Nothing), 0)
        Dim intDébutPlageMontantVirEqui As Decimal = TurboDLL.General.TransformeCDec(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD(), "VIR_EQUI", "DOS_PIED_COMPTE", "DOS_CODE = " & intDosCode, "", Nothing), 0)
        Return Math.Max(intLimiteDécouvertAutorise, intDébutPlageMontantVirEqui)
    End Function
End Module
