Partial Module Releves

    ''' <summary>
    ''' Lists an acmt.02z.001.01 file (the account switching report of the bank mobility) as
    ''' RelevesAnalyseAcmt022 lists an acmt.022: CDM_ACMT summary rows, one for the applicable
    ''' modifications (the former account has its IBAN and its BIC) and one for the others, each
    ''' written only when its count is above zero; an empty file gets a single row when
    ''' gblnEditionExtraitsVides is set. Impression opens such a file with the Flux5 layout.
    ''' </summary>
    Public Sub RelevesAnalyseAcmt02z(ByVal doc As TurboDLL.acmt_02z_001_01.Document, fi As System.IO.FileInfo)

        Dim rpt As TurboDLL.acmt_02z_001_01.AccountSwitchingInformationServiceReportV01 = doc.AcctSwtchngInfSvcRptV01

        Dim nbreReleve As Integer = 0
        Dim nbrRelevestotal As Integer = rpt.ModCollection.Count
        Dim nbrReleveApplicables As Integer = 0
        Dim nbrReleveNonApplicables As Integer = 0

        If nbrRelevestotal = 0 Then
            If General.gblnEditionExtraitsVides Then
                AjouterLigneAcmt02z(rpt, fi, nbreReleve, nbrRelevestotal, 0, "Corrections de domiciliation")
            End If
            Exit Sub
        End If

        For Each modification As TurboDLL.acmt_02z_001_01.IdentificationModification2 In rpt.ModCollection
            If modification.OrgnlPtyAndAcctId IsNot Nothing AndAlso Not TurboDLL.General.IsEmpty(modification.OrgnlPtyAndAcctId.Acct.IBAN, True) AndAlso Not TurboDLL.General.IsEmpty(modification.OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI, True) Then
                nbrReleveApplicables += 1
            Else
                nbrReleveNonApplicables += 1
            End If
        Next

        If nbrReleveApplicables > 0 Then
            AjouterLigneAcmt02z(rpt, fi, nbreReleve, nbrRelevestotal, nbrReleveApplicables, "Corrections de domiciliation applicables")
            nbreReleve += 1
        End If
        If nbrReleveNonApplicables > 0 Then
            AjouterLigneAcmt02z(rpt, fi, nbreReleve, nbrRelevestotal, nbrReleveNonApplicables, "Corrections de domiciliation non-applicables")
        End If

    End Sub

    ''' <summary>
    ''' One "31" row of an acmt.02z file: the issuer is the assignee (its party name, else its
    ''' bank's name, else its BIC), the account and bank are the creator's.
    ''' </summary>
    Private Sub AjouterLigneAcmt02z(ByVal rpt As TurboDLL.acmt_02z_001_01.AccountSwitchingInformationServiceReportV01, ByVal fi As System.IO.FileInfo,
                                    ByVal intIdReleve As Integer, ByVal intNbTotal As Integer, ByVal intNbEcritures As Integer, ByVal strTypeExtrait As String)

        Dim enregAcmt02z As DataRow = TableDetailFichierInfoComplementaire.NewRow

        With rpt.Assgnmt
            enregAcmt02z("CODE_ENREGISTREMENT") = "31"
            enregAcmt02z("ID_RELEVE") = intIdReleve
            enregAcmt02z("EMETEUR") = If(TurboDLL.General.IsEmpty(.Assgne.Pty.Nm, True), If(TurboDLL.General.IsEmpty(.Assgne.Agt.FinInstnId.Nm, True), .Assgne.Agt.FinInstnId.BICFI, .Assgne.Agt.FinInstnId.Nm), .Assgne.Pty.Nm)
            enregAcmt02z("DOS_CB") = If(TurboDLL.General.IsEmpty(.Cretr.Agt.FinInstnId.Nm, True), .Cretr.Agt.FinInstnId.BICFI, .Cretr.Agt.FinInstnId.Nm)
            enregAcmt02z("DOS_BANQUE") = If(TurboDLL.General.IsEmpty(.Cretr.Pty.Nm, True), If(TurboDLL.General.IsEmpty(.Cretr.Agt.FinInstnId.Nm, True), .Cretr.Agt.FinInstnId.BICFI, .Cretr.Agt.FinInstnId.Nm), .Cretr.Pty.Nm)
        End With
        enregAcmt02z("NOM_FICHIER") = fi.Name
        enregAcmt02z("DATE_RECEPTION") = fi.CreationTime.ToString
        enregAcmt02z("ID_ECRITURE") = 0
        enregAcmt02z("MONTANT_TOTAL") = 0
        enregAcmt02z("NB_ECRITURES") = intNbEcritures
        enregAcmt02z("TYPE_ID") = "CDM_ACMT"
        enregAcmt02z("NB_EXTRAITS_FICHIER") = intNbTotal
        enregAcmt02z("NB_ECRITURES_FICHIER") = intNbTotal
        enregAcmt02z("TYPE_EXTRAIT") = strTypeExtrait

        TableDetailFichierInfoComplementaire.Rows.Add(enregAcmt02z)

    End Sub

End Module
