Partial Public Module Releve

    ''' <summary>The quota manager of the generation of the balances, made once.</summary>
    Public currentQuotaManager As QuotaManager = Nothing

    ''' <summary>
    ''' Which operations count in the treasury quota of an account (TRESO_DETAILLEE_QUOTA): those
    ''' of its bank that DECALAGE_INTEGRATION_PREV doesn't take out (QUOTA off). The settings are
    ''' read when the manager is made.
    ''' </summary>
    Public Class QuotaManager

        Private ReadOnly _horsQuota As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_BANQUE, ECR_CODEOPE, QUOTA FROM DECALAGE_INTEGRATION_PREV", AccesModules.ListeModule.ModuleReleve.BDD)
            If dt Is Nothing Then Return
            For Each dr As DataRow In dt.Rows
                If TransformeCBool(dr("QUOTA")) Then Continue For
                Dim strBanque As String = TransformeCStr(dr("DOS_BANQUE"))
                If Not _horsQuota.ContainsKey(strBanque) Then _horsQuota(strBanque) = New List(Of String)
                _horsQuota(strBanque).Add(TransformeCStr(dr("ECR_CODEOPE")))
            Next
        End Sub

        ''' <summary>
        ''' The condition on the operation codes of an account's entries that keeps those of the
        ''' quota, to put before GROUP BY: "AND ECR_CODEOPE NOT IN ('..') " (ending with a space),
        ''' or "" when every operation counts.
        ''' </summary>
        Public Function ToConditionSurCodeOpe(ByVal strDosCode As String) As String
            Dim strBanque As String = TransformeCStr(BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_BANQUE", New Object() {TransformeCInt(strDosCode)}, New String() {"DOS_CODE"}))
            Dim lst As List(Of String) = Nothing
            If Not _horsQuota.TryGetValue(strBanque, lst) OrElse lst.Count = 0 Then Return ""
            Return "AND ECR_CODEOPE NOT IN (" & String.Join(", ", lst.Select(Function(s) "'" & s.Replace("'", "''") & "'")) & ") "
        End Function

        ''' <summary>
        ''' The value date of an operation of a bank from its date: shifted as DECALAGE_INTEGRATION_PREV
        ''' sets it for the bank (DOS_BANQUE) and the operation code; the date itself otherwise.
        ''' </summary>
        Public Shared Function GetDate(ByVal dtDate As Date, ByVal strCodeOperation As String, ByVal objBanque As Object) As Date
            Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT NB_J_DECALAGE, MODE_CALCUL FROM DECALAGE_INTEGRATION_PREV WHERE DOS_BANQUE = @P1 AND ECR_CODEOPE = @P2", AccesModules.ListeModule.ModuleReleve.BDD, Nothing, False, -1, Nothing, ParametresReleve(TransformeCStr(objBanque), TransformeCStr(strCodeOperation)))
            If dr Is Nothing Then Return dtDate
            Return DecalerDate(dtDate, TransformeCInt(dr("NB_J_DECALAGE")), TransformeCStr(dr("MODE_CALCUL")))
        End Function

    End Class

End Module
