' Turns parsed account-switching (domiciliation correction) files into rows and letters for the
' statement module. RelevesAnalyseAcmt022 summarises an acmt_022_001_02 document into rows added
' to the shared TableDetailFichierInfoComplementaire table. RelevesInitialisationTableInfoFlux5
' and RelevesEditionFlux5 both load an acmt_02z_001_01 document through IsAcmt02z and return one
' DataTable row per correction. The first of these enriches each row from the debit, credit
' transfer, VIRINT and company databases, merges it into an RTF letter and shows all letters in
' one preview. The second builds its rows only from the file, skipping repeated corrections.
Imports ClassImpression
Imports TurboDLL
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports TurboDLL.Import_fichier_extrait
Imports TurboDLL.Import_fichier_rejet
Imports System.Data.SqlClient
Imports TurboDLL.Relevés
Imports Proxyv2.ServiceAPI
Imports DevExpress.XtraCharts
Imports TurboDLL.BaseDeDonnees
Imports System.Collections.Generic
Imports TurboDLL.General
Imports System.Linq
Imports TurboDLL.AccesModules
Imports Proxyv2.Repertoires

Partial Module Releves

    ''' <summary>
    ''' Adds summary rows for one acmt.022 file to TableDetailFichierInfoComplementaire and returns
    ''' nothing. The rows share every party and file column and differ in TYPE_EXTRAIT and
    ''' NB_ECRITURES. Amounts and entry ids are always 0, since these files carry no bookings.
    ''' </summary>
    Public Sub RelevesAnalyseAcmt022(ByVal doc As acmt_022_001_02.Document, fi As FileInfo)

        Dim rl As acmt_022_001_02.IdentificationModificationAdviceV02 = doc.IdModAdvc

        ' Running statement index written to ID_RELEVE, so the applicable row gets 0 and the
        ' non-applicable row gets 1 when both are written.
        Dim nbreReleve As Integer = 0
        ' File-level count copied into NB_EXTRAITS_FICHIER and NB_ECRITURES_FICHIER of every row,
        ' whatever the split below.
        Dim nbrRelevestotal As Integer = rl.ModCollection.Count
        Dim nbrReleveApplicables As Integer = 0
        Dim nbrReleveNonApplicables As Integer = 0

        ' An empty file yields a single placeholder row only when gblnEditionExtraitsVides is set.
        ' With the flag off, the Else branch runs over an empty collection, both counters stay 0
        ' and no row is added.
        If nbrRelevestotal = 0 AndAlso gblnEditionExtraitsVides Then

            Dim enregAcmt022 As DataRow = TableDetailFichierInfoComplementaire.NewRow

            enregAcmt022("CODE_ENREGISTREMENT") = "31"

            enregAcmt022("ID_RELEVE") = nbreReleve

            ' Sender fallback chain: assignee party name, then the assignee agent's institution
            ' name, then its BIC. A value IsEmpty reports as empty moves to the next choice.
            enregAcmt022("EMETEUR") = If(IsEmpty(rl.Assgnmt.Assgne.Pty.Nm, True), If(IsEmpty(rl.Assgnmt.Assgne.Agt.FinInstnId.Nm, True), rl.Assgnmt.Assgne.Agt.FinInstnId.BICFI, rl.Assgnmt.Assgne.Agt.FinInstnId.Nm), rl.Assgnmt.Assgne.Pty.Nm)

            ' DOS_CB uses only the creditor agent, by name, else by BIC.
            enregAcmt022("DOS_CB") = If(IsEmpty(rl.Assgnmt.Cretr.Agt.FinInstnId.Nm, True), rl.Assgnmt.Cretr.Agt.FinInstnId.BICFI, rl.Assgnmt.Cretr.Agt.FinInstnId.Nm)

            ' DOS_BANQUE prefers the creditor party name and falls back to the same agent name or
            ' BIC as DOS_CB.
            enregAcmt022("DOS_BANQUE") = If(IsEmpty(rl.Assgnmt.Cretr.Pty.Nm, True), If(IsEmpty(rl.Assgnmt.Cretr.Agt.FinInstnId.Nm, True), rl.Assgnmt.Cretr.Agt.FinInstnId.BICFI, rl.Assgnmt.Cretr.Agt.FinInstnId.Nm), rl.Assgnmt.Cretr.Pty.Nm)

            enregAcmt022("NOM_FICHIER") = fi.Name

            enregAcmt022("DATE_RECEPTION") = fi.CreationTime.ToString

            enregAcmt022("ID_ECRITURE") = 0

            enregAcmt022("MONTANT_TOTAL") = 0

            enregAcmt022("TYPE_ID") = "CDM_ACMT"

            enregAcmt022("NB_EXTRAITS_FICHIER") = nbrRelevestotal

            ' Same total as NB_EXTRAITS_FICHIER, so here it is 0 while NB_ECRITURES is also 0.
            enregAcmt022("NB_ECRITURES_FICHIER") = nbrRelevestotal

            enregAcmt022("NB_ECRITURES") = 0

            enregAcmt022("TYPE_EXTRAIT") = "Corrections de domiciliation"

            TableDetailFichierInfoComplementaire.Rows.Add(enregAcmt022)

            nbreReleve += 1

        Else

            ' Classifies each modification once. For example, 5 modifications of which 3 have both
            ' the original IBAN and BIC give an applicable row (ID_RELEVE 0, NB_ECRITURES 3) and a
            ' non-applicable row (ID_RELEVE 1, NB_ECRITURES 2), each with NB_EXTRAITS_FICHIER 5.
            For Each modification As acmt_022_001_02.IdentificationModification2 In rl.ModCollection
                ' Applicable means the original party/account block exists and both its IBAN and
                ' its agent BIC are non-empty. A modification missing the block, or either value,
                ' counts as non-applicable.
                If modification.OrgnlPtyAndAcctId IsNot Nothing AndAlso Not IsEmpty(modification.OrgnlPtyAndAcctId.Acct.IBAN, True) AndAlso Not IsEmpty(modification.OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI, True) Then
                    nbrReleveApplicables += 1
                Else
                    nbrReleveNonApplicables += 1
                End If
            Next

            ' Each category row is written only when its count is above zero, so a file may
            ' produce one or two rows here.
            If nbrReleveApplicables > 0 Then

                Dim enregAcmt022 As DataRow = TableDetailFichierInfoComplementaire.NewRow

                enregAcmt022("CODE_ENREGISTREMENT") = "31"

                enregAcmt022("ID_RELEVE") = nbreReleve

                enregAcmt022("EMETEUR") = If(IsEmpty(rl.Assgnmt.Assgne.Pty.Nm, True), If(IsEmpty(rl.Assgnmt.Assgne.Agt.FinInstnId.Nm, True), rl.Assgnmt.Assgne.Agt.FinInstnId.BICFI, rl.Assgnmt.Assgne.Agt.FinInstnId.Nm), rl.Assgnmt.Assgne.Pty.Nm)

                enregAcmt022("DOS_CB") = If(IsEmpty(rl.Assgnmt.Cretr.Agt.FinInstnId.Nm, True), rl.Assgnmt.Cretr.Agt.FinInstnId.BICFI, rl.Assgnmt.Cretr.Agt.FinInstnId.Nm)

                enregAcmt022("DOS_BANQUE") = If(IsEmpty(rl.Assgnmt.Cretr.Pty.Nm, True), If(IsEmpty(rl.Assgnmt.Cretr.Agt.FinInstnId.Nm, True), rl.Assgnmt.Cretr.Agt.FinInstnId.BICFI, rl.Assgnmt.Cretr.Agt.FinInstnId.Nm), rl.Assgnmt.Cretr.Pty.Nm)

                enregAcmt022("NOM_FICHIER") = fi.Name

                enregAcmt022("DATE_RECEPTION") = fi.CreationTime.ToString

                enregAcmt022("ID_ECRITURE") = 0

                enregAcmt022("MONTANT_TOTAL") = 0

                enregAcmt022("NB_ECRITURES") = nbrReleveApplicables

                enregAcmt022("TYPE_ID") = "CDM_ACMT"

                enregAcmt022("NB_EXTRAITS_FICHIER") = nbrRelevestotal

                enregAcmt022("NB_ECRITURES_FICHIER") = nbrRelevestotal

                enregAcmt022("TYPE_EXTRAIT") = "Corrections de domiciliation applicables"

                TableDetailFichierInfoComplementaire.Rows.Add(enregAcmt022)

                ' Advancing the index gives the non-applicable row, if any, the next ID_RELEVE.
                nbreReleve += 1

            End If

            If nbrReleveNonApplicables > 0 Then

                Dim enregAcmt022 As DataRow = TableDetailFichierInfoComplementaire.NewRow

                enregAcmt022("CODE_ENREGISTREMENT") = "31"

                enregAcmt022("ID_RELEVE") = nbreReleve

                enregAcmt022("EMETEUR") = If(IsEmpty(rl.Assgnmt.Assgne.Pty.Nm, True), If(IsEmpty(rl.Assgnmt.Assgne.Agt.FinInstnId.Nm, True), rl.Assgnmt.Assgne.Agt.FinInstnId.BICFI, rl.Assgnmt.Assgne.Agt.FinInstnId.Nm), rl.Assgnmt.Assgne.Pty.Nm)

                enregAcmt022("DOS_CB") = If(IsEmpty(rl.Assgnmt.Cretr.Agt.FinInstnId.Nm, True), rl.Assgnmt.Cretr.Agt.FinInstnId.BICFI, rl.Assgnmt.Cretr.Agt.FinInstnId.Nm)

                enregAcmt022("DOS_BANQUE") = If(IsEmpty(rl.Assgnmt.Cretr.Pty.Nm, True), If(IsEmpty(rl.Assgnmt.Cretr.Agt.FinInstnId.Nm, True), rl.Assgnmt.Cretr.Agt.FinInstnId.BICFI, rl.Assgnmt.Cretr.Agt.FinInstnId.Nm), rl.Assgnmt.Cretr.Pty.Nm)

                enregAcmt022("NOM_FICHIER") = fi.Name

                enregAcmt022("DATE_RECEPTION") = fi.CreationTime.ToString

                enregAcmt022("ID_ECRITURE") = 0

                enregAcmt022("MONTANT_TOTAL") = 0

                enregAcmt022("NB_ECRITURES") = nbrReleveNonApplicables

                enregAcmt022("TYPE_ID") = "CDM_ACMT"

                enregAcmt022("NB_EXTRAITS_FICHIER") = nbrRelevestotal

                enregAcmt022("NB_ECRITURES_FICHIER") = nbrRelevestotal

                enregAcmt022("TYPE_EXTRAIT") = "Corrections de domiciliation non-applicables"

                TableDetailFichierInfoComplementaire.Rows.Add(enregAcmt022)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds one merged letter per modification of an acmt.02z file and returns the data behind
    ''' them. Each modification's original and target IBANs are looked up in three client databases
    ''' to find the client and its company. The row is merged into the CorrectionDomiciliation.rtf
    ''' template, and the pages are gathered into a single report that is previewed once at the end.
    ''' </summary>
    Public Function RelevesInitialisationTableInfoFlux5(ByVal strNomFichier As String) As DataTable

        ' Letter template read from the shared data directory for every merge below.
        Dim Chemin2 As String = (Path.Combine(BaseDeDonnees.gstrCheminDonnees, "CorrectionDomiciliation.rtf"))

        Dim reportFusionCols As XtraReport
        ' Collects the pages of every letter so they print and preview as one continuous document.
        Dim reportCumulFusionCols As XtraReport
        reportCumulFusionCols = New XtraReport
        reportFusionCols = New XtraReport

        Dim document05 As TurboDLL.acmt_02z_001_01.Document = Nothing

        ' Letter number written to ID, incremented once per modification, so rows are numbered 1
        ' to n in file order.
        Dim numEnreg As Integer = 1
        Dim tableInfosCorrectionDom As DataTable = New DataTable

        tableInfosCorrectionDom.Columns.Add("NOM_FICHIER")
        tableInfosCorrectionDom.Columns.Add("ID")
        tableInfosCorrectionDom.Columns.Add("SOC_NOM")
        tableInfosCorrectionDom.Columns.Add("SOC_ADRESSE")
        tableInfosCorrectionDom.Columns.Add("SOC_ADRESSE2")
        tableInfosCorrectionDom.Columns.Add("SOC_CP")
        tableInfosCorrectionDom.Columns.Add("SOC_VILLE")
        tableInfosCorrectionDom.Columns.Add("CLT_NOM")
        tableInfosCorrectionDom.Columns.Add("CLT_ADRESSE")
        tableInfosCorrectionDom.Columns.Add("CLT_ADRESSE2")
        tableInfosCorrectionDom.Columns.Add("CLT_DOM_DEPART")
        tableInfosCorrectionDom.Columns.Add("CLT_CPT_DEPART")
        tableInfosCorrectionDom.Columns.Add("CLT_BIC_DEPART")
        tableInfosCorrectionDom.Columns.Add("CLT_DOM_CIBLE")
        tableInfosCorrectionDom.Columns.Add("CLT_CPT_CIBLE")
        tableInfosCorrectionDom.Columns.Add("CLT_BIC_CIBLE")
        tableInfosCorrectionDom.Columns.Add("CLT_MANDAT_MOB")

        ' document05 is read right after this call, so IsAcmt02z must leave it set to the parsed
        ' document for strNomFichier.
        IsAcmt02z(strNomFichier, document05)

        ' Each modification produces exactly one table row and one letter, whether or not a
        ' matching client is found.
        For Each identModif As TurboDLL.acmt_02z_001_01.IdentificationModification2 In document05.AcctSwtchngInfSvcRptV01.ModCollection

            Dim dtInfosClient As DataTable
            Dim dtInfosClientSepaCredit As DataTable
            Dim dtInfosClientsVirint As DataTable
            Dim dtInfosSociete As DataTable

            dtInfosClient = New DataTable
            dtInfosClientSepaCredit = New DataTable
            dtInfosSociete = New DataTable
            dtInfosClientsVirint = New DataTable

            ' Company code of the matched client. Its initial value is never used for a lookup,
            ' because the company query runs only when a client was matched.
            Dim numEnreg2 As Integer = 1
            Dim rowClientSEPADebitDirect As DataRow = Nothing
            Dim rowClientSEPACreditTrans As DataRow = Nothing
            Dim rowSociete As DataRow = Nothing

            Dim clientAvantCorrection As Boolean = False 'indique si le client fait partie de la table DESTINATAIRE ou BENEFICIAIRE SEPA

            Dim compteDepart As String = identModif.OrgnlPtyAndAcctId.Acct.IBAN 'OrgnlPtyAndAcctId = Les données originales qui figurent dans le fichier original.
            Dim compteCible As String = identModif.UpdtdPtyAndAcctId.Acct.IBAN 'UpdtdPtyAndAcctId = Les données qui ont changé.

            Dim dommiciliationDepart As String = identModif.OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI
            Dim dommiciliationCible As String = identModif.UpdtdPtyAndAcctId.Agt.FinInstnId.BICFI

            ' Stays empty when the file has no switching reference or no switching id.
            Dim idMandatMob As String = ""

            If identModif.AcctSwtchngRef IsNot Nothing Then
                If identModif.AcctSwtchngRef.AcctSwtchngId IsNot Nothing Then
                    idMandatMob = identModif.AcctSwtchngRef.AcctSwtchngId
                End If
            End If

            Dim clientRs As String = ""
            Dim clientAd1 As String = ""
            Dim clientAd2 As String = ""

            ' creation de la ligne
            Dim rowInfoClientCorrectionDom As DataRow = tableInfosCorrectionDom.NewRow

            'récup infos destinataire SEPADEBITDIRECT

            Dim sql As String = "SELECT DESTINATAIRE.*, SOCIETE_DESTINATAIRE.SOC_CODE, DOMICILIATION_DESTINATAIRE.DOD_IBAN " & _
             "FROM SOCIETE_DESTINATAIRE, DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
             "WHERE (((DOMICILIATION_DESTINATAIRE.DOD_IBAN)='" & Replace(compteCible, "'", "''") & "' Or (DOMICILIATION_DESTINATAIRE.DOD_IBAN)='" & Replace(compteDepart, "'", "''") & "')) AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST;"

            dtInfosClient = BaseDeDonnees.RecupererDonneesBase(sql, ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Beneficiary query reused unchanged against two databases below, the SEPA credit
            ' transfer module and the VIRINT module.
            sql = "SELECT BENEFICIAIRE.*, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, SOCIETE_BENEFICIAIRE.SOC_CODE " & _
            "FROM SOCIETE_BENEFICIAIRE, BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
            "WHERE (((DOMICILIATION_BENEFICIAIRE.DOB_IBAN)='" & Replace(compteCible, "'", "''") & "' Or (DOMICILIATION_BENEFICIAIRE.DOB_IBAN)='" & Replace(compteDepart, "'", "''") & "')) AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF;"

            dtInfosClientSepaCredit = BaseDeDonnees.RecupererDonneesBase(sql, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

            dtInfosClientsVirint = BaseDeDonnees.RecupererDonneesBase(sql, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Sources are tried in a fixed priority: direct debit recipients, then SEPA credit
            ' transfer beneficiaries, then VIRINT beneficiaries. Only the first row of the first
            ' non-empty result is used, even if several clients share the IBAN.
            If dtInfosClient IsNot Nothing AndAlso dtInfosClient.Rows.Count > 0 Then
                rowClientSEPADebitDirect = dtInfosClient.Rows(0)
                ' id societe associé au client SepaDebitDirect récupéré
                numEnreg2 = rowClientSEPADebitDirect("SOC_CODE")
                clientRs = rowClientSEPADebitDirect("DEST_RS")
                ' Null addresses become empty strings so the merged letter shows blanks rather
                ' than DBNull.
                clientAd1 = IIf(rowClientSEPADebitDirect("DEST_AD1") IsNot DBNull.Value, rowClientSEPADebitDirect("DEST_AD1"), "")
                clientAd2 = IIf(rowClientSEPADebitDirect("DEST_AD2") IsNot DBNull.Value, rowClientSEPADebitDirect("DEST_AD2"), "")
                clientAvantCorrection = True
            ElseIf dtInfosClientSepaCredit IsNot Nothing AndAlso dtInfosClientSepaCredit.Rows.Count > 0 Then
                rowClientSEPACreditTrans = dtInfosClientSepaCredit.Rows(0)
                ' id societe associé au client SepaCreditTransfer récupéré
                numEnreg2 = rowClientSEPACreditTrans("SOC_CODE")
                clientRs = rowClientSEPACreditTrans("BENEF_RS")
                clientAd1 = IIf(rowClientSEPACreditTrans("BENEF_AD1") IsNot DBNull.Value, rowClientSEPACreditTrans("BENEF_AD1"), "")
                clientAd2 = IIf(rowClientSEPACreditTrans("BENEF_AD2") IsNot DBNull.Value, rowClientSEPACreditTrans("BENEF_AD2"), "")
                clientAvantCorrection = True
            ElseIf dtInfosClientsVirint IsNot Nothing AndAlso dtInfosClientsVirint.Rows.Count > 0 Then
                rowClientSEPACreditTrans = dtInfosClientsVirint.Rows(0)
                ' id societe associé au client SepaCreditTransfer récupéré
                numEnreg2 = rowClientSEPACreditTrans("SOC_CODE")
                clientRs = rowClientSEPACreditTrans("BENEF_RS")
                clientAd1 = IIf(rowClientSEPACreditTrans("BENEF_AD1") IsNot DBNull.Value, rowClientSEPACreditTrans("BENEF_AD1"), "")
                clientAd2 = IIf(rowClientSEPACreditTrans("BENEF_AD2") IsNot DBNull.Value, rowClientSEPACreditTrans("BENEF_AD2"), "")
                clientAvantCorrection = True
            End If


            ' The company block stays DBNull when no client was matched or the company code has no
            ' SOCIETE row. The client columns then hold the empty defaults set above.
            If clientAvantCorrection Then

                'si client avant correction : compléter les infos société

                sql = "SELECT SOCIETE.*, SOCIETE.SOC_CODE FROM SOCIETE WHERE (((SOCIETE.SOC_CODE)=" & numEnreg2 & "));"

                dtInfosSociete = BaseDeDonnees.RecupererDonneesBase(sql, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                If dtInfosSociete IsNot Nothing AndAlso dtInfosSociete.Rows.Count > 0 Then

                    rowSociete = dtInfosSociete.Rows(0)

                    rowInfoClientCorrectionDom("SOC_NOM") = rowSociete("SOC_NOM")
                    rowInfoClientCorrectionDom("SOC_ADRESSE") = IIf(rowSociete("SOC_AD1") IsNot DBNull.Value, rowSociete("SOC_AD1"), "")
                    rowInfoClientCorrectionDom("SOC_ADRESSE2") = IIf(rowSociete("SOC_AD2") IsNot DBNull.Value, rowSociete("SOC_AD2"), "")
                    rowInfoClientCorrectionDom("SOC_CP") = IIf(rowSociete("SOC_CP") IsNot DBNull.Value, rowSociete("SOC_CP"), "")
                    rowInfoClientCorrectionDom("SOC_VILLE") = IIf(rowSociete("SOC_VILLE") IsNot DBNull.Value, rowSociete("SOC_VILLE"), "")

                End If

            End If

            ' These columns come straight from the file and are filled for every modification,
            ' matched or not.
            rowInfoClientCorrectionDom("CLT_CPT_DEPART") = compteDepart
            rowInfoClientCorrectionDom("CLT_CPT_CIBLE") = compteCible

            rowInfoClientCorrectionDom("NOM_FICHIER") = strNomFichier
            rowInfoClientCorrectionDom("ID") = numEnreg
            rowInfoClientCorrectionDom("CLT_NOM") = clientRs
            rowInfoClientCorrectionDom("CLT_ADRESSE") = clientAd1
            rowInfoClientCorrectionDom("CLT_ADRESSE2") = clientAd2

            rowInfoClientCorrectionDom("CLT_DOM_DEPART") = dommiciliationDepart
            rowInfoClientCorrectionDom("CLT_DOM_CIBLE") = dommiciliationCible
            rowInfoClientCorrectionDom("CLT_MANDAT_MOB") = idMandatMob

            ' The row is merged before it is added to the table; the letter only needs the
            ' detached row's values.
            reportFusionCols = New XR_Impression_Lettre_Fusion(Chemin2, ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES, rowInfoClientCorrectionDom)

            reportFusionCols.CreateDocument()

            If reportCumulFusionCols Is Nothing Then
                reportCumulFusionCols = New XtraReport
            End If

            ' Moves the freshly generated pages into the cumulative report and clears them from
            ' the per-letter report, which is replaced on the next iteration.
            reportCumulFusionCols.Pages.AddRange(reportFusionCols.Pages)
            reportFusionCols.Pages.Clear()

            ' Pages are numbered across all letters rather than restarting for each letter.
            reportCumulFusionCols.PrintingSystem.ContinuousPageNumbering = True

            tableInfosCorrectionDom.Rows.Add(rowInfoClientCorrectionDom)

            numEnreg += 1 '1 lettre / changement
        Next

        ' The preview is shown once, after every modification has been merged. A file with no
        ' modifications shows an empty report.
        reportCumulFusionCols.ShowPreviewDialog()

        ' One row per modification, in file order, with IDs 1 to n.
        Return tableInfosCorrectionDom

    End Function

    ''' <summary>
    ''' Builds the correction listing for an acmt.02z file from the file alone, without database
    ''' lookups. It emits one row per transaction detail, or one per modification that has no
    ''' transaction report. Rows are kept only when their Correction key has not been seen earlier
    ''' in the same file.
    ''' </summary>
    Public Function RelevesEditionFlux5(ByVal strNomFichier As String) As DataTable

        Dim document05 As TurboDLL.acmt_02z_001_01.Document = Nothing

        ' Keys already emitted across the whole file, so a repeat is dropped even when it comes
        ' from a later modification. The stored value is the target IBAN.
        Dim dictCorrectionAffichees As New Dictionary(Of Correction, String)

        ' numEnreg advances only when a row is actually kept, so IDs stay gap-free even though
        ' duplicates are built with a tentative ID.
        Dim numEnreg As Integer = 1
        Dim tableInfosCorrectionDom As DataTable = New DataTable

        tableInfosCorrectionDom.Columns.Add("NOM_FICHIER")
        tableInfosCorrectionDom.Columns.Add("ID")
        tableInfosCorrectionDom.Columns.Add("SOC_NOM")
        tableInfosCorrectionDom.Columns.Add("SOC_COMPTE")
        tableInfosCorrectionDom.Columns.Add("CLT_NOM")
        tableInfosCorrectionDom.Columns.Add("CLT_DOM_DEPART")
        tableInfosCorrectionDom.Columns.Add("CLT_CPT_DEPART")
        tableInfosCorrectionDom.Columns.Add("CLT_BIC_DEPART")
        tableInfosCorrectionDom.Columns.Add("CLT_DOM_CIBLE")
        tableInfosCorrectionDom.Columns.Add("CLT_CPT_CIBLE")
        tableInfosCorrectionDom.Columns.Add("CLT_BIC_CIBLE")
        tableInfosCorrectionDom.Columns.Add("CLT_MANDAT_MOB")

        tableInfosCorrectionDom.Columns.Add("TYPE OPE")

        IsAcmt02z(strNomFichier, document05)

        ' File-level defaults for the company account and name, used whenever a transaction detail
        ' gives no better value.
        Dim strTmpSocCompte As String = ""
        Dim strTmpnomsociete As String = ""

        Dim report = document05.AcctSwtchngInfSvcRptV01
        ' Company name fallback: assignee party name, then assignee agent name, then its BIC.
        strTmpnomsociete = If(IsEmpty(report.Assgnmt.Assgne.Pty.Nm, True), If(IsEmpty(report.Assgnmt.Assgne.Agt.FinInstnId.Nm, True), _
                           report.Assgnmt.Assgne.Agt.FinInstnId.BICFI, report.Assgnmt.Assgne.Agt.FinInstnId.Nm), report.Assgnmt.Assgne.Pty.Nm)
        ' Each level is checked because any part of the optional identification chain may be
        ' absent. Only the first Othr entry supplies the company account.
        If Not report.Assgnmt.Assgne Is Nothing AndAlso Not report.Assgnmt.Assgne.Pty Is Nothing AndAlso Not report.Assgnmt.Assgne.Pty.Id Is Nothing AndAlso Not _
            report.Assgnmt.Assgne.Pty.Id.OrgId Is Nothing AndAlso Not report.Assgnmt.Assgne.Pty.Id.OrgId.OthrCollection Is Nothing AndAlso _
            report.Assgnmt.Assgne.Pty.Id.OrgId.OthrCollection.Count > 0 Then
            strTmpSocCompte = report.Assgnmt.Assgne.Pty.Id.OrgId.OthrCollection(0).Id
        End If

        For Each identModif As TurboDLL.acmt_02z_001_01.IdentificationModification2 In document05.AcctSwtchngInfSvcRptV01.ModCollection

            Dim strTmpCpteAdepter As String = identModif.OrgnlPtyAndAcctId.Acct.IBAN 'OrgnlPtyAndAcctId = Les données originales qui figurent dans le fichier original.
            Dim strTmpNvoCpte As String = identModif.UpdtdPtyAndAcctId.Acct.IBAN 'UpdtdPtyAndAcctId = Les données qui ont changé.

            Dim strTmpCodBanqueActuelle As String = identModif.OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI
            Dim strTmpNvoCodBanque As String = identModif.UpdtdPtyAndAcctId.Agt.FinInstnId.BICFI

            ' Stays empty when no switching reference or switching id is present.
            Dim strTmpRefMandatMob As String = ""

            ' Client name from the original party, or empty when IsEmpty reports it as empty.
            Dim strTmpNomClient As String = If(IsEmpty(identModif.OrgnlPtyAndAcctId.Pty.Nm, True), "", identModif.OrgnlPtyAndAcctId.Pty.Nm)

            If Not identModif.AcctSwtchngRef Is Nothing AndAlso Not identModif.AcctSwtchngRef.AcctSwtchngId Is Nothing Then
                strTmpRefMandatMob = identModif.AcctSwtchngRef.AcctSwtchngId
            End If

            Dim clientFound As Boolean = False
            Dim isCorrVirem As Boolean = False

            ' With transaction reports, a row is built per transaction detail of each report.
            ' Without them, the Else branch builds a single row for the modification.
            If Not identModif.TxRprt Is Nothing Then
                For i As Integer = 0 To identModif.TxRprt.Length - 1
                    If Not identModif.TxRprt(i).TxDtls Is Nothing Then
                        For Each txDetails In identModif.TxRprt(i).TxDtls
                            ' The operation type comes from the first TtlNtriesPerBkTxCd entry's
                            ' family code. ICDT is tested first and gives Virement; IDDT gives
                            ' Prélèvement. If the summary list is absent, or neither code matches,
                            ' TYPE OPE stays unset.
                            If Not identModif.TxRprt(i).TxsSummry.TtlNtriesPerBkTxCd Is Nothing Then ' balise optionnelle
                                If identModif.TxRprt(i).TxsSummry.TtlNtriesPerBkTxCd(0).BkTxCd.Domn.Fmly.Cd.ToString.Contains("ICDT") Then
                                    isCorrVirem = True
                                ElseIf identModif.TxRprt(i).TxsSummry.TtlNtriesPerBkTxCd(0).BkTxCd.Domn.Fmly.Cd.ToString.Contains("IDDT") Then
                                    clientFound = True
                                End If
                            End If

                            ' préparation de la ligne
                            Dim rowInfoClientCorrectionDom As DataRow = tableInfosCorrectionDom.NewRow

                            ' affectation des champs
                            rowInfoClientCorrectionDom("CLT_NOM") = strTmpNomClient
                            rowInfoClientCorrectionDom("CLT_CPT_DEPART") = strTmpCpteAdepter
                            rowInfoClientCorrectionDom("CLT_CPT_CIBLE") = strTmpNvoCpte
                            rowInfoClientCorrectionDom("NOM_FICHIER") = strNomFichier
                            rowInfoClientCorrectionDom("ID") = numEnreg

                            rowInfoClientCorrectionDom("CLT_DOM_DEPART") = strTmpCodBanqueActuelle
                            rowInfoClientCorrectionDom("CLT_DOM_CIBLE") = strTmpNvoCodBanque

                            rowInfoClientCorrectionDom("CLT_MANDAT_MOB") = strTmpRefMandatMob

                            ' Company name and account priority: ultimate debtor with the debtor
                            ' account, then creditor with the creditor account, then ultimate
                            ' creditor with the creditor account, else the file-level defaults. An
                            ' empty name or IBAN in the chosen party falls back to the matching
                            ' default.
                            If Not txDetails.RltdPties.UltmtDbtr Is Nothing Then
                                rowInfoClientCorrectionDom("SOC_NOM") = If(IsEmpty(txDetails.RltdPties.UltmtDbtr.Nm, True), strTmpnomsociete, txDetails.RltdPties.UltmtDbtr.Nm)
                                rowInfoClientCorrectionDom("SOC_COMPTE") = If(IsEmpty(txDetails.RltdPties.DbtrAcct.Id.IBAN, True), strTmpSocCompte, txDetails.RltdPties.DbtrAcct.Id.IBAN)
                            ElseIf Not txDetails.RltdPties.Cdtr Is Nothing Then
                                rowInfoClientCorrectionDom("SOC_NOM") = If(IsEmpty(txDetails.RltdPties.Cdtr.Nm, True), strTmpnomsociete, txDetails.RltdPties.Cdtr.Nm)
                                rowInfoClientCorrectionDom("SOC_COMPTE") = If(IsEmpty(txDetails.RltdPties.CdtrAcct.Id.IBAN, True), strTmpSocCompte, txDetails.RltdPties.CdtrAcct.Id.IBAN)
                            ElseIf Not txDetails.RltdPties.UltmtCdtr Is Nothing Then
                                rowInfoClientCorrectionDom("SOC_NOM") = If(IsEmpty(txDetails.RltdPties.UltmtCdtr.Nm, True), strTmpnomsociete, txDetails.RltdPties.UltmtCdtr.Nm)
                                rowInfoClientCorrectionDom("SOC_COMPTE") = If(IsEmpty(txDetails.RltdPties.CdtrAcct.Id.IBAN, True), strTmpSocCompte, txDetails.RltdPties.CdtrAcct.Id.IBAN)
                            Else
                                rowInfoClientCorrectionDom("SOC_NOM") = strTmpnomsociete
                                rowInfoClientCorrectionDom("SOC_COMPTE") = strTmpSocCompte
                            End If

                            If isCorrVirem Then
                                rowInfoClientCorrectionDom("TYPE OPE") = "Virement"
                            ElseIf clientFound Then
                                rowInfoClientCorrectionDom("TYPE OPE") = "Prélèvement"
                            End If
                            ' Both flags are reset after each detail because they are recomputed
                            ' from the summary for every detail.
                            isCorrVirem = False
                            clientFound = False

                            ' Key for duplicate detection: original IBAN, company account and
                            ' trimmed company name. The account and name are copied only when
                            ' SOC_NOM is not DBNull, otherwise the name is empty.
                            Dim correction As Correction
                            correction.CompteDepart = strTmpCpteAdepter
                            If rowInfoClientCorrectionDom("SOC_NOM") IsNot DBNull.Value Then correction.CompteEmetteur = rowInfoClientCorrectionDom("SOC_COMPTE")
                            If rowInfoClientCorrectionDom("SOC_NOM") IsNot DBNull.Value Then correction.Societe = Trim(rowInfoClientCorrectionDom("SOC_NOM")) Else correction.Societe = ""

                            ' For example, two transaction details of the same modification, both
                            ' naming company X with the same account, yield one row with ID 1. The
                            ' second is built with ID 2 and discarded, so the next distinct
                            ' correction also gets ID 2.
                            If Not dictCorrectionAffichees.ContainsKey(correction) Then 'Les corrections sont contenues dans les balises TxRprt, donc potentiellement dupliqués
                                tableInfosCorrectionDom.Rows.Add(rowInfoClientCorrectionDom)
                                dictCorrectionAffichees.Add(correction, strTmpNvoCpte)
                                numEnreg += 1 '1 lettre / changement
                            End If

                        Next
                    End If
                Next
            Else
                ' Modification without transaction reports: the company columns take the
                ' file-level defaults and TYPE OPE is left unset.
                Dim rowInfoClientCorrectionDom As DataRow = tableInfosCorrectionDom.NewRow
                rowInfoClientCorrectionDom("CLT_NOM") = strTmpNomClient
                rowInfoClientCorrectionDom("CLT_CPT_DEPART") = strTmpCpteAdepter
                rowInfoClientCorrectionDom("CLT_CPT_CIBLE") = strTmpNvoCpte
                rowInfoClientCorrectionDom("NOM_FICHIER") = strNomFichier
                rowInfoClientCorrectionDom("ID") = numEnreg
                rowInfoClientCorrectionDom("CLT_DOM_DEPART") = strTmpCodBanqueActuelle
                rowInfoClientCorrectionDom("CLT_DOM_CIBLE") = strTmpNvoCodBanque
                rowInfoClientCorrectionDom("CLT_MANDAT_MOB") = strTmpRefMandatMob
                rowInfoClientCorrectionDom("SOC_NOM") = strTmpnomsociete
                rowInfoClientCorrectionDom("SOC_COMPTE") = strTmpSocCompte

                Dim correction As Correction
                correction.CompteDepart = strTmpCpteAdepter
                If rowInfoClientCorrectionDom("SOC_NOM") IsNot DBNull.Value Then correction.CompteEmetteur = rowInfoClientCorrectionDom("SOC_COMPTE")
                If rowInfoClientCorrectionDom("SOC_NOM") IsNot DBNull.Value Then correction.Societe = Trim(rowInfoClientCorrectionDom("SOC_NOM")) Else correction.Societe = ""

                ' The same key rule applies here, so two report-less modifications with the same
                ' original IBAN share the file-level company and collapse to one row.
                If Not dictCorrectionAffichees.ContainsKey(correction) Then
                    tableInfosCorrectionDom.Rows.Add(rowInfoClientCorrectionDom)
                    dictCorrectionAffichees.Add(correction, strTmpNvoCpte)
                    numEnreg += 1 '1 lettre / changement
                End If

            End If
        Next

        ' Rows are in file order, one per distinct correction, with IDs 1 to the number kept.
        Return tableInfosCorrectionDom

    End Function


End Module
