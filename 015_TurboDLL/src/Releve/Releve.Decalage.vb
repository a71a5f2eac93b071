Partial Public Module Releve

    ''' <summary>
    ''' The shift of the value date of an operation of an account (DECALAGE_INTEGRATION_PREV: the
    ''' days NB_J_DECALAGE for the account's bank and the operation code), and its mode in
    ''' strModeCalcul ("Calendaire" or "Ouvré"); 0 when none is set. The shifts are read once
    ''' (dvListeDecalage) and the account's bank kept (strLastDosCode) until they are reset.
    ''' </summary>
    Public Function ReleveDecalageDate(ByVal strCodeOperation As String, ByVal objDosCode As Object, Optional ByRef strModeCalcul As String = Nothing) As Integer
        strModeCalcul = "Calendaire"
        If dvListeDecalage Is Nothing Then
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DECALAGE_INTEGRATION_PREV", AccesModules.ListeModule.ModuleReleve.BDD)
            If dt Is Nothing Then Return 0
            dvListeDecalage = New DataView(dt, "", "DOS_BANQUE, ECR_CODEOPE", DataViewRowState.CurrentRows)
        End If
        Dim strDosCode As String = TransformeCStr(objDosCode)
        Dim strBanque As String
        If strLastDosCode.StartsWith(strDosCode & "|") Then
            strBanque = strLastDosCode.Substring(strDosCode.Length + 1)
        Else
            strBanque = TransformeCStr(BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_BANQUE", New Object() {TransformeCInt(strDosCode)}, New String() {"DOS_CODE"}))
            strLastDosCode = strDosCode & "|" & strBanque
        End If
        Dim lignes As DataRowView() = dvListeDecalage.FindRows(New Object() {strBanque, TransformeCStr(strCodeOperation)})
        If lignes.Length = 0 Then Return 0
        If Not IsEmpty(lignes(0)("MODE_CALCUL")) Then strModeCalcul = TransformeCStr(lignes(0)("MODE_CALCUL"))
        Return TransformeCInt(lignes(0)("NB_J_DECALAGE"))
    End Function

    ''' <summary>
    ''' The value date of an operation of an account: its date shifted by ReleveDecalageDate, in
    ''' calendar days or in working days (Saturdays and Sundays skipped).
    ''' </summary>
    Public Function ReleveDecalerDate(ByVal dtDate As Date, ByVal strCodeOperation As String, ByVal strDosCode As String) As Date
        Dim strMode As String = Nothing
        Dim intJours As Integer = ReleveDecalageDate(strCodeOperation, strDosCode, strMode)
        Return DecalerDate(dtDate, intJours, strMode)
    End Function

    ''' <summary>A date shifted by days, calendar days or working days (mode "Ouvré": Saturdays and Sundays skipped).</summary>
    Friend Function DecalerDate(ByVal dtDate As Date, ByVal intJours As Integer, ByVal strMode As String) As Date
        If intJours = 0 Then Return dtDate
        If Not TransformeCStr(strMode).StartsWith("Ouvr", StringComparison.OrdinalIgnoreCase) Then Return dtDate.AddDays(intJours)
        Dim dtResultat As Date = dtDate
        Dim intPas As Integer = Math.Sign(intJours)
        Dim intReste As Integer = Math.Abs(intJours)
        While intReste > 0
            dtResultat = dtResultat.AddDays(intPas)
            If dtResultat.DayOfWeek <> DayOfWeek.Saturday AndAlso dtResultat.DayOfWeek <> DayOfWeek.Sunday Then intReste -= 1
        End While
        Return dtResultat
    End Function

End Module
